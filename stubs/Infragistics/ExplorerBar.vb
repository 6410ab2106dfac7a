' Stands in for Infragistics.Win.UltraWinExplorerBar (Infragistics NetAdvantage explorer bar): groups
' with a header that either host a container control or list clickable items; Listbar style shows
' one (the selected) group at a time, ExplorerBar style stacks them all.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinExplorerBar

    ''' <summary>1 is used by number in the dialogs' designers (= Listbar: one group open).</summary>
    Public Enum UltraExplorerBarStyle
        ExplorerBar = 0
        Listbar = 1
    End Enum
    ''' <summary>6 is used by number in the dialogs' designers (= ControlContainer).</summary>
    Public Enum GroupStyle
        [Default] = 0
        LargeImages = 1
        Office2003 = 5
        ControlContainer = 6
    End Enum

    Public Class GroupEventArgs
        Inherits EventArgs
        Public ReadOnly Property Group As UltraExplorerBarGroup
        Public Sub New(group As UltraExplorerBarGroup)
            Me.Group = group
        End Sub
    End Class
    Public Class CancelableGroupEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Group As UltraExplorerBarGroup
        Public Sub New(group As UltraExplorerBarGroup)
            Me.Group = group
        End Sub
    End Class
    Public Class ItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As UltraExplorerBarItem
        Public Sub New(item As UltraExplorerBarItem)
            Me.Item = item
        End Sub
    End Class
    Public Class CancelableItemEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Item As UltraExplorerBarItem
        Public Sub New(item As UltraExplorerBarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class Margins
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Class

    Public Class GroupSettings
        Public Property Style As GroupStyle
        Public ReadOnly Property AppearancesSmall As New AppearancesHolder
        Public ReadOnly Property AppearancesLarge As New AppearancesHolder
    End Class

    Public Class UltraExplorerBarItemSettings
        Public ReadOnly Property AppearancesSmall As New AppearancesHolder
        Public Property HotTracking As DefaultableBoolean
        Public Property Indent As Integer
    End Class

    ''' <summary>The panel a control-container group shows.</summary>
    Public Class UltraExplorerBarContainerControl
        Inherits IGPanel
    End Class

    Public Class UltraExplorerBarItem
        Inherits Infragistics.Shared.SubObjectBase
        Public Property Key As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property Settings As New UltraExplorerBarItemSettings
        Public Property Group As UltraExplorerBarGroup
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class ItemsCollection
        Implements IEnumerable(Of UltraExplorerBarItem)
        Private ReadOnly m_List As New List(Of UltraExplorerBarItem)
        Private ReadOnly m_Group As UltraExplorerBarGroup
        Friend Sub New(g As UltraExplorerBarGroup)
            m_Group = g
        End Sub
        Private ReadOnly Property Bar As UltraExplorerBar
            Get
                Return m_Group.Bar
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraExplorerBarItem
            Get
                Dim it = m_List.Find(Function(x) x.Key = key)
                If it Is Nothing Then Throw New ArgumentException("No item with key " & key)
                Return it
            End Get
        End Property
        ''' <summary>Inserts (raising ItemAdding, which may cancel: Nothing is then returned).</summary>
        Public Function Insert(index As Integer, item As UltraExplorerBarItem) As UltraExplorerBarItem
            If Bar IsNot Nothing AndAlso Not Bar.AllowItemAdd(item) Then Return Nothing
            item.Group = m_Group
            m_List.Insert(Math.Max(0, Math.Min(index, m_List.Count)), item)
            m_Group.Changed()
            Return item
        End Function
        Public Function Insert(index As Integer, key As String, text As String) As UltraExplorerBarItem
            Return Insert(index, New UltraExplorerBarItem(key) With {.Text = text})
        End Function
        Public Function Add(item As UltraExplorerBarItem) As UltraExplorerBarItem
            Return Insert(m_List.Count, item)
        End Function
        Public Sub AddRange(items As UltraExplorerBarItem())
            For Each it In items
                Add(it)
            Next
        End Sub
        ''' <summary>Removes (raising ItemRemoving, which may cancel).</summary>
        Public Sub Remove(item As UltraExplorerBarItem)
            If Not m_List.Contains(item) Then Return
            If Bar IsNot Nothing AndAlso Not Bar.AllowItemRemove(item) Then Return
            m_List.Remove(item)
            m_Group.Changed()
        End Sub
        Public Sub RemoveAt(index As Integer)
            Remove(m_List(index))
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of UltraExplorerBarItem) Implements IEnumerable(Of UltraExplorerBarItem).GetEnumerator
            Return m_List.ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class UltraExplorerBarGroup
        Inherits Infragistics.Shared.SubObjectBase
        Private m_Text As String, m_Visible As Boolean = True, m_Container As UltraExplorerBarContainerControl
        Private m_Expanded As Boolean = True
        Friend Bar As UltraExplorerBar
        Friend Header As Button
        Friend ItemsPanel As FlowLayoutPanel
        Public Property Key As String
        Public Property ToolTipText As String
        Public ReadOnly Property Items As ItemsCollection
        ''' <summary>
        ''' Never read in this stub: a group's own settings do not override the bar's GroupSettings,
        ''' as they do in Infragistics.
        ''' </summary>
        Public ReadOnly Property Settings As New GroupSettings
        Public Sub New()
            Items = New ItemsCollection(Me)
        End Sub
        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = value
                Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                Changed()
            End Set
        End Property
        Public Property Expanded As Boolean
            Get
                Return m_Expanded
            End Get
            Set(value As Boolean)
                m_Expanded = value
                Changed()
            End Set
        End Property
        Public Property Container As UltraExplorerBarContainerControl
            Get
                Return m_Container
            End Get
            Set(value As UltraExplorerBarContainerControl)
                m_Container = value
                Changed()
            End Set
        End Property
        ''' <summary>True makes this the selected (in Listbar style: the open) group.</summary>
        Public Property Selected As Boolean
            Get
                Return Bar IsNot Nothing AndAlso Bar.SelectedGroup Is Me
            End Get
            Set(value As Boolean)
                If Bar IsNot Nothing AndAlso value Then Bar.SelectedGroup = Me
            End Set
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Bar Is Nothing, -1, Bar.Groups.IndexOf(Me))
            End Get
        End Property
        Friend Sub Changed()
            If Bar IsNot Nothing Then Bar.RefreshGroup(Me)
        End Sub
        Public Overrides Function ToString() As String
            Return m_Text
        End Function
    End Class

    Public Class GroupsCollection
        Implements IEnumerable(Of UltraExplorerBarGroup)
        Private ReadOnly m_List As New List(Of UltraExplorerBarGroup)
        Private ReadOnly m_Bar As UltraExplorerBar
        Friend Sub New(bar As UltraExplorerBar)
            m_Bar = bar
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As UltraExplorerBarGroup
            Get
                Return m_List(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraExplorerBarGroup
            Get
                Dim g = m_List.Find(Function(x) x.Key = key)
                If g Is Nothing Then Throw New ArgumentException("No group with key " & key)
                Return g
            End Get
        End Property
        Public Function IndexOf(g As UltraExplorerBarGroup) As Integer
            Return m_List.IndexOf(g)
        End Function
        Public Function Add(group As UltraExplorerBarGroup) As UltraExplorerBarGroup
            If Not m_Bar.AllowGroupAdd(group) Then Return Nothing
            m_List.Add(group)
            m_Bar.AttachGroup(group)
            Return group
        End Function
        Public Sub AddRange(groups As UltraExplorerBarGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub
        Public Sub Remove(group As UltraExplorerBarGroup)
            If Not m_List.Contains(group) OrElse Not m_Bar.AllowGroupRemove(group) Then Return
            m_List.Remove(group)
            m_Bar.DetachGroup(group)
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of UltraExplorerBarGroup) Implements IEnumerable(Of UltraExplorerBarGroup).GetEnumerator
            Return m_List.ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>The explorer bar: group headers (buttons) and each group's container or item list.</summary>
    Public Class UltraExplorerBar
        Inherits Panel
        Implements ISupportInitialize
        Private Const HeaderHeight As Integer = 24
        Private m_Style As UltraExplorerBarStyle
        Private m_Selected As UltraExplorerBarGroup
        Private m_Initializing As Boolean
        Private m_BorderStyle As UIElementBorderStyle
        Public ReadOnly Property Groups As GroupsCollection
        Public ReadOnly Property GroupSettings As New GroupSettings
        Public ReadOnly Property Appearance As New Appearance
        Public ReadOnly Property Margins As New Margins
        ''' <summary>
        ''' Stored but never read, so this stub shows no default context menu, unlike Infragistics.
        ''' </summary>
        Public Property ShowDefaultContextMenu As Boolean
        ''' <summary>
        ''' Stored but never read, so groups open and close at once in this stub, whereas
        ''' Infragistics animates them when this is True.
        ''' </summary>
        Public Property AnimationEnabled As Boolean

        Public Event ItemClick(sender As Object, e As ItemEventArgs)
        Public Event SelectedGroupChanged(sender As Object, e As GroupEventArgs)
        Public Event GroupAdding(sender As Object, e As CancelableGroupEventArgs)
        Public Event GroupRemoving(sender As Object, e As CancelableGroupEventArgs)
        Public Event ItemAdding(sender As Object, e As CancelableItemEventArgs)
        Public Event ItemRemoving(sender As Object, e As CancelableItemEventArgs)

        Public Sub New()
            Groups = New GroupsCollection(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_Initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_Initializing = False
            If Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
            For Each g In Groups
                RefreshGroup(g)
            Next
            PerformLayout()
        End Sub
        Public Property Style As UltraExplorerBarStyle
            Get
                Return m_Style
            End Get
            Set(value As UltraExplorerBarStyle)
                m_Style = value
                AutoScroll = (value = UltraExplorerBarStyle.ExplorerBar)
                PerformLayout()
            End Set
        End Property
        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return m_BorderStyle
            End Get
            Set(value As UIElementBorderStyle)
                m_BorderStyle = value
                MyBase.BorderStyle = If(value = UIElementBorderStyle.None, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        ''' <summary>The selected group (the open one in Listbar style).</summary>
        Public Property SelectedGroup As UltraExplorerBarGroup
            Get
                If m_Selected Is Nothing AndAlso Groups.Count > 0 Then m_Selected = Groups.FirstOrDefault(Function(g) g.Visible)
                Return m_Selected
            End Get
            Set(value As UltraExplorerBarGroup)
                If value Is m_Selected Then Return
                m_Selected = value
                PerformLayout()
                If value IsNot Nothing Then
                    If value.Container IsNot Nothing AndAlso m_Style <> UltraExplorerBarStyle.ExplorerBar Then value.Container.BringToFront()
                    If m_Style = UltraExplorerBarStyle.ExplorerBar AndAlso value.Header IsNot Nothing Then ScrollControlIntoView(value.Header)
                    RaiseEvent SelectedGroupChanged(Me, New GroupEventArgs(value))
                End If
            End Set
        End Property
        ''' <summary>The group whose header or area holds the point (client coordinates).</summary>
        Public Function GroupFromPoint(x As Integer, y As Integer) As UltraExplorerBarGroup
            Dim p As New Point(x, y)
            For Each g In Groups
                If Not g.Visible Then Continue For
                If g.Header IsNot Nothing AndAlso g.Header.Visible AndAlso g.Header.Bounds.Contains(p) Then Return g
                Dim c = Content(g)
                If c IsNot Nothing AndAlso c.Visible AndAlso c.Bounds.Contains(p) Then Return g
            Next
            Return Nothing
        End Function

        Friend Function AllowGroupAdd(g As UltraExplorerBarGroup) As Boolean
            If m_Initializing Then Return True
            Dim e As New CancelableGroupEventArgs(g)
            RaiseEvent GroupAdding(Me, e)
            Return Not e.Cancel
        End Function
        Friend Function AllowGroupRemove(g As UltraExplorerBarGroup) As Boolean
            If m_Initializing Then Return True
            Dim e As New CancelableGroupEventArgs(g)
            RaiseEvent GroupRemoving(Me, e)
            Return Not e.Cancel
        End Function
        Friend Function AllowItemAdd(it As UltraExplorerBarItem) As Boolean
            If m_Initializing Then Return True
            Dim e As New CancelableItemEventArgs(it)
            RaiseEvent ItemAdding(Me, e)
            Return Not e.Cancel
        End Function
        Friend Function AllowItemRemove(it As UltraExplorerBarItem) As Boolean
            If m_Initializing Then Return True
            Dim e As New CancelableItemEventArgs(it)
            RaiseEvent ItemRemoving(Me, e)
            Return Not e.Cancel
        End Function

        Friend Sub AttachGroup(g As UltraExplorerBarGroup)
            g.Bar = Me
            g.Header = New Button With {.FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft, .Height = HeaderHeight, .TabStop = False,
                .BackColor = SystemColors.ActiveCaption, .ForeColor = SystemColors.ActiveCaptionText, .Font = New Font(Font, FontStyle.Bold)}
            g.Header.FlatAppearance.BorderSize = 0
            AddHandler g.Header.Click, Sub(s, e)
                                           If m_Style = UltraExplorerBarStyle.ExplorerBar Then g.Expanded = Not g.Expanded
                                           SelectedGroup = g
                                       End Sub
            Controls.Add(g.Header)
            RefreshGroup(g)
        End Sub
        Friend Sub DetachGroup(g As UltraExplorerBarGroup)
            If g.Header IsNot Nothing Then g.Header.Dispose() : g.Header = Nothing
            If g.ItemsPanel IsNot Nothing Then g.ItemsPanel.Dispose() : g.ItemsPanel = Nothing
            If g.Container IsNot Nothing Then g.Container.Visible = False
            If m_Selected Is g Then m_Selected = Nothing
            g.Bar = Nothing
            PerformLayout()
        End Sub
        Private Function Content(g As UltraExplorerBarGroup) As Control
            If g.Container IsNot Nothing Then Return g.Container
            Return g.ItemsPanel
        End Function

        Friend Sub RefreshGroup(g As UltraExplorerBarGroup)
            If g.Header Is Nothing Then Return
            g.Header.Text = g.Text
            If g.Container IsNot Nothing Then
                If g.Container.Parent IsNot Me Then Controls.Add(g.Container)
            ElseIf g.Items.Count > 0 OrElse GroupSettings.Style <> GroupStyle.ControlContainer Then
                If g.ItemsPanel Is Nothing Then
                    g.ItemsPanel = New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True, .BackColor = SystemColors.Window}
                    Controls.Add(g.ItemsPanel)
                End If
                g.ItemsPanel.SuspendLayout()
                For Each c In g.ItemsPanel.Controls.Cast(Of Control)().ToArray()
                    c.Dispose()
                Next
                For Each it In g.Items
                    If Not it.Visible Then Continue For
                    Dim item = it
                    Dim ap = it.Settings.AppearancesSmall.Appearance
                    Dim l As New LinkLabel With {.Text = it.Text, .AutoSize = False, .AutoEllipsis = True, .Height = 20,
                        .LinkBehavior = If(it.Settings.HotTracking = DefaultableBoolean.True, LinkBehavior.HoverUnderline, LinkBehavior.NeverUnderline),
                        .Margin = New Padding(4 + it.Settings.Indent \ 4, 1, 2, 1)}
                    If Not ap.ForeColor.IsEmpty Then l.LinkColor = ap.ForeColor
                    Dim img = ap.GetImage(Nothing)
                    If img IsNot Nothing Then l.Image = img : l.ImageAlign = ContentAlignment.MiddleLeft : l.Padding = New Padding(img.Width + 2, 0, 0, 0)
                    AddHandler l.LinkClicked, Sub(s, e) RaiseEvent ItemClick(Me, New ItemEventArgs(item))
                    g.ItemsPanel.Controls.Add(l)
                Next
                g.ItemsPanel.ResumeLayout()
            End If
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If Groups Is Nothing Then Return
            Dim r = ClientRectangle
            r = New Rectangle(r.X + Margins.Left, r.Y + Margins.Top, Math.Max(0, r.Width - Margins.Left - Margins.Right), Math.Max(0, r.Height - Margins.Top - Margins.Bottom))
            Dim vis = Groups.Where(Function(g) g.Visible AndAlso g.Header IsNot Nothing).ToList()
            For Each g In Groups
                If Not g.Visible AndAlso g.Header IsNot Nothing Then
                    g.Header.Visible = False
                    Dim c = Content(g)
                    If c IsNot Nothing Then c.Visible = False
                End If
            Next
            If m_Style = UltraExplorerBarStyle.ExplorerBar Then
                Dim y = r.Y + AutoScrollPosition.Y
                Dim w = r.Width - If(VerticalScroll.Visible, SystemInformation.VerticalScrollBarWidth, 0)
                For Each g In vis
                    g.Header.SetBounds(r.X, y, w, HeaderHeight)
                    g.Header.Visible = True
                    y += HeaderHeight
                    Dim c = Content(g)
                    If c IsNot Nothing Then
                        c.Visible = g.Expanded
                        If g.Expanded Then
                            Dim h = If(g.Container IsNot Nothing, Math.Max(c.Height, 20), Math.Max(24, g.Items.Count * 22 + 4))
                            c.SetBounds(r.X, y, w, h)
                            y += h
                        End If
                    End If
                    y += 4
                Next
            Else
                ' Listbar: headers above and below the selected group, which fills the rest
                Dim sel = SelectedGroup
                If sel IsNot Nothing AndAlso Not vis.Contains(sel) Then sel = vis.FirstOrDefault()
                Dim si = vis.IndexOf(sel)
                Dim top = r.Y, bottom = r.Bottom
                For i = 0 To vis.Count - 1
                    Dim g = vis(i)
                    g.Header.Visible = True
                    If i <= si Then
                        g.Header.SetBounds(r.X, top, r.Width, HeaderHeight) : top += HeaderHeight
                    End If
                Next
                For i = vis.Count - 1 To si + 1 Step -1
                    bottom -= HeaderHeight
                    vis(i).Header.SetBounds(r.X, bottom, r.Width, HeaderHeight)
                Next
                For Each g In vis
                    Dim c = Content(g)
                    If c Is Nothing Then Continue For
                    c.Visible = g Is sel
                    If g Is sel Then c.SetBounds(r.X, top, r.Width, Math.Max(0, bottom - top))
                Next
            End If
        End Sub
    End Class
End Namespace
