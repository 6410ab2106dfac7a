' Stands in for Infragistics.Win.UltraWinToolbars.UltraToolbarsManager and UltraToolbarsDockArea
' (Infragistics NetAdvantage toolbars): draws the manager's main menu bar, toolbars and popups with
' Windows Forms MenuStrip/ToolStrip/ContextMenuStrip on the form it docks in, merges the toolbars
' of the active MDI child's manager into the MDI parent's and routes their events to the child;
' a drop-down that allows tearing away becomes a floating toolbar in a tool window.
Imports System.ComponentModel
Imports System.IO
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinToolbars

    ''' <summary>Where the manager's strips of one side of the form go.</summary>
    Public Class UltraToolbarsDockArea
        Inherits Panel
        Private m_Position As DockedPosition = DockedPosition.Top
        Private m_Manager As UltraToolbarsManager
        Public Sub New()
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink
            Dock = DockStyle.Top
        End Sub
        Public Property DockedPosition As DockedPosition
            Get
                Return m_Position
            End Get
            Set(value As DockedPosition)
                m_Position = value
                Select Case value
                    Case DockedPosition.Left : Dock = DockStyle.Left
                    Case DockedPosition.Right : Dock = DockStyle.Right
                    Case DockedPosition.Bottom : Dock = DockStyle.Bottom
                    Case Else : Dock = DockStyle.Top
                End Select
            End Set
        End Property
        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return m_Manager
            End Get
            Set(value As UltraToolbarsManager)
                m_Manager = value
                If value IsNot Nothing Then value.RegisterDockArea(Me)
            End Set
        End Property
    End Class

    ''' <summary>Draws item texts unclipped (menus, status bar): Mono clips a text to the font's height,
    ''' which cut off the underscores of file names (the Windows menu's "1 my_data.txt", "Saving
    ''' py_scores.xls").</summary>
    Friend Class UnclippedTextRenderer
        Inherits ToolStripProfessionalRenderer
        Protected Overrides Sub OnRenderItemText(e As ToolStripItemTextRenderEventArgs)
            e.TextFormat = e.TextFormat Or TextFormatFlags.NoClipping
            MyBase.OnRenderItemText(e)
        End Sub
    End Class

    ''' <summary>Menus, toolbars and popups of a form, built from tools held by key.</summary>
    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize

        Private Shared ReadOnly s_All As New List(Of WeakReference(Of UltraToolbarsManager))
        Private m_Container As Control
        Private m_Initializing As Boolean
        Private m_Pending As Boolean
        Private m_HookedForm As Form
        Private m_Child As UltraToolbarsManager
        Private m_Disposed As Boolean
        Private ReadOnly m_Areas As New List(Of UltraToolbarsDockArea)
        Private ReadOnly m_Strips As New List(Of Control)
        Private m_Menu As MenuStrip
        Private ReadOnly m_MenuItems As New List(Of ToolStripItem)
        Private ReadOnly m_Contexts As New Dictionary(Of String, ContextMenuStrip)
        Private ReadOnly m_Floats As New Dictionary(Of UltraToolbar, Form)

        Public ReadOnly Property Tools As RootToolsCollection
        Public ReadOnly Property Toolbars As UltraToolbarsCollection
        Public ReadOnly Property OptionSets As New OptionSetsCollection
        Public ReadOnly Property EventManager As New ToolbarsEventManager
        Public Property ShowFullMenusDelay As Integer
        Public Property ImageTransparentColor As Color
        Private m_Style As ToolbarStyle

        Public Event ToolClick(sender As Object, e As ToolClickEventArgs)
        Public Event ToolValueChanged(sender As Object, e As ToolEventArgs)
        Public Event ToolKeyPress(sender As Object, e As ToolKeyPressEventArgs)
        Public Event BeforeToolDropdown(sender As Object, e As BeforeToolDropdownEventArgs)
        Public Event AfterToolCloseup(sender As Object, e As ToolDropdownEventArgs)
        Public Event AfterToolActivate(sender As Object, e As ToolEventArgs)
        Public Event AfterToolDeactivate(sender As Object, e As ToolEventArgs)
        Public Event TearawayToolbarCreated(sender As Object, e As TearawayToolbarCreatedEventArgs)

        Public Sub New()
            Tools = New RootToolsCollection(Me)
            Toolbars = New UltraToolbarsCollection(Me)
            SyncLock s_All
                s_All.Add(New WeakReference(Of UltraToolbarsManager)(Me))
                If s_Filter Is Nothing Then
                    s_Filter = New ShortcutFilter
                    Application.AddMessageFilter(s_Filter)
                End If
            End SyncLock
        End Sub

        Private Shared s_Filter As ShortcutFilter
        ''' <summary>Runs tool shortcuts (SharedProps.Shortcut) pressed in a form that has a manager
        ''' or in an MDI child of one: the child's tools first, then the parent's.</summary>
        Private Class ShortcutFilter
            Implements IMessageFilter
            Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
                If m.Msg = &H205 Then DeferContextMenu(m.HWnd) : Return False
                If m.Msg <> &H100 AndAlso m.Msg <> &H104 Then Return False
                Dim keyData = CType(CInt(m.WParam.ToInt64() And &HFFFF), Keys) Or Control.ModifierKeys
                If (keyData And Keys.KeyCode) = Keys.None OrElse (keyData And (Keys.Control Or Keys.Alt)) = Keys.None AndAlso (keyData And Keys.KeyCode) < Keys.F1 AndAlso (keyData And Keys.KeyCode) <> Keys.Delete AndAlso (keyData And Keys.KeyCode) <> Keys.Insert Then Return False
                Dim c = Control.FromChildHandle(m.HWnd)
                Dim f = If(c Is Nothing, Nothing, c.FindForm())
                While f IsNot Nothing
                    Dim mgr = FindManager(f)
                    If mgr IsNot Nothing AndAlso mgr.RunShortcut(keyData) Then Return True
                    f = f.MdiParent
                End While
                Return False
            End Function
        End Class
        Private Shared s_RightUp As Boolean
        ''' <summary>Mono opens a control's context menu before raising its MouseUp, where the program
        ''' picks some menus: during a right button's release no menu of ours opens; once the release
        ''' is handled, the one the control (or its parent) then has is shown.</summary>
        Private Shared Sub DeferContextMenu(hwnd As IntPtr)
            Dim c = Control.FromChildHandle(hwnd), at = Cursor.Position
            If c Is Nothing Then Return
            s_RightUp = True
            c.BeginInvoke(New MethodInvoker(Sub()
                                                s_RightUp = False
                                                While c IsNot Nothing AndAlso c.ContextMenuStrip Is Nothing
                                                    c = c.Parent
                                                End While
                                                If c IsNot Nothing AndAlso Not c.IsDisposed AndAlso TypeOf c.ContextMenuStrip.Tag Is UltraToolbarsManager Then c.ContextMenuStrip.Show(c, c.PointToClient(at))
                                            End Sub))
        End Sub
        Friend Function RunShortcut(keyData As Keys) As Boolean
            If m_Disposed OrElse m_Container Is Nothing OrElse Not m_Container.Visible Then Return False
            Dim sources As New List(Of UltraToolbarsManager)
            If m_Child IsNot Nothing AndAlso Not m_Child.m_Disposed Then sources.Add(m_Child)
            sources.Add(Me)
            For Each mgr In sources
                For Each t In mgr.Tools
                    Dim sp = t.SharedProps
                    If sp.Shortcut <> Shortcut.None AndAlso CType(sp.Shortcut, Keys) = keyData Then
                        If Not sp.Enabled OrElse Not sp.Visible Then Return False
                        t.OnViewClick(New ToolView With {.Manager = mgr, .Tool = t, .Instance = t})
                        Return True
                    End If
                Next
            Next
            Return False
        End Function
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Style As ToolbarStyle
            Get
                Return m_Style
            End Get
            Set(value As ToolbarStyle)
                m_Style = value
                ' Only OfficeXP and Office2003 change the look here, to the Windows Forms
                ' professional renderer, and every other style draws with the system renderer,
                ' unlike Infragistics, which draws each ToolbarStyle its own way.
                Invalidate()
            End Set
        End Property

        ''' <summary>The form (or control) whose sides hold the strips.</summary>
        Public Property DockWithinContainer As Control
            Get
                Return m_Container
            End Get
            Set(value As Control)
                If m_Container IsNot Nothing Then RemoveHandler m_Container.HandleCreated, AddressOf OnContainerHandleCreated
                m_Container = value
                If value IsNot Nothing Then AddHandler value.HandleCreated, AddressOf OnContainerHandleCreated
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_Initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_Initializing = False
            Rebuild()
        End Sub

        Friend Sub RegisterDockArea(a As UltraToolbarsDockArea)
            If Not m_Areas.Contains(a) Then m_Areas.Add(a)
        End Sub

        '------------------------------------------------------------ events
        Friend Sub RaiseToolClick(tool As ToolBase, item As ListToolItem)
            If EventManager.IsEnabled(ToolbarEventIds.ToolClick) Then RaiseEvent ToolClick(Me, New ToolClickEventArgs(tool, item))
        End Sub
        Friend Sub RaiseToolValueChanged(tool As ToolBase)
            If EventManager.IsEnabled(ToolbarEventIds.ToolValueChanged) Then RaiseEvent ToolValueChanged(Me, New ToolEventArgs(tool))
        End Sub
        Friend Function RaiseToolKeyPress(tool As ToolBase, c As Char) As Boolean
            If Not EventManager.IsEnabled(ToolbarEventIds.ToolKeyPress) Then Return False
            Dim e As New ToolKeyPressEventArgs(tool, c)
            RaiseEvent ToolKeyPress(Me, e)
            Return e.Handled
        End Function
        Friend Function RaiseBeforeToolDropdown(tool As ToolBase) As Boolean
            If Not EventManager.IsEnabled(ToolbarEventIds.BeforeToolDropdown) Then Return False
            Dim e As New BeforeToolDropdownEventArgs(tool)
            RaiseEvent BeforeToolDropdown(Me, e)
            Return e.Cancel
        End Function
        Friend Sub RaiseAfterToolCloseup(tool As ToolBase)
            If EventManager.IsEnabled(ToolbarEventIds.AfterToolCloseup) Then RaiseEvent AfterToolCloseup(Me, New ToolDropdownEventArgs(tool))
        End Sub
        Friend Sub RaiseAfterToolActivate(tool As ToolBase)
            If EventManager.IsEnabled(ToolbarEventIds.AfterToolActivate) Then RaiseEvent AfterToolActivate(Me, New ToolEventArgs(tool))
        End Sub
        Friend Sub RaiseAfterToolDeactivate(tool As ToolBase)
            If EventManager.IsEnabled(ToolbarEventIds.AfterToolDeactivate) Then RaiseEvent AfterToolDeactivate(Me, New ToolEventArgs(tool))
        End Sub

        '------------------------------------------------------------ building the strips
        Private Sub OnContainerHandleCreated(sender As Object, e As EventArgs)
            Rebuild()
        End Sub

        ''' <summary>Asks for the strips to be rebuilt (at once before the form exists, else on the
        ''' next message loop turn).</summary>
        Friend Sub Invalidate()
            If m_Initializing OrElse m_Container Is Nothing OrElse m_Pending Then Return
            If m_Container.IsHandleCreated Then
                m_Pending = True
                m_Container.BeginInvoke(New MethodInvoker(Sub() If m_Pending Then Rebuild()))
            End If
        End Sub

        Private Shared Function FindManager(c As Control) As UltraToolbarsManager
            If c Is Nothing Then Return Nothing
            SyncLock s_All
                For i = s_All.Count - 1 To 0 Step -1
                    Dim m As UltraToolbarsManager = Nothing
                    If Not s_All(i).TryGetTarget(m) OrElse m.m_Disposed Then
                        s_All.RemoveAt(i)
                    ElseIf m.m_Container Is c Then
                        Return m
                    End If
                Next
            End SyncLock
            Return Nothing
        End Function

        ''' <summary>The MDI parent's manager that shows this (MDI child's) manager's tools.</summary>
        Private Function MergeParent() As UltraToolbarsManager
            Dim f = TryCast(m_Container, Form)
            If f Is Nothing OrElse f.MdiParent Is Nothing Then Return Nothing
            Return FindManager(f.MdiParent)
        End Function

        Private Sub HookMdi()
            Dim f = TryCast(m_Container, Form)
            If f Is Nothing OrElse Not f.IsMdiContainer OrElse m_HookedForm Is f Then Return
            m_HookedForm = f
            AddHandler f.MdiChildActivate, AddressOf OnMdiChildActivate
        End Sub

        Private Sub OnMdiChildActivate(sender As Object, e As EventArgs)
            If m_HookedForm Is Nothing OrElse m_HookedForm.IsDisposed Then Return
            Dim act = m_HookedForm.ActiveMdiChild
            If act IsNot Nothing AndAlso (act.IsDisposed OrElse Not act.Visible) Then act = Nothing
            Dim m = If(act Is Nothing, Nothing, FindManager(act))
            If m Is m_Child Then Return
            m_Child = m
            If m IsNot Nothing Then
                m.ClearStrips()
                RemoveHandler act.FormClosed, AddressOf OnChildClosed
                AddHandler act.FormClosed, AddressOf OnChildClosed
            End If
            Rebuild()
        End Sub
        Private Sub OnChildClosed(sender As Object, e As FormClosedEventArgs)
            If m_Child IsNot Nothing AndAlso m_Child.m_Container Is sender Then
                m_Child = Nothing
                If m_Container IsNot Nothing AndAlso Not m_Container.IsDisposed Then Rebuild()
            End If
            ' the window that is active once the closing is over gets merged
            If m_Container IsNot Nothing AndAlso m_Container.IsHandleCreated AndAlso Not m_Container.IsDisposed Then
                m_Container.BeginInvoke(New MethodInvoker(Sub() OnMdiChildActivate(Me, EventArgs.Empty)))
            End If
        End Sub

        ''' <summary>Removes the strips and the menu bar's items; they are disposed after the current
        ''' event has finished (a click on one of their items may be what led here).</summary>
        Private Sub ClearStrips()
            Dim old = m_Strips.ToArray()
            m_Strips.Clear()
            Dim oldItems = m_MenuItems.ToArray()
            m_MenuItems.Clear()
            If m_Menu IsNot Nothing Then
                HideDropDowns(m_Menu.Items)
                For Each it In oldItems
                    m_Menu.Items.Remove(it)
                Next
                m_Menu.Visible = False
            End If
            If old.Length = 0 AndAlso oldItems.Length = 0 Then Return
            For Each s In old
                For Each ts In If(TypeOf s Is ToolStrip, {CType(s, ToolStrip)}, s.Controls.OfType(Of ToolStrip)().ToArray())
                    HideDropDowns(ts.Items)
                Next
                s.Parent = Nothing
            Next
            Dim dispose As MethodInvoker = Sub()
                                               For Each it In oldItems
                                                   Dim dd = TryCast(it, ToolStripDropDownItem)
                                                   If dd IsNot Nothing AndAlso dd.HasDropDownItems Then ClearItems(dd.DropDownItems)
                                                   it.Dispose()
                                               Next
                                               For Each s In old
                                                   For Each ts In If(TypeOf s Is ToolStrip, {CType(s, ToolStrip)}, s.Controls.OfType(Of ToolStrip)().ToArray())
                                                       ClearItems(ts.Items)
                                                   Next
                                                   s.Dispose()
                                               Next
                                           End Sub
            If m_Container IsNot Nothing AndAlso m_Container.IsHandleCreated AndAlso Not m_Container.IsDisposed Then m_Container.BeginInvoke(dispose) Else dispose()
        End Sub
        Private Shared Sub HideDropDowns(items As ToolStripItemCollection)
            For Each it In items.OfType(Of ToolStripDropDownItem)()
                If it.HasDropDownItems AndAlso it.DropDown.Visible Then
                    HideDropDowns(it.DropDownItems)
                    it.HideDropDown()
                End If
            Next
        End Sub

        Private Function AreaFor(pos As DockedPosition) As UltraToolbarsDockArea
            For Each a In m_Areas
                If a.DockedPosition = pos AndAlso Not a.IsDisposed AndAlso a.Parent Is m_Container Then Return a
            Next
            Dim na As New UltraToolbarsDockArea With {.DockedPosition = pos}
            na.ToolbarsManager = Me
            m_Container.Controls.Add(na)
            na.SendToBack()
            Return na
        End Function

        ''' <summary>Rebuilds every strip of this manager (and of the merged MDI child).</summary>
        Friend Sub Rebuild()
            m_Pending = False
            If m_Initializing OrElse m_Container Is Nothing OrElse m_Container.IsDisposed OrElse m_Disposed Then Return
            ClearStrips()
            Dim parent = MergeParent()
            If parent IsNot Nothing Then
                If parent.m_Child Is Me Then parent.Invalidate()
                Return
            End If
            HookMdi()
            Dim managers As New List(Of UltraToolbarsManager) From {Me}
            If m_Child IsNot Nothing AndAlso Not m_Child.m_Disposed Then managers.Add(m_Child)
            m_Container.SuspendLayout()
            Try
                Dim renderer = If(m_Style = ToolbarStyle.OfficeXP OrElse m_Style = ToolbarStyle.Office2003, ToolStripRenderMode.Professional, ToolStripRenderMode.System)
                ' main menu bar: the main bars of this manager and the merged child, one menu
                Dim menuSources As New List(Of Source)
                For Each m In managers
                    For Each tb In m.Toolbars
                        If tb.IsMainMenuBar AndAlso tb.Visible Then menuSources.Add(New Source(m, tb.Tools))
                    Next
                Next
                Dim rows As New SortedDictionary(Of Integer, List(Of ToolStrip))
                Dim area = AreaFor(DockedPosition.Top)
                Dim menuItems As New ToolStripMenuItem
                If menuSources.Count > 0 Then AddEntries(menuItems.DropDownItems, BuildEntries(menuSources), True)
                ' toolbars, those of the same key merged
                Dim bars As New List(Of KeyValuePair(Of UltraToolbar, List(Of Source)))
                For Each m In managers
                    For Each tb In m.Toolbars
                        If tb.IsMainMenuBar OrElse Not tb.Visible Then Continue For
                        Dim found = bars.FindIndex(Function(p) p.Key.Key = tb.Key)
                        If found >= 0 Then
                            bars(found).Value.Add(New Source(m, tb.Tools))
                        Else
                            bars.Add(New KeyValuePair(Of UltraToolbar, List(Of Source))(tb, New List(Of Source) From {New Source(m, tb.Tools)}))
                        End If
                    Next
                Next
                Dim perArea As New Dictionary(Of DockedPosition, SortedDictionary(Of Integer, List(Of KeyValuePair(Of Integer, ToolStrip))))
                For Each p In bars
                    Dim tb = p.Key
                    Dim ts As New ToolStrip With {.AllowMerge = False, .CanOverflow = False, .GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.None, .AutoSize = True, .RenderMode = renderer, .Text = tb.Text, .Tag = tb}
                    Dim pos = tb.DockedPosition
                    If pos = DockedPosition.Left OrElse pos = DockedPosition.Right Then ts.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                    If TypeOf tb.TearTool Is PopupMenuTool Then
                        AddEntries(ts.Items, BuildEntries(New List(Of Source) From {New Source(tb.TearManager, CType(tb.TearTool, PopupMenuTool).Tools)}), False)
                    ElseIf tb.TearTool IsNot Nothing Then
                        ts.Items.AddRange(tb.TearTool.CreateTearawayItems())
                    Else
                        AddEntries(ts.Items, BuildEntries(p.Value), False)
                    End If
                    If pos = DockedPosition.Floating Then
                        ShowFloating(tb, ts)
                        Continue For
                    End If
                    If Not perArea.ContainsKey(pos) Then perArea(pos) = New SortedDictionary(Of Integer, List(Of KeyValuePair(Of Integer, ToolStrip)))
                    Dim rowMap = perArea(pos)
                    If Not rowMap.ContainsKey(tb.DockedRow) Then rowMap(tb.DockedRow) = New List(Of KeyValuePair(Of Integer, ToolStrip))
                    rowMap(tb.DockedRow).Add(New KeyValuePair(Of Integer, ToolStrip)(tb.DockedColumn, ts))
                Next
                ' place: the menu first on top, then one row panel per docked row
                If menuSources.Count > 0 Then
                    ' one MenuStrip for the manager's life (the form's MainMenuStrip): only its items change
                    If m_Menu Is Nothing OrElse m_Menu.IsDisposed Then
                        m_Menu = New MenuStrip With {.AllowMerge = False, .Dock = DockStyle.Top}
                        area.Controls.Add(m_Menu)
                        m_Menu.BringToFront()
                    End If
                    Dim f = TryCast(m_Container, Form)
                    If f IsNot Nothing AndAlso f.IsMdiContainer AndAlso f.MainMenuStrip IsNot m_Menu Then f.MainMenuStrip = m_Menu
                    m_Menu.RenderMode = renderer
                    Dim items = menuItems.DropDownItems.Cast(Of ToolStripItem)().ToArray()
                    menuItems.DropDownItems.Clear()
                    m_Menu.SuspendLayout()
                    ' after the maximized MDI child's system menu icon, which stays first
                    Dim at = m_Menu.Items.Cast(Of ToolStripItem)().Count(Function(x) x.Alignment = ToolStripItemAlignment.Left)
                    For i = 0 To items.Length - 1
                        m_Menu.Items.Insert(at + i, items(i))
                        m_MenuItems.Add(items(i))
                    Next
                    m_Menu.ResumeLayout()
                    m_Menu.Visible = True
                End If
                menuItems.Dispose()
                For Each kv In perArea
                    Dim a = AreaFor(kv.Key)
                    Dim vertical = kv.Key = DockedPosition.Left OrElse kv.Key = DockedPosition.Right
                    For Each row In kv.Value
                        Dim flow As New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = Not vertical, .Margin = Padding.Empty, .Padding = Padding.Empty}
                        flow.FlowDirection = If(vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)
                        flow.Dock = If(vertical, If(kv.Key = DockedPosition.Left, DockStyle.Left, DockStyle.Right), If(kv.Key = DockedPosition.Bottom, DockStyle.Bottom, DockStyle.Top))
                        For Each c In row.Value.OrderBy(Function(x) x.Key)
                            c.Value.Margin = Padding.Empty
                            flow.Controls.Add(c.Value)
                            FitStrip(c.Value, vertical, m_Container.ClientSize.Width)
                        Next
                        a.Controls.Add(flow)
                        flow.BringToFront()
                        m_Strips.Add(flow)
                    Next
                Next
            Finally
                m_Container.ResumeLayout(True)
            End Try
            ' the windows of floating toolbars no longer shown go (without counting as closed by the user)
            For Each kv In m_Floats.ToArray()
                If Not m_Strips.Exists(Function(x) x.Parent Is kv.Value) Then
                    m_Floats.Remove(kv.Key)
                    kv.Value.Tag = Nothing
                    kv.Value.Dispose()
                End If
            Next
            ' context menus already handed out are refilled on their next opening
        End Sub

        '------------------------------------------------------------ tearing away, floating toolbars
        ''' <summary>Makes the drop-down of this manager's tool a floating toolbar (kept by this
        ''' manager, shown by the one its tools are merged into) and raises TearawayToolbarCreated
        ''' on the manager that shows it.</summary>
        Friend Sub TearAway(tool As ToolBase, at As Point)
            Dim shower = If(MergeParent(), Me)
            Dim key = tool.Key & "_Tearaway"
            If Toolbars.Exists(key) Then
                Toolbars(key).FloatingLocation = at
                Toolbars(key).Visible = True
                Return
            End If
            Dim tb As New UltraToolbar(key) With {.Text = tool.DisplayCaption().Replace("&", ""), .DockedPosition = DockedPosition.Floating,
                .TearTool = tool, .TearManager = Me, .FloatingLocation = at}
            Dim e As New TearawayToolbarCreatedEventArgs(tool, tb)
            If shower.EventManager.IsEnabled(ToolbarEventIds.TearawayToolbarCreated) Then shower.RaiseTearaway(e)
            tb.DestroyOnClose = e.DestroyOnClose
            Toolbars.Add(tb)
        End Sub
        Private Sub RaiseTearaway(e As TearawayToolbarCreatedEventArgs)
            RaiseEvent TearawayToolbarCreated(Me, e)
        End Sub
        ''' <summary>A floating toolbar in a tool window of the form; the user closing it hides the
        ''' toolbar, or removes it when DestroyOnClose is set.</summary>
        Private Sub ShowFloating(tb As UltraToolbar, ts As ToolStrip)
            Dim f As Form = Nothing
            If Not m_Floats.TryGetValue(tb, f) OrElse f.IsDisposed Then
                f = New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual,
                    .Text = tb.Text, .Location = tb.FloatingLocation, .Tag = tb, .MinimizeBox = False, .MaximizeBox = False}
                Dim fl = f
                AddHandler f.LocationChanged, Sub(s, e) tb.FloatingLocation = fl.Location
                AddHandler f.FormClosed, Sub(s, e)
                                             If fl.Tag Is Nothing Then Return
                                             fl.Tag = Nothing
                                             m_Floats.Remove(tb)
                                             Dim owner = If(tb.Manager, Me)
                                             If tb.DestroyOnClose Then owner.Toolbars.Remove(tb) Else tb.Visible = False
                                         End Sub
                m_Floats(tb) = f
                f.Owner = TryCast(m_Container, Form)
            End If
            FitStrip(ts, False, 0)
            ts.Location = Point.Empty
            f.Controls.Add(ts)
            f.ClientSize = ts.Size
            m_Strips.Add(ts)
            If Not f.Visible Then f.Show()
        End Sub

        ''' <summary>Sizes a toolbar to its items (the strip's own auto-size misses hosted boxes); a
        ''' horizontal one wider than the form keeps the items that don't fit in its overflow button.</summary>
        Private Shared Sub FitStrip(ts As ToolStrip, vertical As Boolean, maxWidth As Integer)
            Dim w = ts.Padding.Horizontal + 4, h = ts.Padding.Vertical + 4
            For Each it As ToolStripItem In ts.Items
                If Not it.Available AndAlso it.Owner IsNot Nothing AndAlso Not it.Visible Then Continue For
                Dim sz = If(TypeOf it Is ToolStripControlHost, it.Size, it.GetPreferredSize(Size.Empty))
                If vertical Then
                    h += sz.Height + it.Margin.Vertical : w = Math.Max(w, sz.Width + it.Margin.Horizontal + ts.Padding.Horizontal + 4)
                Else
                    w += sz.Width + it.Margin.Horizontal : h = Math.Max(h, sz.Height + it.Margin.Vertical + ts.Padding.Vertical + 2)
                End If
            Next
            If Not vertical AndAlso maxWidth > 0 AndAlso w > maxWidth Then
                w = maxWidth : ts.CanOverflow = True
                ' Mono's open overflow list takes Enter before a box on it: once the list is done with
                ' the key, the box's tool gets it and the list closes as a click on an item closes it
                ' (its Close would leave the keyboard to the closed list, so the next keys were lost)
                Dim list = ts.OverflowButton.DropDown
                AddHandler list.PreviewKeyDown, Sub(s, e)
                                                    Dim box = ts.Items.OfType(Of ToolStripControlHost)().FirstOrDefault(Function(b) b.IsOnOverflow AndAlso b.Selected)
                                                    Dim tv = If(box Is Nothing, Nothing, TryCast(box.Tag, ToolView))
                                                    If e.KeyCode <> Keys.Enter OrElse tv Is Nothing OrElse Not TypeOf tv.Tool Is TextBoxTool Then Return
                                                    ts.BeginInvoke(New MethodInvoker(Sub()
                                                                                         Dim dismiss = GetType(ToolStripDropDown).GetMethod("Dismiss", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {GetType(ToolStripDropDownCloseReason)}, Nothing)
                                                                                         If dismiss Is Nothing Then list.Close() Else dismiss.Invoke(list, New Object() {ToolStripDropDownCloseReason.ItemClicked})
                                                                                         CType(tv.Tool, TextBoxTool).HandleKeyPress(box, New KeyPressEventArgs(ChrW(13)))
                                                                                     End Sub))
                                                End Sub
            End If
            ts.AutoSize = False
            ts.Size = New Size(w, h)
            ts.PerformLayout()
        End Sub

        '------------------------------------------------------------ entries (merged tool lists)
        Private Class Source
            Public ReadOnly Manager As UltraToolbarsManager
            Public ReadOnly Tools As IEnumerable(Of ToolBase)
            Public Sub New(m As UltraToolbarsManager, t As IEnumerable(Of ToolBase))
                Manager = m
                Tools = t
            End Sub
        End Class
        Private Class Entry
            Public Manager As UltraToolbarsManager
            Public Root As ToolBase
            Public Instance As ToolBase
            Public Popups As New List(Of Source)
            Public PopupRoots As New List(Of KeyValuePair(Of UltraToolbarsManager, PopupMenuTool))
        End Class

        Private Shared Function Resolve(m As UltraToolbarsManager, inst As ToolBase) As ToolBase
            If inst.Manager Is m Then Return inst
            If m.Tools.Exists(inst.Key) Then Return m.Tools(inst.Key)
            Return inst
        End Function

        ''' <summary>The entries of several sources: popups of the same key from different managers
        ''' become one menu, other tools of the same key one tool (the later manager's); with more
        ''' than one manager, ordered by SharedProps.MergeOrder.</summary>
        Private Shared Function BuildEntries(sources As List(Of Source)) As List(Of Entry)
            Dim list As New List(Of Entry)
            Dim managers As New HashSet(Of UltraToolbarsManager)
            For Each s In sources
                managers.Add(s.Manager)
                For Each inst In s.Tools
                    Dim root = Resolve(s.Manager, inst)
                    Dim p = TryCast(root, PopupMenuTool)
                    If p IsNot Nothing Then
                        Dim ex = list.Find(Function(en) TypeOf en.Root Is PopupMenuTool AndAlso en.Root.Key = inst.Key AndAlso en.Manager IsNot s.Manager)
                        If ex IsNot Nothing Then
                            ex.Popups.Add(New Source(s.Manager, p.Tools))
                            ex.PopupRoots.Add(New KeyValuePair(Of UltraToolbarsManager, PopupMenuTool)(s.Manager, p))
                            Continue For
                        End If
                    End If
                    ' a tool of the same key in parent and child is one entry: the child's (the later source)
                    Dim same = If(p Is Nothing, list.Find(Function(en) Not TypeOf en.Root Is PopupMenuTool AndAlso en.Root.Key = inst.Key AndAlso en.Manager IsNot s.Manager), Nothing)
                    If same IsNot Nothing Then
                        same.Manager = s.Manager : same.Root = root : same.Instance = inst
                        Continue For
                    End If
                    Dim en2 As New Entry With {.Manager = s.Manager, .Root = root, .Instance = inst}
                    If p IsNot Nothing Then
                        en2.Popups.Add(New Source(s.Manager, p.Tools))
                        en2.PopupRoots.Add(New KeyValuePair(Of UltraToolbarsManager, PopupMenuTool)(s.Manager, p))
                    End If
                    list.Add(en2)
                Next
            Next
            If managers.Count > 1 Then list = list.OrderBy(Function(en) en.Root.SharedProps.MergeOrder).ToList()
            Return list
        End Function

        Private Shared Sub AddEntries(items As ToolStripItemCollection, entries As List(Of Entry), inMenu As Boolean)
            Dim first = True
            For Each en In entries
                ' a hidden tool starts no group (menus are refilled as they open)
                If en.Instance.InstanceProps.IsFirstInGroup AndAlso Not first AndAlso en.Root.SharedProps.Visible Then items.Add(New ToolStripSeparator())
                first = False
                If TypeOf en.Root Is ListTool AndAlso inMenu Then
                    AddListItems(items, en)
                ElseIf TypeOf en.Root Is MdiWindowListTool AndAlso inMenu Then
                    AddWindowItems(items, en)
                Else
                    items.Add(CreateView(en, inMenu))
                End If
            Next
        End Sub

        Private Shared Function CreateView(en As Entry, inMenu As Boolean) As ToolStripItem
            Dim root = en.Root
            If TypeOf root Is ListTool AndAlso Not inMenu Then Return CreateListButton(en)
            Dim item = root.CreateItem(inMenu)
            Dim tv As New ToolView With {.Manager = en.Manager, .Tool = root, .Instance = en.Instance}
            item.Tag = tv
            root.Views.Add(item)
            root.UpdateView(item)
            If TypeOf item Is ToolStripSplitButton Then
            ElseIf Not (TypeOf item Is ToolStripControlHost) Then
                AddHandler item.Click, Sub(s, e) root.OnViewClick(tv)
            End If
            AddHandler item.MouseEnter, Sub(s, e) tv.Manager.RaiseAfterToolActivate(root)
            AddHandler item.MouseLeave, Sub(s, e) tv.Manager.RaiseAfterToolDeactivate(root)
            If TypeOf root Is PopupMenuTool Then
                Dim dd = CType(item, ToolStripDropDownItem)
                dd.DropDown.Renderer = New UnclippedTextRenderer
                FillDropDown(dd.DropDownItems, en)
                AddHandler dd.DropDownOpening, Sub(s, e)
                                                   For Each pr In en.PopupRoots
                                                       pr.Key.RaiseBeforeToolDropdown(pr.Value)
                                                   Next
                                                   FillDropDown(dd.DropDownItems, en)
                                               End Sub
                AddHandler dd.DropDownClosed, Sub(s, e)
                                                  For Each pr In en.PopupRoots
                                                      pr.Key.RaiseAfterToolCloseup(pr.Value)
                                                  Next
                                              End Sub
            End If
            Return item
        End Function

        ''' <summary>A list tool on a toolbar: a drop-down button listing its items.</summary>
        Private Shared Function CreateListButton(en As Entry) As ToolStripItem
            Dim root = en.Root
            Dim tv As New ToolView With {.Manager = en.Manager, .Tool = root, .Instance = en.Instance}
            Dim b As New ToolStripDropDownButton(root.DisplayCaption(), root.SmallImage()) With {.Tag = tv}
            root.Views.Add(b)
            AddHandler b.DropDownOpening, Sub(s, e)
                                              ClearItems(b.DropDownItems)
                                              AddListItems(b.DropDownItems, en)
                                          End Sub
            b.DropDownItems.Add(New ToolStripMenuItem() With {.Visible = False})
            Return b
        End Function

        Private Shared Sub ClearItems(items As ToolStripItemCollection)
            Dim old = items.Cast(Of ToolStripItem)().ToArray()
            items.Clear()
            For Each it In old
                Dim dd = TryCast(it, ToolStripDropDownItem)
                If dd IsNot Nothing AndAlso dd.HasDropDownItems Then ClearItems(dd.DropDownItems)
                it.Dispose()
            Next
        End Sub

        Private Shared Sub FillDropDown(items As ToolStripItemCollection, en As Entry)
            ClearItems(items)
            Dim pm = TryCast(en.Root, PopupMenuTool)
            If pm IsNot Nothing AndAlso pm.AllowTearaway Then items.Add(New TearawayStrip(pm, Function() en.Manager))
            AddEntries(items, BuildEntries(en.Popups), True)
            ' an empty menu still opens (and raises BeforeToolDropdown) with a hidden entry
            If items.Count = 0 Then items.Add(New ToolStripMenuItem() With {.Visible = False})
        End Sub

        Private Shared Sub AddListItems(items As ToolStripItemCollection, en As Entry)
            Dim lt = CType(en.Root, ListTool)
            Dim n = 0
            For Each li In lt.ListToolItems
                If lt.MaxItemsToDisplay > 0 AndAlso n >= lt.MaxItemsToDisplay Then Exit For
                n += 1
                Dim cur = li
                Dim mi As New ToolStripMenuItem(li.Text) With {.ToolTipText = li.Key}
                AddHandler mi.Click, Sub(s, e)
                                         lt.SelectedItem = cur
                                         en.Manager.RaiseToolClick(lt, cur)
                                     End Sub
                items.Add(mi)
            Next
        End Sub

        Private Shared Sub AddWindowItems(items As ToolStripItemCollection, en As Entry)
            Dim f = TryCast(en.Manager.m_Container, Form)
            If f Is Nothing Then Return
            If f.MdiParent IsNot Nothing Then f = f.MdiParent
            If Not f.IsMdiContainer Then Return
            Dim i = 0
            For Each c In f.MdiChildren
                If Not c.Visible Then Continue For
                i += 1
                Dim child = c
                Dim mi As New ToolStripMenuItem(If(i < 10, "&" & i & " ", "") & c.Text) With {.Checked = f.ActiveMdiChild Is c}
                AddHandler mi.Click, Sub(s, e) child.Activate()
                items.Add(mi)
            Next
        End Sub

        '------------------------------------------------------------ context menus
        ''' <summary>Gives the control the popup menu tool of this key as its context menu
        ''' (Nothing or "" removes it).</summary>
        Public Sub SetContextMenuUltra(control As Control, popupMenuKey As String)
            If control Is Nothing Then Return
            If String.IsNullOrEmpty(popupMenuKey) Then control.ContextMenuStrip = Nothing : Return
            Dim cms As ContextMenuStrip = Nothing
            If Not m_Contexts.TryGetValue(popupMenuKey, cms) Then
                cms = New ContextMenuStrip() With {.Tag = Me}
                Dim key = popupMenuKey
                AddHandler cms.Opening, Sub(s, e)
                                            If s_RightUp OrElse Not Tools.Exists(key) Then e.Cancel = True : Return
                                            Dim p = CType(Tools(key), PopupMenuTool)
                                            If RaiseBeforeToolDropdown(p) Then e.Cancel = True : Return
                                            Dim en As New Entry With {.Manager = Me, .Root = p, .Instance = p}
                                            en.Popups.Add(New Source(Me, p.Tools))
                                            FillDropDown(cms.Items, en)
                                            e.Cancel = False
                                        End Sub
                AddHandler cms.Closed, Sub(s, e) If Tools.Exists(key) Then RaiseAfterToolCloseup(Tools(key))
                cms.Items.Add(New ToolStripMenuItem() With {.Visible = False})
                m_Contexts(popupMenuKey) = cms
            End If
            control.ContextMenuStrip = cms
        End Sub

        '------------------------------------------------------------ customize, layout
        ''' <summary>A plain dialog that shows and hides the toolbars (captions from Resources.Customizer).</summary>
        Public Sub Customize()
            Dim res = Resources.Customizer
            Using f As New Form, lbl As New Label, lst As New CheckedListBox, ok As New Button
                f.Text = If(res.GetCustomizedString("CustomizeDialog_Caption"), "Customize")
                f.FormBorderStyle = FormBorderStyle.FixedDialog
                f.StartPosition = FormStartPosition.CenterParent
                f.MinimizeBox = False : f.MaximizeBox = False : f.ShowInTaskbar = False
                f.ClientSize = New Size(260, 280)
                lbl.Text = If(res.GetCustomizedString("CustomizeDialog_Toolbars"), "Toolbars").Replace("&", "")
                lbl.SetBounds(8, 6, 244, 18)
                lst.SetBounds(8, 26, 244, 208)
                lst.CheckOnClick = True
                ok.Text = If(res.GetCustomizedString("CustomizeDialog_CloseNoAmp"), "Close")
                ok.DialogResult = DialogResult.OK
                ok.SetBounds(172, 244, 80, 26)
                f.AcceptButton = ok : f.CancelButton = ok
                f.Controls.AddRange(New Control() {lbl, lst, ok})
                Dim bars = Toolbars.Where(Function(t) Not t.IsMainMenuBar).ToList()
                For Each tb In bars
                    lst.Items.Add(tb, tb.Visible)
                Next
                AddHandler lst.ItemCheck, Sub(s, e) bars(e.Index).Visible = (e.NewValue = CheckState.Checked)
                f.ShowDialog(TryCast(m_Container, Form))
            End Using
        End Sub

        Private Const LayoutMagic As String = "GaldaNex.Toolbars.Layout.1"
        ''' <summary>Writes the toolbars' key, visibility and place.</summary>
        Public Sub SaveAsBinary(stream As Stream, saveUserCustomizations As Boolean)
            ' saveUserCustomizations is ignored in this stub: only each toolbar's key, visibility
            ' and docked place are written, never the tools or user customizations Infragistics
            ' can save, and the format is this stub's own.
            Dim w As New BinaryWriter(stream)
            w.Write(LayoutMagic)
            w.Write(Toolbars.Count)
            For Each tb In Toolbars
                w.Write(tb.Key)
                w.Write(tb.Visible)
                w.Write(CInt(tb.DockedPosition))
                w.Write(tb.DockedRow)
                w.Write(tb.DockedColumn)
            Next
            w.Flush()
        End Sub
        ''' <summary>Reads what SaveAsBinary wrote; other data is left unread.</summary>
        Public Sub LoadFromBinary(stream As Stream)
            Dim r As New BinaryReader(stream)
            Try
                If r.ReadString() <> LayoutMagic Then Return
                Dim n = r.ReadInt32()
                For i = 1 To n
                    Dim key = r.ReadString(), vis = r.ReadBoolean(), pos = r.ReadInt32(), row = r.ReadInt32(), col = r.ReadInt32()
                    If Toolbars.Exists(key) Then
                        Dim tb = Toolbars(key)
                        tb.DockedPosition = CType(pos, DockedPosition)
                        tb.DockedRow = row
                        tb.DockedColumn = col
                        tb.Visible = vis
                    End If
                Next
            Catch ex As EndOfStreamException
            Catch ex As IOException
            End Try
            Invalidate()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Not m_Disposed Then
                m_Disposed = True
                Dim parent = MergeParent()
                ClearStrips()
                For Each c In m_Contexts.Values
                    c.Dispose()
                Next
                m_Contexts.Clear()
                For Each f In m_Floats.Values.ToArray()
                    f.Tag = Nothing
                    f.Dispose()
                Next
                m_Floats.Clear()
                If parent IsNot Nothing AndAlso parent.m_Child Is Me Then parent.m_Child = Nothing : parent.Invalidate()
                If m_HookedForm IsNot Nothing Then RemoveHandler m_HookedForm.MdiChildActivate, AddressOf OnMdiChildActivate
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
