' Runs a hierarchical cluster analysis on the rows of the active worksheet, using as variables the
' columns the user moves into the data list. Load fills the variable list from the sheet's
' columns, and fills the storage and report combos from every open book; the list handlers move
' Variable items between the two lists by double-click, button or drag, with m_Source holding the
' list a drag started from. cmdOK_Click reads the complete rows into a column-major matrix and
' stores counts, names and options in m_Info. It then opens three random-access temp files and
' calls CAHMetricFnt, CAHLinkageFnt and CAHPrint in that order, the metric step writing pairwise
' distances into the first file. The report text is built in a hidden RichTextBox and appended to
' the chosen report window, and the Finally block closes all files, deletes the temp files and
' closes the dialog.
Option Explicit On

Imports Infragistics.Win.Misc

Partial Public Class frmMultivariateCR
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Variables Declaration "

#End Region

#Region " Methods "
	Private Sub frmMultivariateClusterRow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' Assumes the active MDI child is a frmBook; this wrapper over its active sheet is handed
		' to every Variable built below.
		Dim Sheet As Sheet = New Sheet(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(VST.fMainForm.ActiveMdiChild, frmBook))

		Dim items As New ArrayList

		Try

			'Data
			lstData.Tag = items(items.Add(New STAT.ListSelect(cmdData, lstData, 4, False)))
			cmdData.Tag = lstData.Tag

			'Variable
			lstVariable.Tag = items
			lstVariable.DisplayMember = "Text"

			lstData.DisplayMember = "Text"

			cboWindow.DisplayMember = "Text"
			cboStorage.DisplayMember = "Text"

			With CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
				Dim Var As Variable
				For Each Column As FarPoint.Win.Spread.Column In .Columns
					' Only column indexes below NonEmptyColumnCount become Variables; the first
					' index that reaches it ends the loop.
					If Column.Index < .NonEmptyColumnCount Then
						Var = New Variable(Column, Sheet)
						lstVariable.Items.Add(Var)
					Else
						Exit For
					End If
				Next Column
			End With

			'Variable
			With lstVariable
				If .Items.Count > 0 Then .SetSelected(0, True)
			End With

			' Defaults for a run where the user never touches the radio buttons; their handlers
			' overwrite these fields.
			m_Info.linkage = Clustering.LinkageMethod.Ward
			m_Info.metric = Clustering.MetricMeasure.CHISquare

			'Result worksheet
			Dim Sht As Windows.Forms.Form, SheetView As FarPoint.Win.Spread.SheetView
			Dim Custom As Integer = -1
			Dim FormBook As frmBook
			Dim spdSheet As FarPoint.Win.Spread.FpSpread
			' Each sheet of each open book becomes an XSheet entry, and each book then gets one
			' entry with no sheet; a single entry with neither book nor sheet closes the list, and
			' the active sheet of the active book is preselected.
			For Each Sht In VST.fMainForm.MdiChildren
				If TypeOf (Sht) Is frmBook Then
					FormBook = CType(Sht, frmBook)
					spdSheet = FormBook.vspBook
					For Each SheetView In spdSheet.Sheets
						Custom = cboStorage.Items.Add(New XSheet(Sht, SheetView, -1))
						If Sht Is VST.fMainForm.ActiveMdiChild AndAlso SheetView Is spdSheet.ActiveSheet Then
							cboStorage.SelectedIndex = Custom
						End If
					Next SheetView
					'new worksheet
					cboStorage.Items.Add(New XSheet(Sht, Nothing, -1))
					spdSheet = Nothing
				End If
			Next Sht
			'new book
			cboStorage.Items.Add(New XSheet(Nothing, Nothing, -1))
			' Computed after all items are added, so the drop-down fits the longest entry.
			cboStorage.DropDownWidth = STAT.GetPreferredDropDownWidth(cboStorage)

			STAT.GetListReport(cboWindow)
		Catch ex As Exception
			SetMessage(ex)
		End Try
	End Sub


	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

		Dim iLV As Variable
		Dim sCRFile As String, sLPFile As String, sValFile As String
		Dim CheckList As ArrayList
		Dim NameList As ArrayList
		Dim CVar As Integer(), CVarName As String()

		If chkSaveCluster.Checked Then
			' Checked only when clusters are saved: for a sheet with 100 non-empty rows, 0 and 101
			' are rejected and focus returns to the cluster box.
			If STAT.CVal(cboCutCluster.Text) < 1 OrElse STAT.CVal(cboCutCluster.Text) > CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.NonEmptyRowCount Then
				tabOptions.SelectedTab = tbpOutput
				cboCutCluster.Focus()
				MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
				STAT.ActivateTimer(cboCutCluster, Nothing)
				Exit Sub
			End If
		End If

		If (lstData.Items.Count = 0) Then
			tabOptions.SelectedTab = tbpData
			lstData.Focus()
			MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
			STAT.ActivateTimer(lstData)
		Else
			Dim SuspendedBook As frmBook = Nothing
			Try

				VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
				Cursor.Current = Cursors.WaitCursor

				' Layout stays suspended for the whole run and is resumed in Finally however the
				' run ends.
				SuspendedBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)
				SuspendedBook.vspBook.SuspendLayout()


				Dim RichText As New RichTextBox
				CheckList = New ArrayList
				NameList = New ArrayList
				sCRFile = System.IO.Path.GetTempFileName
				sLPFile = System.IO.Path.GetTempFileName
				sValFile = System.IO.Path.GetTempFileName


				With RichText
					Dim t As Integer
					Dim TabStop As Windows.Forms.ComboBox = New Windows.Forms.ComboBox
					' Tab stops are 3, then 2t+3 for t = 1 to 10, giving eleven stops 3, 5, 7 …
					' 23.
					TabStop.Items.Add(3)
					For t = 1 To 10
						TabStop.Items.Add(2 * t + 3)
					Next
					.LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(TabStop))
					.SelectedText = "¤" & vbCrLf
					If optLogVSTHeader Then .SelectedText = STAT.SetLogHeader & vbCrLf
					.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
					.SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
					.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
					.SelectedText = vbCrLf & vbCrLf
					'data
					.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
					.SelectedText = VST.mainres.GetString("dialog.databook")
					.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
					.SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf

					'Worksheet name
					.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
					.SelectedText = VST.mainres.GetString("dialog.activesheet")
					.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
					.SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbCrLf

					'variables selected
					.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
					.SelectedText = VST.mainres.GetString("dialog.variable.selected") & vbCrLf
					.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)

					Dim Col As Variable
					Dim varString As String = ""

					varString += vbTab & VST.mainres.GetString("multivariate.out.variable.main") & vbCrLf
					For Each Col In lstData.Items
						varString += vbTab & vbTab & Col.ColumnLabel & vbCrLf
					Next
					varString += vbCrLf & vbCrLf

					.SelectedText = varString
					varString = ""
				End With

				Dim ActSheet As FarPoint.Win.Spread.SheetView = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
				Dim cr As String
				Dim ni, nj, i1, i2, NY As Integer

				cr = ""

				'Selected columns
				NY = ActSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

				CheckList.Clear()
				NameList.Clear()

				ReDim CVarName(lstData.Items.Count - 1)
				'Selected item
				For Each iLV In lstData.Items
					CheckList.Add(iLV.ColumnIndex)
					NameList.Add(iLV.ColumnLabel)
				Next iLV

				nj = CheckList.Count
				ReDim CVar(CheckList.Count - 1)
				Array.Copy(CheckList.ToArray, CVar, CheckList.Count)
				Array.Copy(NameList.ToArray, CVarName, CheckList.Count)

				ni = 0

				'Loop reading data
				Dim MatV(nj - 1)() As Double
				Dim i1d, i2d, i3d As Integer
				Dim XVal As Object

				'Initialization
				For i1d = 0 To nj - 1
					ReDim MatV(i1d)(NY - 1)
				Next i1d

				Dim rNames(NY) As String

				For i2d = 0 To NY - 1
					' i2d is never negative, so the Do body runs once. GoTo TheEnd leaves a row at
					' its first blank cell, skipping the whole row. Values already written for
					' that row sit in slot ni, which is not advanced, so the next complete row or
					' the final trim overwrites them.
					Do
						For i3d = 0 To nj - 1
							XVal = ActSheet.GetValue(i2d, CVar(i3d))
							If XVal Is Nothing OrElse XVal.ToString = "" Then
								GoTo TheEnd
							Else
								MatV(i3d)(ni) = Val(XVal)
							End If
						Next i3d
						' Row labels are cut to 8 characters.
						rNames(ni) = Strings.Left(ActSheet.RowHeader.Rows(i2d).Label, 8)
						ni = ni + 1
					Loop While i2d < 0
