' Runs a Pearson chi-square test of independence or fit on each listed sheet when OK is clicked,
' comparing observed counts with expected counts that come either from a paired sheet or from the
' sheet's own margins. The handler first validates the confidence level and every sheet, stopping
' at the first problem with a message and a flashing focus cue before anything is computed. It
' then writes a log into a scratch RichTextBox: for each sheet it fills a bordered array of counts
' and totals, computes χ² with an optional continuity offset, the chosen association measures,
' optional tables, and the test conclusion. A sheet with bad data writes an error block and jumps
' to the Suite label, so the other sheets still run. The finished log is appended to the chosen
' report or to a new one, and the dialog closes on success and on failure alike.
Option Strict Off
Option Explicit On

Imports GaldaNex
Imports GaldaNex.IMSL
Imports GaldaNex.Math
Imports GaldaNex.DBFunctions
Imports GaldaNex.PlotActiveX

Partial Public Class frmContingencyPearson
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Validation failures leave through Exit Sub before the Try block, so the dialog stays open
	''' for correction; once computation starts, the Finally block always closes it.
	''' </summary>
	Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

		' Declaration des variables

		Dim ndec As Integer
		' R and Expected are jagged arrays of nr+1 rows of nc+1 cells; in R the extra row and
		' column hold column totals, row totals and the grand total at R(nr)(nc), while in
		' Expected only the first nr×nc cells are filled.
		Dim R()() As Double, var_col(), var_row() As String
		' sign and spear are scratch values reused for several different statistics; p_valu holds
		' the continuity offset (0 or 0.5), not a probability.
		Dim v As XSheet, i, j As Integer, probCtrl, sdl, chi2, p_valu, pvalue, sign, spear As Double, Expected()() As Double, nr, nc As Integer
		Dim FmtLeadingNum, vSeparator, FmtNegativeNum As TriState

		Dim S As String
		Dim cgrid As FarPoint.Win.Spread.Column
		Dim MathStat As EntisoftTools2_0.MathProbabilityClass
		Dim S_prob As String
		Dim R_ok As Boolean
		Dim RichText As System.Windows.Forms.RichTextBox
		Dim S_sheet As String

		' An expired license ends the handler silently, without a message and without closing the
		' dialog.
		If VST.CurrentLicense.Expired Then Exit Sub

		'Si aucun liste n'est selectionnee porte d'echappement
		With lstData
			If .Items.Count = 0 Then
				tabOptions.SelectedTab = tbpData
				.Focus()
				MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
				STAT.ActivateTimer(lstData)
				Exit Sub
			End If
			'Verification du niveau de confiance
			If STAT.CVal(txtLevel.Text) < 0 Or STAT.CVal(txtLevel.Text) > 1 Then
				tabOptions.SelectedTab = tbpStatistic
				MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
				txtLevel.Focus()
				txtLevel.SelectAll()
				STAT.ActivateTimer(txtLevel, Nothing)
				Exit Sub
			End If


			'verifie si les selections on des colonnes valide sinon porte d'echappement

			For Each v In .Items
				For Each cgrid In v.SheetView.Columns
					' Every column of the data sheet must be numeric, whether or not expected
					' values are computed from the margins.
					If Not (New Variable(cgrid, Nothing).IsNumeric) Then
						tabOptions.SelectedTab = tbpData
						.Focus()
						.SelectedItem = v
						MsgBox(VST.mainres.GetString("sheet.need.numeric"), MsgBoxStyle.Critical)
						STAT.ActivateTimer(lstData)
						Exit Sub
					End If
				Next cgrid
				' Sheets using random expected values skip these size checks and rely only on the
				' data-size check made during the computation.
				If Not v.RandomChoice Then
					' These checks use the sheet's declared size; the data extent is checked
					' separately below and again during computation.
					If v.SheetView.ColumnCount < 2 Then
						tabOptions.SelectedTab = tbpData
						lstData.SelectedItem = v
						lstData.Focus()
						MsgBox(VST.mainres.GetString("dimension.atleast.twocolumn"), MsgBoxStyle.Information)
						STAT.ActivateTimer(lstData)
						Exit Sub
					End If
					If v.SheetView.RowCount < 2 Then
						tabOptions.SelectedTab = tbpData
						lstData.SelectedItem = v
						lstData.Focus()
						MsgBox(VST.mainres.GetString("dimension.atleast.tworow"), MsgBoxStyle.Information)
						STAT.ActivateTimer(lstData)
						Exit Sub
					End If

					' With a fixed expected sheet, that sheet must exist, have at least 2×2 cells,
					' match the data sheet's extent and be numeric throughout.
					If v.ExpectedSheet Is Nothing Then
						tabOptions.SelectedTab = tbpData
						lstData.SelectedItem = v
						cboSheet.Focus()
						MsgBox(VST.mainres.GetString("select.sheet"), MsgBoxStyle.Critical)
						STAT.ActivateTimer(cboSheet, Nothing)
						Exit Sub
					End If

					If v.ExpectedSheet.SheetView.ColumnCount < 2 Then
						tabOptions.SelectedTab = tbpData
						lstData.SelectedItem = v
						cboSheet.Focus()
						MsgBox(VST.mainres.GetString("dimension.atleast.twocolumn"), MsgBoxStyle.Information)
						STAT.ActivateTimer(cboSheet, Nothing)
						Exit Sub
					End If

					If v.ExpectedSheet.SheetView.RowCount < 2 Then
						tabOptions.SelectedTab = tbpData
						lstData.SelectedItem = v
						cboSheet.Focus()
						MsgBox(VST.mainres.GetString("dimension.atleast.tworow"), MsgBoxStyle.Information)
						STAT.ActivateTimer(cboSheet, Nothing)
						Exit Sub
					End If

					' Sheets are compared by the index of their last non-empty data cell, so both
					' must hold data up to the same column (and, next, the same row), whatever
					' their declared sizes.
					If v.SheetView.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) <> v.ExpectedSheet.SheetView.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) Then
						tabOptions.SelectedTab = tbpData
						lstData.SelectedItem = v
						cboSheet.Focus()
						MsgBox(VST.mainres.GetString("dimension.equal.column"), MsgBoxStyle.Information)
						STAT.ActivateTimer(cboSheet, Nothing)
						Exit Sub
					End If

					If v.SheetView.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) <> v.ExpectedSheet.SheetView.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) Then
						tabOptions.SelectedTab = tbpData
						lstData.SelectedItem = v
						cboSheet.Focus()
						MsgBox(VST.mainres.GetString("dimension.equal.row"), MsgBoxStyle.Information)
						STAT.ActivateTimer(cboSheet, Nothing)
						Exit Sub
					End If

					For Each cgrid In v.ExpectedSheet.SheetView.Columns
						If Not (New Variable(cgrid, Nothing).IsNumeric) Then
							tabOptions.SelectedTab = tbpData
							.SelectedItem = v
							cboSheet.Focus()
							MsgBox(VST.mainres.GetString("sheet.need.numeric"), MsgBoxStyle.Critical)
							STAT.ActivateTimer(cboSheet, Nothing)
							Exit Sub
						End If
					Next cgrid

				End If

			Next v


		End With
		' Pour calculs et affichages
		Dim Book As frmBook = Nothing
		Try
			Cursor.Current = Cursors.WaitCursor
			RichText = New RichTextBox
			VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
			' A missing or non-book active child makes the next line throw, which lands in the
			' Catch; layout stays suspended until the Finally block resumes it.
			Book = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook)
			Book.vspBook.SuspendLayout()


			' The first entry of the digits list gives -1, which FormatNumber treats as "use the
			' regional default number of decimals".
			ndec = cboDigitsAfterDecimal.SelectedIndex - 1

			FmtLeadingNum = DirectCast(cboLeadingDigit.SelectedItem, FormatSetting).Constant

			vSeparator = DirectCast(cboGroupDigits.SelectedItem, FormatSetting).Constant

			FmtNegativeNum = DirectCast(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

			MathStat = New EntisoftTools2_0.MathProbabilityClass

			probCtrl = STAT.CVal(txtLevel.Text)

			With RichText
				' The tab-stop setting is loaded into the scratch box before any text is written,
				' so every tab-separated table below uses those stops.
				If cboTabStop.Items.Count > 0 Then .LoadFile(Global.GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
				.SelectedText = "¤" & vbCrLf
				If VST.optLogVSTHeader Then .SelectedText = STAT.SetLogHeader() & vbCrLf
				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				.SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
				.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
				.SelectedText = vbCrLf & vbCrLf
				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				If txtTitle.Text <> "" Then
					.SelectedText = VST.mainres.GetString("dialog.title")
					.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
					.SelectedText = txtTitle.Text & vbCrLf
				End If

				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				.SelectedText = VST.mainres.GetString("dialog.sheet.selected") & vbCrLf
				.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
				S = ""
				For Each v In lstData.Items
					S = S & ControlChars.Tab & v.Text & vbCrLf
				Next v
				.SelectedText = S
				S = ""
			End With

			' Boucle sur chaque feuille

			For Each v In lstData.Items

				S_prob = VST.mainres.GetString("test.hypothesis.null.text.4")

				With RichText
					.SelectedText = vbCrLf & vbCrLf & Me.Text.Trim & VST.mainres.GetString("out.for")
					.SelectedText = v.Text
					.SelectedText = New String("-"c, 80) & vbCrLf
					.SelectedText = VST.mainres.GetString("test.hypothesis.null") & S_prob
				End With


				' S_sheet only labels the source of the expected counts in the conclusion block;
				' the non-random branch already passed the Nothing check above.
				If v.RandomChoice Then
					S_sheet = "«" & VST.mainres.GetString("test.chi2.expected.random") & "»"
				Else
					If Not v.ExpectedSheet Is Nothing Then S_sheet = v.ExpectedSheet.Text
				End If

				' Recuperation valeurs

				With v.SheetView
					' Counts come from the last cell holding data, not from RowCount/ColumnCount.
					' A dimension with fewer than two data entries is caught by the next check.
					nr = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
					nc = .GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

					If nr < 2 Or nc < 2 Then ' donnees insuffisantes
						S = vbCrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & vbCrLf
						S = S & VST.mainres.GetString("analysis.data.few") & vbCrLf
						S = S & v.SheetView.SheetName & vbCrLf
						S = S & "Row Count: " & nr & vbCrLf
						S = S & "Column Count: " & nc & vbCrLf

						RichText.SelectedText = S & vbCrLf & vbCrLf
						S = ""
						' GoTo Suite skips the rest of this sheet only; the error text stays in
						' the log and the loop moves on to the next sheet.
						GoTo Suite
					End If

					' Row and column header labels name the categories in every table and error
					' message for this sheet.
					ReDim var_row(nr - 1), var_col(nc - 1)

					For i = 0 To nr - 1
						var_row(i) = .Rows(i).Label
					Next i

					For j = 0 To nc - 1
						var_col(j) = .Columns(j).Label
					Next j

					' VB upper bounds are inclusive, so ReDim R(nr) makes nr+1 rows; a 2×3 sheet
					' gives 3 rows of 4 cells, all starting at 0 so the sums below can accumulate.
					ReDim R(nr), Expected(nr)

					For i = 0 To nr
						ReDim R(i)(nc), Expected(i)(nc)
					Next i

					For i = 0 To nr - 1
						For j = 0 To nc - 1
							R(i)(j) = .GetValue(i, j)
							' Each cell is added to its row total, its column total and the grand
							' total; cells [[1,2],[3,4]] give row totals 3 and 7, column totals 4
							' and 6, and grand total 10.
							R(i)(nc) = R(i)(nc) + R(i)(j)
							R(nr)(j) = R(nr)(j) + R(i)(j)
							R(nr)(nc) = R(nr)(nc) + R(i)(j)

						Next j
					Next i

				End With


				'verification si les donnees ont la dimensions necessaire

				For i = 0 To nr - 1
					' A zero margin makes margin-based expected counts zero, which would then be
					' divisors in χ²; the check runs for fixed expected sheets too, and the first
					' empty row or column is reported before the sheet is skipped.
					If R(i)(nc) = 0 Then
						S = vbCrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & vbCrLf
						S = S & VST.mainres.GetString("crosstab.nul.total") & vbCrLf
						S = S & "Variable: " & var_row(i) & vbCrLf
						RichText.SelectedText = S & vbCrLf & vbCrLf
						S = ""
						GoTo Suite
					End If

				Next

				For j = 0 To nc - 1
					If R(nr)(j) = 0 Then
						S = vbCrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & vbCrLf
						S = S & VST.mainres.GetString("crosstab.nul.total") & vbCrLf

						S = S & "Variable: " & var_col(j) & vbCrLf
						RichText.SelectedText = S & vbCrLf & vbCrLf
						S = ""
						GoTo Suite
					End If
				Next
				'*******
				' Calculs 
				'*******
				If v.RandomChoice Then
					For i = 0 To nr - 1
						For j = 0 To nc - 1
							' Expected count = row total × column total ÷ grand total; for the
							' example above, E(0)(0) = 3×4/10 = 1.2 and E(1)(1) = 7×6/10 = 4.2.
							Expected(i)(j) = R(i)(nc) * R(nr)(j) / R(nr)(nc)
						Next j
					Next i
				Else
					With v.ExpectedSheet.SheetView
						For i = 0 To nr - 1
							For j = 0 To nc - 1
								Expected(i)(j) = .GetValue(i, j)
								' Each fixed expected count must be strictly positive because it
								' divides the cell's χ² term; the first offending cell is reported
								' with its row and column labels.
								If Expected(i)(j) <= 0 Then
									S = vbCrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & vbCrLf
									S = S & VST.mainres.GetString("value.nonvalid") & vbCrLf
									S = S & "(" & var_row(i) & " ; " & var_col(j) & ") = " & Expected(i)(j)
									RichText.SelectedText = S & vbCrLf & vbCrLf
									S = ""
									GoTo Suite
								End If
							Next j
						Next i
					End With
				End If

				' *************************
				' Calcul de chi 2 sans coupe

				chi2 = 0
				p_valu = 0

				' With correction, 0.5 is taken from |O−E| before squaring: for O=3, E=1.2 the
				' term is (1.8−0.5)²/1.2 ≈ 1.408 instead of 2.7.
				If chkCorrection.Checked Then p_valu = 0.5

				For i = 0 To nr - 1
					For j = 0 To nc - 1
						sign = System.Math.Abs(System.Math.Abs(R(i)(j) - Expected(i)(j)) - p_valu)
						' Uncorrected, the example table gives |O−E| = 0.2 in every cell, so χ² =
						' 0.04/1.2 + 0.04/1.8 + 0.04/2.8 + 0.04/4.2 ≈ 0.0794.
						chi2 = chi2 + sign * sign / Expected(i)(j)
					Next j
				Next i

				' calcul stats asso

				If chkStatContingency.Checked Or chkStatCramer.Checked Or chkStatKappa.Checked Or chkStatPhi.Checked Then
					With RichText
						.SelectedText = vbCrLf & vbCrLf
						.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
						.SelectedText = VST.mainres.GetString("test.stat.asso") & vbCrLf
						.SelectionFont = New Font(.SelectionFont, FontStyle.Italic)

						.SelectedText = vbTab & VST.mainres.GetString("test.stat.asso.value") & vbCrLf
					End With

					If chkStatCramer.Checked Then
						If nr = 2 And nc = 2 Then
							' For 2×2 tables the value is computed from raw counts as
							' (ad−bc)/√(product of margins), so it keeps a sign and does not use
							' the continuity offset: the example gives −2/√504 ≈ −0.089.
							sign = (R(0)(0) * R(1)(1) - R(0)(1) * R(1)(0)) / System.Math.Sqrt(R(0)(nc) * R(1)(nc) * R(nr)(0) * R(nr)(1))
						Else
							' Otherwise Cramér's V is √(χ²/(N·(min(nr,nc)−1))); the IIf picks the
							' smaller dimension, so a 3×4 table divides by 2.
							sign = System.Math.Sqrt(chi2 / R(nr)(nc) / CDbl(IIf((nr < nc), nr - 1, nc - 1)))
						End If
						S = S & VST.mainres.GetString("test.stat.asso.cramer") & vbTab & FormatNumber(sign, ndec, FmtLeadingNum, FmtNegativeNum, vSeparator) & vbCrLf
					End If

					If chkStatPhi.Checked Then
						If nr = 2 And nc = 2 Then
							sign = (R(0)(0) * R(1)(1) - R(0)(1) * R(1)(0)) / System.Math.Sqrt(R(0)(nc) * R(1)(nc) * R(nr)(0) * R(nr)(1))
						Else
							' φ is √(χ²/N); for the uncorrected example √(0.0794/10) ≈ 0.089,
							' matching the magnitude of the signed 2×2 value.
							sign = System.Math.Sqrt(chi2 / R(nr)(nc))
						End If
						S = S & VST.mainres.GetString("test.stat.asso.phi") & vbTab & FormatNumber(sign, ndec, FmtLeadingNum, FmtNegativeNum, vSeparator) & vbCrLf
					End If

					If chkStatContingency.Checked Then
						' Contingency coefficient C = √(χ²/(χ²+N)), which stays below 1; the
						' example gives √(0.0794/10.0794) ≈ 0.089.
						sign = System.Math.Sqrt(chi2 / (chi2 + R(nr)(nc)))

						S = S & VST.mainres.GetString("test.stat.asso.contingence") & vbTab & FormatNumber(sign, ndec, FmtLeadingNum, FmtNegativeNum, vSeparator) & vbCrLf
					End If
					If chkStatKappa.Checked Then


						' Kappa needs a square table: sign becomes observed diagonal agreement Σ
						' R(i)(i)/N, and spear becomes chance agreement Σ rowᵢ·colᵢ/N². The
						' example gives 5/10 = 0.5 and 54/100 = 0.54, so κ = (0.5−0.54)/0.46 ≈
						' −0.087.
						If nr = nc Then


							sign = 0
							spear = 0

							For i = 0 To nr - 1
								sign = sign + R(i)(i)
								spear = spear + R(i)(nc) * R(nr)(i)
							Next i
							sign = sign / R(nr)(nc)
							spear = spear / R(nr)(nc) / R(nr)(nc)
							sign = (sign - spear) / (1 - spear)

							S = S & VST.mainres.GetString("test.stat.asso.kappa") & vbTab & FormatNumber(sign, ndec, FmtLeadingNum, FmtNegativeNum, vSeparator) & vbCrLf
						Else
							S = S & VST.mainres.GetString("test.stat.asso.kappa") & vbTab & "***** " & VST.mainres.GetString("test.stat.asso.kappa.error") & vbCrLf
						End If
					End If


					' S collects a line for each checked measure and is written once, then
					' cleared, because every later block builds its text in S as well.
					RichText.SelectedText = S & vbCrLf & vbCrLf
					S = ""
				End If

				' Results

				If chkCountObserved.Checked Then
					With RichText
						.SelectedText = vbCrLf & vbCrLf
						.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
						.SelectedText = VST.mainres.GetString("crosstab.count.observed") & vbCrLf
					End With
					S = ""
					' The observed table prints raw counts with CStr and includes a Total row and
					' column; the expected table below is formatted with the chosen decimals and
					' has no totals.
					For j = 0 To nc - 1
						S = S & vbTab & var_col(j)
					Next j
					S = S & vbTab & "Total" & vbCrLf
					For i = 0 To nr - 1
						S = S & var_row(i)

						For j = 0 To nc - 1
							S = S & vbTab & CStr(R(i)(j))
						Next j
						S = S & vbTab & CStr(R(i)(nc)) & vbCrLf
					Next i

					S = S & "Total"
					For j = 0 To nc - 1
						S = S & vbTab & CStr(R(nr)(j))

					Next j
					S = S & vbTab & CStr(R(nr)(nc))
					RichText.SelectedText = S & vbCrLf & vbCrLf
					S = ""
				End If

				If chkCountExpected.Checked Then
					With RichText
						.SelectedText = vbCrLf & vbCrLf
						.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
						.SelectedText = VST.mainres.GetString("crosstab.count.expected") & vbCrLf
					End With
					S = ""
					For j = 0 To nc - 1
						S = S & vbTab & var_col(j)
					Next j
					S = S & vbCrLf
					For i = 0 To nr - 1
						S = S & var_row(i)

						For j = 0 To nc - 1
							sign = Expected(i)(j)

							S = S & vbTab & FormatNumber(sign, ndec, FmtLeadingNum, FmtNegativeNum, vSeparator)
						Next j
						S = S & vbCrLf
					Next i
					RichText.SelectedText = S & vbCrLf & vbCrLf
					S = ""
				End If

				'  calcul des cellules
				'  -------------------
				If chkCellChi2.Checked Then
					With RichText
						.SelectedText = vbCrLf & vbCrLf
						.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
						.SelectedText = VST.mainres.GetString("test.chi2.cell") & vbCrLf
						.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
					End With
					sdl = IIf(chi2 = 0, 1, chi2)

					For j = 0 To nc - 1
						S = S & vbTab & var_col(j)
					Next j
					S = S & vbCrLf
					For i = 0 To nr - 1
						S = S & var_row(i)
						For j = 0 To nc - 1

							' Each cell uses the same corrected term as the χ² sum, so the printed
							' cells add up to the reported χ².
							sign = System.Math.Abs(System.Math.Abs(R(i)(j) - Expected(i)(j)) - p_valu)
							sign = sign * sign / Expected(i)(j)

							S = S & vbTab & FormatNumber(sign, ndec, FmtLeadingNum, FmtNegativeNum, vSeparator)

						Next j
						S = S & vbCrLf
					Next i
					RichText.SelectedText = S & vbCrLf & vbCrLf
					S = ""
				End If

				'  Pour% du chi2
				'  ------------
				If chkCellChi2Percent.Checked Then
					With RichText
						.SelectedText = vbCrLf & vbCrLf
						.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
						.SelectedText = VST.mainres.GetString("test.chi2.partial") & vbCrLf
					End With
					S = ""
					For j = 0 To nc - 1
						S = S & vbTab & var_col(j)
					Next j
					S = S & vbCrLf
					For i = 0 To nr - 1
						S = S & var_row(i)
						For j = 0 To nc - 1
							sign = R(i)(j) - Expected(i)(j)
							' The sign of O−E is kept, so cells below expectation show as negative
							' shares. Each share uses the same per-cell term as the χ² sum,
							' continuity offset included. CInt rounds the result to
							' whole percent.
							sign = System.Math.Sign(sign) * (System.Math.Abs(sign) - p_valu) * (System.Math.Abs(sign) - p_valu) / Expected(i)(j) / IIf(chi2 = 0, 1, chi2) * 100
							S = S & vbTab & CStr(CInt(sign))
						Next j
						S = S & vbCrLf
					Next i
					RichText.SelectedText = S & vbCrLf & vbCrLf
					S = ""
				End If


				' Concl

				With RichText
					.SelectedText = vbCrLf & vbCrLf
					.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
					.SelectedText = Me.Text & vbCrLf

					If chkCorrection.Checked Then
						.SelectedText = vbTab & VST.mainres.GetString("out.correction.continuity.yes") & vbCrLf
					Else
						.SelectedText = vbTab & VST.mainres.GetString("out.correction.continuity.no") & vbCrLf
					End If
				End With

				S = ""
				S = S & VST.mainres.GetString("test.chi2.expected.freq") & vbTab & S_sheet & vbCrLf
				S = S & VST.mainres.GetString("test.nb") & vbTab & CStr(R(nr)(nc)) & vbCrLf
				sign = chi2
				S = S & VST.mainres.GetString("test.stat.pearson") & vbTab & FormatNumber(sign, ndec, FmtLeadingNum, FmtNegativeNum, vSeparator) & vbCrLf
				S = S & VST.mainres.GetString("test.df") & vbTab & CStr((nr - 1) * (nc - 1)) & vbCrLf
				' The p-value is the upper tail of χ² with (nr−1)(nc−1) degrees of freedom; the
				' example (2×2, df 1, χ² ≈ 0.079) gives about 0.78, above 0.05, so the null
				' hypothesis is kept.
				pvalue = 1 - CDbl(MathStat.ChiSquareCDF(chi2, (nr - 1) * (nc - 1)))
				' txtLevel is used as the significance level α: the null is rejected only when the
				' p-value falls strictly below it.
				R_ok = pvalue < probCtrl
				S = S & VST.mainres.GetString("test.p-value") & vbTab & FormatNumber(pvalue, ndec, FmtLeadingNum, FmtNegativeNum, vSeparator) & vbCrLf
				S = S & VST.mainres.GetString("test.alpha") & vbTab & FormatPercent(probCtrl, 0) & vbCrLf
				' The critical value is the (1−α) quantile; for α = 0.05 and df 1 it is about
				' 3.84.
				sign = CDbl(MathStat.ChiSquareInverse(1 - probCtrl, (nr - 1) * (nc - 1)))

				S = S & VST.mainres.GetString("test.critical.ch2") & vbTab & FormatNumber(sign, ndec, FmtLeadingNum, FmtNegativeNum, vSeparator) & vbCrLf
				' IIf returns Object, so ToString turns the chosen key back into a string for the
				' resource lookup.
				S = S & "Conclusion" & vbTab & VST.mainres.GetString(IIf(R_ok, "test.hypothesis.reject", "test.hypothesis.accept").ToString()) & vbCrLf
				If R_ok Then
					S = S & vbTab & VST.mainres.GetString("crosstab.conclusion").Replace("\n", vbCrLf) & FormatPercent(probCtrl, 0) & VST.mainres.GetString("test.level") & vbCrLf
				End If


				RichText.SelectedText = S
				S = ""

Suite:
			Next v

			RichText.SelectedText = vbCrLf
			' The selected window entry supplies the target report; when it holds none, a new
			' report is created for this output.
			Report = DirectCast(cboWindow.SelectedItem, XData).Data
			If Report Is Nothing Then
				Report = VST.fMainForm.NewReport(False)
			End If

			With Report
				If VST.optReportRTF Then
					RichText.SelectionStart = 0
					RichText.SelectionLength = Len(RichText.Rtf)
					' The whole log is selected first so both indents apply to every paragraph;
					' 567·LeftMargin/10 turns a LeftMargin of 20 into 1134, used for the left and
					' right sides alike.
					RichText.SelectionIndent = CShort(567 * .LeftMargin / 10)
					RichText.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
					' Output is appended after the report's existing text, as RTF keeping the bold
					' and italic headings, or as plain text when RTF reports are off.
					.rtfReport.SelectionStart = .rtfReport.TextLength
					.rtfReport.SelectedRtf = RichText.Rtf
				Else
					.rtfReport.SelectionStart = .rtfReport.TextLength
					.rtfReport.SelectedText = RichText.Text
				End If
				' Flagging the report as changed marks it as modified now that the new output is
				' in it.
				.ChangeMade = True
			End With
			If VST.optNotificationNewReport Then
				VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
			End If
			Me.DialogResult = System.Windows.Forms.DialogResult.OK

		Catch eR As Exception
			VST.SetMessage(eR)
			Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Finally
			' Runs on success and on error: layout resumes only if the book was obtained, the
			' scratch box is disposed, and the dialog closes with OK or Cancel as set above.
			If Book IsNot Nothing Then Book.vspBook.ResumeLayout()
			If RichText IsNot Nothing Then RichText.Dispose()
			Me.Close()
		End Try

	End Sub


End Class
