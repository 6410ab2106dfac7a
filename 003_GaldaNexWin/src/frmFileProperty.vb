Imports System.Threading.Thread

Public Class frmFileProperty

    Private localres As New System.Resources.ResourceManager(GetType(frmFileProperty))
    Private m_HelpTopic As String = "index.html"
    Public FileName As String
    Public Summary As Summary
    Public Part As VST.DocumentPart

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmFileProperty_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objFSO As New Scripting.FileSystemObject
        'Affiche le nom du fichier dans le titre de la boîte de dialogue
        If CurrentThread.CurrentUICulture.TwoLetterISOLanguageName.ToLower = "fr" Then
            Me.Text = Me.Text & IO.Path.GetFileName(Me.FileName)
        Else
            Me.Text = IO.Path.GetFileName(Me.FileName) & Me.Text
        End If
        ' Any other Part keeps the designer's default image.
        Select Case Part
            Case VST.DocumentPart.DataBook
                ' Extensions are lowercased first, so ".XLS" and ".Txt" match too.
                If IO.Path.GetExtension(FileName).ToLower = ".xls" Then
                    Me.picFile.Image = Me.ilsProperty.Images.Item(1)
                ElseIf IO.Path.GetExtension(FileName).ToLower = ".txt" Then
                    Me.picFile.Image = Me.ilsProperty.Images.Item(5)
                Else
                    'Affecte l'image à la boîte image, image qui doit changer
                    'selon le type de fichier
                    Me.picFile.Image = Me.ilsProperty.Images.Item(0)
                End If
            Case VST.DocumentPart.Chart
                'Affecte l'image à la boîte image, image qui doit changer
                'selon le type de fichier
                Me.picFile.Image = Me.ilsProperty.Images.Item(2)
            Case VST.DocumentPart.Chart3D
                'Affecte l'image à la boîte image, image qui doit changer
                'selon le type de fichier
                Me.picFile.Image = Me.ilsProperty.Images.Item(3)
            Case VST.DocumentPart.Report
                ' Reports have no summary tab, and the load step below never reads Summary for
                ' them.
                Me.tabOptions.TabPages.Remove(Me.tbpSummary)
                If IO.Path.GetExtension(FileName).ToLower = ".txt" Then
                    Me.picFile.Image = Me.ilsProperty.Images.Item(5)
                Else
                    'Affecte l'image à la boîte image, image qui doit changer
                    'selon le type de fichier
                    Me.picFile.Image = Me.ilsProperty.Images.Item(4)
                End If
        End Select
        'Affiche le nom du fichier dans la première ligne de la 
        'boîte de dialogue
        Me.txtFile.Text = IO.Path.GetFileName(Me.FileName)
        ' For a missing file these fields keep their resource defaults and all attribute boxes
        ' stay unchecked.
        If IO.File.Exists(FileName) Then
            Me.txtType.Text = objFSO.GetFile(FileName).Type 'affiche le type de fichier dans la boîte de dialogue
            Me.txtLocation.Text = IO.Path.GetDirectoryName(Me.FileName) 'affiche le répertoire dans la boîte de dialogue
            ' Bytes divided by 1024, two decimals in the current culture's format. For example,
            ' 2560 bytes shows "2.50 KB".
            Me.txtSize.Text = FormatNumber(Val(objFSO.GetFile(FileName).Size) / 1024, 2) & " KB" 'affiche la taille dans la boîte de dialogue
            Me.txtCreated.Text = IO.File.GetCreationTime(Me.FileName).ToString 'affiche la date & time de creation dans la boîte de dialogue
            Me.txtModified.Text = IO.File.GetLastWriteTime(Me.FileName).ToString
            Me.txtAccessed.Text = IO.File.GetLastAccessTime(Me.FileName).ToString
            ' The mask leaves either 0 or the flag's own value, so each test compares against that
            ' flag's number: ReadOnly 1, Hidden 2, System 4, Archive 32. Changing the flag without
            ' its constant makes the box never check.
            If (IO.File.GetAttributes(Me.FileName) And IO.FileAttributes.ReadOnly) = 1 Then 'test la case ReadOnly
                Me.chkReadOnly.Checked = True
            End If
            If (IO.File.GetAttributes(Me.FileName) And IO.FileAttributes.Archive) = 32 Then 'test la case Archive
                Me.chkArchive.Checked = True
            End If
            If (IO.File.GetAttributes(Me.FileName) And IO.FileAttributes.Hidden) = 2 Then 'test la case Hidden
                Me.chkHidden.Checked = True
            End If
            If (IO.File.GetAttributes(Me.FileName) And IO.FileAttributes.System) = 4 Then 'test la case System
                Me.chkSystem.Checked = True
            End If
        End If
        If Part <> VST.DocumentPart.Report Then
            With Summary
                Me.txtAuthor.Text = .Author
                Me.txtCategory.Text = .Category
                Me.txtComment.Text = .Comment
                Me.txtKeyword.Text = .Keyword
                Me.txtSubject.Text = .Subject
                Me.txtTitle.Text = .Title
            End With
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' A report's dialog has no summary page and is given no Summary (as in Load).
        If Part <> VST.DocumentPart.Report Then
            With Summary
                .Author = Me.txtAuthor.Text
                .Category = Me.txtCategory.Text
                .Comment = Me.txtComment.Text
                .Keyword = Me.txtKeyword.Text
                .Subject = Me.txtSubject.Text
                .Title = Me.txtTitle.Text
            End With
        End If
        ' Summary is written only on OK. Cancel closes without touching it.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As HelpEventArgs) Handles Me.HelpRequested
        ' Marking the event handled stops it from bubbling to the parent form's help.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

End Class