TheEnd:
				Next i2d

				' Shifts labels to indexes 1..ni: with ni = 3, entries 0, 1, 2 move to 1, 2, 3.
				' Array.Copy handles the overlap, and index 0 keeps its old value.
				ReDim Preserve rNames(ni)
				Array.Copy(rNames, 0, rNames, 1, ni)
				For i3d = 0 To nj - 1
					ReDim Preserve MatV(i3d)(ni - 1)
				Next i3d

				ActSheet = Nothing

				m_Info.ni = ni
				m_Info.nj = nj

				' nfin = 2ni−1 counts the ni rows plus the ni−1 merges of a binary hierarchy, and
				' ndim equals nfin(nfin−1)/2. For ni = 4, nfin is 7 and ndim is 21.
				m_Info.ndim = (ni - 1) * (2 * ni - 1)
				m_Info.nfin = (2 * ni) - 1
				m_Info.rnames = rNames
				m_Info.cnames = CVarName
				m_Info.bclass = chkOutClass.Checked
				m_Info.bhisto = chkOutHisto.Checked
				m_Info.btree = chkOutTree.Checked
				' Parsed even when clusters are not saved; cboCutCluster_Leave keeps this text an
				' integer.
				m_Info.nbcluster = CInt(cboCutCluster.Text.Trim)
				m_Info.savecluster = chkSaveCluster.Checked

				' DIC is passed to CAHMetricFnt as pi, which fills indexes 1..ni with row weights.
				Dim DIC(m_Info.nfin) As Double
				Dim Indice(m_Info.ni), Niveau(m_Info.ni) As Integer

				m_fnDist = FreeFile()
				' Record lengths of 8 and 4 bytes hold one Double or one Integer per record.
				' FreeFile is called right before each FileOpen, so each file gets its own number.
				FileOpen(m_fnDist, sCRFile, OpenMode.Random, , , 8)
				m_fnLP = FreeFile()
				FileOpen(m_fnLP, sLPFile, OpenMode.Random, , , 4)
				m_fnVal = FreeFile()
				FileOpen(m_fnVal, sValFile, OpenMode.Random, , , 8)

				'Output table
				cr = cr & vbTab & "NI" & vbTab & "NJ" & vbTab & "HISTO" & vbTab & "CLASS" & vbTab & "TREE" & vbTab & "METRIC" & vbTab & "LINK" & vbTab & "CLUSTERS" & vbTab & "SAVE"
				cr += vbCrLf
				cr += vbTab
				cr += m_Info.ni.ToString & vbTab
				cr += m_Info.nj.ToString & vbTab
				' CShort(True) is −1, so Abs prints 1 or 0; SAVE is printed as True or False.
				cr += Math.Abs(CShort(m_Info.bhisto)).ToString & vbTab
				cr += Math.Abs(CShort(m_Info.bclass)).ToString & vbTab
				cr += Math.Abs(CShort(m_Info.btree)).ToString & vbTab
				cr += m_Info.metric.ToString & vbTab
				cr += m_Info.linkage.ToString & vbTab
				cr += m_Info.nbcluster.ToString & vbTab
				cr += m_Info.savecluster.ToString & vbTab
				If chkOutTable.Checked Then
					cr += vbCrLf & vbCrLf & vbCrLf
					cr += VST.mainres.GetString("multivariate.stat.table.2") & vbCrLf & vbCrLf

					'Header variable
					For i2 = 0 To nj - 1
						cr += vbTab & CVarName(i2)
					Next i2
					cr += vbCrLf
					For i1 = 0 To ni - 1
						' i1+1 because the labels were shifted to start at index 1.
						cr += rNames(i1 + 1)
						For i2 = 0 To nj - 1
							cr += vbTab & FormatNumber(MatV(i2)(i1), , TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
						Next i2
						cr += vbCrLf
					Next i1
					RichText.SelectedText = cr
					cr = ""
				End If

				' Each step returns False on failure. GoTo NegSb then skips the report output, but
				' leaving the Try block still runs Finally.
				If Not CAHMetricFnt(MatV, DIC) Then
					GoTo NegSb
				End If

				If Not CAHLinkageFnt(Indice, Niveau, DIC) Then
					GoTo NegSb
				End If

				If Not CAHPrint(RichText, Indice, Niveau) Then
					GoTo NegSb
				End If

				RichText.SelectedText = vbCrLf

				' A cboWindow entry whose Data is Nothing means a new report window.
				Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)
				If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)
				With Report
					If optReportRTF Then
						With CType(RichText, RichTextBox)
							.SelectionStart = 0
							.SelectionLength = Len(.Rtf)
							' 567 twips make a centimetre, so a LeftMargin of 20 gives 1134 twips;
							' the same value is used for both indents.
							.SelectionIndent = CShort(567 * Report.LeftMargin / 10)
							.SelectionRightIndent = CShort(567 * Report.LeftMargin / 10)
						End With
						With .rtfReport
							'at the end
							.SelectionStart = .TextLength
							' Inserted at TextLength so earlier report content is kept.
							.SelectedRtf = STAT.BoxRtf(RichText)
						End With
					Else
						'at the end
						With .rtfReport
							.SelectionStart = .TextLength
							.SelectedText = RichText.Text
						End With
					End If
					.ChangeMade = True
				End With

				If optNotificationNewReport Then PlaySound(gsNotificationNewReport, 1, 3)
				Me.DialogResult = Windows.Forms.DialogResult.OK
			Catch ex As Exception
				SetMessage(ex)
				Me.DialogResult = Windows.Forms.DialogResult.Cancel
			Finally
				If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()
				' Called with no arguments, FileClose closes every file opened with FileOpen,
				' including the three above.
				FileClose()
				' Delete errors are ignored so Me.Close still runs.
				Try
					System.IO.File.Delete(sCRFile)
					System.IO.File.Delete(sLPFile)
					System.IO.File.Delete(sValFile)
				Catch
				End Try
				Me.Close()
			End Try
