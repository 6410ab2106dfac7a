Imports GaldaNex.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTree

''' <summary>The main window's menus merged with the active data book's, its floating toolbars and
''' its dock panes, used as the user does.</summary>
<Collection("Program")>
Public Class ToolbarTests
    Private ReadOnly P As ProgramFixture

    Public Sub New(ByVal fixture As ProgramFixture)
        P = fixture
    End Sub

    ''' <summary>File > Close is in the main window's and in the book's File menu: the merged menu
    ''' shows it once, and a click on it reaches the book's handler, which closes the book.</summary>
    <Fact>
    Public Sub MergedFileCloseIsOneItemAndClosesTheBook()
        P.Run(Sub()
                  Dim book As frmBook = VST.fMainForm.NewDataBook(True, 1)
                  Application.DoEvents()
                  Dim fileMenu = VST.fMainForm.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().First(Function(i) (i.Text & "").Replace("&", "") = "File")
                  Dim closes = fileMenu.DropDownItems.OfType(Of ToolStripMenuItem)().Where(Function(i) (i.Text & "").Replace("&", "") = "Close").ToList()
                  Assert.Single(closes)
                  closes(0).PerformClick()
                  Application.DoEvents()
                  Assert.True(book.IsDisposed)
              End Sub)
    End Sub

    ''' <summary>The report's font colour menu allows tearing away: torn off, it floats as a palette
    ''' whose colours reach the report's handler (the selected text turns blue); the main window's
    ''' TearawayToolbarCreated handler asks for the toolbar to go when its window closes.</summary>
    <Fact>
    Public Sub TornAwayFontColourColoursTheReportAndGoesWhenClosed()
        P.Run(Sub()
                  Dim report As frmReport = VST.fMainForm.NewReport(True)
                  report.rtfReport.Text = "Mean" & vbTab & "12.5"
                  report.rtfReport.SelectAll()
                  Application.DoEvents()
                  ' the tear-off strip heading the font colour drop-down of the report's Format toolbar
                  Dim colour = VST.fMainForm.Controls.OfType(Of UltraToolbarsDockArea)().SelectMany(Function(a) Strips(a)).SelectMany(Function(t) t.Items.OfType(Of ToolStripDropDownItem)()).First(Function(i) i.DropDownItems.Count > 0 AndAlso i.DropDownItems(0).Name = "Tearaway")
                  colour.DropDownItems(0).PerformClick()
                  Application.DoEvents()
                  Dim floating = Assert.Single(report.tlbChildManager.Toolbars.Where(Function(t) t.DockedPosition = DockedPosition.Floating))
                  Dim window As Form = Application.OpenForms.Cast(Of Form)().First(Function(f) f.Owner Is VST.fMainForm AndAlso f.Text = floating.Text)
                  window.Controls.OfType(Of ToolStrip)().Single().Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Blue").PerformClick()
                  Assert.Equal(Color.Blue.ToArgb, report.rtfReport.SelectionColor.ToArgb)
                  window.Close()
                  Application.DoEvents()
                  Assert.DoesNotContain(floating, report.tlbChildManager.Toolbars)
                  report.ChangeMade = False
                  report.Close()
              End Sub)
    End Sub

    Private Shared Function Strips(ByVal c As Control) As IEnumerable(Of ToolStrip)
        Return c.Controls.OfType(Of ToolStrip)().Concat(c.Controls.Cast(Of Control)().SelectMany(Function(x) Strips(x)))
    End Function

    ''' <summary>Unpinned by its pin button, the Session pane leaves its place; a cross tabulation
    ''' whose counts go to a new book then leaves that book's node in the session tree unselected and
    ''' closed (the program expands and selects it only while the pane is pinned, as it does once the
    ''' pane is pinned again).</summary>
    <Fact>
    Public Sub UnpinnedSessionPaneLeavesTheSavedBookNodeAlone()
        P.Run(Sub()
                  Dim main As frmMain = VST.fMainForm
                  Dim book As frmBook = main.NewDataBook(True, 1)
                  Dim sv As FarPoint.Win.Spread.SheetView = book.vspBook.ActiveSheet
                  sv.Columns(0).Label = "Sex" : sv.Columns(1).Label = "Answer"
                  For r As Integer = 0 To 3
                      sv.SetValue(r, 0, If(r < 2, "M", "F")) : sv.SetValue(r, 1, If(r Mod 2 = 0, "Y", "N"))
                  Next
                  Dim pin As ToolStripItem = Strips(main.pnlSession.Parent.Parent).Select(Function(t) t.Items("Pin")).First(Function(i) i IsNot Nothing)
                  pin.PerformClick()
                  Application.DoEvents()
                  Assert.False(main.dockManager.ControlPanes("Session").Pinned)
                  Assert.False(main.pnlSession.Visible)
                  Assert.Equal({False, False}, SavedBookNodeSelectedExpanded(book))
                  pin.PerformClick()
                  Application.DoEvents()
                  Assert.True(main.dockManager.ControlPanes("Session").Pinned)
                  Assert.True(main.pnlSession.Visible)
                  Assert.Equal({True, True}, SavedBookNodeSelectedExpanded(book))
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    ''' <summary>Statistics > Cross tabulation of Sex by Answer, the counts saved in a new book: that
    ''' book's node selected, expanded (the report and the book then closed).</summary>
    Private Shared Function SavedBookNodeSelectedExpanded(ByVal book As frmBook) As Boolean()
        Dim before As New List(Of Form)(VST.fMainForm.MdiChildren)
        ProgramFixture.Answer(Of frmSummaryCrossTabulation)(Sub(f)
                                                                 For Each pick As String In {"Sex", "Answer"}
                                                                     f.lstVariable.ClearSelected()
                                                                     f.lstVariable.SetSelected(Enumerable.Range(0, f.lstVariable.Items.Count).First(Function(i) f.lstVariable.GetItemText(f.lstVariable.Items(i)).Trim = pick), True)
                                                                     If pick = "Sex" Then f.cmdInsertRowCategory.PerformClick() Else f.cmdInsertColumnCategory.PerformClick()
                                                                 Next
                                                                 f.chkSaveCellContent.Checked = True
                                                                 f.cboStorage.SelectedIndex = f.cboStorage.Items.Count - 1
                                                                 f.cmdOK.PerformClick()
                                                             End Sub)
        book.tlbChildManager_ToolClick(book, New ToolClickEventArgs(book.tlbChildManager.Tools("mnuStatSummaryCrossTabulation"), Nothing))
        Dim state As Boolean() = Nothing
        For Each f As Form In VST.fMainForm.MdiChildren.Where(Function(x) Not before.Contains(x)).ToList
            If TypeOf f Is frmBook Then
                Dim node As UltraTreeNode = STAT.GetBookNodeFrom(CType(f, frmBook))
                state = {node.Selected, node.Expanded}
                CType(f, frmBook).SetChange(False)
            End If
            If TypeOf f Is frmReport Then CType(f, frmReport).ChangeMade = False
            f.Close()
        Next
        Assert.NotNull(state)
        Return state
    End Function
End Class
