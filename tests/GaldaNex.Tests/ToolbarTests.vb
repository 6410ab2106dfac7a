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

    ''' <summary>The report's Format toolbar, lines selected with the keys: Bold, then 18 in the size
    ''' box (and 18, then Bold) give 18 bold, and selected again (End, Shift+Home) the line stays
    ''' so, the boxes showing it; a line selected right to left takes Bold and 14; every key typed
    ''' next on new lines reaches the report, and a selection across their line break stays as it
    ''' was after Bold. The font
    ''' colour menu allows tearing away: torn off, it floats as a palette
    ''' whose colours reach the report's handler (the selected text turns blue); the main window's
    ''' TearawayToolbarCreated handler asks for the toolbar to go when its window closes.</summary>
    <Fact>
    Public Sub TornAwayFontColourColoursTheReportAndGoesWhenClosed()
        Dim report As frmReport = Nothing, line As Point
        Dim size As ComboBoxTool = Nothing, bold As StateButtonTool = Nothing
        P.Run(Sub()
                  report = VST.fMainForm.NewReport(True)
                  report.rtfReport.Text = "Mean" & vbTab & "12.5" & vbLf & "Median" & vbTab & "11" & vbLf & "Mode" & vbTab & "10"
                  size = CType(report.tlbChildManager.Tools("mnuFormatFontSize"), ComboBoxTool)
                  bold = CType(report.tlbChildManager.Tools("cbtFormatBold"), StateButtonTool)
                  line = report.rtfReport.PointToScreen(New Point(20, 8))
              End Sub)
        ' Line 1: Bold, then 18; line 2: 18, then Bold; each selected again with End, Shift+Home.
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 key ctrl+Home shift+End", line.X, line.Y))
        P.Run(Sub()
                  bold.Checked = True
                  size.Text = "18"
              End Sub)
        ProgramFixture.Xdotool("key End shift+Home Down Home shift+End")
        P.Run(Sub()
                  size.Text = "18"
                  bold.Checked = True
              End Sub)
        ProgramFixture.Xdotool("key End shift+Home")
        Dim shown As String = Nothing
        P.Run(Sub() shown = size.Text & " " & bold.Checked & ":")
        ' Line 3 selected right to left (End, Shift+Home): Bold, then (selected so again) 14.
        ProgramFixture.Xdotool("key Down End shift+Home")
        P.Run(Sub() bold.Checked = True)
        ProgramFixture.Xdotool("key End shift+Home")
        P.Run(Sub() size.Text = "14")
        ' Then typed on new lines: every key reaches the report.
        ProgramFixture.Xdotool("key ctrl+End Return type ""Echo after bold""")
        ProgramFixture.Xdotool("key Return type ""Foxtrot next""")
        ' Selected across the line break (Shift+Up), the text stays selected as it was after Bold.
        ProgramFixture.Xdotool("key Home Right Right shift+Up")
        P.Run(Sub()
                  bold.Checked = Not bold.Checked
                  Assert.Equal("ho after bold" & vbLf & "Fo", report.rtfReport.SelectedText)
              End Sub)
        P.Run(Sub()
                  Application.OpenForms.OfType(Of frmException)().ToList.ForEach(Sub(f) f.cmdContinue.PerformClick())
                  Assert.EndsWith(vbLf & "Echo after bold" & vbLf & "Foxtrot next", report.rtfReport.Text)
                  For Each start As Integer In {0, 10, 20}
                      report.rtfReport.Select(start, 7)
                      shown &= " " & report.rtfReport.SelectionFont.Size & " " & report.rtfReport.SelectionFont.Style.ToString
                  Next
                  Assert.Equal("18 True: 18 Bold 18 Bold 14 Bold", shown)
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

    ''' <summary>Font size 14 and Enter in the book's font size box: the keys typed next (7, Enter)
    ''' go to the active cell B2.</summary>
    <Fact>
    Public Sub KeysAfterEnterInTheFontSizeBoxGoToTheSheet()
        Dim book As frmBook = Nothing, cell, box As Point
        P.Run(Sub()
                  book = VST.fMainForm.NewDataBook(True, 1)
                  Application.DoEvents()
                  Dim grid As DataGridView = book.vspBook.Controls.OfType(Of DataGridView).First
                  Dim r As Rectangle = grid.GetCellDisplayRectangle(1, 1, False)
                  cell = grid.PointToScreen(New Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
                  Dim size = VST.fMainForm.Controls.OfType(Of UltraToolbarsDockArea)().SelectMany(Function(a) Strips(a)).SelectMany(Function(t) t.Items.OfType(Of ToolStripComboBox)()).First(Function(i) i.ToolTipText = "Font Size")
                  box = size.ComboBox.PointToScreen(New Point(10, size.Height \ 2))
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 mousemove {2} {3} click 1 sleep 0.3 key ctrl+a type 14", cell.X, cell.Y, box.X, box.Y))
        ProgramFixture.Xdotool("key Return sleep 0.3 type 7")
        ProgramFixture.Xdotool("key Return")
        P.Run(Sub()
                  Assert.Equal("7", book.vspBook.ActiveSheet.GetText(1, 1))
                  book.SetChange(False)
                  book.Close()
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

    ''' <summary>Runs a handler of the main window as its control's event does.</summary>
    Private Shared Sub Raise(ByVal handler As String, ByVal sender As Object, ByVal e As EventArgs)
        GetType(frmMain).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(VST.fMainForm, New Object() {sender, e})
    End Sub

    ''' <summary>Screen point inside a session tree node.</summary>
    Private Shared Function OnNode(ByVal node As UltraTreeNode) As Point
        Return VST.fMainForm.treSession.PointToScreen(New Point(node.Bounds.X + 8, node.Bounds.Y + node.Bounds.Height \ 2))
    End Function

    ''' <summary>Dark pixels inside a tool strip item's border as the screen shows it.</summary>
    Private Shared Function Ink(ByVal item As ToolStripItem) As Integer
        Dim n As Integer, inside As Rectangle = item.Owner.RectangleToScreen(Rectangle.Inflate(item.Bounds, -2, -1))
        item.Owner.Refresh()
        Application.DoEvents()
        Using bmp As New Bitmap(inside.Width, inside.Height), g As Graphics = Graphics.FromImage(bmp)
            g.CopyFromScreen(inside.Location, Point.Empty, inside.Size)
            For x As Integer = 0 To bmp.Width - 1
                For y As Integer = 0 To bmp.Height - 1
                    If bmp.GetPixel(x, y).GetBrightness < 0.5 Then n += 1
                Next
            Next
        End Using
        Return n
    End Function

    Private Shared Function Listed() As String()
        Return VST.fMainForm.lvwSession.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
    End Function

    ''' <summary>View > Formula Bar: its text box is as wide as its 500 px field. Web toolbar: an
    ''' address typed in the address box goes nowhere until Enter, which opens it once.</summary>
    <Fact>
    Public Sub FormulaBoxIsItsFieldsWidthAndTypedAddressOpensOnEnter()
        Dim main As frmMain = Nothing, book As frmBook = Nothing, address As Point, visits As New List(Of String)
        P.Run(Sub()
                  main = VST.fMainForm
                  book = main.NewDataBook(True, 1)
                  CType(main.tlbManager.Tools("mnuViewFormula"), StateButtonTool).Checked = True
                  main.tlbManager.Toolbars("barWeb").Visible = True
                  CType(main.tlbManager.Tools("mnuWebAddressBar"), ComboBoxTool).Text = ""
                  Application.DoEvents()
                  Dim formula As ToolStripTextBox = Strips(main).SelectMany(Function(t) t.Items.OfType(Of ToolStripTextBox)()).Single(Function(i) i.Width = 500)
                  Assert.Equal(500, formula.TextBox.Width)
                  Dim box As ToolStripComboBox = Strips(main).SelectMany(Function(t) t.Items.OfType(Of ToolStripComboBox)()).Single(Function(i) i.ToolTipText = "Address")
                  address = box.Owner.PointToScreen(New Point(box.Bounds.X + 20, box.Bounds.Y + box.Height \ 2))
                  AddHandler main.brwWebBrowser.NavigateComplete2, Sub(s, e) visits.Add(CStr(e.uRL))
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 type a/b", address.X, address.Y))
        P.Run(Sub() Assert.Empty(visits))
        ProgramFixture.Xdotool("key Return")
        P.Run(Sub()
                  Assert.Equal({"a/b"}, visits)
                  main.tlbManager.Toolbars("barWeb").Visible = False
                  CType(main.tlbManager.Tools("mnuViewFormula"), StateButtonTool).Checked = False
                  main.dockManager.ControlPanes("Web").Closed = True
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    ''' <summary>Session explorer: a click on a node's [+] or a right click on a node makes it the one
    ''' selected node and lists its content; a variable dragged from the list onto another sheet's
    ''' node lands in that sheet; a right click on the listed variable selected opens its menu,
    ''' Delete usable.</summary>
    <Fact>
    Public Sub SessionNodeClickSelectsItAloneAndVariableMenuKeepsDelete()
        Dim main As frmMain = Nothing, book As frmBook = Nothing, item As Point
        P.Run(Sub()
                  MainWindowTests.CloseDocuments()
                  main = VST.fMainForm
                  book = main.NewDataBook(True, 3)
                  Dim sv As FarPoint.Win.Spread.SheetView = book.vspBook.Sheets(0)
                  sv.SetValue(0, 0, 5) : sv.Columns(0).Label = "x"
                  sv.SetValue(0, 1, 6) : sv.Columns(1).Label = "y"
                  main.treData.Expanded = True
                  Dim bookNode As UltraTreeNode = STAT.GetBookNodeFrom(book)
                  Dim sheet1 As UltraTreeNode = STAT.GetSheetViewNodeFrom(book, sv), sheet2 As UltraTreeNode = STAT.GetSheetViewNodeFrom(book, book.vspBook.Sheets(1))
                  Dim p As Point = main.treSession.PointToClient(OnNode(bookNode))
                  Raise("treSession_MouseDown", main.treSession, New MouseEventArgs(MouseButtons.Left, 1, p.X - 20, p.Y, 0))
                  Assert.Equal(book.vspBook.Sheets.Cast(Of FarPoint.Win.Spread.SheetView).Select(Function(x) x.SheetName).ToArray, Listed())
                  bookNode.Expanded = True
                  p = main.treSession.PointToClient(OnNode(sheet1))
                  Raise("treSession_MouseDown", main.treSession, New MouseEventArgs(MouseButtons.Right, 1, p.X, p.Y, 0))
                  Assert.Equal({sheet1}, main.treSession.SelectedNodes.Cast(Of UltraTreeNode))
                  Assert.Equal({"x", "y"}, Listed())
                  Dim at As Point = OnNode(sheet2)
                  Dim drag As New DragEventArgs(New DataObject(main.lvwSession.Items(0).Tag), 1, at.X, at.Y, DragDropEffects.All, DragDropEffects.None)
                  Raise("treSession_DragOver", main.treSession, drag)
                  Raise("treSession_DragDrop", main.treSession, drag)
                  Assert.Equal("x", book.vspBook.Sheets(1).Columns(0).Label)
                  Assert.Equal(5.0, CDbl(book.vspBook.Sheets(1).GetValue(0, 0)))
                  Assert.Equal({"x"}, Listed())
                  Dim b As Rectangle = main.lvwSession.Items(0).Bounds
                  item = main.lvwSession.PointToScreen(New Point(b.X + 8, b.Y + b.Height \ 2))
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 1 click 3", item.X, item.Y))
        P.Run(Sub()
                  Dim menu As ContextMenuStrip = main.lvwSession.ContextMenuStrip
                  Assert.True(menu.Visible)
                  Assert.True(menu.Items.Cast(Of ToolStripItem).Single(Function(i) i.Text = "&Delete").Enabled)
                  menu.Close()
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    ''' <summary>Session list: a sheet dragged with the mouse onto another sheet takes its place and
    ''' the list is refilled; the list sorted by name, a sheet renamed there renames its own node; a
    ''' press below the items afterwards raises no error.</summary>
    <Fact>
    Public Sub SheetDraggedInListThenPressBelowItems()
        Dim book As frmBook = Nothing, first As Point, last As Point, below As Point
        P.Run(Sub()
                  MainWindowTests.CloseDocuments()
                  book = VST.fMainForm.NewDataBook(True, 3)
                  VST.fMainForm.treData.Expanded = True
                  STAT.GetBookNodeFrom(book).Selected = True
                  Application.DoEvents()
                  Dim lvw As ListView = VST.fMainForm.lvwSession
                  first = lvw.PointToScreen(New Point(20, lvw.Items(0).Bounds.Y + 5))
                  last = lvw.PointToScreen(New Point(20, lvw.Items(2).Bounds.Y + 5))
                  below = lvw.PointToScreen(New Point(20, lvw.Items(2).Bounds.Bottom + 60))
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} mousedown 1 sleep 0.3 mousemove {0} {2} sleep 0.3 mousemove {0} {3} sleep 0.5 mouseup 1", first.X, first.Y, first.Y + 8, last.Y))
        P.Run(Sub()
                  Assert.Equal({"Sheet2", "Sheet1"}, Listed())
                  ' The tree lists the same sheets.
                  Assert.Equal({"Sheet2", "Sheet1"}, STAT.GetBookNodeFrom(book).Nodes.Cast(Of UltraTreeNode).Select(Function(n) n.Text))
                  Raise("lvwSession_ColumnClick", VST.fMainForm.lvwSession, New ColumnClickEventArgs(0))
                  Raise("lvwSession_AfterLabelEdit", VST.fMainForm.lvwSession, New LabelEditEventArgs(0, "Data"))
                  VST.fMainForm.lvwSession.ListViewItemSorter = Nothing
                  Assert.Equal({"Sheet2", "Data"}, STAT.GetBookNodeFrom(book).Nodes.Cast(Of UltraTreeNode).Select(Function(n) n.Text))
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1", below.X, below.Y))
        P.Run(Sub()
                  Dim shown As List(Of frmException) = Application.OpenForms.OfType(Of frmException)().ToList
                  shown.ForEach(Sub(f) f.cmdContinue.PerformClick())
                  Assert.Empty(shown)
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    ''' <summary>Session list: a variable double-clicked opens Column Properties, and again once it
    ''' is selected; once that is cancelled, no rename box follows and a press below the items opens
    ''' none.</summary>
    <Fact>
    Public Sub VariablePropertiesFromListThenPressBelowItems()
        Dim book As frmBook = Nothing, item As Point, below As Point, edits As Integer, shown As Integer
        Dim count As LabelEditEventHandler = Sub(s, e) edits += 1
        Dim cancel As Action(Of frmColumnProperty) = Sub(f)
                                                         shown += 1
                                                         f.cmdCancel.PerformClick()
                                                     End Sub
        P.Run(Sub()
                  MainWindowTests.CloseDocuments()
                  book = VST.fMainForm.NewDataBook(True, 1)
                  book.vspBook.Sheets(0).SetValue(0, 0, 5.0)
                  VST.fMainForm.treData.Expanded = True
                  STAT.GetSheetViewNodeFrom(book, book.vspBook.Sheets(0)).Selected = True
                  Application.DoEvents()
                  Dim lvw As ListView = VST.fMainForm.lvwSession
                  item = lvw.PointToScreen(New Point(20, lvw.Items(0).Bounds.Y + 5))
                  below = lvw.PointToScreen(New Point(20, lvw.Items(0).Bounds.Bottom + 60))
                  AddHandler lvw.BeforeLabelEdit, count
                  ProgramFixture.Answer(cancel)
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click --repeat 2 --delay 80 1 sleep 1", item.X, item.Y))
        ' The variable is selected now: a double-click on it opens the dialog again.
        P.Run(Sub() ProgramFixture.Answer(cancel))
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click --repeat 2 --delay 80 1 sleep 1", item.X, item.Y))
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 1", below.X, below.Y))
        P.Run(Sub()
                  RemoveHandler VST.fMainForm.lvwSession.BeforeLabelEdit, count
                  book.SetChange(False)
                  book.Close()
                  Assert.Equal(2, shown)
                  Assert.Equal(0, edits)
              End Sub)
    End Sub

    ''' <summary>An unhandled error (40000% typed into the report's zoom box overflows) shows the error
    ''' dialog; after Continue the program goes on: a click on the book's tab activates the book.</summary>
    <Fact>
    Public Sub ErrorDialogContinueThenDocumentTabClicked()
        Dim book As frmBook = Nothing, bounds As Rectangle, zoom As Point, tab As Point, shown As Boolean
        P.Run(Sub()
                  MainWindowTests.CloseDocuments()
                  Dim main As frmMain = VST.fMainForm
                  book = main.NewDataBook(True, 1)
                  ' As wide as the screen, the report's toolbar shows its zoom box (not on the overflow).
                  bounds = main.Bounds
                  main.Bounds = Screen.PrimaryScreen.Bounds
                  main.NewReport(True)
                  Application.DoEvents()
                  Dim box As ToolStripComboBox = Strips(main).SelectMany(Function(t) t.Items.OfType(Of ToolStripComboBox)()).Single(Function(i) i.Visible AndAlso i.ToolTipText = "Zoom factor")
                  zoom = box.Owner.PointToScreen(New Point(box.Bounds.X + 20, box.Bounds.Y + box.Height \ 2))
                  Dim button As ToolStripItem = main.Controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.OfType(Of ToolStripButton)()).Single(Function(b) b.Visible AndAlso b.Text = book.Text)
                  tab = button.Owner.PointToScreen(New Point(button.Bounds.X + 10, button.Bounds.Y + button.Height \ 2))
                  ProgramFixture.Answer(Of frmException)(Sub(f)
                                                             shown = True
                                                             f.cmdContinue.PerformClick()
                                                         End Sub)
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 key ctrl+a type 40000%", zoom.X, zoom.Y))
        ProgramFixture.Xdotool("key Return")
        ProgramFixture.Xdotool(String.Format("sleep 0.5 mousemove {0} {1} click 1", tab.X, tab.Y))
        P.Run(Sub()
                  Assert.True(shown)
                  Assert.Same(book, VST.fMainForm.ActiveMdiChild)
                  MainWindowTests.CloseDocuments()
                  VST.fMainForm.Bounds = bounds
              End Sub)
    End Sub

    ''' <summary>Tabbed documents: the Web window closed leaves the tabs and gives the book back; the
    ''' Windows menu lists the open documents; underscores of names are drawn in the tabs, the menu
    ''' and the status bar; a document picked from the tabs' overflow list is activated and the list
    ''' closes.</summary>
    <Fact>
    Public Sub ClosedWebWindowLeavesTabsAndDocumentsAreListed()
        P.Run(Sub()
                  MainWindowTests.CloseDocuments()
                  Dim main As frmMain = VST.fMainForm
                  Dim books As New List(Of frmBook)
                  books.Add(main.NewDataBook(True, 1))
                  Dim click As Reflection.MethodInfo = GetType(frmMain).GetMethod("tlbManager_ToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                  click.Invoke(main, New Object() {main.tlbManager, New ToolClickEventArgs(main.tlbManager.Tools("mnuWebHome"), Nothing)})
                  Application.DoEvents()
                  Dim web As Form = main.MdiChildren.First(Function(f) TypeOf f Is MdiChildForm AndAlso f.Visible)
                  Dim tabs As ToolStrip = main.Controls.OfType(Of ToolStrip)().Single(Function(t) Not TypeOf t Is StatusStrip AndAlso t.Items.OfType(Of ToolStripButton).Any(Function(b) b.Text = books(0).Text))
                  Assert.Contains(web.Text, tabs.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
                  web.Close()
                  Application.DoEvents()
                  Assert.DoesNotContain(web.Text, tabs.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
                  Assert.Same(books(0), main.ActiveMdiChild)
                  Assert.Equal(FormWindowState.Maximized, books(0).WindowState)
                  ' the tab of py_scores.xls draws an underscore where py scores.xls has a space
                  books(0).Text = "py_scores.xls"
                  Dim underscored As Integer = Ink(tabs.Items(0))
                  books(0).Text = "py scores.xls"
                  Dim spaced As Integer = Ink(tabs.Items(0))
                  Assert.True(underscored - spaced >= 3)
                  ' and so does the book's sheet tab of my_sheet
                  Dim sheetTab As ToolStripItem = books(0).vspBook.Controls.OfType(Of ToolStrip)().Single.Items(0)
                  books(0).vspBook.Sheets(0).SheetName = "my_sheet"
                  Application.DoEvents()
                  underscored = Ink(sheetTab)
                  books(0).vspBook.Sheets(0).SheetName = "my sheet"
                  Application.DoEvents()
                  Assert.True(underscored - Ink(sheetTab) >= 3)
                  ' and so does the status bar's message
                  Dim status = main.stbMain.Panels("cbtStatusMsg")
                  status.Text = "Saving py_scores.xls ...."
                  Dim message As ToolStripItem = main.stbMain.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = status.Text)
                  underscored = Ink(message)
                  status.Text = "Saving py scores.xls ...."
                  Assert.True(underscored - Ink(message) >= 3)
                  status.Text = ""
                  For i As Integer = 1 To 10
                      books.Add(main.NewDataBook(True, 1))
                  Next
                  Dim windows As ToolStripMenuItem = main.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().First(Function(i) (i.Text & "").Replace("&", "") = "Windows")
                  windows.ShowDropDown()
                  Application.DoEvents()
                  Dim listed As String() = windows.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray
                  windows.HideDropDown()
                  Assert.All(books, Sub(b) Assert.Contains(listed, Function(t) t.EndsWith(b.Text)))
                  ' the menu's entry of py_scores.xls draws its underscore
                  Dim entryInk = Function() As Integer
                                     windows.ShowDropDown()
                                     Application.DoEvents()
                                     Dim n As Integer = Ink(windows.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text.EndsWith(books(0).Text)))
                                     windows.HideDropDown()
                                     Return n
                                 End Function
                  Dim spacedEntry As Integer = entryInk()
                  books(0).Text = "py_scores.xls"
                  Assert.True(entryInk() - spacedEntry >= 3)
                  Dim hidden As ToolStripItem = tabs.Items.Cast(Of ToolStripItem).First(Function(i) i.IsOnOverflow)
                  Dim picked As String = hidden.Text
                  tabs.OverflowButton.ShowDropDown()
                  hidden.PerformClick()
                  Application.DoEvents()
                  Assert.Equal(picked, main.ActiveMdiChild.Text)
                  Assert.False(tabs.OverflowButton.DropDown.Visible)
                  For Each b As frmBook In books
                      b.SetChange(False)
                      b.Close()
                  Next
              End Sub)
    End Sub

    ''' <summary>A local page for the Web window.</summary>
    Private Shared Function PageFile() As String
        Dim page As String = IO.Path.Combine(IO.Path.GetTempPath, "galdanex_results.html")
        IO.File.WriteAllText(page, "<html><head><title>Results</title></head><body>Mean 12.5</body></html>")
        Return page
    End Function

    ''' <summary>A page opened while the Web pane is a docked tab behind Messages (the layout
    ''' Messages | Web) and no other document is open: its window shows the page and fills the
    ''' document area.</summary>
    <Fact>
    Public Sub PageFromWebTabBehindMessagesIsShownFillingTheDocumentArea()
        P.Run(Sub()
                  MainWindowTests.CloseDocuments()
                  Dim main As frmMain = VST.fMainForm
                  Dim web As DockableControlPane = main.dockManager.ControlPanes("Web")
                  web.Closed = True
                  web.IsMdiChild = False
                  web.Closed = False
                  main.dockManager.ControlPanes("Messages").Activate()
                  Assert.False(main.brwWebBrowser.Visible)
                  main.brwWebBrowser.Navigate(PageFile())
                  Application.DoEvents()
                  Dim window As Form = main.brwWebBrowser.FindForm
                  Assert.Same(window, main.ActiveMdiChild)
                  Assert.True(main.brwWebBrowser.Visible)
                  Assert.True(window.Width >= main.Controls.OfType(Of MdiClient)().Single.ClientSize.Width)
                  web.Closed = True
              End Sub)
    End Sub

    ''' <summary>With a page open in the Web window, a modal dialog (Tools > Customize) opened over
    ''' a data book leaves the book the active document during and after it.</summary>
    <Fact>
    Public Sub DialogOverBookKeepsItActiveBesideWebPage()
        P.Run(Sub()
                  MainWindowTests.CloseDocuments()
                  Dim main As frmMain = VST.fMainForm
                  Dim book As frmBook = main.NewDataBook(True, 1)
                  main.brwWebBrowser.Navigate(PageFile())
                  Application.DoEvents()
                  book.Activate()
                  Application.DoEvents()
                  Dim during As Form = Nothing
                  ProgramFixture.AnswerForm(Function(f) f.Text = "Customize", Sub(f)
                                                                               during = main.ActiveMdiChild
                                                                               f.Close()
                                                                           End Sub)
                  Raise("tlbManager_ToolClick", main.tlbManager, New ToolClickEventArgs(main.tlbManager.Tools("mnuToolsCustomize"), Nothing))
                  Application.DoEvents()
                  Assert.Same(book, during)
                  Assert.Same(book, main.ActiveMdiChild)
                  main.dockManager.ControlPanes("Web").Closed = True
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    ''' <summary>Session tree: a double-click on the sheet node already selected activates its
    ''' book instead of renaming the sheet.</summary>
    <Fact>
    Public Sub DoubleClickOnSelectedSheetNodeActivatesItsBook()
        Dim main As frmMain = Nothing, first As frmBook = Nothing, second As frmBook = Nothing, at As Point
        P.Run(Sub()
                  MainWindowTests.CloseDocuments()
                  main = VST.fMainForm
                  first = main.NewDataBook(True, 1)
                  second = main.NewDataBook(True, 1)
                  main.treData.Expanded = True
                  STAT.GetBookNodeFrom(first).Expanded = True
                  Application.DoEvents()
                  at = OnNode(STAT.GetSheetViewNodeFrom(first, first.vspBook.Sheets(0)))
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 1 click --repeat 2 --delay 100 1 sleep 1", at.X, at.Y))
        P.Run(Sub()
                  Assert.Same(first, main.ActiveMdiChild)
                  For Each b As frmBook In {first, second}
                      b.SetChange(False)
                      b.Close()
                  Next
              End Sub)
    End Sub

    ''' <summary>Session tree: a sheet node pressed and moved at once across the next node's edge
    ''' drags the node pressed: dropped below the third sheet, the tree lists the book's sheets.</summary>
    <Fact>
    Public Sub SheetNodeDraggedQuicklyMovesTheNodePressed()
        Dim book As frmBook = Nothing, nodes As TreeNodesCollection = Nothing, press As Point, drop As Integer
        P.Run(Sub()
                  MainWindowTests.CloseDocuments()
                  book = VST.fMainForm.NewDataBook(True, 3)
                  VST.fMainForm.treData.Expanded = True
                  STAT.GetBookNodeFrom(book).Expanded = True
                  Application.DoEvents()
                  nodes = STAT.GetBookNodeFrom(book).Nodes
                  press = OnNode(nodes(0)) : press.Y = VST.fMainForm.treSession.PointToScreen(New Point(0, nodes(0).Bounds.Bottom - 2)).Y
                  drop = VST.fMainForm.treSession.PointToScreen(New Point(0, nodes(2).Bounds.Bottom - 2)).Y
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} mousedown 1 sleep 0.3 mousemove {0} {2} sleep 0.3 mousemove {0} {3} sleep 0.5 mouseup 1", press.X, press.Y, press.Y + 4, drop))
        P.Run(Sub()
                  Assert.Equal({"Sheet2", "Sheet3", "Sheet1"}, book.vspBook.Sheets.Cast(Of FarPoint.Win.Spread.SheetView).Select(Function(x) x.SheetName))
                  Assert.Equal({"Sheet2", "Sheet3", "Sheet1"}, nodes.Cast(Of UltraTreeNode).Select(Function(n) n.Text))
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    ''' <summary>Session tree: the selected sheet node pressed and moved only after a pause longer
    ''' than the double-click time is dragged and opens no rename box: dropped below the third sheet,
    ''' the tree lists the book's sheets.</summary>
    <Fact>
    Public Sub SelectedSheetNodeDraggedSlowlyOpensNoRenameBox()
        Dim book As frmBook = Nothing, nodes As TreeNodesCollection = Nothing, press As Point, drop As Integer, edits As Integer
        Dim count As UltraTree.BeforeLabelEditEventHandler = Sub(s, e) edits += 1
        P.Run(Sub()
                  MainWindowTests.CloseDocuments()
                  book = VST.fMainForm.NewDataBook(True, 3)
                  VST.fMainForm.treData.Expanded = True
                  STAT.GetBookNodeFrom(book).Expanded = True
                  nodes = STAT.GetBookNodeFrom(book).Nodes
                  nodes(0).Selected = True
                  Application.DoEvents()
                  press = OnNode(nodes(0))
                  drop = VST.fMainForm.treSession.PointToScreen(New Point(0, nodes(2).Bounds.Bottom - 2)).Y
                  AddHandler VST.fMainForm.treSession.BeforeLabelEdit, count
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} mousedown 1 sleep 0.8 mousemove {0} {2} sleep 0.3 mousemove {0} {3} sleep 0.3 mousemove {0} {4} sleep 0.5 mouseup 1", press.X, press.Y, press.Y + 2, press.Y + 4, drop))
        P.Run(Sub()
                  RemoveHandler VST.fMainForm.treSession.BeforeLabelEdit, count
                  Assert.Equal(0, edits)
                  Assert.Equal({"Sheet2", "Sheet3", "Sheet1"}, nodes.Cast(Of UltraTreeNode).Select(Function(n) n.Text))
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    ''' <summary>The book's zoom box on the Standard toolbar's overflow: a value typed there and
    ''' Enter zoom the sheet, and the overflow closes.</summary>
    <Fact>
    Public Sub ZoomTypedOnToolbarOverflowZoomsTheSheet()
        Dim main As frmMain = VST.fMainForm, book As frmBook = Nothing, zoom As ToolStripComboBox = Nothing, at As Point, state As FormWindowState, bounds As Rectangle
        P.Run(Sub()
                  MainWindowTests.CloseDocuments()
                  ' a main window narrow enough for the Standard toolbar to overflow
                  state = main.WindowState : bounds = main.Bounds
                  main.WindowState = FormWindowState.Normal
                  main.Width = 900
                  book = main.NewDataBook(True, 1)
                  Application.DoEvents()
                  zoom = Strips(main).SelectMany(Function(t) t.Items.OfType(Of ToolStripComboBox)()).Single(Function(i) i.ToolTipText = "Zoom")
                  Assert.True(zoom.IsOnOverflow)
                  zoom.Owner.OverflowButton.ShowDropDown()
                  Application.DoEvents()
                  at = zoom.ComboBox.PointToScreen(New Point(10, zoom.Height \ 2))
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 key ctrl+a type 150", at.X, at.Y))
        ProgramFixture.Xdotool("key Return")
        P.Run(Sub()
                  Assert.Equal(1.5F, book.vspBook.ActiveSheet.ZoomFactor)
                  Assert.False(zoom.Owner.OverflowButton.DropDown.Visible)
                  book.SetChange(False)
                  book.Close()
                  main.Bounds = bounds : main.WindowState = state
              End Sub)
    End Sub
End Class