NegSb:
		End If
	End Sub
#End Region

#Region " Option Buttons "
	Private Sub rdbMethodWard_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbMethodVariance.CheckedChanged, rdbMethodWard.CheckedChanged, rdbMethodAverage.CheckedChanged, rdbMethodSingle.CheckedChanged, rdbMethodCentroïd.CheckedChanged, rdbMethodComplete.CheckedChanged
		' Chooses by the sender's Name; the Single button maps to Nearest.
		Select Case CType(sender, RadioButton).Name 'SENDER NAME
			Case rdbMethodWard.Name : m_Info.linkage = Clustering.LinkageMethod.Ward
			Case rdbMethodAverage.Name : m_Info.linkage = Clustering.LinkageMethod.Average
			Case rdbMethodCentroïd.Name : m_Info.linkage = Clustering.LinkageMethod.Centroïd
			Case rdbMethodComplete.Name : m_Info.linkage = Clustering.LinkageMethod.Complete
			Case rdbMethodSingle.Name : m_Info.linkage = Clustering.LinkageMethod.Nearest
			Case rdbMethodVariance.Name : m_Info.linkage = Clustering.LinkageMethod.Variance
		End Select
	End Sub
	Private Sub rdbMeasureChi2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbMeasureEuclid.CheckedChanged, rdbMeasureChi2.CheckedChanged
		' Chi-square unless the event came from the Euclid button.
		m_Info.metric = Clustering.MetricMeasure.CHISquare
		If sender Is rdbMeasureEuclid Then m_Info.metric = Clustering.MetricMeasure.Euclidean
	End Sub

