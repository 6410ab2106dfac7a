' Stands in for Infragistics.Win.UltraWinDock (Infragistics NetAdvantage dock manager): panes by key
' and by hosted control, docked in groups around the form's client (MDI) area with a caption, a
' close button, a pin button and tabs; an unpinned group collapses to tabs at its side of the form
' (UnpinnedTabArea) and slides out while its tab is clicked or hovered; a pane can be shown as an
' MDI child; layout saved in its own format.
Imports System.ComponentModel
Imports System.IO

Namespace Infragistics.Win.UltraWinDock

    Public Enum DockedLocation
        DockedLeft = 0
        DockedRight = 1
        DockedTop = 2
        DockedBottom = 3
    End Enum
    ''' <summary>
    ''' Only TabGroup exists here, and every group shows its panes as tabs, whereas the Infragistics
    ''' enum also offers split and sliding styles.
    ''' </summary>
    Public Enum ChildPaneStyle
        TabGroup = 0
    End Enum

    Public NotInheritable Class Resources
        Private Sub New()
        End Sub
        Public Shared ReadOnly Property Customizer As New Infragistics.Shared.ResourceCustomizer
    End Class

    ' Parts of the maker's docking layout that the program only declares.
    Public Class DockableWindow
        Inherits Panel
    End Class
    Public Class WindowDockingArea
        Inherits Panel
    End Class
    ''' <summary>The tabs of the unpinned panes of one side (made by the manager; the program's
    ''' own are only declared).</summary>
    Public Class UnpinnedTabArea
        Inherits Panel
        Friend Strip As ToolStrip
    End Class
    Public Class AutoHideControl
        Inherits Panel
    End Class

    ''' <summary>The MDI child window that shows a pane whose IsMdiChild is True.</summary>
    Public Class MdiChildForm
        Inherits Form
        Friend Pane As DockableControlPane
        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            If e.CloseReason = CloseReason.UserClosing AndAlso Pane IsNot Nothing Then
                e.Cancel = True
                Pane.Closed = True
            End If
            MyBase.OnFormClosing(e)
        End Sub
    End Class

    ''' <summary>A pane: shown or closed, pinned, with a caption.</summary>
    Public MustInherit Class DockablePaneBase
        Inherits Infragistics.Shared.SubObjectBase
        Private m_Closed As Boolean, m_Text As String
        Friend m_Pinned As Boolean = True
        Friend Area As DockAreaPane
        Public Property Key As String
        ''' <summary>False: the pane's group is collapsed to tabs at its side (a group is pinned or
        ''' unpinned as a whole, as with its pin button).</summary>
        Public Property Pinned As Boolean
            Get
                Return m_Pinned
            End Get
            Set(value As Boolean)
                If m_Pinned = value Then Return
                If Area IsNot Nothing Then Area.SetPinned(value) : Return
                m_Pinned = value
                Changed()
            End Set
        End Property
        Public Property Closed As Boolean
            Get
                Return m_Closed
            End Get
            Set(value As Boolean)
                If m_Closed = value Then Return
                m_Closed = value
                Changed()
            End Set
        End Property
        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = value
                Changed()
            End Set
        End Property
        Friend Overridable Sub Changed()
            If Area IsNot Nothing Then Area.UpdateView()
        End Sub
        Public MustOverride Sub Activate()
        Public MustOverride ReadOnly Property IsActive As Boolean
        Public Sub Close()
            Closed = True
        End Sub
        Public Sub Show()
            Closed = False
        End Sub
    End Class

    ''' <summary>A pane hosting one control.</summary>
    Public Class DockableControlPane
        Inherits DockablePaneBase
        Private m_IsMdiChild As Boolean
        Private m_Form As MdiChildForm
        Friend Manager As UltraDockManager
        Public ReadOnly Property Control As Control
        Public Sub New(key As String, text As String, control As Control)
            Me.Key = key
            Me.Control = control
            MyBase.Text = text
        End Sub
        ''' <summary>True shows the control in an MDI child window of the managed form.</summary>
        Public Property IsMdiChild As Boolean
            Get
                Return m_IsMdiChild
            End Get
            Set(value As Boolean)
                If m_IsMdiChild = value Then Return
                m_IsMdiChild = value
                If Area IsNot Nothing Then Area.UpdateView()
                Changed()
            End Set
        End Property
        Friend Overrides Sub Changed()
            MyBase.Changed()
            If m_IsMdiChild Then ShowAsMdiChild()
        End Sub
        Private Sub ShowAsMdiChild()
            Dim host = If(Manager Is Nothing, Nothing, TryCast(Manager.DockWithinContainer, Form))
            If host Is Nothing OrElse Not host.IsMdiContainer OrElse Control Is Nothing Then Return
            If m_Form Is Nothing OrElse m_Form.IsDisposed Then
                ' a document filling the MDI area (Mono forgets a maximize asked while it is being shown)
                m_Form = New MdiChildForm With {.Pane = Me, .MdiParent = host, .WindowState = FormWindowState.Maximized}
                Control.Dock = DockStyle.Fill
            End If
            ' shown: the control of an unselected docked tab was hidden
            If Control.Parent IsNot m_Form Then Control.Parent = m_Form : Control.Visible = True
            m_Form.Text = Text
            If Not Closed Then
                m_Form.Show()
            ElseIf m_Form.Visible Then
                ' Mono shows a hidden MDI child again when another closes or a message box ends (its
                ' tab stayed): the window goes, its control kept for the next one
                Control.Parent = Nothing
                m_Form.Dispose()
                If host.ActiveMdiChild IsNot Nothing Then host.ActiveMdiChild.Activate()
            End If
        End Sub
        Public Overrides Sub Activate()
            Closed = False
            If m_IsMdiChild AndAlso m_Form IsNot Nothing Then m_Form.Activate() : Return
            If Area IsNot Nothing Then Area.SelectPane(Me)
            If Control IsNot Nothing AndAlso Control.CanFocus Then Control.Focus()
        End Sub
        Public Overrides ReadOnly Property IsActive As Boolean
            Get
                Return Not Closed AndAlso Control IsNot Nothing AndAlso Control.ContainsFocus
            End Get
        End Property
    End Class

    Public Class DockablePanesCollection
        Inherits System.Collections.ObjectModel.Collection(Of DockableControlPane)
        Friend Owner As DockAreaPane
        Public Overloads Function Add(pane As DockableControlPane) As DockableControlPane
            MyBase.Add(pane)
            Return pane
        End Function
        ''' <summary>
        ''' Any pane other than a control pane is skipped in this stub, whereas the Infragistics
        ''' collection also accepts group panes.
        ''' </summary>
        Public Sub AddRange(panes As DockablePaneBase())
            For Each p In panes
                If TypeOf p Is DockableControlPane Then Add(CType(p, DockableControlPane))
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As DockableControlPane)
            MyBase.InsertItem(index, item)
            item.Area = Owner
            If Owner IsNot Nothing AndAlso Owner.Manager IsNot Nothing Then Owner.Manager.Attach(item)
        End Sub
    End Class

    ''' <summary>A group of panes docked on one side: caption with close button, the selected
    ''' pane's control, and a tab per open pane when more than one is open.</summary>
    Public Class DockAreaPane
        Inherits DockablePaneBase
        Friend Manager As UltraDockManager
        Friend Panel As Panel
        Friend Splitter As Splitter
        Private m_Caption As ToolStripLabel, m_Content As Panel, m_Tabs As ToolStrip
        Private m_Selected As DockableControlPane
        Private m_PinBtn As ToolStripButton
        Private m_Index As Integer
        Friend SlidOut As Boolean
        Public ReadOnly Property Panes As New DockablePanesCollection
        Public Property DockedLocation As DockedLocation
        Public Property ChildPaneStyle As ChildPaneStyle
        Public Property Size As Size = New Size(200, 200)
        Public Sub New(location As DockedLocation)
            DockedLocation = location
            Panes.Owner = Me
        End Sub
        Public Overrides Sub Activate()
            Closed = False
            If m_Selected IsNot Nothing Then m_Selected.Activate()
        End Sub
        Public Overrides ReadOnly Property IsActive As Boolean
            Get
                Return Panel IsNot Nothing AndAlso Panel.ContainsFocus
            End Get
        End Property
        Friend Sub SelectPane(p As DockableControlPane)
            m_Selected = p
            If Unpinned Then SlidOut = True
            UpdateView()
        End Sub
        Friend ReadOnly Property Unpinned As Boolean
            Get
                Return Panes.Any(Function(p) Not p.Pinned)
            End Get
        End Property
        ''' <summary>Pins or unpins every pane of the group: unpinned, the group leaves its dock
        ''' place for tabs at its side of the form.</summary>
        Friend Sub SetPinned(value As Boolean)
            If Panel IsNot Nothing AndAlso Not value AndAlso Not Unpinned AndAlso Panel.Parent IsNot Nothing Then
                m_Index = Panel.Parent.Controls.GetChildIndex(Panel)
                Size = Panel.Size
            End If
            For Each p In Panes
                p.m_Pinned = value
            Next
            m_Pinned = value
            SlidOut = False
            UpdateView()
        End Sub
        Friend Shared Function SideDock(location As DockedLocation) As DockStyle
            Select Case location
                Case DockedLocation.DockedRight : Return DockStyle.Right
                Case DockedLocation.DockedTop : Return DockStyle.Top
                Case DockedLocation.DockedBottom : Return DockStyle.Bottom
                Case Else : Return DockStyle.Left
            End Select
        End Function
        ''' <summary>A pin drawn upright (pinned) or lying (unpinned).</summary>
        Private Shared Function PinImage(pinned As Boolean) As Image
            Dim b As New Bitmap(16, 16)
            Using g = Graphics.FromImage(b)
                If pinned Then
                    g.DrawRectangle(Pens.Black, 5, 1, 5, 7) : g.DrawLine(Pens.Black, 3, 8, 12, 8) : g.DrawLine(Pens.Black, 7, 9, 7, 14)
                Else
                    g.DrawRectangle(Pens.Black, 7, 5, 7, 5) : g.DrawLine(Pens.Black, 7, 3, 7, 12) : g.DrawLine(Pens.Black, 1, 7, 6, 7)
                End If
            End Using
            Return b
        End Function

        Friend Sub Build(host As Control)
            Panel = New Panel With {.Size = Size, .Dock = SideDock(DockedLocation)}
            Splitter = New Splitter With {.Dock = Panel.Dock}
            m_Content = New Panel With {.Dock = DockStyle.Fill}
            Dim header As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .AllowMerge = False, .CanOverflow = False}
            m_Caption = New ToolStripLabel
            Dim closeBtn As New ToolStripButton("x") With {.Alignment = ToolStripItemAlignment.Right}
            AddHandler closeBtn.Click, Sub(s, e) If m_Selected IsNot Nothing Then m_Selected.Closed = True
            header.Items.Add(closeBtn)
            m_PinBtn = New ToolStripButton With {.Alignment = ToolStripItemAlignment.Right, .DisplayStyle = ToolStripItemDisplayStyle.Image, .Name = "Pin"}
            AddHandler m_PinBtn.Click, Sub(s, e) SetPinned(Unpinned)
            header.Items.Add(m_PinBtn)
            header.Items.Add(m_Caption)
            m_Tabs = New ToolStrip With {.Dock = DockStyle.Bottom, .GripStyle = ToolStripGripStyle.Hidden, .AllowMerge = False, .LayoutStyle = ToolStripLayoutStyle.Flow, .CanOverflow = False}
            Panel.Controls.Add(m_Content)
            Panel.Controls.Add(header)
            Panel.Controls.Add(m_Tabs)
            host.Controls.Add(Panel)
            host.Controls.Add(Splitter)
            Panel.BringToFront()
            Splitter.BringToFront()
            UpdateView()
        End Sub

        Friend Sub UpdateView()
            If Panel Is Nothing Then Return
            Dim open = Panes.Where(Function(p) Not p.Closed AndAlso Not p.IsMdiChild).ToList()
            If m_Selected Is Nothing OrElse Not open.Contains(m_Selected) Then m_Selected = open.FirstOrDefault()
            Dim vis = Not Closed AndAlso open.Count > 0
            If Unpinned Then
                If Panel.Dock <> DockStyle.None Then Panel.Dock = DockStyle.None
                If vis AndAlso SlidOut Then Manager.PlaceSlidOut(Me)
                Panel.Visible = vis AndAlso SlidOut
                Splitter.Visible = False
            Else
                If Panel.Dock = DockStyle.None Then
                    Panel.Size = Size
                    Panel.Dock = SideDock(DockedLocation)
                    Panel.Parent.Controls.SetChildIndex(Panel, m_Index)
                End If
                Panel.Visible = vis
                Splitter.Visible = vis
            End If
            Dim res = Resources.Customizer
            m_PinBtn.Image = PinImage(Not Unpinned)
            m_PinBtn.ToolTipText = If(res.GetCustomizedString(If(Unpinned, "PaneButtonToolTipPin", "PaneButtonToolTipUnpin")), If(Unpinned, "Pin", "Unpin"))
            For Each p In Panes
                If p.Control Is Nothing OrElse p.IsMdiChild Then Continue For
                If p.Control.Parent IsNot m_Content Then
                    p.Control.Parent = m_Content
                    p.Control.Dock = DockStyle.Fill
                End If
                p.Control.Visible = p Is m_Selected
            Next
            m_Caption.Text = If(m_Selected Is Nothing, "", m_Selected.Text)
            m_Tabs.Items.Clear()
            m_Tabs.Visible = open.Count > 1
            For Each p In open
                Dim pane = p
                Dim b As New ToolStripButton(p.Text) With {.Checked = p Is m_Selected}
                AddHandler b.Click, Sub(s, e) pane.Activate()
                m_Tabs.Items.Add(b)
            Next
            Manager.UpdateUnpinnedTabs()
        End Sub
    End Class

    Public Class DockAreasCollection
        Inherits System.Collections.ObjectModel.Collection(Of DockAreaPane)
        Friend Manager As UltraDockManager
        Public Overloads Function Add(area As DockAreaPane) As DockAreaPane
            MyBase.Add(area)
            Return area
        End Function
        Public Sub AddRange(areas As DockAreaPane())
            For Each a In areas
                Add(a)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As DockAreaPane)
            MyBase.InsertItem(index, item)
            Manager.AttachArea(item)
        End Sub
    End Class

    ''' <summary>The panes by key or by the control they host.</summary>
    Public Class ControlPanesCollection
        Implements IEnumerable(Of DockableControlPane)
        Friend ReadOnly List As New List(Of DockableControlPane)
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As DockableControlPane
            Get
                Dim p = List.Find(Function(x) x.Key = key)
                If p Is Nothing Then Throw New ArgumentException("No pane with key " & key)
                Return p
            End Get
        End Property
        Default Public ReadOnly Property Item(control As Control) As DockableControlPane
            Get
                Dim p = List.Find(Function(x) x.Control Is control)
                If p Is Nothing Then Throw New ArgumentException("No pane for control " & If(control Is Nothing, "", control.Name))
                Return p
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return List.Exists(Function(x) x.Key = key)
        End Function
        Public Function GetEnumerator() As IEnumerator(Of DockableControlPane) Implements IEnumerable(Of DockableControlPane).GetEnumerator
            Return List.ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>Docks panes around the client area of DockWithinContainer.</summary>
    Public Class UltraDockManager
        Inherits Component
        Implements ISupportInitialize
        Private m_Container As Control
        Private m_Initializing As Boolean
        Public ReadOnly Property DockAreas As New DockAreasCollection
        Public ReadOnly Property ControlPanes As New ControlPanesCollection
        Public Sub New()
            DockAreas.Manager = Me
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property DockWithinContainer As Control
            Get
                Return m_Container
            End Get
            Set(value As Control)
                m_Container = value
                BuildAll()
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_Initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_Initializing = False
            BuildAll()
        End Sub
        Friend Sub Attach(p As DockableControlPane)
            p.Manager = Me
            If Not ControlPanes.List.Contains(p) Then ControlPanes.List.Add(p)
        End Sub
        Friend Sub AttachArea(a As DockAreaPane)
            a.Manager = Me
            For Each p In a.Panes
                Attach(p)
            Next
            BuildAll()
        End Sub
        Private Sub BuildAll()
            If m_Initializing OrElse m_Container Is Nothing Then Return
            For Each a In DockAreas
                If a.Panel Is Nothing Then a.Build(m_Container)
            Next
            ' the client area (MDI client or a filling control) is laid out last, inside the panes
            For Each c In m_Container.Controls.Cast(Of Control)().ToArray()
                If TypeOf c Is MdiClient OrElse c.Dock = DockStyle.Fill Then c.BringToFront()
            Next
            For Each p In ControlPanes
                If p.IsMdiChild Then p.Changed()
            Next
        End Sub

        '------------------------------------------------------------ unpinned panes
        Private ReadOnly m_TabAreas As New Dictionary(Of DockedLocation, UnpinnedTabArea)
        Private m_HideTimer As Timer
        ''' <summary>Shows at each side a tab for every open pane of the unpinned groups there.</summary>
        Friend Sub UpdateUnpinnedTabs()
            If m_Container Is Nothing Then Return
            For Each side In {DockedLocation.DockedLeft, DockedLocation.DockedRight, DockedLocation.DockedTop, DockedLocation.DockedBottom}
                Dim areas = DockAreas.Where(Function(a) a.DockedLocation = side AndAlso a.Panel IsNot Nothing AndAlso a.Unpinned AndAlso Not a.Closed).ToList()
                Dim ta As UnpinnedTabArea = Nothing
                If Not m_TabAreas.TryGetValue(side, ta) Then
                    If areas.Count = 0 Then Continue For
                    ta = NewTabArea(side)
                End If
                Dim vertical = side = DockedLocation.DockedLeft OrElse side = DockedLocation.DockedRight
                Dim shown = areas.SelectMany(Function(a) a.Panes.Where(Function(x) Not x.Closed AndAlso Not x.IsMdiChild)).ToList()
                Dim sig = String.Join(vbLf, shown.Select(Function(x) x.Key & vbTab & x.Text))
                If sig = CStr(ta.Tag) AndAlso ta.Strip.Items.Count = shown.Count Then Continue For
                ta.Tag = sig
                ta.Strip.Items.Clear()
                For Each a In areas
                    For Each p In a.Panes.Where(Function(x) Not x.Closed AndAlso Not x.IsMdiChild)
                        Dim pane = p
                        Dim b As New ToolStripButton(p.Text) With {.ToolTipText = p.Text}
                        If vertical Then b.Image = VerticalText(p.Text, ta.Strip.Font) : b.DisplayStyle = ToolStripItemDisplayStyle.Image : b.ImageScaling = ToolStripItemImageScaling.None
                        AddHandler b.Click, Sub(s, e) pane.Activate()
                        AddHandler b.MouseHover, Sub(s, e)
                                                     If Not pane.Area.SlidOut Then pane.Area.SelectPane(pane)
                                                 End Sub
                        ta.Strip.Items.Add(b)
                    Next
                Next
                ta.Visible = ta.Strip.Items.Count > 0
            Next
        End Sub
        ''' <summary>A side tab's caption, written downwards.</summary>
        Private Shared Function VerticalText(text As String, font As Font) As Image
            Dim sz = TextRenderer.MeasureText(text, font)
            Dim b As New Bitmap(sz.Height + 2, sz.Width + 6)
            Using g = Graphics.FromImage(b)
                g.TranslateTransform(sz.Height + 1, 3)
                g.RotateTransform(90)
                g.DrawString(text, font, SystemBrushes.ControlText, 0, 0)
            End Using
            Return b
        End Function
        Private Function NewTabArea(side As DockedLocation) As UnpinnedTabArea
            Dim vertical = side = DockedLocation.DockedLeft OrElse side = DockedLocation.DockedRight
            Dim ta As New UnpinnedTabArea With {.Size = New Size(24, 24), .Name = "UnpinnedTabArea" & side.ToString()}
            ta.Dock = DockAreaPane.SideDock(side)
            ta.Strip = New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .AllowMerge = False, .CanOverflow = False,
                .LayoutStyle = If(vertical, ToolStripLayoutStyle.VerticalStackWithOverflow, ToolStripLayoutStyle.HorizontalStackWithOverflow)}
            ta.Controls.Add(ta.Strip)
            m_Container.Controls.Add(ta)
            ' docked outside the pane groups, inside the toolbars and status bars
            Dim last = 0
            For Each a In DockAreas
                If a.Panel Is Nothing OrElse a.Panel.Parent IsNot m_Container Then Continue For
                last = Math.Max(last, m_Container.Controls.GetChildIndex(a.Panel))
                last = Math.Max(last, m_Container.Controls.GetChildIndex(a.Splitter))
            Next
            m_Container.Controls.SetChildIndex(ta, last + 1)
            m_TabAreas(side) = ta
            Return ta
        End Function
        ''' <summary>Lays the group's panel over the form next to its tabs and watches for the
        ''' mouse and focus leaving it.</summary>
        Friend Sub PlaceSlidOut(a As DockAreaPane)
            Dim ta As UnpinnedTabArea = Nothing
            If Not m_TabAreas.TryGetValue(a.DockedLocation, ta) Then ta = NewTabArea(a.DockedLocation)
            Dim w = a.Size.Width, h = a.Size.Height
            Select Case a.DockedLocation
                Case DockedLocation.DockedRight : a.Panel.SetBounds(ta.Left - w, ta.Top, w, ta.Height)
                Case DockedLocation.DockedTop : a.Panel.SetBounds(ta.Left, ta.Bottom, ta.Width, h)
                Case DockedLocation.DockedBottom : a.Panel.SetBounds(ta.Left, ta.Top - h, ta.Width, h)
                Case Else : a.Panel.SetBounds(ta.Right, ta.Top, w, ta.Height)
            End Select
            a.Panel.BringToFront()
            If m_HideTimer Is Nothing Then
                m_HideTimer = New Timer With {.Interval = 400}
                AddHandler m_HideTimer.Tick, AddressOf SlideIn
            End If
            m_HideTimer.Start()
        End Sub
        ''' <summary>Slides back a slid-out group once neither the mouse nor the focus is in it or its tabs.</summary>
        Private Sub SlideIn(sender As Object, e As EventArgs)
            Dim any = False
            For Each a In DockAreas
                If Not a.SlidOut OrElse a.Panel Is Nothing Then Continue For
                Dim ta As UnpinnedTabArea = Nothing
                m_TabAreas.TryGetValue(a.DockedLocation, ta)
                Dim m = Control.MousePosition
                If a.Panel.ContainsFocus OrElse a.Panel.RectangleToScreen(a.Panel.ClientRectangle).Contains(m) OrElse (ta IsNot Nothing AndAlso ta.RectangleToScreen(ta.ClientRectangle).Contains(m)) Then
                    any = True
                Else
                    a.SlidOut = False
                    a.UpdateView()
                End If
            Next
            If Not any Then m_HideTimer.Stop()
        End Sub

        Private Const LayoutMagic As String = "GaldaNex.Dock.Layout.1"
        ''' <summary>Writes each pane's key, closed and pinned state and each group's size.</summary>
        Public Sub SaveAsBinary(stream As Stream)
            ' Writes this stub's own format: a marker string, each group's size, then each pane's
            ' key, closed state and pinned state. It is not the full dock layout that Infragistics
            ' saves, so data from one cannot be loaded by the other.
            Dim w As New BinaryWriter(stream)
            w.Write(LayoutMagic)
            w.Write(DockAreas.Count)
            For Each a In DockAreas
                Dim sz = If(a.Panel Is Nothing, a.Size, a.Panel.Size)
                w.Write(sz.Width) : w.Write(sz.Height)
            Next
            w.Write(ControlPanes.Count)
            For Each p In ControlPanes
                w.Write(If(p.Key, "")) : w.Write(p.Closed) : w.Write(p.Pinned)
            Next
            w.Flush()
        End Sub
        ''' <summary>Reads what SaveAsBinary wrote; other data is left unread.</summary>
        Public Sub LoadFromBinary(stream As Stream)
            Dim r As New BinaryReader(stream)
            Try
                If r.ReadString() <> LayoutMagic Then Return
                Dim n = r.ReadInt32()
                For i = 0 To n - 1
                    Dim sz As New Size(r.ReadInt32(), r.ReadInt32())
                    If i < DockAreas.Count Then
                        DockAreas(i).Size = sz
                        If DockAreas(i).Panel IsNot Nothing Then DockAreas(i).Panel.Size = sz
                    End If
                Next
                n = r.ReadInt32()
                For i = 1 To n
                    Dim key = r.ReadString(), closed = r.ReadBoolean(), pinned = r.ReadBoolean()
                    If ControlPanes.Exists(key) Then
                        ControlPanes(key).Closed = closed
                        ControlPanes(key).Pinned = pinned
                    End If
                Next
            Catch ex As EndOfStreamException
            End Try
        End Sub
    End Class
End Namespace
