' Stands in for Infragistics.Win.UltraWinStatusBar (Infragistics NetAdvantage status bar): panels by
' key on a StatusStrip: text, progress bar, hosted control, caret or mouse position of a control.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinStatusBar

    Public Enum PanelStyle
        Text = 0
        Progress = 1
        ControlContainer = 2
        CharacterPosition = 3
        CursorPosition = 4
        MDIList = 7
    End Enum
    Public Enum PanelSizingMode
        [Default] = 0
        Automatic = 2
        Spring = 3
    End Enum

    Public Class ProgressBarInfo
        Private m_Value As Integer, m_Min As Integer, m_Max As Integer = 100
        Friend Owner As UltraStatusPanel
        Public Property Minimum As Integer
            Get
                Return m_Min
            End Get
            Set(value As Integer)
                m_Min = value
                Owner.Refresh()
            End Set
        End Property
        Public Property Maximum As Integer
            Get
                Return m_Max
            End Get
            Set(value As Integer)
                m_Max = value
                Owner.Refresh()
            End Set
        End Property
        Public Property Value As Integer
            Get
                Return m_Value
            End Get
            Set(value As Integer)
                m_Value = Math.Max(m_Min, Math.Min(m_Max, value))
                Owner.Refresh()
            End Set
        End Property
    End Class

    Public Class PanelClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Panel As UltraStatusPanel
        Public Sub New(panel As UltraStatusPanel)
            Me.Panel = panel
        End Sub
    End Class

    ''' <summary>A panel; Control is hosted (ControlContainer) or watched (Character/CursorPosition).</summary>
    Public Class UltraStatusPanel
        Inherits Infragistics.Shared.SubObjectBase
        Private m_Text As String = "", m_Visible As Boolean = True, m_Style As PanelStyle
        Private m_Control As Control
        Friend Bar As UltraStatusBar
        Friend Item As ToolStripItem
        Public Property Key As String
        Public Property Width As Integer = 100
        Public Property SizingMode As PanelSizingMode
        ''' <summary>
        ''' ToolTipText, Width and SizingMode have plain setters here, so they reach the ToolStrip
        ''' item only when it is next built or refreshed; the real panel applies such changes as
        ''' they are made.
        ''' </summary>
        Public Property ToolTipText As String
        Public ReadOnly Property ProgressBarInfo As New ProgressBarInfo
        Public Sub New()
            ProgressBarInfo.Owner = Me
        End Sub
        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = If(value, "")
                Refresh()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                Refresh()
            End Set
        End Property
        Public Property Style As PanelStyle
            Get
                Return m_Style
            End Get
            Set(value As PanelStyle)
                m_Style = value
                Rebuild()
            End Set
        End Property
        Public Property Control As Control
            Get
                Return m_Control
            End Get
            Set(value As Control)
                If m_Control IsNot Nothing Then
                    RemoveHandler m_Control.KeyUp, AddressOf OnWatched
                    RemoveHandler m_Control.MouseUp, AddressOf OnWatched
                    RemoveHandler m_Control.MouseMove, AddressOf OnMouseWatched
                End If
                m_Control = value
                If value IsNot Nothing AndAlso m_Style <> PanelStyle.ControlContainer AndAlso m_Style <> PanelStyle.Progress Then
                    ' This stub changes the Style of a Text panel that is given a control: a text
                    ' box makes it CharacterPosition, any other control CursorPosition. The real
                    ' panel keeps the Style it was set to.
                    If m_Style = PanelStyle.Text Then m_Style = If(TypeOf value Is TextBoxBase, PanelStyle.CharacterPosition, PanelStyle.CursorPosition)
                    AddHandler value.KeyUp, AddressOf OnWatched
                    AddHandler value.MouseUp, AddressOf OnWatched
                    AddHandler value.MouseMove, AddressOf OnMouseWatched
                End If
                Rebuild()
                OnWatched(Nothing, EventArgs.Empty)
            End Set
        End Property
        Private Sub OnWatched(sender As Object, e As EventArgs)
            Dim tb = TryCast(m_Control, TextBoxBase)
            If m_Style = PanelStyle.CharacterPosition AndAlso tb IsNot Nothing AndAlso Not tb.IsDisposed Then
                Dim i = tb.SelectionStart
                Dim ln = tb.GetLineFromCharIndex(i)
                Text = "Ln " & (ln + 1) & ", Col " & (i - tb.GetFirstCharIndexFromLine(ln) + 1)
            End If
        End Sub
        Private Sub OnMouseWatched(sender As Object, e As MouseEventArgs)
            If m_Style = PanelStyle.CursorPosition Then Text = e.X & ", " & e.Y
        End Sub
        Private Sub Rebuild()
            If Bar IsNot Nothing Then Bar.RebuildItems()
        End Sub
        Friend Function CreateItem() As ToolStripItem
            Dim it As ToolStripItem
            Select Case m_Style
                Case PanelStyle.Progress
                    it = New ToolStripProgressBar With {.Minimum = ProgressBarInfo.Minimum, .Maximum = ProgressBarInfo.Maximum}
                Case PanelStyle.ControlContainer
                    If m_Control IsNot Nothing Then it = New ToolStripControlHost(m_Control) Else it = New ToolStripStatusLabel
                Case Else
                    it = New ToolStripStatusLabel With {.TextAlign = ContentAlignment.MiddleLeft, .BorderSides = ToolStripStatusLabelBorderSides.All, .BorderStyle = Border3DStyle.SunkenOuter}
            End Select
            ' Mono's host finalizer would dispose the hosted control off the UI thread
            If TypeOf it Is ToolStripControlHost Then GC.SuppressFinalize(it)
            it.AutoSize = SizingMode = PanelSizingMode.Automatic
            If Not it.AutoSize Then it.Width = Width
            If SizingMode = PanelSizingMode.Spring AndAlso TypeOf it Is ToolStripStatusLabel Then CType(it, ToolStripStatusLabel).Spring = True
            it.DoubleClickEnabled = True
            AddHandler it.DoubleClick, Sub(s, e) If Bar IsNot Nothing Then Bar.OnPanelDoubleClick(Me)
            Item = it
            Refresh()
            Return it
        End Function
        Friend Sub Refresh()
            If Item Is Nothing Then Return
            Item.Visible = m_Visible
            Item.ToolTipText = ToolTipText
            If TypeOf Item Is ToolStripProgressBar Then
                Dim pb = CType(Item, ToolStripProgressBar)
                pb.Minimum = ProgressBarInfo.Minimum : pb.Maximum = ProgressBarInfo.Maximum : pb.Value = ProgressBarInfo.Value
            ElseIf TypeOf Item Is ToolStripStatusLabel Then
                Item.Text = m_Text
            End If
        End Sub
    End Class

    Public Class PanelsCollection
        Implements IEnumerable(Of UltraStatusPanel)
        Private ReadOnly m_List As New List(Of UltraStatusPanel)
        Private ReadOnly m_Bar As UltraStatusBar
        Friend Sub New(bar As UltraStatusBar)
            m_Bar = bar
        End Sub
        Default Public ReadOnly Property Item(key As String) As UltraStatusPanel
            Get
                Dim p = m_List.Find(Function(x) x.Key = key)
                If p Is Nothing Then Throw New ArgumentException("No panel with key " & key)
                Return p
            End Get
        End Property
        Public Function Add(panel As UltraStatusPanel) As UltraStatusPanel
            m_List.Add(panel)
            panel.Bar = m_Bar
            m_Bar.RebuildItems()
            Return panel
        End Function
        Public Sub AddRange(panels As UltraStatusPanel())
            For Each p In panels
                Add(p)
            Next
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of UltraStatusPanel) Implements IEnumerable(Of UltraStatusPanel).GetEnumerator
            Return m_List.ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>A status bar of keyed panels.</summary>
    Public Class UltraStatusBar
        Inherits StatusStrip
        Public ReadOnly Property Panels As PanelsCollection
        Public Event PanelDoubleClick(sender As Object, e As PanelClickEventArgs)
        Public Sub New()
            Panels = New PanelsCollection(Me)
            SizingGrip = True
            Renderer = New UltraWinToolbars.UnclippedTextRenderer
        End Sub
        Private m_Form As Form
        Friend Sub RebuildItems()
            SuspendLayout()
            Items.Clear()
            For Each p In Panels
                If p.Style = PanelStyle.MDIList Then
                    AddWindowButtons(p)
                Else
                    Items.Add(p.CreateItem())
                End If
            Next
            ResumeLayout()
        End Sub
        ''' <summary>An MDIList panel: a button per MDI child of the form, the active one checked.</summary>
        Private Sub AddWindowButtons(p As UltraStatusPanel)
            Dim f = FindForm()
            If f Is Nothing OrElse Not f.IsMdiContainer OrElse Not p.Visible Then Return
            For Each c In f.MdiChildren
                If Not c.Visible Then Continue For
                Dim child = c
                RemoveHandler c.FormClosed, AddressOf OnChildClosed
                AddHandler c.FormClosed, AddressOf OnChildClosed
                Dim b As New ToolStripButton(c.Text) With {.Checked = f.ActiveMdiChild Is c}
                AddHandler b.Click, Sub(s, e) child.Activate()
                Items.Add(b)
            Next
        End Sub
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            Dim f = FindForm()
            If f Is m_Form Then Return
            If m_Form IsNot Nothing Then RemoveHandler m_Form.MdiChildActivate, AddressOf OnMdiChange
            m_Form = f
            If f IsNot Nothing Then AddHandler f.MdiChildActivate, AddressOf OnMdiChange
        End Sub
        Private Sub OnChildClosed(sender As Object, e As FormClosedEventArgs)
            If IsHandleCreated AndAlso Not IsDisposed Then BeginInvoke(New MethodInvoker(AddressOf RebuildItems))
        End Sub
        Private Sub OnMdiChange(sender As Object, e As EventArgs)
            If Panels.Any(Function(p) p.Style = PanelStyle.MDIList) Then RebuildItems()
        End Sub
        Friend Sub OnPanelDoubleClick(p As UltraStatusPanel)
            RaiseEvent PanelDoubleClick(Me, New PanelClickEventArgs(p))
        End Sub
    End Class
End Namespace