#End Region

#Region " Source & ListBox "

	Private Sub lstData_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseDown
		If e.Clicks = 2 Then
			STAT.ColumnMove(lstData, lstVariable, STAT.ColumnType.All, "", False)
		End If
		' Resets the drag source so a new gesture never starts from a stale list.
		m_Source = Nothing
	End Sub

	Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseDown

		If e.Clicks = 2 Then
			STAT.ColumnMove(lstVariable, lstData, STAT.ColumnType.All, "", False)
		End If
		m_Source = Nothing
	End Sub

	Private Sub cmdData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdData.Click
		With CType(CType(sender, Infragistics.Win.Misc.UltraButton).Tag, STAT.ListSelect)
			' The direction comes from comparing ImageIndex with Offset, which the Enter handlers
			' update through Change(True) or Change(False) as focus moves between the lists.
			If .ImageIndex = .Offset Then
				STAT.ColumnMove(lstVariable, .ListBox, STAT.ColumnType.All, "", .OneItem)
			Else
				STAT.ColumnMove(.ListBox, lstVariable, STAT.ColumnType.All, "", False)
			End If
			m_Source = Nothing
		End With
	End Sub

	Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter
		' Only Variable payloads may be dropped on lstVariable.
		If e.Data.GetDataPresent(GetType(Variable)) Then e.Effect = DragDropEffects.Move Else e.Effect = DragDropEffects.None
	End Sub

	Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstData.DragDrop
		Try
			' A drop back onto its own list does nothing; Finally clears m_Source either way.
			If sender Is m_Source Then Return
			STAT.ColumnMove(m_Source, CType(sender, Windows.Forms.ListBox), STAT.ColumnType.All, "", False)
		Finally
			m_Source = Nothing
		End Try
	End Sub

	Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstData.MouseMove
		If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
			Dim c As Windows.Forms.ListBox = DirectCast(sender, Windows.Forms.ListBox)
			' DoDragDrop blocks until the drop ends, so m_Source must be set first for the
			' DragDrop handler to read it.
			If c.SelectedIndex = -1 Then Return
			m_Source = DirectCast(sender, Windows.Forms.ListBox)
			c.DoDragDrop(c.SelectedItem, DragDropEffects.Move)
			c = Nothing
		End If
	End Sub

	Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
		Dim objSource As STAT.ListSelect
		For Each objSource In CType(lstVariable.Tag, ArrayList)
			objSource.Change(True)
		Next objSource
	End Sub

	Private Sub lstRow_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstData.Enter
		CType(DirectCast(sender, Windows.Forms.Control).Tag, STAT.ListSelect).Change(False)
	End Sub

	Private Sub cboCutCluster_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCutCluster.Leave
		Try
			With cboCutCluster
				.Text = .Text.Trim
				' CInt rounds half to even: "3.6" becomes "4" and "2.5" becomes "2". Non-numeric
				' text becomes "2", and "1e10" passes IsNumeric but overflows CInt, so the Catch
				' also sets "2".
				If IsNumeric(.Text) Then
					.Text = CInt(.Text).ToString
				Else
					.Text = "2"
				End If
			End With
		Catch Ex As Exception
			cboCutCluster.Text = "2"
			SetMessage(Ex)
		End Try
	End Sub
