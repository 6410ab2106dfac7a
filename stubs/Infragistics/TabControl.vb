' Stands in for Infragistics.Win.UltraWinTabControl (Infragistics NetAdvantage tab control): tabs
' showing their UltraTabPageControl, shared controls shown on every tab not excluding them, the
' Wizard style without tab headers, next/previous actions.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinTabControl

    Public Enum UltraTabControlStyle
        [Default] = 0
        Wizard = 1
    End Enum
    Public Enum UltraTabControlAction
        SelectNextTab = 0
        SelectPreviousTab = 1
    End Enum

    Public Class ActiveTabChangingEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Tab As UltraTab
        Public Sub New(tab As UltraTab)
            Me.Tab = tab
        End Sub
    End Class
    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Tab As UltraTab
        Public Sub New(tab As UltraTab)
            Me.Tab = tab
        End Sub
    End Class

    Public Class UltraTabPageControl
        Inherits Panel
        Public Property Tab As UltraTab
    End Class
    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    ''' <summary>A list of controls with AddRange (shared and excluded controls).</summary>
    Public Class ControlsList
        Inherits System.Collections.ObjectModel.Collection(Of Control)
        Public Sub AddRange(controls As Control())
            For Each c In controls
                Add(c)
            Next
        End Sub
    End Class

    Public Class UltraTab
        Inherits Infragistics.Shared.SubObjectBase
        Private m_Text As String
        Private m_Page As UltraTabPageControl
        Friend Owner As UltraTabControl
        Public Property Key As String
        Public Property ToolTipText As String
        ''' <summary>
        ''' Setting Visible or Enabled does not refresh the header strip in this stub (only Text and
        ''' Style do), so the change shows at the next refresh, unlike Infragistics, where the tab's
        ''' header hides or greys out at once.
        ''' </summary>
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public ReadOnly Property ExcludedSharedControls As New ControlsList
        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = value
                If Owner IsNot Nothing Then Owner.RefreshHeaders()
            End Set
        End Property
        Public Property TabPage As UltraTabPageControl
            Get
                Return m_Page
            End Get
            Set(value As UltraTabPageControl)
                m_Page = value
                If value IsNot Nothing Then value.Tab = Me
            End Set
        End Property
        Public ReadOnly Property TabControl As UltraTabControl
            Get
                Return Owner
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.Tabs.IndexOf(Me))
            End Get
        End Property
        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Owner IsNot Nothing Then Owner.SelectedTab = Me
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return m_Text
        End Function
    End Class

    Public Class UltraTabsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraTab)
        Friend Owner As UltraTabControl
        Public Sub AddRange(tabs As UltraTab())
            For Each t In tabs
                Add(t)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As UltraTab)
            MyBase.InsertItem(index, item)
            item.Owner = Owner
            Owner.TabsChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Owner.TabsChanged()
        End Sub
    End Class

    ''' <summary>Tabs of pages; Wizard style hides the headers.</summary>
    Public Class UltraTabControl
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly m_Headers As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .AllowMerge = False}
        Private m_Selected As UltraTab
        Private m_Style As UltraTabControlStyle
        Private m_Initializing As Boolean
        Public ReadOnly Property Tabs As New UltraTabsCollection
        Public ReadOnly Property SharedControls As New ControlsList
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public Event ActiveTabChanging(sender As Object, e As ActiveTabChangingEventArgs)
        Public Event SelectedTabChanged(sender As Object, e As SelectedTabChangedEventArgs)
        Public Sub New()
            Tabs.Owner = Me
            Controls.Add(m_Headers)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_Initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_Initializing = False
            TabsChanged()
        End Sub
        Public Property Style As UltraTabControlStyle
            Get
                Return m_Style
            End Get
            Set(value As UltraTabControlStyle)
                m_Style = value
                RefreshHeaders()
            End Set
        End Property
        Friend Sub TabsChanged()
            If m_Initializing Then Return
            If SharedControlsPage IsNot Nothing Then SharedControlsPage.Visible = False
            For Each t In Tabs
                If t.TabPage IsNot Nothing Then
                    If t.TabPage.Parent IsNot Me Then Controls.Add(t.TabPage)
                    t.TabPage.Dock = DockStyle.Fill
                    t.TabPage.Visible = t Is m_Selected
                End If
            Next
            If m_Selected Is Nothing OrElse Not Tabs.Contains(m_Selected) Then
                m_Selected = Nothing
                Dim first = Tabs.FirstOrDefault(Function(t) t.Visible)
                If first IsNot Nothing Then Activate(first, False)
            End If
            RefreshHeaders()
        End Sub
        Friend Sub RefreshHeaders()
            m_Headers.Visible = m_Style <> UltraTabControlStyle.Wizard
            m_Headers.Items.Clear()
            For Each t In Tabs
                If Not t.Visible Then Continue For
                Dim tab = t
                Dim b As New ToolStripButton(t.Text) With {.Checked = t Is m_Selected, .ToolTipText = t.ToolTipText, .Enabled = t.Enabled}
                AddHandler b.Click, Sub(s, e) SelectedTab = tab
                m_Headers.Items.Add(b)
            Next
            m_Headers.SendToBack()
        End Sub
        Public Property ActiveTab As UltraTab
            Get
                Return m_Selected
            End Get
            Set(value As UltraTab)
                SelectedTab = value
            End Set
        End Property
        Public Property SelectedTab As UltraTab
            Get
                Return m_Selected
            End Get
            Set(value As UltraTab)
                If value Is m_Selected OrElse value Is Nothing Then Return
                Activate(value, True)
            End Set
        End Property
        Private Sub Activate(t As UltraTab, raise As Boolean)
            If raise Then
                Dim c As New ActiveTabChangingEventArgs(t)
                RaiseEvent ActiveTabChanging(Me, c)
                If c.Cancel Then Return
            End If
            Dim prev = m_Selected
            m_Selected = t
            If prev IsNot Nothing AndAlso prev.TabPage IsNot Nothing Then prev.TabPage.Visible = False
            If t.TabPage IsNot Nothing Then
                ' the shared controls go on the shown page unless the tab excludes them
                For Each sc In SharedControls
                    If t.ExcludedSharedControls.Contains(sc) Then
                        If SharedControlsPage IsNot Nothing Then sc.Parent = SharedControlsPage
                    Else
                        sc.Parent = t.TabPage
                        sc.BringToFront()
                    End If
                Next
                t.TabPage.Visible = True
                t.TabPage.BringToFront()
            End If
            RefreshHeaders()
            If raise Then
                RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(t))
            End If
        End Sub
        Public Function PerformAction(action As UltraTabControlAction) As Boolean
            Dim vis = Tabs.Where(Function(x) x.Visible AndAlso x.Enabled).ToList()
            If vis.Count = 0 Then Return False
            Dim i = vis.IndexOf(m_Selected)
            Dim target As UltraTab = Nothing
            Select Case action
                Case UltraTabControlAction.SelectNextTab : If i + 1 < vis.Count Then target = vis(i + 1)
                Case UltraTabControlAction.SelectPreviousTab : If i > 0 Then target = vis(i - 1)
            End Select
            If target Is Nothing OrElse target Is m_Selected Then Return False
            SelectedTab = target
            Return m_Selected Is target
        End Function
    End Class
End Namespace
