' Stands in for Infragistics.Win.UltraWinTabbedMdi (Infragistics NetAdvantage tabbed MDI): a tab per
' MDI child of MdiParent on a strip above the MDI area; store/restore of the tabs through events.
Imports System.ComponentModel
Imports System.IO
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinTabbedMdi

    ''' <summary>
    ''' MaxTabWidth is the only setting here, used only when above zero; other Infragistics tab
    ''' group settings don't exist in this stub.
    ''' </summary>
    Public Class MdiTabGroupSettings
        Public Property MaxTabWidth As Integer
    End Class
    Public Class MdiTabSettings
        ''' <summary>
        ''' TabAppearance is only stored: Refresh never reads it, so unlike Infragistics it changes
        ''' nothing on the tabs.
        ''' </summary>
        Public ReadOnly Property TabAppearance As New Appearance
    End Class

    ''' <summary>The tab of one MDI child.</summary>
    Public Class MdiTab
        Inherits Infragistics.Shared.SubObjectBase
        Public Property Form As Form
        ''' <summary>What StoreTab kept for this tab (given back in RestoreTab).</summary>
        Public Property PersistedInfo As Object
        Public Property ToolTip As String
        Public ReadOnly Property Text As String
            Get
                Return If(Form Is Nothing, "", Form.Text)
            End Get
        End Property
    End Class

    Public Class MdiTabEventArgs
        Inherits EventArgs
        Public ReadOnly Property Tab As MdiTab
        Public Sub New(tab As MdiTab)
            Me.Tab = tab
        End Sub
    End Class
    Public Class StoreTabEventArgs
        Inherits MdiTabEventArgs
        Public Sub New(tab As MdiTab)
            MyBase.New(tab)
        End Sub
    End Class
    ''' <summary>The handler sets Form to the reopened window of the stored tab.</summary>
    Public Class RestoreTabEventArgs
        Inherits MdiTabEventArgs
        Public Property Form As Form
        Public Sub New(tab As MdiTab)
            MyBase.New(tab)
        End Sub
    End Class

    ''' <summary>Draws the tab captions with DrawString in the tab's whole height: Mono's TextRenderer
    ''' drops the underscores of file names, and an underscore lies below the text rectangle (the
    ''' font's height), which clipped it.</summary>
    Friend Class TabRenderer
        Inherits ToolStripProfessionalRenderer
        Protected Overrides Sub OnRenderItemText(e As ToolStripItemTextRenderEventArgs)
            Using br As New SolidBrush(e.TextColor), f As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                e.Graphics.DrawString(e.Text, e.TextFont, br, New Rectangle(e.TextRectangle.X, 0, e.TextRectangle.Width, e.Item.Height), f)
            End Using
        End Sub
    End Class

    Public Class UltraTabbedMdiManager
        Inherits Component
        Private m_Parent As Form
        Private m_Enabled As Boolean = True
        Private ReadOnly m_Strip As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .AllowMerge = False, .ShowItemToolTips = True, .Renderer = New TabRenderer}
        Private ReadOnly m_Tabs As New Dictionary(Of Form, MdiTab)
        Public ReadOnly Property TabGroupSettings As New MdiTabGroupSettings
        Public ReadOnly Property TabSettings As New MdiTabSettings
        ''' <summary>
        ''' SplitterBorderStyle and SplitterWidth are only stored: this stub draws one strip with no
        ''' tab groups or splitters, so unlike Infragistics they change nothing on screen.
        ''' </summary>
        Public Property SplitterBorderStyle As UIElementBorderStyle
        Public Property SplitterWidth As Integer
        Public Event TabSelected(sender As Object, e As MdiTabEventArgs)
        Public Event StoreTab(sender As Object, e As StoreTabEventArgs)
        Public Event RestoreTab(sender As Object, e As RestoreTabEventArgs)
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property MdiParent As Form
            Get
                Return m_Parent
            End Get
            Set(value As Form)
                If m_Parent IsNot Nothing Then RemoveHandler m_Parent.MdiChildActivate, AddressOf OnChildActivate
                m_Parent = value
                If value IsNot Nothing Then
                    AddHandler value.MdiChildActivate, AddressOf OnChildActivate
                    value.Controls.Add(m_Strip)
                    Refresh()
                End If
            End Set
        End Property
        ''' <summary>False hides the tabs (the MDI children stay as windows).</summary>
        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                m_Enabled = value
                Refresh()
            End Set
        End Property
        Public ReadOnly Property ActiveTab As MdiTab
            Get
                If m_Parent Is Nothing OrElse m_Parent.ActiveMdiChild Is Nothing Then Return Nothing
                Return TabOf(m_Parent.ActiveMdiChild)
            End Get
        End Property
        Private Function TabOf(f As Form) As MdiTab
            Dim t As MdiTab = Nothing
            If Not m_Tabs.TryGetValue(f, t) Then
                t = New MdiTab With {.Form = f}
                m_Tabs(f) = t
                AddHandler f.FormClosed, Sub(s, e)
                                             m_Tabs.Remove(f)
                                             If m_Parent IsNot Nothing AndAlso Not m_Parent.IsDisposed Then m_Parent.BeginInvoke(New MethodInvoker(AddressOf Refresh))
                                         End Sub
                AddHandler f.TextChanged, Sub(s, e) Refresh()
            End If
            Return t
        End Function
        Private Sub OnChildActivate(sender As Object, e As EventArgs)
            Refresh()
            Dim f = m_Parent.ActiveMdiChild
            If f Is Nothing OrElse Not m_Enabled Then Return
            ' tabbed documents fill the MDI area
            If f.WindowState <> FormWindowState.Maximized Then f.WindowState = FormWindowState.Maximized
            RaiseEvent TabSelected(Me, New MdiTabEventArgs(TabOf(f)))
            Refresh()
        End Sub
        Private Sub Refresh()
            If m_Parent Is Nothing OrElse m_Parent.IsDisposed Then Return
            m_Strip.OverflowButton.HideDropDown() ' a pick in the overflow list is done with it
            m_Strip.Items.Clear()
            m_Strip.Visible = m_Enabled AndAlso m_Parent.MdiChildren.Length > 0
            If Not m_Enabled Then Return
            For Each f In m_Parent.MdiChildren
                If Not f.Visible Then Continue For
                Dim t = TabOf(f), form = f
                Dim b As New ToolStripButton(f.Text) With {.Checked = m_Parent.ActiveMdiChild Is f, .ToolTipText = If(t.ToolTip, f.Text), .AutoToolTip = False}
                If TabGroupSettings.MaxTabWidth > 0 Then
                    b.AutoSize = False
                    b.Width = Math.Min(TabGroupSettings.MaxTabWidth, TextRenderer.MeasureText(f.Text, m_Strip.Font).Width + 16)
                End If
                AddHandler b.Click, Sub(s, e) form.Activate()
                m_Strip.Items.Add(b)
            Next
            ' the strip sits right above the MDI area
            m_Strip.BringToFront()
            For Each c In m_Parent.Controls
                If TypeOf c Is MdiClient Then CType(c, Control).BringToFront()
            Next
        End Sub

        Private Const LayoutMagic As String = "GaldaNex.TabbedMdi.Layout.1"
        ''' <summary>Writes what StoreTab puts in each open tab's PersistedInfo (strings).</summary>
        Public Sub SaveAsBinary(stream As Stream)
            Dim w As New BinaryWriter(stream)
            Dim infos As New List(Of String)
            If m_Parent IsNot Nothing Then
                For Each f In m_Parent.MdiChildren
                    Dim t = TabOf(f)
                    RaiseEvent StoreTab(Me, New StoreTabEventArgs(t))
                    ' Only a string PersistedInfo is kept; any other value is dropped, unlike
                    ' Infragistics, which serializes any serializable object put there.
                    If TypeOf t.PersistedInfo Is String Then infos.Add(CStr(t.PersistedInfo))
                Next
            End If
            ' The stream holds this stub's own layout (a marker string, the Enabled flag, a count
            ' and the strings), not the Infragistics format, so neither can read the other's
            ' files.
            w.Write(LayoutMagic)
            w.Write(m_Enabled)
            w.Write(infos.Count)
            For Each s In infos
                w.Write(s)
            Next
            w.Flush()
        End Sub
        ''' <summary>Raises RestoreTab for each stored tab; the form the handler gives gets the tab.</summary>
        Public Sub LoadFromBinary(stream As Stream)
            Dim r As New BinaryReader(stream)
            If r.ReadString() <> LayoutMagic Then Return
            Enabled = r.ReadBoolean()
            Dim n = r.ReadInt32()
            For i = 1 To n
                Dim t As New MdiTab With {.PersistedInfo = r.ReadString()}
                Dim e As New RestoreTabEventArgs(t)
                RaiseEvent RestoreTab(Me, e)
                If e.Form IsNot Nothing Then TabOf(e.Form).PersistedInfo = t.PersistedInfo
            Next
            Refresh()
        End Sub
    End Class
End Namespace
