' Handles the main form's toolbar address bar and formula bar, fits the status bar panels to the
' active MDI child, saves and restores tabbed MDI documents by file name, and builds the help
' contents tree, session tree, formula element catalogue and address history at startup. Toolbar
' and tab events call into the active child form (frmBook, frmReport, frmChart) and into the web
' browser. StoreTab writes each document's file name into the tab's PersistedInfo, and RestoreTab
' reads it back on the next start to reopen the file. Shared form state includes the m_Loading and
' m_Exit flags, the option fields read here, the alNodes list and the VSTElements collection.
Option Strict Off
Option Explicit On 

Imports Microsoft.Win32
Imports System.Collections
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports System.Resources
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabbedMdi

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'localisation


    Private Sub tlbManager_ToolValueChanged(ByVal sender As System.Object, ByVal e As ToolEventArgs) Handles tlbManager.ToolValueChanged

        ' Value changes raised while the form is loading or shutting down are ignored, so no
        ' navigation starts during those phases.
        If Me.m_Loading Or Me.m_Exit Then Exit Sub

        Select Case e.Tool.Key
            Case "mnuWebAddressBar"
                ' Missing.Value is passed for every optional Navigate argument after the address,
                ' leaving them unset.
                Dim v As Object = System.Reflection.Missing.Value
                Dim intText As String = CType(e.Tool, ComboBoxTool).Text.Trim
                ' A blank or whitespace-only address is not navigated to.
                If intText <> "" Then Me.brwWebBrowser.Navigate(intText, v, v, v, v)

        End Select

    End Sub

    Private Sub tlbManager_ToolKeyPress(ByVal sender As Object, ByVal e As ToolKeyPressEventArgs) Handles tlbManager.ToolKeyPress

        ' Only the Enter key (character 13) is acted on; every other key goes through to the tool
        ' untouched.
        If e.KeyChar <> ChrW(13) Then Exit Sub

        Dim c As String

        Select Case e.Tool.Key
            Case "mnuWebAddressBar"
                Dim v As Object = System.Reflection.Missing.Value
                Dim intText As String = CType(e.Tool, ComboBoxTool).Text.Trim
                If intText = "" Then intText = "ms-help://" & CurrentHelpFile & "/" & CurrentHelpFile & "/" & "index.html"
                Me.brwWebBrowser.Navigate(intText, v, v, v, v)
                ' Marking the key handled stops the toolbar from processing the Enter any further.
                e.Handled = True

            Case "cbtFormulaBar"
                c = CType(e.Tool, TextBoxTool).Text.Trim
                ' Only text that starts with "=" is treated as a formula; other text writes
                ' nothing to the sheet and the key is still marked handled.
                If Microsoft.VisualBasic.Left(c, 1) = "=" Then
                    ' Mid from position 2 drops the leading "=", so "=SUM(A1:A3)" becomes
                    ' "SUM(A1:A3)", the form the Formula property takes.
                    Dim toValidate As String = Mid(c, 2)

                    ' A throwaway SheetView acts as a parser. Assigning the formula to one of its
                    ' cells raises ParseException on bad syntax, so the formula is checked before
                    ' the user's workbook is touched.
                    Dim sheet As New FarPoint.Win.Spread.SheetView
                    Try
                        sheet.Cells(1, 1).Formula = toValidate
                    Catch ex As FarPoint.Win.Spread.Model.ParseException
                        ' On a parse error the message is shown, the whole text is selected so it
                        ' can be retyped, and the handler leaves without setting e.Handled.
                        MsgBox(mainres.GetString("formula.error") & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                        Dim t As TextBoxTool = CType(e.Tool, TextBoxTool)
                        t.SelectionStart = 0
                        t.SelectionLength = t.Text.Length
                        t = Nothing
                        Exit Sub
                    End Try

                    ' The checked formula goes into the active cell of the active MDI child's
                    ' active sheet. SetChange flags that sheet as modified, and focus returns to
                    ' the grid.
                    With CType(fMainForm.ActiveMdiChild, frmBook)
                        .vspBook.ActiveSheet.ActiveCell.Formula = toValidate
                        .SetChange(True, .vspBook.ActiveSheet)
                        .vspBook.Focus()
                    End With
                    ' With the grid focused, the queued Enter keystroke reaches the grid rather
                    ' than the formula bar.
                    SendKeys.Send("{ENTER}")
                End If
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Picks the status panels that suit the active child type. A report shows the
    ''' character-position panel bound to its rich text box. A chart shows the cursor-position panel
    ''' bound to its chart. A book shows cell position and row count. With no child, or a child of
    ''' another type, the panels keep their current visibility.
    ''' </summary>
    Private Sub UpdateStatusBar()

        With Me.stbMain
            If TypeOf Me.ActiveMdiChild Is frmReport Then
                Dim report As frmReport = CType(Me.ActiveMdiChild, frmReport)
                With .Panels("cbtStatusCharPosition")
                    .Control = report.rtfReport
                    .Visible = True
                End With
                .Panels("cbtStatusCursorPosition").Visible = False
                .Panels("cbtStatusCellPosition").Visible = False
                .Panels("cbtStatusRowCount").Visible = False
            ElseIf TypeOf Me.ActiveMdiChild Is frmChart Then
                Dim chart As frmChart = CType(Me.ActiveMdiChild, frmChart)
                With .Panels("cbtStatusCursorPosition")
                    .Control = chart.chtChart
                    .Visible = True
                End With
                .Panels("cbtStatusCharPosition").Visible = False
                .Panels("cbtStatusCellPosition").Visible = False
                .Panels("cbtStatusRowCount").Visible = False
            ElseIf TypeOf Me.ActiveMdiChild Is frmBook Then
                .Panels("cbtStatusCellPosition").Visible = True
                .Panels("cbtStatusRowCount").Visible = True
                .Panels("cbtStatusCharPosition").Visible = False
                .Panels("cbtStatusCursorPosition").Visible = False
            End If
        End With

    End Sub

    ''' <summary>
    ''' Double-clicking the cell-position panel opens a book's Find/Goto. It builds a
    ''' ToolClickEventArgs for that book's mnuEditFindGoto tool and calls the book's toolbar click
    ''' handler directly, with a Nothing sender, so it takes the same path as choosing the menu
    ''' item.
    ''' </summary>
    Private Sub stbMain_PanelDoubleClick(ByVal sender As Object, ByVal e As PanelClickEventArgs) Handles stbMain.PanelDoubleClick

        If e.Panel.Key = "cbtStatusCellPosition" Then
            If Me.ActiveMdiChild Is Nothing Then Exit Sub
            If TypeOf Me.ActiveMdiChild Is frmBook Then
                Dim tListToolItem As ToolBase = CType(Me.ActiveMdiChild, frmBook).tlbChildManager.Tools("mnuEditFindGoto")
                Dim tEvent As ToolClickEventArgs = New ToolClickEventArgs(tListToolItem, Nothing)
                CType(Me.ActiveMdiChild, frmBook).tlbChildManager_ToolClick(Nothing, tEvent)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Runs once per persisted tab while the tab layout is restored. It acts only when the start
    ''' option asks to restore the latest session. It expects PersistedInfo to be the file name that
    ''' StoreTab saved.
    ''' </summary>
    Private Sub tabMDIManager_RestoreTab(ByVal sender As System.Object, ByVal e As RestoreTabEventArgs) Handles tabMDIManager.RestoreTab
        Dim WindowFileName As String
        If optVSTStart <> VSTStart.RestoreLatestSession Then
            '// Nothing to do here.
        ElseIf Not (TypeOf (e.Tab.PersistedInfo) Is String) Then
            '// Could not find the persisted info. Since we store just the file
            '// name, this should always be a string. Since the back compat scenario
            '// is an invalid scenario we'll just return.
        Else

            ' The persisted value is the full path exactly as StoreTab wrote it.
            WindowFileName = (e.Tab.PersistedInfo).ToString()
            ' Files that no longer exist or are not GaldaNex files are skipped without a
            ' message.
            If Not System.IO.File.Exists(WindowFileName) OrElse Not Me.IsGaldaNexFile(WindowFileName) Then
                Return
            End If

            ' Refresh repaints the splash label at once, so the file name shows before the open
            ' call blocks the UI thread.
            fSplash.lblLoading.Text = mainres.GetString("file.loading") & WindowFileName & " ..."
            fSplash.Refresh()
            ' The opened form is handed back through e.Form so the tab manager can put it in the
            ' restored tab.
            e.Form = Me.OpenDocument(WindowFileName)
            fSplash.lblLoading.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' Untitled documents and non-document forms get no PersistedInfo. On restore their tab info is
    ''' not a string, so RestoreTab skips them.
    ''' </summary>
    Private Sub tabMDIManager_StoreTab(ByVal sender As System.Object, ByVal e As StoreTabEventArgs) Handles tabMDIManager.StoreTab
        Dim docForm As Document = TryCast(e.Tab.Form, Document)
        If docForm IsNot Nothing AndAlso docForm.HasFileName Then
            '// This document form has a file associated with it. Let's try and store the
            '// file name as the custom information we want to persist
            e.Tab.PersistedInfo = docForm.FileName
        End If
    End Sub

    Private Sub tabMDIManager_TabSelected(ByVal sender As System.Object, ByVal e As MdiTabEventArgs) Handles tabMDIManager.TabSelected
        Dim docForm As Document = TryCast(e.Tab.Form, Document)
        If docForm IsNot Nothing AndAlso docForm.HasFileName Then
            '// Set the tooltip of the tab to be the associate fileName so that if
            '// the tab caption is truncated due to TextTrimming the user can still
            '// see the fileName of the associated document
            e.Tab.ToolTip = docForm.FileName
        End If

        ' Selecting a book's tab puts keyboard focus on its grid so typing goes straight to the
        ' cells.
        If TypeOf e.Tab.Form Is frmBook Then CType(e.Tab.Form, frmBook).vspBook.Focus()
    End Sub

    ''' <summary>
    ''' Makes the Tabbed MDI toggle button match the tab manager's Enabled state. ToolValueChanged
    ''' events are switched off while Checked is set, so this sync runs no value-changed handlers.
    ''' The Finally turns them back on even if the tool lookup throws.
    ''' </summary>
    Private Sub InitializeTabbedMdiState()

        Dim enableOldState As Boolean = Me.tabMDIManager.Enabled
        Me.tlbManager.EventManager.SetEnabled(ToolbarEventIds.ToolValueChanged, False)

        Try
            ' Pull the tool object from its key
            Dim toolMdi As StateButtonTool = CType(tlbManager.Tools("mnuWindowsTabbedMDI"), StateButtonTool)
            toolMdi.Checked = enableOldState
            ' The MDI window list bar is shown only when tabbed mode is off.
            Me.stbMDIList.Visible = (Not toolMdi.Checked)
        Finally
            Me.tlbManager.EventManager.SetEnabled(ToolbarEventIds.ToolValueChanged, True)
        End Try


    End Sub


    Private Sub InitializeTabbedMdi()
        ' Tab captions are capped at 150 pixels and cut with an ellipsis. This is why TabSelected
        ' puts the full file name in the tooltip.
        Me.tabMDIManager.TabGroupSettings.MaxTabWidth = 150
        Me.tabMDIManager.TabSettings.TabAppearance.TextTrimming = TextTrimming.EllipsisCharacter
        Me.tabMDIManager.SplitterBorderStyle = UIElementBorderStyle.None
        Me.tabMDIManager.SplitterWidth = 3
    End Sub

    ''' <summary>
    ''' Builds the help contents tree by reading the Help 2 .HxT file as plain text, one line at a
    ''' time. Each node's depth is its count of leading tabs. Its text is the first quoted value on
    ''' the line, and its Tag is the last quoted value when there is more than one. The False result
    ''' is assigned explicitly only when the help engine is not Help2x.
    ''' </summary>
    Private Function InitializeTreeTOC() As Boolean

        Dim intPathFile As String
        Dim strNews() As String
        Dim lineCount, level, relativeLvl As Integer
        Dim streamInput As System.IO.StreamReader
        Dim uNewNode, uLastNode As UltraTreeNode

        If CurrentHelpEngine = HelpEngine.Help2x Then
            intPathFile = Application.StartupPath & "\Help\" & CurrentHelpFile & ".HxT"
            Const CHAR_QUOTE As Char = """"c
            ' The reader is opened before the Try, so a missing file throws from the constructor.
            ' Once it is open, the Finally closes it whatever happens while parsing.
            streamInput = New System.IO.StreamReader(intPathFile)
            Try

            ' Initialize the level variable.
            level = 1
            relativeLvl = 1

            treTOC.Nodes.Clear()

            While streamInput.Peek() >= 0
                Dim s As String = streamInput.ReadLine()
                lineCount = lineCount + 1
                ' Tabs are stripped and the line is split on double quotes. For <HelpTOCNode
                ' Title="Intro" Url="a.htm"> this gives five parts: part 1 is "Intro" and part 3
                ' (Length-2) is "a.htm".
                strNews = s.Replace(vbTab, "").Split(CHAR_QUOTE)

                ' Only lines that start with a tab become nodes, so an empty line is skipped.
                If s.Length > 0 AndAlso s.Substring(0, 1) = vbTab Then
                    ' Closing tags and the ToolData line create no node.
                    If s.Replace(vbTab, "") = "</HelpTOCNode>" Then

                    ElseIf s.Replace(vbTab, "") = "<ToolData" Then
                    Else
                        uNewNode = New UltraTreeNode

                        uNewNode.Text = strNews(1)
                        ' More than three parts means at least two quoted values, and the last one
                        ' becomes the Tag. A line with one quoted value splits into three parts
                        ' and leaves Tag as Nothing.
                        If strNews.Length > 3 Then uNewNode.Tag = strNews(strNews.Length - 2)

                        ' Leading tabs give the depth: a line starting with two tabs has its last
                        ' tab at index 1, so relativeLvl is 2. This holds only while no tabs occur
                        ' later in the line.
                        relativeLvl = s.LastIndexOf(vbTab) + 1

                        ' Image 2 marks an ordinary page and image 3 a web link. A node that later
                        ' gets children is switched to images 1 and 0.
                        uNewNode.Override.NodeAppearance.Image = 2
                        ' A Tag that starts with "http" in any case marks an external link;
                        ' DataKey is set to True as that flag.
                        If Not uNewNode.Tag Is Nothing AndAlso uNewNode.Tag.ToString.ToLower.Substring(0, 4) = "http" Then
                            uNewNode.DataKey = True
                            uNewNode.Override.NodeAppearance.Image = 3
                        End If
                        ' alNodes gets every created node in file order, alongside the tree
                        ' itself.
                        Me.alNodes.Add(uNewNode)

                        'New root
                        If uLastNode Is Nothing Then
                            'First treenode
                            treTOC.Nodes.Add(uNewNode)
                        Else
                            ' The new node is placed relative to the previous one. At the same
                            ' depth it becomes a sibling; deeper, it becomes a child. One, two or
                            ' three levels shallower, it goes under the previous node's
                            ' grandparent, great-grandparent or the next ancestor up. An ancestor
                            ' that is Nothing means the tree root.
                            If relativeLvl = level Then
                                If uLastNode.Parent Is Nothing Then
                                    treTOC.Nodes.Add(uNewNode)
                                Else
                                    uLastNode.Parent.Nodes.Add(uNewNode)
                                End If
                            ElseIf relativeLvl > level Then
                                ' Any deeper line, even one that is two or more tabs deeper, hangs
                                ' directly under the previous node.
                                uLastNode.Nodes.Add(uNewNode)
                                ' The previous node has just become a parent, so it takes image 1
                                ' when collapsed and 0 when expanded.
                                uLastNode.Override.ExpandedNodeAppearance.Image = 0
                                uLastNode.Override.NodeAppearance.Image = 1
                            ElseIf relativeLvl = level - 1 Then
                                If uLastNode.Parent.Parent Is Nothing Then
                                    treTOC.Nodes.Add(uNewNode)
                                Else
                                    uLastNode.Parent.Parent.Nodes.Add(uNewNode)
                                End If
                            ElseIf relativeLvl = level - 2 Then
                                ' Example: previous node at depth 3 and new line at depth 1. The
                                ' previous node's parent is at depth 2 and its grandparent at
                                ' depth 1, so the great-grandparent is Nothing and the new node
                                ' goes to the root.
                                If uLastNode.Parent.Parent.Parent Is Nothing Then
                                    treTOC.Nodes.Add(uNewNode)
                                Else
                                    uLastNode.Parent.Parent.Parent.Nodes.Add(uNewNode)
                                End If
                            ElseIf relativeLvl = level - 3 Then
                                If uLastNode.Parent.Parent.Parent.Parent Is Nothing Then
                                    treTOC.Nodes.Add(uNewNode)
                                Else
                                    uLastNode.Parent.Parent.Parent.Parent.Nodes.Add(uNewNode)
                                End If
                            End If
                        End If

                        ' The depth of the node just placed becomes the reference for the next
                        ' line.
                        level = relativeLvl
                        uLastNode = uNewNode
                    End If
                End If
            End While
            Finally
                streamInput.Close()
            End Try
        Else
            InitializeTreeTOC = False
        End If
    End Function

    ''' <summary>
    ''' Binds the session tree's three root nodes by key, gives them localised captions, and sets up
    ''' the right-hand list view from the saved options. The result is never assigned, so it stays
    ''' False.
    ''' </summary>
    Private Function InitializeTreeView() As Boolean

        Dim i As Integer

        With Me.treSession
            Me.treData = .Nodes("Data")
            Me.treGraph = .Nodes("Graph")
            Me.treReport = .Nodes("Report")
        End With

        Me.treData.Text = localres.GetString("session.tree.data")
        Me.treGraph.Text = localres.GetString("session.tree.graph")
        Me.treReport.Text = localres.GetString("session.tree.report")

        ' Each root node's Tag holds the node itself, so code that reads Tag off a root gets that
        ' root back.
        Me.treData.Tag = Me.treData
        Me.treGraph.Tag = Me.treGraph
        Me.treReport.Tag = Me.treReport

        ' With the right pane on, the list view shows and the tree docks left. Otherwise the list
        ' is hidden and the tree fills the panel.
        If optRightPaneVisible Then
            Me.pnlSession.SuspendLayout()
            Me.lvwSession.Visible = True
            Me.treSession.Dock = System.Windows.Forms.DockStyle.Left
            Me.pnlSession.ResumeLayout()
        Else
            Me.lvwSession.Visible = False
            Me.treSession.Dock = System.Windows.Forms.DockStyle.Fill
        End If

        Try
            ' The option is a string of 0/1 flags, one per list column. It is padded with "0" to
            ' 12 flags; PadRight never shortens a longer string. The first flag is then forced to
            ' "1", so column 0 is always kept.
            optRightPaneDetailList = optRightPaneDetailList.PadRight(12, "0"c)
            optRightPaneDetailList = "1" & optRightPaneDetailList.Substring(1)
            ' Columns are removed from the last index down, so each removal leaves the indexes
            ' still to be checked unchanged. "101" becomes "101000000000", which removes columns
            ' 11 through 3 and column 1 and keeps columns 0 and 2.
            For i = optRightPaneDetailList.Length - 1 To 0 Step -1
                If optRightPaneDetailList.Chars(i) = "0"c Then Me.lvwSession.Columns.RemoveAt(i)
            Next
        Catch ex As Exception
            ' Any failure, such as RemoveAt on an index with no column, is reported through
            ' SetMessage and startup goes on.
            SetMessage(ex)
        End Try

        ' Checks the toolbar state button that matches the saved view. A view without a case here
        ' checks no button.
        Select Case optRightPaneDetailView
            Case System.Windows.Forms.View.Details
                CType(Me.tlbManager.Tools("mnuViewObjectListDetail"), StateButtonTool).Checked = True
            Case System.Windows.Forms.View.LargeIcon
                CType(Me.tlbManager.Tools("mnuViewObjectLargeIcon"), StateButtonTool).Checked = True
            Case System.Windows.Forms.View.List
                CType(Me.tlbManager.Tools("mnuViewObjectListIcon"), StateButtonTool).Checked = True
            Case System.Windows.Forms.View.SmallIcon
                CType(Me.tlbManager.Tools("mnuViewObjectsSmallIcon"), StateButtonTool).Checked = True
        End Select

        ' The saved view is applied after the columns are trimmed.
        Me.lvwSession.View = optRightPaneDetailView

    End Function

    ''' <summary>
    ''' Fills VSTElements with the operators, functions and constants known to the formula builder,
    ''' each with a nature and, except for constants, a category. Most entries also pass a trailing
    ''' number as given; the Stat entries and several Text ones use -1 for it. The function assigns
    ''' no result, so it returns False.
    ''' </summary>
    Private Function InitializeElement() As Boolean

        Dim elt As New Element
        With VSTElements
            'Arithmetic
            .Add("+", ElementNature.Operators, ElementCategory.Arithmetic)
            .Add("-", ElementNature.Operators, ElementCategory.Arithmetic)
            .Add("*", ElementNature.Operators, ElementCategory.Arithmetic)
            .Add("/", ElementNature.Operators, ElementCategory.Arithmetic)
            .Add("^", ElementNature.Operators, ElementCategory.Arithmetic)
            'Comparaison
            .Add("<", ElementNature.Operators, ElementCategory.Comparison)
            .Add("<=", ElementNature.Operators, ElementCategory.Comparison)
            .Add(">", ElementNature.Operators, ElementCategory.Comparison)
            .Add(">=", ElementNature.Operators, ElementCategory.Comparison)
            .Add("<>", ElementNature.Operators, ElementCategory.Comparison)
            .Add("=", ElementNature.Operators, ElementCategory.Comparison)
            'Logic
            .Add("And", ElementNature.Operators, ElementCategory.Logic, 2)
            .Add("Or", ElementNature.Operators, ElementCategory.Logic, 2)
            .Add("Not", ElementNature.Operators, ElementCategory.Logic, 2)
            .Add("If", ElementNature.Operators, ElementCategory.Logic, 3)

            'Math
            .Add("Abs", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("ACos", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("ACosH", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("ASin", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("ASinH", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("ATan", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("ATan2", ElementNature.Functions, ElementCategory.Math, 2)
            .Add("ATanH", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Cos", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Count", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Ceiling", ElementNature.Functions, ElementCategory.Math, 2)
            .Add("Combin", ElementNature.Functions, ElementCategory.Math, 2)
            .Add("CosH", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Degrees", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Exp", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Even", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Fact", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Floor", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Int", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Inverse", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Log", ElementNature.Functions, ElementCategory.Math, 2)
            .Add("Log10", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Ln", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Mod", ElementNature.Functions, ElementCategory.Math, 2)
            .Add("NumLine", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Odd", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Permut", ElementNature.Functions, ElementCategory.Math, 2)
            .Add("Power", ElementNature.Functions, ElementCategory.Math, 2)
            .Add("Radians", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Rans", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Round", ElementNature.Functions, ElementCategory.Math, 2)
            .Add("RoundUp", ElementNature.Functions, ElementCategory.Math, 2)
            .Add("Sqrt", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Sign", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Sin", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("SinH", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Square", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Tan", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("TanH", ElementNature.Functions, ElementCategory.Math, 1)
            .Add("Truncate", ElementNature.Functions, ElementCategory.Math, 2)
            .Add("XRoot", ElementNature.Functions, ElementCategory.Math, 2)

            'Stat
            .Add("Stdev", ElementNature.Functions, ElementCategory.Stat, -1)
            .Add("StdevP", ElementNature.Functions, ElementCategory.Stat, -1)
            .Add("Max", ElementNature.Functions, ElementCategory.Stat, -1)
            .Add("Min", ElementNature.Functions, ElementCategory.Stat, -1)
            .Add("Average", ElementNature.Functions, ElementCategory.Stat, -1)
            .Add("Sum", ElementNature.Functions, ElementCategory.Stat, -1)
            .Add("SumSQ", ElementNature.Functions, ElementCategory.Stat, -1)
            .Add("Var", ElementNature.Functions, ElementCategory.Stat, -1)
            .Add("VarP", ElementNature.Functions, ElementCategory.Stat, -1)
            .Add("CFVariation", ElementNature.Functions, ElementCategory.Stat, -1)
            .Add("Product", ElementNature.Functions, ElementCategory.Stat, -1)

            'Information
            .Add("IsEmpty", ElementNature.Functions, ElementCategory.Information, 1)
            .Add("IsMissing", ElementNature.Functions, ElementCategory.Information, 1)
            .Add("IsEven", ElementNature.Functions, ElementCategory.Information, 1)
            .Add("IsNonText", ElementNature.Functions, ElementCategory.Information, 1)
            .Add("IsNumber", ElementNature.Functions, ElementCategory.Information, 1)
            .Add("IsOdd", ElementNature.Functions, ElementCategory.Information, 1)
            .Add("IsRef", ElementNature.Functions, ElementCategory.Information, 1)
            .Add("IsText", ElementNature.Functions, ElementCategory.Information, 1)

            'Financial
            .Add("Db", ElementNature.Functions, ElementCategory.Financial, 5)
            .Add("Ddb", ElementNature.Functions, ElementCategory.Financial, 5)
            .Add("Fv", ElementNature.Functions, ElementCategory.Financial, 5)
            .Add("Nper", ElementNature.Functions, ElementCategory.Financial, 5)
            .Add("Pmt", ElementNature.Functions, ElementCategory.Financial, 4)
            .Add("Pv", ElementNature.Functions, ElementCategory.Financial, 4)
            .Add("Sln", ElementNature.Functions, ElementCategory.Financial, 3)
            .Add("Syd", ElementNature.Functions, ElementCategory.Financial, 4)

            'Text
            .Add("Chr", ElementNature.Functions, ElementCategory.Text, 1)
            .Add("Merge", ElementNature.Functions, ElementCategory.Text, -1)
            .Add("Right", ElementNature.Functions, ElementCategory.Text, -1)
            .Add("Left", ElementNature.Functions, ElementCategory.Text, -1)
            .Add("UCase", ElementNature.Functions, ElementCategory.Text, 1)
            .Add("LCase", ElementNature.Functions, ElementCategory.Text, 1)
            .Add("Mid", ElementNature.Functions, ElementCategory.Text, -1)
            .Add("Len", ElementNature.Functions, ElementCategory.Text, 1)
            .Add("RowHeader", ElementNature.Functions, ElementCategory.Text, 1)
            .Add("Text", ElementNature.Functions, ElementCategory.Text, 1)
            .Add("Exact", ElementNature.Functions, ElementCategory.Text, 2)

            'Constants
            .Add("PI", ElementNature.Constants)
            .Add("E", ElementNature.Constants)
        End With
    End Function

    ''' <summary>
    ''' Fills the address bar's drop-down from the current user's Internet Explorer TypedURLs
    ''' registry key, in the order url1, url2 and so on.
    ''' </summary>
    Private Sub InitializeWebAdress()
        CType(Me.tlbManager.Tools.Item("mnuWebAddressBar"), ComboBoxTool).ValueList.ValueListItems.Clear()
        Dim i As Integer = 1
        Try
            Dim regKey As RegistryKey
            regKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\TypedURLs")
            ' The addresses are read as url1, url2 and so on, and the list stops at the first
            ' missing number. Without a TypedURLs key the list stays empty.
            Do Until regKey Is Nothing OrElse IsNothing(regKey.GetValue("url" & CStr(i)))
                CType(Me.tlbManager.Tools.Item("mnuWebAddressBar"), ComboBoxTool).ValueList.ValueListItems.Add(regKey.GetValue("url" & CStr(i)))
                i += 1
            Loop
            ' The key is closed only when it was actually opened.
            If regKey IsNot Nothing Then regKey.Close()
            regKey = Nothing
            ' The text is cleared so the box starts empty while the history sits in the drop-down.
            CType(Me.tlbManager.Tools.Item("mnuWebAddressBar"), ComboBoxTool).Text = ""
        Catch ex As Exception
            ' A failure leaves whatever entries were already added. It logs a fixed label naming
            ' this method, then the exception itself.
            SetMessage("Error on - InitializeWebAdress -")
            SetMessage(ex)
        End Try
    End Sub

End Class