#End Region

#Region "CAH"

	''' <summary>
	''' Fills pi(1..ni) with row weights and writes ni(ni−1)/2 pairwise distances to m_fnDist at
	''' record pd = j + (i−1)(i−2)/2, so (2,1)→1, (3,1)→2, (3,2)→3 and (4,1)→4. After an exception
	''' the function falls through and returns the default False.
	''' </summary>
	Private Function CAHMetricFnt(ByVal Matrix()() As Double, ByVal pi() As Double) As Boolean

		Dim i, j, ii, pd, ni, nj As Integer
		Dim mdo As Clustering.MetricMeasure
		Dim delta, dk As Double, fi(), di(), stdi(), zi, zj, iDelta As Double

		Try

			ni = m_Info.ni : nj = m_Info.nj : mdo = m_Info.metric

			' These arrays are used from index 1, matching the 1-based loops.
			ReDim fi(nj), di(nj), stdi(nj)
			If mdo = Clustering.MetricMeasure.CHISquare Then
				' pi collects row totals, fi column totals and delta the grand total; pi must
				' start at zero, as the fresh DIC does.
				For i = 1 To ni
					For ii = 1 To nj
						pi(i) = pi(i) + Matrix(ii - 1)(i - 1) : fi(ii) = fi(ii) + Matrix(ii - 1)(i - 1) : delta = delta + Matrix(ii - 1)(i - 1)
					Next ii
				Next i
				For ii = 1 To nj
					fi(ii) = fi(ii) / delta
				Next ii
				' Chi-square distance between row profiles. For rows [1,3] and [2,2], fi is 3/8
				' and 5/8, the profiles are .25/.75 and .5/.5, and dk = .0625/.375 + .0625/.625 ≈
				' .267.
				For i = 2 To ni
					For j = 1 To i - 1
						' (i−1)(i−2) is always even, so the division gives a whole record number.
						pd = j + ((i - 1) * (i - 2)) / 2 : dk = 0
						For ii = 1 To nj
							iDelta = (Matrix(ii - 1)(i - 1) / pi(i)) - (Matrix(ii - 1)(j - 1) / pi(j))
							iDelta *= iDelta
							iDelta /= fi(ii)
							dk += iDelta
						Next ii
						FilePut(m_fnDist, dk, pd)
					Next j
				Next i
				' Row totals become weights only after the distances have used the raw totals; in
				' the example above each weight is 4/8 = .5.
				For i = 1 To ni
					pi(i) = pi(i) / delta
				Next i
			ElseIf mdo = Clustering.MetricMeasure.Euclidean Then

				For i = 1 To ni
					pi(i) = 1.0#
				Next i
				For ii = 1 To nj
					zi = 0 : zj = 0
					For i = 1 To ni
						zi = zi + Matrix(ii - 1)(i - 1) : zj = zj + (Matrix(ii - 1)(i - 1) * Matrix(ii - 1)(i - 1))
					Next i
					' Population standard deviation from E[x²] − mean²: the values 1 and 3 give
					' mean 2 and deviation √(5−4) = 1.
					zi = zi / ni : di(ii) = zi : stdi(ii) = Math.Sqrt((zj / ni) - (zi * zi))
				Next ii

				For i = 2 To ni
					For j = 1 To i - 1
						pd = j + ((i - 1) * (i - 2)) / 2 : dk = 0
						For ii = 1 To nj
							' The extra √ni divides each squared difference by ni. With the values
							' 1 and 3, z is ∓.707 and dk = 2, that is (2)²/2.
							zi = (Matrix(ii - 1)(i - 1) - di(ii)) / (stdi(ii) * Math.Sqrt(ni))
							zj = (Matrix(ii - 1)(j - 1) - di(ii)) / (stdi(ii) * Math.Sqrt(ni))
							dk += ((zi - zj) * (zi - zj))
						Next ii
						FilePut(m_fnDist, dk, pd)
					Next j
				Next i

			End If

			fi = Nothing : di = Nothing : stdi = Nothing

			Return True

		Catch Ex As Exception
			SetMessage(Ex)
		End Try
	End Function

#End Region

End Class
