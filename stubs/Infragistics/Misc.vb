' Stands in for Infragistics.Win.Misc (Infragistics NetAdvantage): UltraButton, UltraDropDownButton
' (button with a drop-down segment) and UltraPopupControlContainer (shows a control as a popup).
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.Misc

    ''' <summary>A button whose image and alignment come from an Appearance.</summary>
    Public Class UltraButton
        Inherits Button
        ''' <summary>
        ''' Unlike the real UltraButton, which does not derive from the Windows Forms Button, this
        ''' stub inherits Button and copies the Appearance onto Button's own Image, ImageIndex,
        ''' ImageAlign, TextAlign and color properties.
        ''' </summary>
        Private m_Appearance As New Appearance
        Public Property AcceptsFocus As Boolean = True
        ''' <summary>
        ''' ShowFocusRect is stored but never read in this stub, so the focus rectangle is drawn as
        ''' the base Button draws it, whereas the real control leaves it out when this is False.
        ''' </summary>
        Public Property ShowFocusRect As Boolean = True
        Public Property Appearance As Appearance
            Get
                Return m_Appearance
            End Get
            Set(value As Appearance)
                m_Appearance = If(value, New Appearance)
                ApplyAppearance()
            End Set
        End Property
        Public Shadows Property ImageList As ImageList
            Get
                Return MyBase.ImageList
            End Get
            Set(value As ImageList)
                MyBase.ImageList = value
                ApplyAppearance()
            End Set
        End Property
        Private Shared Function Align(h As HAlign, v As VAlign) As ContentAlignment
            Dim col = If(h = HAlign.Left, 0, If(h = HAlign.Right, 2, 1))
            Dim row = If(v = VAlign.Top, 0, If(v = VAlign.Bottom, 2, 1))
            Return CType(1 << (row * 4 + col), ContentAlignment)
        End Function
        ''' <summary>Puts the appearance on the button (only what changed, so painting stays quiet).</summary>
        Friend Sub ApplyAppearance()
            Dim a = m_Appearance
            Dim img = a.GetImage(MyBase.ImageList)
            If TypeOf a.Image Is Image Then
                If MyBase.Image IsNot img Then MyBase.Image = img
            ElseIf a.Image IsNot Nothing AndAlso MyBase.ImageList IsNot Nothing Then
                Dim i = -1
                Try
                    i = CInt(a.Image)
                Catch ex As InvalidCastException
                End Try
                If i >= 0 AndAlso i < MyBase.ImageList.Images.Count AndAlso MyBase.ImageIndex <> i Then MyBase.ImageIndex = i
            End If
            Dim ia = Align(a.ImageHAlign, a.ImageVAlign)
            If MyBase.ImageAlign <> ia Then MyBase.ImageAlign = ia
            ' The image goes before the text, not over it.
            If TextImageRelation <> TextImageRelation.ImageBeforeText Then TextImageRelation = TextImageRelation.ImageBeforeText
            If a.TextHAlign <> HAlign.Default Then
                Dim ta = Align(a.TextHAlign, a.TextVAlign)
                If TextAlign <> ta Then TextAlign = ta
            End If
            If Not a.BackColor.IsEmpty AndAlso BackColor <> a.BackColor Then BackColor = a.BackColor
            If Not a.ForeColor.IsEmpty AndAlso ForeColor <> a.ForeColor Then ForeColor = a.ForeColor
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' This stub does not listen for changes made inside the Appearance object, so such
            ' changes reach the button only here, on the next paint; the real control reacts to
            ' the appearance's change notifications.
            ApplyAppearance()
            MyBase.OnPaint(e)
        End Sub
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' AcceptsFocus is read only once, when the control is created, so setting it later has
            ' no effect in this stub, unlike the real control.
            If Not AcceptsFocus Then SetStyle(ControlStyles.Selectable, False)
        End Sub
    End Class

    ''' <summary>A button with a drop-down segment on its right: the segment raises DroppingDown
    ''' and shows PopupItem below the button; the rest raises Click.</summary>
    Public Class UltraDropDownButton
        Inherits UltraButton
        Private Const ArrowWidth As Integer = 16
        Public Property PopupItem As UltraPopupControlContainer
        Public Event DroppingDown(sender As Object, e As CancelEventArgs)
        Private m_ArrowClick As Boolean
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            m_ArrowClick = e.Button = MouseButtons.Left AndAlso e.X >= Width - ArrowWidth
            MyBase.OnMouseDown(e)
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            If m_ArrowClick Then
                m_ArrowClick = False
                DropDown()
            Else
                MyBase.OnClick(e)
            End If
        End Sub
        ''' <summary>Raises DroppingDown and, unless cancelled, shows the popup below the button.</summary>
        Public Sub DropDown()
            Dim c As New CancelEventArgs
            RaiseEvent DroppingDown(Me, c)
            If c.Cancel OrElse PopupItem Is Nothing Then Return
            PopupItem.Show(Me, PointToScreen(New Point(0, Height)))
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x = Width - ArrowWidth
            e.Graphics.DrawLine(SystemPens.ControlDark, x, 4, x, Height - 5)
            Dim cx = x + ArrowWidth \ 2, cy = Height \ 2
            e.Graphics.FillPolygon(If(Enabled, SystemBrushes.ControlText, SystemBrushes.GrayText), New Point() {New Point(cx - 3, cy - 1), New Point(cx + 4, cy - 1), New Point(cx, cy + 3)})
        End Sub
    End Class

    ''' <summary>Shows a control in a popup window.</summary>
    Public Class UltraPopupControlContainer
        Inherits Component
        Private m_Popup As ToolStripDropDown
        Private m_Host As ToolStripControlHost
        Public Property PopupControl As Control
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public ReadOnly Property IsDisplayed As Boolean
            Get
                Return m_Popup IsNot Nothing AndAlso m_Popup.Visible
            End Get
        End Property
        ''' <summary>Shows PopupControl at a screen location.</summary>
        Public Sub Show(owner As Control, location As Point)
            If PopupControl Is Nothing Then Return
            If m_Popup Is Nothing Then m_Popup = New ToolStripDropDown With {.Padding = Padding.Empty, .AutoClose = True}
            If m_Host Is Nothing OrElse m_Host.Control IsNot PopupControl Then
                m_Popup.Items.Clear()
                If m_Host IsNot Nothing Then m_Host.Dispose()
                PopupControl.Visible = True
                m_Host = New ToolStripControlHost(PopupControl) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = PopupControl.Size}
                GC.SuppressFinalize(m_Host) ' Mono's host finalizer would dispose the control off the UI thread
                m_Popup.Items.Add(m_Host)
            End If
            m_Popup.Show(location)
        End Sub
        Public Sub Close()
            If m_Popup IsNot Nothing Then m_Popup.Close()
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso m_Popup IsNot Nothing Then
                m_Popup.Items.Clear()
                m_Popup.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
