' Page-setup dialog for whichever MDI child is active in the main form: a spreadsheet book, a 2D
' or 3D chart, or a report. On Load it takes that child's storedPageSettings object into
' mPageSettings, removes the tabs that don't apply, and loads margins (and, for a book, a copy of
' the sheet's PrintInfo) into property grids. UpdatePageSettings fills the paper combos from the
' current printer, and the printer button can swap that printer and refill them. The m_Loading
' flag stays True until the form is first activated, so change handlers ignore events raised while
' Load fills the controls. OK writes paper, margins and PrintInfo back to the active child.
Option Strict Off
Option Explicit On 

Imports System.Drawing.Printing
Imports C1.Win.C1Chart
Imports C1.Win.C1Chart3D
Imports FarPoint.Win.Spread


Public Class frmPageSetup

	''' <summary>
	''' Resource manager for this form's own resources; user-facing captions below come from
	''' VstResources.mainres instead.
	''' </summary>
	Dim localres As New System.Resources.ResourceManager(GetType(frmPageSetup))

	''' <summary>
	''' Set False in the Activated handler; until then every change handler exits at once.
	''' </summary>
	Private m_Loading As Boolean = True
	''' <summary>
	''' Set by the caller before the form loads; Load then opens on the header/footer tab instead of
	''' the page tab.
	''' </summary>
	Public HeaderFooterDialog As Boolean = False
	''' <summary>
	''' Holds the active child's storedPageSettings object itself, not a copy, so the combo and
	''' orientation handlers change the document's settings as soon as the user picks.
	''' </summary>
	Public mPageSettings As PageSettings

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

    ''' <summary>
    ''' Any margin edit made after loading, while a book is active, relabels the Cancel button with
    ''' the "button.Close" resource string.
    ''' </summary>
    Private Sub PropertyMargin_PropertyValueChanged(ByVal s As System.Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyMargin.PropertyValueChanged
        If m_Loading Then
            Exit Sub
        End If

        If TypeOf (VstResources.fMainForm.ActiveMdiChild) Is frmBook Then
            cmdCancel.Text = VstResources.mainres.GetString("button.Close")
        End If
    End Sub

    ''' <summary>
    ''' The grid holds a PrintInfo whose Margin is a nested property, so a margin edit shows up as a
    ''' child item labelled "Margin".
    ''' </summary>
    Private Sub PropertySheet_PropertyValueChanged(ByVal s As System.Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertySheet.PropertyValueChanged
        If m_Loading Then
            Exit Sub
        End If

        If e.ChangedItem.Parent.Label = "Margin" Then
            cmdCancel.Text = VstResources.mainres.GetString("button.Close")
        End If

        ' Keeps the header and footer text boxes in step with edits made in the grid; the Leave
        ' handler below syncs the other way.
        If e.ChangedItem.Label = "Header" Then
            txtHeader.Text = e.ChangedItem.Value.ToString
        End If

        If e.ChangedItem.Label = "Footer" Then
            txtFooter.Text = e.ChangedItem.Value.ToString
        End If
    End Sub


	''' <summary>
	''' Combo positions match the PrinterSettings collection order because UpdatePageSettings adds
	''' items in that order; picking the third entry selects PaperSizes(2).
	''' </summary>
	Private Sub cboPaperSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPaperSize.SelectedIndexChanged
		If m_Loading Then
			Exit Sub
		End If

		mPageSettings.PaperSize = mPageSettings.PrinterSettings.PaperSizes(cboPaperSize.SelectedIndex)
	End Sub

	Private Sub cboPaperSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPaperSource.SelectedIndexChanged
		If m_Loading Then
			Exit Sub
		End If

		mPageSettings.PaperSource = mPageSettings.PrinterSettings.PaperSources(cboPaperSource.SelectedIndex)
	End Sub

	''' <summary>
	''' Both radio buttons raise CheckedChanged on a switch, one unchecking and one checking; only
	''' the checked one passes the test below, so Landscape is set once.
	''' </summary>
	Private Sub rdbPortrait_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbPortrait.CheckedChanged, rdbLandscape.CheckedChanged
		If m_Loading Then
			Exit Sub
		End If

		Dim aRdb As System.Windows.Forms.RadioButton
		aRdb = CType(sender, System.Windows.Forms.RadioButton)

		If Not aRdb.Checked Then Exit Sub

		mPageSettings.Landscape = (sender Is rdbLandscape)

	End Sub

    ''' <summary>
    ''' Shared by both text boxes: writes the typed text into the grid's PrintInfo, then assigns it
    ''' back so the grid shows the new value.
    ''' </summary>
    Private Sub txtHeader_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHeader.Leave, txtFooter.Leave
        If m_Loading Then Exit Sub
        Dim aItems As New FarPoint.Win.Spread.PrintInfo()
        aItems = CType(PropertySheet.SelectedObject, FarPoint.Win.Spread.PrintInfo)

        If sender Is txtHeader Then
            aItems.Header = CType(sender, System.Windows.Forms.TextBox).Text
        Else
            aItems.Footer = CType(sender, System.Windows.Forms.TextBox).Text
        End If
        PropertySheet.SelectedObject = aItems

    End Sub

	''' <summary>
	''' Activated comes after Load, so by now every control has its starting value and later changes
	''' are the user's.
	''' </summary>
	Private Sub frmPageSetup_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		m_Loading = False
	End Sub

	Private Sub frmPageSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Help for this dialog uses the main form's help file.
		hpWindow.HelpNamespace = VstResources.fMainForm.hpMainCHM.HelpNamespace

		Try

			Dim aMargins As New FarPoint.Win.Spread.PrintMargin()

			' Each branch drops the tabs that don't fit the child type and loads mPageSettings
			' from that child; with any other child, mPageSettings stays unset.
			If TypeOf (VstResources.fMainForm.ActiveMdiChild) Is frmBook Then
				tabOptions.TabPages.Remove(tbpChart)
                Dim aFrmBook As frmBook = CType(VstResources.fMainForm.ActiveMdiChild, frmBook)
                Dim aPrintInfo As FarPoint.Win.Spread.PrintInfo
                mPageSettings = aFrmBook.storedPageSettings
				aPrintInfo = aFrmBook.vspBook.ActiveSheet.PrintInfo
				' The grid edits a clone, so sheet changes reach the book only when OK assigns it
				' back.
				PropertySheet.SelectedObject = aPrintInfo.Clone
				PropertyMargin.SelectedObject = aPrintInfo.Margin

                txtHeader.Text = aPrintInfo.Header
                txtFooter.Text = aPrintInfo.Footer

                aPrintInfo = Nothing
				aFrmBook = Nothing
			ElseIf TypeOf VstResources.fMainForm.ActiveMdiChild Is frmChart Then
				tabOptions.TabPages.Remove(tbpSheet)
                tabOptions.TabPages.Remove(tbpHeaderFooter)
                Dim aMargin As Drawing.Printing.Margins
				mPageSettings = CType(VstResources.fMainForm.ActiveMdiChild, frmChart).storedPageSettings
				aMargin = mPageSettings.Margins

				aMargins.Bottom = aMargin.Bottom
				aMargins.Left = aMargin.Left
				aMargins.Right = aMargin.Right
				aMargins.Top = aMargin.Top
                aMargin = Nothing
                PropertyMargin.SelectedObject = aMargins
            ElseIf TypeOf VstResources.fMainForm.ActiveMdiChild Is frmChart3D Then
                tabOptions.TabPages.Remove(tbpSheet)
                tabOptions.TabPages.Remove(tbpHeaderFooter)
                Dim aMargin As Drawing.Printing.Margins
                mPageSettings = CType(VstResources.fMainForm.ActiveMdiChild, frmChart3D).storedPageSettings
                aMargin = mPageSettings.Margins

                aMargins.Bottom = aMargin.Bottom
                aMargins.Left = aMargin.Left
                aMargins.Right = aMargin.Right
                aMargins.Top = aMargin.Top
                aMargin = Nothing
                PropertyMargin.SelectedObject = aMargins
            ElseIf TypeOf VstResources.fMainForm.ActiveMdiChild Is frmReport Then
                tabOptions.TabPages.Remove(tbpSheet)
                tabOptions.TabPages.Remove(tbpChart)
                tabOptions.TabPages.Remove(tbpHeaderFooter)
                Dim aMargin As Drawing.Printing.Margins
				mPageSettings = CType(VstResources.fMainForm.ActiveMdiChild, frmReport).storedPageSettings
				aMargin = mPageSettings.Margins

				aMargins.Bottom = aMargin.Bottom
				aMargins.Left = aMargin.Left
				aMargins.Right = aMargin.Right
				aMargins.Top = aMargin.Top
				aMargin = Nothing
				PropertyMargin.SelectedObject = aMargins
			End If

            ' The header/footer tab only exists for a book, since it is removed in every other
            ' branch.
            If HeaderFooterDialog Then
				tabOptions.SelectedTab = tbpHeaderFooter
			Else
                tabOptions.SelectedTab = tbpPage
            End If

			PropertySheet.HelpVisible = True
			PropertySheet.ToolbarVisible = True

            PropertyMargin.HelpVisible = True
            PropertyMargin.ToolbarVisible = True

            ' Runs while m_Loading is still True, so setting the combo indexes doesn't write back
            ' into mPageSettings.
            UpdatePageSettings()

        Catch ex As Exception
            ' Any exception raised during setup, including one from an unset mPageSettings, goes
            ' to VstResources.SetMessage and doesn't reach the caller.
            VstResources.SetMessage(ex)
        End Try

	End Sub

	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Each branch writes only what its tabs edit: PrintInfo and paper for a book, paper and the
	''' four margins for charts and reports.
	''' </summary>
	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		' Paper source and size are looked up in the document's PrinterSettings by combo position.
		Dim aPrinter As New Drawing.Printing.PrinterSettings
		' Uses the same PrinterSettings the combos were filled from, so combo indexes line up with
		' its collections.
		If Not mPageSettings Is Nothing Then aPrinter = mPageSettings.PrinterSettings
		If TypeOf (VstResources.fMainForm.ActiveMdiChild) Is frmBook Then
			Dim aFrmBook As frmBook = CType(VstResources.fMainForm.ActiveMdiChild, frmBook)
			aFrmBook.vspBook.ActiveSheet.PrintInfo = CType(PropertySheet.SelectedObject, FarPoint.Win.Spread.PrintInfo)
			' A negative index means no matching entry was selected, and the stored paper source
			' or size is then left as it is.
			If cboPaperSource.SelectedIndex >= 0 Then aFrmBook.storedPageSettings.PaperSource = aPrinter.PaperSources(cboPaperSource.SelectedIndex)
			If cboPaperSize.SelectedIndex >= 0 Then aFrmBook.storedPageSettings.PaperSize = aPrinter.PaperSizes(cboPaperSize.SelectedIndex)
			aFrmBook = Nothing
		ElseIf TypeOf (VstResources.fMainForm.ActiveMdiChild) Is frmChart Then
			Dim aPageSetting As PageSettings
			aPageSetting = CType(VstResources.fMainForm.ActiveMdiChild, frmChart).storedPageSettings
			If cboPaperSource.SelectedIndex >= 0 Then aPageSetting.PaperSource = aPrinter.PaperSources(cboPaperSource.SelectedIndex)
            If cboPaperSize.SelectedIndex >= 0 Then aPageSetting.PaperSize = aPrinter.PaperSizes(cboPaperSize.SelectedIndex)
            Dim aMargins As Drawing.Printing.Margins
            aMargins = aPageSetting.Margins

            ' Margins are read back from the PrintMargin the grid edited and copied onto the page
            ' settings' Margins.
            aMargins.Bottom = CType(PropertyMargin.SelectedObject, FarPoint.Win.Spread.PrintMargin).Bottom
            aMargins.Left = CType(PropertyMargin.SelectedObject, FarPoint.Win.Spread.PrintMargin).Left
            aMargins.Right = CType(PropertyMargin.SelectedObject, FarPoint.Win.Spread.PrintMargin).Right
            aMargins.Top = CType(PropertyMargin.SelectedObject, FarPoint.Win.Spread.PrintMargin).Top
            aMargins = Nothing
            aPageSetting = Nothing
        ElseIf TypeOf (VstResources.fMainForm.ActiveMdiChild) Is frmChart3D Then
            Dim aPageSetting As PageSettings
            aPageSetting = CType(VstResources.fMainForm.ActiveMdiChild, frmChart3D).storedPageSettings
            If cboPaperSource.SelectedIndex >= 0 Then aPageSetting.PaperSource = aPrinter.PaperSources(cboPaperSource.SelectedIndex)
            If cboPaperSize.SelectedIndex >= 0 Then aPageSetting.PaperSize = aPrinter.PaperSizes(cboPaperSize.SelectedIndex)
            Dim aMargins As Drawing.Printing.Margins
            aMargins = aPageSetting.Margins

            aMargins.Bottom = CType(PropertyMargin.SelectedObject, FarPoint.Win.Spread.PrintMargin).Bottom
            aMargins.Left = CType(PropertyMargin.SelectedObject, FarPoint.Win.Spread.PrintMargin).Left
            aMargins.Right = CType(PropertyMargin.SelectedObject, FarPoint.Win.Spread.PrintMargin).Right
            aMargins.Top = CType(PropertyMargin.SelectedObject, FarPoint.Win.Spread.PrintMargin).Top
            aMargins = Nothing
            aPageSetting = Nothing
        ElseIf TypeOf (VstResources.fMainForm.ActiveMdiChild) Is frmReport Then
			Dim aPageSetting As PageSettings
			aPageSetting = CType(VstResources.fMainForm.ActiveMdiChild, frmReport).storedPageSettings
			If cboPaperSource.SelectedIndex >= 0 Then aPageSetting.PaperSource = aPrinter.PaperSources(cboPaperSource.SelectedIndex)
			If cboPaperSize.SelectedIndex >= 0 Then aPageSetting.PaperSize = aPrinter.PaperSizes(cboPaperSize.SelectedIndex)
            Dim aMargins As Drawing.Printing.Margins
            aMargins = aPageSetting.Margins

            aMargins.Bottom = CType(PropertyMargin.SelectedObject, FarPoint.Win.Spread.PrintMargin).Bottom
            aMargins.Left = CType(PropertyMargin.SelectedObject, FarPoint.Win.Spread.PrintMargin).Left
            aMargins.Right = CType(PropertyMargin.SelectedObject, FarPoint.Win.Spread.PrintMargin).Right
            aMargins.Top = CType(PropertyMargin.SelectedObject, FarPoint.Win.Spread.PrintMargin).Top
            aMargins = Nothing
            aPageSetting = Nothing
        End If
		' Callers can tell a confirmed close from Cancel, which closes without setting a result
		' here.
		DialogResult = System.Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub

	''' <summary>
	''' Refills both combos from mPageSettings' printer and selects the entries whose names match
	''' the current source and size. IndexOf returns -1 for a name not in the list, which leaves
	''' nothing selected.
	''' </summary>
	Private Function UpdatePageSettings() As Boolean
		cboPaperSource.Items.Clear()
		cboPaperSize.Items.Clear()
		Dim aIndex As Integer
		Dim aRtn As Boolean
		Dim aPageSetting As PageSettings
		aPageSetting = Me.mPageSettings
		With aPageSetting.PrinterSettings
			For aIndex = 0 To .PaperSources.Count - 1
				cboPaperSource.Items.Add(.PaperSources(aIndex).SourceName)
			Next
			For aIndex = 0 To .PaperSizes.Count - 1
				cboPaperSize.Items.Add(.PaperSizes(aIndex).PaperName)
			Next
		End With

		cboPaperSource.SelectedIndex = cboPaperSource.Items.IndexOf(aPageSetting.PaperSource.SourceName)
		cboPaperSize.SelectedIndex = cboPaperSize.Items.IndexOf(aPageSetting.PaperSize.PaperName)
		aPageSetting = Nothing

		Return aRtn
	End Function

	''' <summary>
	''' Opens the printer setup form on the current PrinterSettings, placed using this form's
	''' location.
	''' </summary>
	Private Sub cmdPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrinter.Click
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		Dim aPrinter As New frmPrinterSetup
		Dim aChildPrinterSetup As frmPrinterSetup = CType(aPrinter, frmPrinterSetup)
		aChildPrinterSetup.mPrinterSetting = mPageSettings.PrinterSettings
        aChildPrinterSetup.mLocation = Me.Location
		If aChildPrinterSetup.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			' A different printer can list other sources and sizes, so the combos are rebuilt;
			' m_Loading is False by now, so the reselection also passes through the change
			' handlers.
			mPageSettings.PrinterSettings = aChildPrinterSetup.mPrinterSetting
			UpdatePageSettings()
		End If
		' Disposed here because a form shown with ShowDialog isn't disposed when it closes.
		aChildPrinterSetup.Dispose()
		aChildPrinterSetup = Nothing
	End Sub

End Class
