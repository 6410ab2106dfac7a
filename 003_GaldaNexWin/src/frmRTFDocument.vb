''' <summary>
''' Rich-text editor form that connects an Infragistics toolbar to a RichTextBox. Toolbar clicks and
''' value changes apply formatting to the current selection. Whenever the selection moves, its
''' formatting is copied back into the toolbar, with the toolbar's events switched off during the
''' copy. When the selection spans several fonts, a font is built from the toolbar's state by
''' GetCurrentFontInfo. SaveDocument asks for a path only until HasFileName is set. Save writes the
''' file, adds it to the MDI parent's recent-files list and puts the full path in the caption.
''' </summary>
Public Class frmRTFDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispatches on the tool key. For the Bold, Italic and Underline state buttons, Checked is
    ''' treated as the style the user now wants.
    ''' </summary>
    Private Sub RTFUltraToolbarsManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles RTFUltraToolbarsManager.ToolClick

        Dim Temp As String
        Select Case e.Tool.Key
            Case "SaveRTF"
                SaveDocument()
            Case "Bold"
                ' RichTextBox returns Nothing for SelectionFont when the selection mixes fonts.
                ' The whole selection then gets one font built from the toolbar, so a single click
                ' also unifies its family and size.
                If Me.RichTextBox1.SelectionFont Is Nothing = True Then
                    Me.RichTextBox1.SelectionFont = GetCurrentFontInfo()
                Else
                    Dim stab As Infragistics.Win.UltraWinToolbars.StateButtonTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool)
                    Select Case stab.Checked
                        Case False
                            ' Clears only this style bit, so Bold|Italic becomes Italic. The
                            ' Font(prototype, style) constructor keeps the family and size.
                            Me.RichTextBox1.SelectionFont = New Font(Me.RichTextBox1.SelectionFont, (Me.RichTextBox1.SelectionFont.Style And Not FontStyle.Bold))
                        Case True
                            Me.RichTextBox1.SelectionFont = New Font(Me.RichTextBox1.SelectionFont, (Me.RichTextBox1.SelectionFont.Style Or FontStyle.Bold))
                    End Select
                End If
            Case "Italic"
                If Me.RichTextBox1.SelectionFont Is Nothing = True Then
                    Me.RichTextBox1.SelectionFont = GetCurrentFontInfo()
                Else
                    Dim stab As Infragistics.Win.UltraWinToolbars.StateButtonTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool)
                    Select Case stab.Checked
                        Case False
                            Me.RichTextBox1.SelectionFont = New Font(Me.RichTextBox1.SelectionFont, (Me.RichTextBox1.SelectionFont.Style And Not FontStyle.Italic))
                        Case True
                            Me.RichTextBox1.SelectionFont = New Font(Me.RichTextBox1.SelectionFont, (Me.RichTextBox1.SelectionFont.Style Or FontStyle.Italic))
                    End Select
                End If
            Case "Underline"
                If Me.RichTextBox1.SelectionFont Is Nothing = True Then
                    Me.RichTextBox1.SelectionFont = GetCurrentFontInfo()
                Else
                    Dim stab As Infragistics.Win.UltraWinToolbars.StateButtonTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool)
                    Select Case stab.Checked
                        Case False
                            Me.RichTextBox1.SelectionFont = New Font(Me.RichTextBox1.SelectionFont, (Me.RichTextBox1.SelectionFont.Style And Not FontStyle.Underline))
                        Case True
                            Me.RichTextBox1.SelectionFont = New Font(Me.RichTextBox1.SelectionFont, (Me.RichTextBox1.SelectionFont.Style Or FontStyle.Underline))
                    End Select
                End If
            Case "Align Left"
                Me.RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
            Case "Align Center"
                Me.RichTextBox1.SelectionAlignment = HorizontalAlignment.Center
            Case "Align Right"
                Me.RichTextBox1.SelectionAlignment = HorizontalAlignment.Right
            ' A click applies the picker's current colour, and ToolValueChanged does the same when
            ' the colour is changed.
            Case "Color"
                Dim cpt As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)
                Me.RichTextBox1.SelectionColor = cpt.SelectedColor
            Case "Cut"
                Me.RichTextBox1.Cut()
            Case "CopyRTF"
                Me.RichTextBox1.Copy()
            Case "PasteRTF"
                Me.RichTextBox1.Paste()
            Case "Undo"
                If RichTextBox1.CanUndo = True Then
                    RichTextBox1.Undo()
                End If
            Case "Find"
                ' InputBox returns an empty string on Cancel, which skips the search. Find(String)
                ' searches from the start of the text and selects the first match, and the
                ' returned index is ignored.
                Temp = InputBox("Input the text to find", "Find")
                If Temp <> "" Then
                    RichTextBox1.Find(Temp)
                End If
            ' Both the font list and the size box open the same dialog, seeded with the
            ' selection's font. That font is Nothing for a mixed selection.
            Case "Font", "Font Size"
                Dim fdr As System.Windows.Forms.DialogResult
                Me.FontDialog1.Font = Me.RichTextBox1.SelectionFont
                fdr = Me.FontDialog1.ShowDialog()
                If fdr = Windows.Forms.DialogResult.OK Then
                    Me.RichTextBox1.SelectionFont = Me.FontDialog1.Font
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Builds a font purely from toolbar state. Style starts as Regular (0) and gains one bit per
    ''' checked button, the family comes from the font list text, and the size comes from the size
    ''' box text. For example, with Bold and Underline checked, "Arial" and "12", the result is
    ''' Arial 12pt Bold|Underline. Text in the size box that cannot be converted makes the CType
    ''' throw to the caller.
    ''' </summary>
    Private Function GetCurrentFontInfo() As Font
        Dim style As FontStyle
        Dim btn As Infragistics.Win.UltraWinToolbars.StateButtonTool
        btn = CType(RTFUltraToolbarsManager.Tools("Bold"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        If btn.Checked = True Then
            style = style Or FontStyle.Bold
        End If
        btn = CType(RTFUltraToolbarsManager.Tools("Italic"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        If btn.Checked = True Then
            style = style Or FontStyle.Italic
        End If
        btn = CType(RTFUltraToolbarsManager.Tools("Underline"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        If btn.Checked = True Then
            style = style Or FontStyle.Underline
        End If
        Dim cmbFonts As Infragistics.Win.UltraWinToolbars.FontListTool
        cmbFonts = CType(RTFUltraToolbarsManager.Tools("Font"), Infragistics.Win.UltraWinToolbars.FontListTool)
        Dim txtbox As Infragistics.Win.UltraWinToolbars.ComboBoxTool = CType(RTFUltraToolbarsManager.Tools("Font Size"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        Return New Font(cmbFonts.Text, CType(txtbox.Text, Single), style)
    End Function
    ''' <summary>
    ''' Runs while the user changes a value in the colour picker, font list or size box, applying it
    ''' at once rather than waiting for a click.
    ''' </summary>
    Private Sub RTFUltraToolbarsManager_ToolValueChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles RTFUltraToolbarsManager.ToolValueChanged
        Select Case e.Tool.Key
            Case "Color"
                Dim cmbColor As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)
                Me.RichTextBox1.SelectionColor = cmbColor.SelectedColor
            Case "Font"
                Dim cmbFont As Infragistics.Win.UltraWinToolbars.FontListTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.FontListTool)
                ' For a single-font selection only the family changes; its size and style are kept.
                ' A mixed-font selection gets its font rebuilt from the toolbar instead.
                If Me.RichTextBox1.SelectionFont Is Nothing = True Then
                    Me.RichTextBox1.SelectionFont = GetCurrentFontInfo()
                Else
                    Me.RichTextBox1.SelectionFont = New Font(cmbFont.Text, Me.RichTextBox1.SelectionFont.Size, Me.RichTextBox1.SelectionFont.Style)
                End If
            Case "Font Size"
                Dim txtbox As Infragistics.Win.UltraWinToolbars.ComboBoxTool = CType(Me.RTFUltraToolbarsManager.Tools("Font Size"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
                Try
                    ' Val reads the leading number, so "14.5pt" gives 14.5. "abc" gives 0, and a
                    ' size of 0 makes the Font constructor throw. The empty Catch absorbs that,
                    ' and the conversion failure inside GetCurrentFontInfo, leaving the selection
                    ' unchanged.
                    If Me.RichTextBox1.SelectionFont Is Nothing = True Then
                        Me.RichTextBox1.SelectionFont = GetCurrentFontInfo()
                    Else
                        Me.RichTextBox1.SelectionFont = New Font(Me.RichTextBox1.SelectionFont.Name(), CType(Val(txtbox.Text), Single), Me.RichTextBox1.SelectionFont.Style())
                    End If
                Catch
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Returns keyboard focus to the document after a dropdown closes, so typing continues in the
    ''' text.
    ''' </summary>
    Private Sub RTFUltraToolbarsManager_AfterToolCloseup(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles RTFUltraToolbarsManager.AfterToolCloseup
        Select Case e.Tool.Key
            Case "Color", "Font", "Font Size"
                Me.RichTextBox1.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Copies the selection's formatting into the toolbar so the buttons and boxes show what is
    ''' under the caret.
    ''' </summary>
    Private Sub RichTextBox1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.SelectionChanged
        ' Both events are switched off because setting Checked and Text below would otherwise
        ' raise the handlers above and reapply formatting to the selection. They are switched back
        ' on at the end.
        Me.RTFUltraToolbarsManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolValueChanged, False)
        Me.RTFUltraToolbarsManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolClick, False)
        Dim stab As Infragistics.Win.UltraWinToolbars.StateButtonTool
        ' For a mixed selection, the style buttons, font list and size box keep their previous
        ' values, and GetCurrentFontInfo later uses those values.
        If Me.RichTextBox1.SelectionFont Is Nothing = False Then

            stab = CType(RTFUltraToolbarsManager.Tools("Bold"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            stab.Checked = Me.RichTextBox1.SelectionFont.Bold

            stab = CType(RTFUltraToolbarsManager.Tools("Italic"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            stab.Checked = Me.RichTextBox1.SelectionFont.Italic

            stab = CType(RTFUltraToolbarsManager.Tools("Underline"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            stab.Checked = Me.RichTextBox1.SelectionFont.Underline
            Dim cmbFont As Infragistics.Win.UltraWinToolbars.FontListTool = CType(Me.RTFUltraToolbarsManager.Tools("Font"), Infragistics.Win.UltraWinToolbars.FontListTool)
            cmbFont.Text = Me.RichTextBox1.SelectionFont.Name
            Dim txtbox As Infragistics.Win.UltraWinToolbars.ComboBoxTool = CType(Me.RTFUltraToolbarsManager.Tools("Font Size"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
            txtbox.Text = Me.RichTextBox1.SelectionFont.Size.ToString
        End If
        ' HorizontalAlignment has only these three members, so stab is always assigned before it
        ' is checked.
        Select Case Me.RichTextBox1.SelectionAlignment
            Case HorizontalAlignment.Left
                stab = CType(RTFUltraToolbarsManager.Tools("Align Left"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            Case HorizontalAlignment.Right
                stab = CType(RTFUltraToolbarsManager.Tools("Align Right"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            Case HorizontalAlignment.Center
                stab = CType(RTFUltraToolbarsManager.Tools("Align Center"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        End Select
        stab.Checked = True

        ' Undo stays greyed out until the text box has something to undo.
        Me.RTFUltraToolbarsManager.Tools("Undo").SharedProps.Enabled = Me.RichTextBox1.CanUndo

        Me.RTFUltraToolbarsManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolValueChanged, True)
        Me.RTFUltraToolbarsManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolClick, True)


    End Sub


    ''' <summary>
    ''' On the first save the caption is offered as the file name. Cancelling writes nothing and
    ''' leaves HasFileName False. After a save the caption holds the full path, so later saves go
    ''' straight to that path.
    ''' </summary>
    Private Sub SaveDocument()
        Dim RetVal As System.Windows.Forms.DialogResult
        If HasFileName = True Then
            Save(Me.Text)
        Else
            Me.SaveFileDialog1.FileName = Me.Text
            RetVal = Me.SaveFileDialog1.ShowDialog
            If RetVal = Windows.Forms.DialogResult.OK Then
                Save(Me.SaveFileDialog1.FileName)
            End If
        End If
    End Sub
    ''' <summary>
    ''' SaveFile with only a path writes in rich-text format. The MDI parent must be a frmMain for
    ''' the recent-files lookup to work.
    ''' </summary>
    Private Sub Save(ByVal FileName As String)
        HasFileName = True
        RichTextBox1.SaveFile(FileName)
        Dim myDoc As New IO.FileInfo(FileName)
        Dim lparent As frmMain
        Dim MList As Infragistics.Win.UltraWinToolbars.ListTool
        lparent = CType(Me.MdiParent, frmMain)
        MList = CType(lparent.tlbManager.Tools("MRUList"), Infragistics.Win.UltraWinToolbars.ListTool)
        ' Entries are keyed by full path, so saving the same file again adds no duplicate and does
        ' not move the existing entry. A new file goes to the top with its short name as the
        ' display text.
        If MList.ListToolItems.Exists(myDoc.FullName) = False Then
            MList.ListToolItems.Insert(0, myDoc.FullName, myDoc.Name)
        End If
        Me.Text = myDoc.FullName
    End Sub
    ''' <summary>
    ''' True once Me.Text holds a file path. SaveDocument then saves to that path without showing
    ''' the dialog.
    ''' </summary>
    Public HasFileName As Boolean
    ''' <summary>
    ''' Attaches the toolbar's "Edit" popup as the text box's context menu and makes the text box
    ''' fill the form.
    ''' </summary>
    Private Sub frmRTFDocument_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.RTFUltraToolbarsManager.SetContextMenuUltra(Me.RichTextBox1, "Edit")
        Me.RichTextBox1.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Writes the selection's font name to debug output, using the font list's text as the
    ''' category. No Handles clause links it to an event.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim cmbFont As Infragistics.Win.UltraWinToolbars.FontListTool = CType(Me.RTFUltraToolbarsManager.Tools("Font"), Infragistics.Win.UltraWinToolbars.FontListTool)
        Debug.WriteLine(Me.RichTextBox1.SelectionFont.Name, cmbFont.Text)
    End Sub
End Class
