' Stands in for Infragistics.Win.UltraWinToolbars (Infragistics NetAdvantage toolbars): the tools,
' their shared/instance properties, collections, event arguments and enums, written from the
' program's calls. The manager that shows them with Windows Forms strips is in ToolbarsManager.vb.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinToolbars

    Public Enum DockedPosition
        Left = 0
        Right = 1
        Top = 2
        Bottom = 3
        Floating = 4
    End Enum
    Public Enum ToolbarStyle
        [Default] = 0
        Office2000 = 1
        OfficeXP = 2
        Office2003 = 3
    End Enum
    ''' <summary>3 is used by number (a combo tool in frmRTFDocument's designer).</summary>
    Public Enum ToolDisplayStyle
        [Default] = 0
        TextOnlyInMenus = 3
    End Enum
    Public Enum StateButtonMenuDisplayStyle
        DisplayCheckmark = 0
        DisplayToolImage = 1
    End Enum
    ''' <summary>17 and 22 are used by number (frmBook.SheetHelpers) around code that sets Checked and Text:
    ''' here 17 = ToolClick (raised when Checked changes) and 22 = ToolValueChanged.</summary>
    Public Enum ToolbarEventIds
        AfterToolActivate = 1
        AfterToolDeactivate = 2
        AfterToolCloseup = 3
        AfterToolDropdown = 4
        BeforeToolDropdown = 5
        BeforeCheckChanged = 6
        ToolKeyPress = 8
        TearawayToolbarCreated = 9
        ToolClick = 17
        ToolValueChanged = 22
    End Enum
    Public Enum EventGroups
        AllEvents = 0
    End Enum

    ''' <summary>Turns the manager's events on and off.</summary>
    Public Class ToolbarsEventManager
        Private ReadOnly m_Off As New HashSet(Of ToolbarEventIds)
        Private m_AllOff As Boolean
        Public Sub SetEnabled(id As ToolbarEventIds, enabled As Boolean)
            If enabled Then m_Off.Remove(id) Else m_Off.Add(id)
        End Sub
        Public Sub SetEnabled(group As EventGroups, enabled As Boolean)
            m_AllOff = Not enabled
            If enabled Then m_Off.Clear()
        End Sub
        Public Function IsEnabled(id As ToolbarEventIds) As Boolean
            Return Not m_AllOff AndAlso Not m_Off.Contains(id)
        End Function
    End Class

    '---------------------------------------------------------------- properties
    Public MustInherit Class ToolPropsBase
        Friend Owner As ToolBase
        Private m_Caption As String
        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(value As String)
                m_Caption = value
                Changed()
            End Set
        End Property
        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.RefreshViews()
        End Sub
    End Class

    ''' <summary>Properties of a tool shared by all its instances (held by the root tool).</summary>
    Public Class SharedProps
        Inherits ToolPropsBase
        Private m_Visible As Boolean = True, m_Enabled As Boolean = True
        Private m_Shortcut As Shortcut = Shortcut.None
        Public ReadOnly Property AppearancesSmall As New AppearancesHolder
        Public ReadOnly Property AppearancesLarge As New AppearancesHolder
        Public Property CustomizerDescription As String
        Public Property CustomizerCaption As String
        Public Property Category As String
        Public Property ToolTipText As String
        Public Property MergeOrder As Integer
        Public Property Tag As Object
        Public Property DisplayStyle As ToolDisplayStyle
        Public Property Width As Integer
        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                Changed()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                m_Enabled = value
                Changed()
            End Set
        End Property
        Public Property Shortcut As Shortcut
            Get
                Return m_Shortcut
            End Get
            Set(value As Shortcut)
                m_Shortcut = value
                Changed()
            End Set
        End Property
    End Class

    ''' <summary>Properties of one placement of a tool in a toolbar or menu.</summary>
    Public Class InstanceProps
        Inherits ToolPropsBase
        Public Property IsFirstInGroup As Boolean
        Public Property Width As Integer
    End Class

    '---------------------------------------------------------------- tools
    ''' <summary>A tool: lives once by key in the manager's Tools (shared state) and may be placed
    ''' as instances (objects of the same class and key) in toolbars and popups.</summary>
    Public MustInherit Class ToolBase
        Inherits Infragistics.Shared.SubObjectBase
        Private ReadOnly m_Key As String
        Private ReadOnly m_Shared As New SharedProps
        Private ReadOnly m_Instance As New InstanceProps
        Friend Manager As UltraToolbarsManager
        Friend ReadOnly Views As New List(Of ToolStripItem)
        Friend Syncing As Boolean

        Protected Sub New(key As String)
            m_Key = key
            m_Shared.Owner = Me
            m_Instance.Owner = Me
        End Sub
        Public ReadOnly Property Key As String
            Get
                Return m_Key
            End Get
        End Property
        ''' <summary>The shared properties: those of the root tool of the same key once this instance
        ''' belongs to a manager.</summary>
        Public ReadOnly Property SharedProps As SharedProps
            Get
                Dim r = Root
                If r IsNot Me Then Return r.SharedProps
                Return m_Shared
            End Get
        End Property
        Public ReadOnly Property InstanceProps As InstanceProps
            Get
                Return m_Instance
            End Get
        End Property
        Friend Property OwnerManagerHint As UltraToolbarsManager
        ''' <summary>The root tool of this key in the manager this instance is placed under.</summary>
        Friend ReadOnly Property Root As ToolBase
            Get
                If Manager IsNot Nothing Then Return Me
                Dim m = OwnerManagerHint
                If m IsNot Nothing AndAlso m.Tools.Exists(m_Key) Then Return m.Tools(m_Key)
                Return Me
            End Get
        End Property
        ''' <summary>Caption shown for this instance.</summary>
        Friend Function DisplayCaption() As String
            If Not String.IsNullOrEmpty(m_Instance.Caption) Then Return m_Instance.Caption
            Dim c = SharedProps.Caption
            ' a caption set to "" shows nothing; one never set shows the key
            If c Is Nothing Then c = m_Key
            Return c
        End Function
        Friend Function SmallImage() As Image
            Dim sp = SharedProps
            Dim img = sp.AppearancesSmall.Appearance.GetImage(Nothing)
            If img Is Nothing Then img = sp.AppearancesLarge.Appearance.GetImage(Nothing)
            Return img
        End Function

        Private Shared ReadOnly s_Keys As New KeysConverter
        Friend Sub RefreshViews()
            Dim r = Root
            If r IsNot Me Then r.RefreshViews() : Return
            For i = Views.Count - 1 To 0 Step -1
                Dim v = Views(i)
                If v.IsDisposed Then Views.RemoveAt(i) Else UpdateView(v)
            Next
        End Sub
        ''' <summary>Puts this (root) tool's state on one of its strip items.</summary>
        Friend Overridable Sub UpdateView(v As ToolStripItem)
            Dim sp = SharedProps
            Dim inst = TryCast(v.Tag, ToolView)
            Dim cap = If(inst Is Nothing, DisplayCaption(), inst.Instance.DisplayCaption())
            If Not (TypeOf v Is ToolStripControlHost) Then v.Text = cap
            v.Enabled = sp.Enabled
            v.Visible = sp.Visible
            v.ToolTipText = If(String.IsNullOrEmpty(sp.ToolTipText), cap.Replace("&", ""), sp.ToolTipText)
            Dim mi = TryCast(v, ToolStripMenuItem)
            ' shown only: the manager's key filter runs the shortcuts (merged ones too)
            If mi IsNot Nothing AndAlso sp.Shortcut <> Shortcut.None Then mi.ShortcutKeyDisplayString = s_Keys.ConvertToString(CType(sp.Shortcut, Keys))
        End Sub
        Friend Overridable Function CreateItem(inMenu As Boolean) As ToolStripItem
            Dim img = SmallImage()
            If inMenu Then
                Return New ToolStripMenuItem(DisplayCaption(), img)
            End If
            Dim b As New ToolStripButton(DisplayCaption(), img)
            b.DisplayStyle = If(img Is Nothing, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.Image)
            Return b
        End Function
        ''' <summary>The items of this tool's drop-down torn away as a floating toolbar.</summary>
        Friend Overridable Function CreateTearawayItems() As ToolStripItem()
            Return New ToolStripItem() {}
        End Function
        ''' <summary>A user's click on a view: buttons raise ToolClick.</summary>
        Friend Overridable Sub OnViewClick(view As ToolView)
            view.Manager.RaiseToolClick(Me, Nothing)
        End Sub
        Public Overrides Function ToString() As String
            Return m_Key
        End Function
    End Class

    ''' <summary>Links a strip item to the manager that raises its events, the root tool (state) and
    ''' the instance it was drawn from (caption, group).</summary>
    Friend Class ToolView
        Public Manager As UltraToolbarsManager
        Public Tool As ToolBase
        Public Instance As ToolBase
    End Class

    ''' <summary>The dotted strip at the top of a drop-down that allows tearing away: a click
    ''' makes the drop-down a floating toolbar (UltraToolbarsManager.TearAway).</summary>
    Friend Class TearawayStrip
        Inherits ToolStripMenuItem
        Public Sub New(tool As ToolBase, manager As Func(Of UltraToolbarsManager))
            AutoSize = False
            Size = New Size(120, 8)
            Name = "Tearaway"
            AddHandler Click, Sub(s, e)
                                  Dim m = manager()
                                  If m IsNot Nothing Then m.TearAway(tool, Cursor.Position)
                              End Sub
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using br As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent50, SystemColors.ControlDark, SystemColors.Control)
                e.Graphics.FillRectangle(br, 2, 2, Width - 4, Height - 4)
            End Using
        End Sub
    End Class

    Public Class ButtonTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class LabelTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Friend Overrides Function CreateItem(inMenu As Boolean) As ToolStripItem
            Return New ToolStripLabel(DisplayCaption(), SmallImage())
        End Function
        Friend Overrides Sub OnViewClick(view As ToolView)
        End Sub
    End Class

    Public Class OptionSet
        Public ReadOnly Property Key As String
        Public Property AllowAllUp As Boolean = True
        Public Sub New(key As String)
            Me.Key = key
        End Sub
    End Class

    Public Class OptionSetsCollection
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, OptionSet)
        Protected Overrides Function GetKeyForItem(item As OptionSet) As String
            Return item.Key
        End Function
    End Class

    ''' <summary>A two-state button; setting Checked raises ToolClick (event id 17).</summary>
    Public Class StateButtonTool
        Inherits ToolBase
        Private m_Checked As Boolean
        Public Property OptionSetKey As String
        Public Property MenuDisplayStyle As StateButtonMenuDisplayStyle
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Sub New(key As String, optionSetKey As String)
            MyBase.New(key)
            Me.OptionSetKey = optionSetKey
        End Sub
        Public Property Checked As Boolean
            Get
                Dim r = TryCast(Root, StateButtonTool)
                If r IsNot Nothing AndAlso r IsNot Me Then Return r.Checked
                Return m_Checked
            End Get
            Set(value As Boolean)
                Dim r = TryCast(Root, StateButtonTool)
                If r IsNot Nothing AndAlso r IsNot Me Then r.Checked = value : Return
                If m_Checked = value Then Return
                m_Checked = value
                If value Then UncheckOthers()
                RefreshViews()
                If Manager IsNot Nothing Then Manager.RaiseToolClick(Me, Nothing)
            End Set
        End Property
        Private Sub UncheckOthers()
            If String.IsNullOrEmpty(OptionSetKey) OrElse Manager Is Nothing Then Return
            For Each t In Manager.Tools
                Dim s = TryCast(t, StateButtonTool)
                If s IsNot Nothing AndAlso s IsNot Me AndAlso s.OptionSetKey = OptionSetKey AndAlso s.m_Checked Then
                    s.m_Checked = False
                    s.RefreshViews()
                End If
            Next
        End Sub
        Friend Overrides Sub UpdateView(v As ToolStripItem)
            MyBase.UpdateView(v)
            If TypeOf v Is ToolStripButton Then CType(v, ToolStripButton).Checked = m_Checked
            If TypeOf v Is ToolStripMenuItem Then CType(v, ToolStripMenuItem).Checked = m_Checked
        End Sub
        Friend Overrides Function CreateItem(inMenu As Boolean) As ToolStripItem
            Dim it = MyBase.CreateItem(inMenu)
            If inMenu AndAlso MenuDisplayStyle = StateButtonMenuDisplayStyle.DisplayCheckmark Then it.Image = Nothing
            Return it
        End Function
        Friend Overrides Sub OnViewClick(view As ToolView)
            Dim os As OptionSet = Nothing
            If Not String.IsNullOrEmpty(OptionSetKey) AndAlso Manager IsNot Nothing AndAlso Manager.OptionSets.Contains(OptionSetKey) Then os = Manager.OptionSets(OptionSetKey)
            If m_Checked AndAlso os IsNot Nothing AndAlso Not os.AllowAllUp Then Return
            Checked = Not m_Checked
        End Sub
    End Class

    ''' <summary>A menu (in menu bars, toolbars, other popups and context menus).</summary>
    Public Class PopupMenuTool
        Inherits ToolBase
        Private ReadOnly m_Tools As ToolsCollection
        Public Property AllowTearaway As Boolean
        Public Sub New(key As String)
            MyBase.New(key)
            m_Tools = New ToolsCollection(Me)
        End Sub
        ''' <summary>The menu's entries (instances); on a placed instance, those of its root.</summary>
        Public ReadOnly Property Tools As ToolsCollection
            Get
                Dim r = TryCast(Root, PopupMenuTool)
                If r IsNot Nothing AndAlso r IsNot Me Then Return r.Tools
                Return m_Tools
            End Get
        End Property
        Friend Overrides Function CreateItem(inMenu As Boolean) As ToolStripItem
            If inMenu Then Return New ToolStripMenuItem(DisplayCaption(), SmallImage())
            Dim img = SmallImage()
            Dim b As New ToolStripDropDownButton(DisplayCaption(), img)
            b.DisplayStyle = If(img Is Nothing, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.ImageAndText)
            Return b
        End Function
        Friend Overrides Sub OnViewClick(view As ToolView)
        End Sub
    End Class

    ''' <summary>A text box; its Text set from code raises ToolValueChanged (event id 22).</summary>
    Public Class TextBoxTool
        Inherits ToolBase
        Private m_Text As String = ""
        Private m_SelStart As Integer, m_SelLength As Integer
        Public Property PasswordChar As String
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Property Text As String
            Get
                Dim r = TryCast(Root, TextBoxTool)
                If r IsNot Nothing AndAlso r IsNot Me Then Return r.Text
                Return m_Text
            End Get
            Set(value As String)
                Dim r = TryCast(Root, TextBoxTool)
                If r IsNot Nothing AndAlso r IsNot Me Then r.Text = value : Return
                SetText(If(value, ""), Nothing)
            End Set
        End Property
        ''' <summary>New text from code (source Nothing) or typed in a view; raise False keeps
        ''' ToolValueChanged for later.</summary>
        Friend Overridable Sub SetText(value As String, source As ToolStripItem, Optional raise As Boolean = True)
            If value = m_Text Then Return
            m_Text = value
            OnTextSet()
            Syncing = True
            Try
                For Each v In Views.ToArray()
                    If v IsNot source AndAlso Not v.IsDisposed Then v.Text = m_Text
                Next
            Finally
                Syncing = False
            End Try
            If raise AndAlso Manager IsNot Nothing Then Manager.RaiseToolValueChanged(Me)
        End Sub
        Friend Overridable Sub OnTextSet()
        End Sub
        Public Property SelectionStart As Integer
            Get
                Dim tb = FirstBox()
                If tb IsNot Nothing Then Return tb.SelectionStart
                Return m_SelStart
            End Get
            Set(value As Integer)
                m_SelStart = value
                For Each tb In Boxes()
                    tb.SelectionStart = Math.Min(value, tb.Text.Length)
                Next
            End Set
        End Property
        Public Property SelectionLength As Integer
            Get
                Dim tb = FirstBox()
                If tb IsNot Nothing Then Return tb.SelectionLength
                Return m_SelLength
            End Get
            Set(value As Integer)
                m_SelLength = value
                For Each tb In Boxes()
                    tb.SelectionLength = Math.Max(0, Math.Min(value, tb.Text.Length - tb.SelectionStart))
                Next
            End Set
        End Property
        Private Function Boxes() As List(Of TextBox)
            Dim l As New List(Of TextBox)
            For Each v In Views
                If Not v.IsDisposed AndAlso TypeOf v Is ToolStripTextBox Then l.Add(CType(v, ToolStripTextBox).TextBox)
            Next
            Return l
        End Function
        Private Function FirstBox() As TextBox
            Dim l = Boxes()
            Return If(l.Count = 0, Nothing, l(0))
        End Function
        Friend Overrides Sub UpdateView(v As ToolStripItem)
            MyBase.UpdateView(v)
            If Not Syncing AndAlso v.Text <> m_Text Then Syncing = True : v.Text = m_Text : Syncing = False
            If SharedProps.Width > 0 OrElse (TryCast(v.Tag, ToolView) IsNot Nothing AndAlso CType(v.Tag, ToolView).Instance.InstanceProps.Width > 0) Then
                Dim w = CType(v.Tag, ToolView).Instance.InstanceProps.Width
                If w <= 0 Then w = SharedProps.Width
                ' Mono's font is wider than the one the width was set for: a combo still shows its text.
                If TypeOf v Is ToolStripComboBox Then w = Math.Max(w, TextRenderer.MeasureText(m_Text, v.Font).Width + 28)
                v.Size = New Size(w, v.Height)
            End If
        End Sub
        Friend Overrides Function CreateItem(inMenu As Boolean) As ToolStripItem
            Dim t As New TextBoxView()
            GC.SuppressFinalize(t) ' Mono's host finalizer would dispose the box off the UI thread
            t.AutoSize = False
            t.Size = New Size(150, t.Height)
            t.Text = m_Text
            AddHandler t.TextChanged, Sub(s, e) If Not Syncing Then SetText(t.Text, t)
            AddHandler t.KeyPress, Sub(s, e) HandleKeyPress(t, e)
            HookFocus(t)
            Return t
        End Function
        Friend Overridable Sub HandleKeyPress(v As ToolStripItem, e As KeyPressEventArgs)
            Dim tv = TryCast(v.Tag, ToolView)
            If tv Is Nothing Then Return
            If tv.Manager.RaiseToolKeyPress(Me, e.KeyChar) Then e.Handled = True
        End Sub
        Friend Sub HookFocus(v As ToolStripControlHost)
            AddHandler v.Enter, Sub(s, e)
                                       Dim tv = TryCast(v.Tag, ToolView)
                                       If tv IsNot Nothing Then tv.Manager.RaiseAfterToolActivate(Me)
                                   End Sub
            AddHandler v.Leave, Sub(s, e)
                                        Dim tv = TryCast(v.Tag, ToolView)
                                        If tv IsNot Nothing Then tv.Manager.RaiseAfterToolDeactivate(Me)
                                    End Sub
        End Sub
        Friend Overrides Sub OnViewClick(view As ToolView)
        End Sub
    End Class

    ''' <summary>The text box of a TextBoxTool: Mono's host only centres its box in the item and the
    ''' box's own resizing (a new parent's font) shrinks it to nothing, so the box keeps the item's width.</summary>
    Friend Class TextBoxView
        Inherits ToolStripTextBox
        Protected Overrides Sub OnBoundsChanged()
            TextBox.Width = Width
            MyBase.OnBoundsChanged()
        End Sub
        Protected Overrides Sub OnHostedControlResize(e As EventArgs)
            MyBase.OnHostedControlResize(e)
            If TextBox.Width <> Width Then TextBox.Width = Width
        End Sub
    End Class

    ''' <summary>A combo box over a ValueList. Derives from TextBoxTool so that code casting the
    ''' same key to either type works (frmMain's web address bar).</summary>
    Public Class ComboBoxTool
        Inherits TextBoxTool
        Private m_ValueList As ValueList
        Private m_Index As Integer = -1
        Public Property DropDownStyle As DropDownStyle
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Property ValueList As ValueList
            Get
                Dim r = TryCast(Root, ComboBoxTool)
                If r IsNot Nothing AndAlso r IsNot Me Then Return r.ValueList
                If m_ValueList Is Nothing Then ValueList = New ValueList
                Return m_ValueList
            End Get
            Set(value As ValueList)
                m_ValueList = value
                If value IsNot Nothing Then value.ValueListItems.Changed = AddressOf ItemsChanged
                ItemsChanged()
            End Set
        End Property
        Friend Overridable Function ItemTexts() As List(Of String)
            Dim l As New List(Of String)
            If m_ValueList IsNot Nothing Then
                For Each it In m_ValueList.ValueListItems
                    l.Add(it.DisplayText)
                Next
            End If
            Return l
        End Function
        Private Sub ItemsChanged()
            For Each v In Views.ToArray()
                If Not v.IsDisposed AndAlso TypeOf v Is ToolStripComboBox Then FillCombo(CType(v, ToolStripComboBox))
            Next
        End Sub
        Private Sub FillCombo(c As ToolStripComboBox)
            Syncing = True
            Try
                c.Items.Clear()
                c.Items.AddRange(ItemTexts().ToArray())
                c.SelectedIndex = If(m_Index < c.Items.Count, m_Index, -1)
                If c.DropDownStyle <> ComboBoxStyle.DropDownList Then c.Text = Text
            Finally
                Syncing = False
            End Try
        End Sub
        ''' <summary>Index of the selected item, -1 when the text is not one of the items.</summary>
        Public Property SelectedIndex As Integer
            Get
                Dim r = TryCast(Root, ComboBoxTool)
                If r IsNot Nothing AndAlso r IsNot Me Then Return r.SelectedIndex
                Return m_Index
            End Get
            Set(value As Integer)
                Dim r = TryCast(Root, ComboBoxTool)
                If r IsNot Nothing AndAlso r IsNot Me Then r.SelectedIndex = value : Return
                Dim items = ItemTexts()
                If value < 0 OrElse value >= items.Count Then
                    m_Index = -1
                    SetText("", Nothing)
                Else
                    m_Index = value
                    SetText(items(value), Nothing)
                End If
            End Set
        End Property
        Public ReadOnly Property Value As Object
            Get
                Dim i = SelectedIndex
                If i >= 0 AndAlso m_ValueList IsNot Nothing AndAlso i < m_ValueList.ValueListItems.Count Then Return m_ValueList.ValueListItems(i).DataValue
                Return Text
            End Get
        End Property
        Public ReadOnly Property SelectedItem As ValueListItem
            Get
                Dim i = SelectedIndex
                If i >= 0 AndAlso m_ValueList IsNot Nothing AndAlso i < m_ValueList.ValueListItems.Count Then Return m_ValueList.ValueListItems(i)
                Return Nothing
            End Get
        End Property
        ''' <summary>Typed text is the tool's value once committed: a pick, or Enter the program leaves unhandled.</summary>
        Friend Overrides Sub HandleKeyPress(v As ToolStripItem, e As KeyPressEventArgs)
            MyBase.HandleKeyPress(v, e)
            If e.KeyChar = ChrW(13) AndAlso Not e.Handled AndAlso Manager IsNot Nothing Then Manager.RaiseToolValueChanged(Me)
        End Sub
        Friend Overrides Sub OnTextSet()
            m_Index = ItemTexts().FindIndex(Function(s) String.Equals(s, Text, StringComparison.CurrentCultureIgnoreCase))
        End Sub
        Friend Overrides Sub UpdateView(v As ToolStripItem)
            MyBase.UpdateView(v)
            Dim c = TryCast(v, ToolStripComboBox)
            If c IsNot Nothing AndAlso Not Syncing AndAlso c.SelectedIndex <> m_Index AndAlso m_Index < c.Items.Count Then
                Syncing = True : c.SelectedIndex = m_Index : Syncing = False
            End If
        End Sub
        Friend Overrides Function CreateItem(inMenu As Boolean) As ToolStripItem
            Dim c As New ToolStripComboBox()
            GC.SuppressFinalize(c) ' Mono's host finalizer would dispose the box off the UI thread
            c.AutoSize = False
            c.Size = New Size(120, c.Height)
            c.DropDownStyle = If(DropDownStyle = DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            FillCombo(c)
            AddHandler c.SelectedIndexChanged, Sub(s, e)
                                                   If Syncing OrElse c.SelectedIndex < 0 Then Return
                                                   m_Index = c.SelectedIndex
                                                   SetText(CStr(c.Items(c.SelectedIndex)), c, False)
                                                   If Manager IsNot Nothing Then Manager.RaiseToolValueChanged(Me)
                                               End Sub
            AddHandler c.TextChanged, Sub(s, e) If Not Syncing Then SetText(c.Text, c, False)
            AddHandler c.KeyPress, Sub(s, e) HandleKeyPress(c, e)
            AddHandler c.DropDown, Sub(s, e)
                                       Dim tv = TryCast(c.Tag, ToolView)
                                       If tv IsNot Nothing Then tv.Manager.RaiseBeforeToolDropdown(Me)
                                   End Sub
            AddHandler c.DropDownClosed, Sub(s, e)
                                             Dim tv = TryCast(c.Tag, ToolView)
                                             If tv IsNot Nothing Then tv.Manager.RaiseAfterToolCloseup(Me)
                                         End Sub
            HookFocus(c)
            Return c
        End Function
    End Class

    ''' <summary>A combo box listing the installed font families.</summary>
    Public Class FontListTool
        Inherits ComboBoxTool
        Private Shared s_Fonts As List(Of String)
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Friend Overrides Function ItemTexts() As List(Of String)
            If s_Fonts Is Nothing Then
                s_Fonts = New List(Of String)
                Try
                    For Each f In FontFamily.Families
                        s_Fonts.Add(f.Name)
                    Next
                Catch ex As Exception
                End Try
            End If
            Return s_Fonts
        End Function
    End Class

    ''' <summary>A colour button with a drop-down palette; SelectedColor set raises ToolValueChanged.</summary>
    Public Class PopupColorPickerTool
        Inherits ToolBase
        Private m_Color As Color = Color.Black
        Public Property ReplaceableColor As Color
        Public Property AllowTearaway As Boolean
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Property SelectedColor As Color
            Get
                Dim r = TryCast(Root, PopupColorPickerTool)
                If r IsNot Nothing AndAlso r IsNot Me Then Return r.SelectedColor
                Return m_Color
            End Get
            Set(value As Color)
                Dim r = TryCast(Root, PopupColorPickerTool)
                If r IsNot Nothing AndAlso r IsNot Me Then r.SelectedColor = value : Return
                If m_Color = value Then Return
                m_Color = value
                RefreshViews()
                If Manager IsNot Nothing Then Manager.RaiseToolValueChanged(Me)
            End Set
        End Property
        Private Shared ReadOnly s_Palette As Color() = {Color.Black, Color.White, Color.Maroon, Color.Red, Color.Orange, Color.Yellow, Color.Olive, Color.Lime,
            Color.Green, Color.Teal, Color.Cyan, Color.Blue, Color.Navy, Color.Purple, Color.Magenta, Color.Gray, Color.Silver, Color.Brown}
        Private Shared Function Swatch(c As Color) As Image
            Dim b As New Bitmap(16, 16)
            Using g = Graphics.FromImage(b), br As New SolidBrush(c)
                g.FillRectangle(br, 1, 1, 14, 14)
                g.DrawRectangle(Pens.Gray, 1, 1, 13, 13)
            End Using
            Return b
        End Function
        Friend Overrides Function CreateItem(inMenu As Boolean) As ToolStripItem
            Dim dd As ToolStripDropDownItem
            If inMenu Then
                dd = New ToolStripMenuItem(DisplayCaption(), SmallImage())
            Else
                Dim sb As New ToolStripSplitButton(DisplayCaption(), If(SmallImage(), Swatch(m_Color)))
                sb.DisplayStyle = ToolStripItemDisplayStyle.Image
                AddHandler sb.ButtonClick, Sub(s, e)
                                               Dim tv = TryCast(sb.Tag, ToolView)
                                               If tv IsNot Nothing Then tv.Manager.RaiseToolClick(Me, Nothing)
                                           End Sub
                dd = sb
            End If
            For Each c In s_Palette
                Dim cc = c
                Dim it As New ToolStripMenuItem(c.Name, Swatch(c))
                AddHandler it.Click, Sub(s, e) SelectedColor = cc
                dd.DropDownItems.Add(it)
            Next
            If AllowTearaway Then dd.DropDownItems.Insert(0, New TearawayStrip(Me, Function() If(TryCast(dd.Tag, ToolView) Is Nothing, Nothing, CType(dd.Tag, ToolView).Manager)))
            Dim more As New ToolStripMenuItem("...")
            AddHandler more.Click, Sub(s, e)
                                       Using d As New ColorDialog With {.Color = m_Color}
                                           If d.ShowDialog() = DialogResult.OK Then SelectedColor = d.Color
                                       End Using
                                   End Sub
            dd.DropDownItems.Add(more)
            AddHandler dd.DropDownOpening, Sub(s, e)
                                               Dim tv = TryCast(dd.Tag, ToolView)
                                               If tv IsNot Nothing Then tv.Manager.RaiseBeforeToolDropdown(Me)
                                           End Sub
            AddHandler dd.DropDownClosed, Sub(s, e)
                                              Dim tv = TryCast(dd.Tag, ToolView)
                                              If tv IsNot Nothing Then tv.Manager.RaiseAfterToolCloseup(Me)
                                          End Sub
            Return dd
        End Function
        ''' <summary>The palette as the buttons of a torn-away toolbar.</summary>
        Friend Overrides Function CreateTearawayItems() As ToolStripItem()
            Return s_Palette.Select(Function(c) CType(New ToolStripButton(c.Name, Swatch(c), Sub(s, e) SelectedColor = c) With {.DisplayStyle = ToolStripItemDisplayStyle.Image}, ToolStripItem)).ToArray()
        End Function
        Friend Overrides Sub OnViewClick(view As ToolView)
        End Sub
    End Class

    '---------------------------------------------------------------- list tools
    Public Class ListToolItem
        Inherits Infragistics.Shared.SubObjectBase
        Public Property Key As String
        Public Property Text As String
        Public Sub New(key As String, text As String)
            Me.Key = key
            Me.Text = text
        End Sub
    End Class

    Public Class ListToolItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ListToolItem)
        Public Overloads Function Add(key As String, text As String) As ListToolItem
            Dim it As New ListToolItem(key, text)
            Add(it)
            Return it
        End Function
        Public Overloads Function Insert(index As Integer, key As String, text As String) As ListToolItem
            Dim it As New ListToolItem(key, text)
            Insert(index, it)
            Return it
        End Function
        Public Overloads Function IndexOf(key As String) As Integer
            For i = 0 To Count - 1
                If Me(i).Key = key Then Return i
            Next
            Return -1
        End Function
        Public Function Exists(key As String) As Boolean
            Return IndexOf(key) >= 0
        End Function
    End Class

    ''' <summary>A list of items shown inline in a menu; clicking one raises ToolClick with it.</summary>
    Public Class ListTool
        Inherits ToolBase
        Private ReadOnly m_Items As New ListToolItemsCollection
        Public Property MaxItemsToDisplay As Integer
        Public Property SelectedItem As ListToolItem
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public ReadOnly Property ListToolItems As ListToolItemsCollection
            Get
                Dim r = TryCast(Root, ListTool)
                If r IsNot Nothing AndAlso r IsNot Me Then Return r.ListToolItems
                Return m_Items
            End Get
        End Property
        Friend Overrides Sub OnViewClick(view As ToolView)
        End Sub
    End Class

    ''' <summary>The list of the MDI child windows, shown inline in a menu.</summary>
    Public Class MdiWindowListTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Friend Overrides Sub OnViewClick(view As ToolView)
        End Sub
    End Class

    '---------------------------------------------------------------- collections
    ''' <summary>The entries of a toolbar or popup menu (tool instances).</summary>
    Public Class ToolsCollection
        Implements IEnumerable(Of ToolBase)
        Private ReadOnly m_List As New List(Of ToolBase)
        Friend ReadOnly OwnerTool As PopupMenuTool
        Friend OwnerToolbar As UltraToolbar
        Friend Sub New(owner As PopupMenuTool)
            OwnerTool = owner
        End Sub
        Friend Sub New(owner As UltraToolbar)
            OwnerToolbar = owner
        End Sub
        Friend ReadOnly Property Manager As UltraToolbarsManager
            Get
                If OwnerTool IsNot Nothing Then Return If(OwnerTool.Manager, OwnerTool.OwnerManagerHint)
                If OwnerToolbar IsNot Nothing Then Return OwnerToolbar.Manager
                Return Nothing
            End Get
        End Property
        Friend Sub Attach(m As UltraToolbarsManager)
            For Each t In m_List
                If t.Manager Is Nothing Then t.OwnerManagerHint = m
                Dim p = TryCast(t, PopupMenuTool)
                If p IsNot Nothing AndAlso p.Manager Is Nothing Then p.Tools.Attach(m)
            Next
        End Sub
        ''' <summary>A toolbar's change redraws the strips; a popup's entries are rebuilt each time
        ''' it opens (so BeforeToolDropdown may refill it without closing the menu).</summary>
        Private Sub Changed()
            Dim m = Manager
            If m Is Nothing Then Return
            Attach(m)
            If OwnerToolbar IsNot Nothing Then m.Invalidate()
        End Sub
        Public Function Exists(key As String) As Boolean
            Return m_List.Exists(Function(t) t.Key = key)
        End Function
        Public Sub AddRange(tools As ToolBase())
            m_List.AddRange(tools)
            Changed()
        End Sub
        Public Function Add(tool As ToolBase) As ToolBase
            m_List.Add(tool)
            Changed()
            Return tool
        End Function
        ''' <summary>Adds an instance of the manager's root tool with this key.</summary>
        Public Function AddTool(key As String) As ToolBase
            Dim m = Manager
            If m Is Nothing OrElse Not m.Tools.Exists(key) Then Throw New ArgumentException("No root tool with key " & key)
            ' AddTool places the manager's root tool object itself, so every placement made this
            ' way shares one InstanceProps with the root and with each other, whereas Infragistics
            ' creates a separate instance tool for each placement.
            Return Add(m.Tools(key))
        End Function
        Public Sub Clear()
            m_List.Clear()
            Changed()
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of ToolBase) Implements IEnumerable(Of ToolBase).GetEnumerator
            Return m_List.ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>The manager's tools by key (one root tool per key).</summary>
    Public Class RootToolsCollection
        Implements IEnumerable(Of ToolBase)
        Private ReadOnly m_List As New List(Of ToolBase)
        Private ReadOnly m_ByKey As New Dictionary(Of String, ToolBase)
        Private ReadOnly m_Manager As UltraToolbarsManager
        Friend Sub New(m As UltraToolbarsManager)
            m_Manager = m
        End Sub
        Default Public ReadOnly Property Item(key As String) As ToolBase
            Get
                Dim t As ToolBase = Nothing
                If key IsNot Nothing AndAlso m_ByKey.TryGetValue(key, t) Then Return t
                Throw New ArgumentException("No tool with key " & key)
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return key IsNot Nothing AndAlso m_ByKey.ContainsKey(key)
        End Function
        Public Function Add(tool As ToolBase) As ToolBase
            If m_ByKey.ContainsKey(tool.Key) Then Throw New ArgumentException("A tool with key " & tool.Key & " already exists")
            m_List.Add(tool)
            m_ByKey(tool.Key) = tool
            tool.Manager = m_Manager
            Dim p = TryCast(tool, PopupMenuTool)
            If p IsNot Nothing Then p.Tools.Attach(m_Manager)
            If m_Manager.Toolbars.Any(Function(tb) tb.Tools.Exists(tool.Key)) Then m_Manager.Invalidate()
            Return tool
        End Function
        Public Sub AddRange(tools As ToolBase())
            For Each t In tools
                Add(t)
            Next
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of ToolBase) Implements IEnumerable(Of ToolBase).GetEnumerator
            Return m_List.ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    '---------------------------------------------------------------- toolbars
    Public Class ToolbarSettings
        Public Property AllowCustomize As DefaultableBoolean
    End Class

    ''' <summary>A toolbar (or, with IsMainMenuBar, the menu bar) holding tool instances.</summary>
    Public Class UltraToolbar
        Private m_Visible As Boolean = True
        Friend Manager As UltraToolbarsManager
        Public ReadOnly Property Key As String
        Public ReadOnly Property Tools As ToolsCollection
        Public ReadOnly Property Settings As New ToolbarSettings
        Public Property Text As String
        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property DockedPosition As DockedPosition = DockedPosition.Top
        Public Property FloatingSize As Size
        Public Property IsMainMenuBar As Boolean
        ''' <summary>A torn-away toolbar: the drop-down it shows, its manager, what closing does.</summary>
        Friend TearTool As ToolBase, TearManager As UltraToolbarsManager, DestroyOnClose As Boolean
        Friend FloatingLocation As Point
        Public Sub New(key As String)
            Me.Key = key
            Tools = New ToolsCollection(Me)
        End Sub
        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                If m_Visible = value Then Return
                m_Visible = value
                If Manager IsNot Nothing Then Manager.Invalidate()
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return If(Text, Key)
        End Function
    End Class

    Public Class UltraToolbarsCollection
        Implements IEnumerable(Of UltraToolbar)
        Private ReadOnly m_List As New List(Of UltraToolbar)
        Private ReadOnly m_Manager As UltraToolbarsManager
        Friend Sub New(m As UltraToolbarsManager)
            m_Manager = m
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraToolbar
            Get
                For Each t In m_List
                    If t.Key = key Then Return t
                Next
                Throw New ArgumentException("No toolbar with key " & key)
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return m_List.Exists(Function(t) t.Key = key)
        End Function
        Public Function Add(toolbar As UltraToolbar) As UltraToolbar
            m_List.Add(toolbar)
            toolbar.Manager = m_Manager
            toolbar.Tools.Attach(m_Manager)
            m_Manager.Invalidate()
            Return toolbar
        End Function
        Public Sub AddRange(toolbars As UltraToolbar())
            For Each t In toolbars
                Add(t)
            Next
        End Sub
        Public Sub Remove(toolbar As UltraToolbar)
            m_List.Remove(toolbar)
            m_Manager.Invalidate()
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of UltraToolbar) Implements IEnumerable(Of UltraToolbar).GetEnumerator
            Return m_List.ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    '---------------------------------------------------------------- event arguments
    Public Class ToolEventArgs
        Inherits EventArgs
        Public ReadOnly Property Tool As ToolBase
        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub
    End Class
    Public Class ToolClickEventArgs
        Inherits ToolEventArgs
        Public ReadOnly Property ListToolItem As ListToolItem
        ''' <summary>The program raises clicks itself with (tool, Nothing).</summary>
        Public Sub New(tool As ToolBase, listToolItem As ListToolItem)
            MyBase.New(tool)
            Me.ListToolItem = listToolItem
        End Sub
    End Class
    Public Class ToolDropdownEventArgs
        Inherits ToolEventArgs
        Public Sub New(tool As ToolBase)
            MyBase.New(tool)
        End Sub
    End Class
    Public Class BeforeToolDropdownEventArgs
        Inherits ToolDropdownEventArgs
        Public Property Cancel As Boolean
        Public Sub New(tool As ToolBase)
            MyBase.New(tool)
        End Sub
    End Class
    Public Class ToolKeyPressEventArgs
        Inherits ToolEventArgs
        Public ReadOnly Property KeyChar As Char
        Public Property Handled As Boolean
        Public Sub New(tool As ToolBase, keyChar As Char)
            MyBase.New(tool)
            Me.KeyChar = keyChar
        End Sub
    End Class
    Public Class TearawayToolbarCreatedEventArgs
        Inherits EventArgs
        ''' <summary>True removes the toolbar from the manager when its window closes (else it is hidden).</summary>
        Public Property DestroyOnClose As Boolean
        Public ReadOnly Property Tool As ToolBase
        Public ReadOnly Property Toolbar As UltraToolbar
        Public Sub New(tool As ToolBase, toolbar As UltraToolbar)
            Me.Tool = tool
            Me.Toolbar = toolbar
        End Sub
    End Class

    ''' <summary>Strings of the toolbars' own dialogs (kept, shown nowhere else).</summary>
    Public NotInheritable Class Resources
        Private Sub New()
        End Sub
        Public Shared ReadOnly Property Customizer As New Infragistics.Shared.ResourceCustomizer
    End Class
End Namespace
