Imports GaldaNex.Library.Email

''' <summary>Sending a report by e-mail (frmReport "mnuFileSendAttachment") through Message.Send.</summary>
<Collection("WinForms")>
Public Class EmailTests

    <Fact>
    Public Sub SendReportWritesMessageToOutbox()
        ' A fresh GUID-named outbox for each run, so exactly one .eml found there afterwards can
        ' only have come from this Send.
        Dim outbox As String = IO.Path.Combine(IO.Path.GetTempPath(), "GaldaNexOutbox-" & Guid.NewGuid().ToString("N"))
        Dim report As String = IO.Path.Combine(IO.Path.GetTempPath(), "Report1-" & Guid.NewGuid().ToString("N").Substring(0, 6) & ".vst")
        ' The attachment is a short RTF text; its bytes are compared below, Base64-encoded,
        ' against the message text.
        IO.File.WriteAllText(report, "{\rtf1 Mean" & vbTab & "12.5\par}")
        ' The test expects Message.Send to write its .eml into the folder this variable names; the
        ' Finally clears the variable so later tests start without it.
        Environment.SetEnvironmentVariable("GALDANEX_OUTBOX", outbox)
        Try
            Dim msg As New Message
            msg.Subject = "Report1"
            msg.Text = " "
            msg.Recipients.Add("ann@example.com", "Ann Lee", VST.RecipientType.mapToList)
            msg.Recipients.Add("bob@example.com", "", VST.RecipientType.mapCcList)
            msg.Attachments.Add(report)
            msg.Send()

            Dim files As String() = IO.Directory.GetFiles(outbox, "*.eml")
            Assert.Equal(1, files.Length)
            Dim eml As String = IO.File.ReadAllText(files(0))
            ' Send hands on only the address; the display name is what MAPI resolves from it.
            Assert.Contains("To: <ann@example.com>", eml)
            Assert.Contains("Cc: <bob@example.com>", eml)
            Assert.Contains("Subject: Report1", eml)
            Assert.Contains("filename=""" & IO.Path.GetFileName(report) & """", eml)
            ' Line breaks are stripped from the message first because MIME wraps Base64 content
            ' into lines, which would split the encoded string and make Contains fail.
            Assert.Contains(Convert.ToBase64String(IO.File.ReadAllBytes(report)), eml.Replace(vbCrLf, ""))
        Finally
            Environment.SetEnvironmentVariable("GALDANEX_OUTBOX", Nothing)
            IO.File.Delete(report)
            If IO.Directory.Exists(outbox) Then IO.Directory.Delete(outbox, True)
        End Try
    End Sub

End Class
