' "Email Report" against the SMTP stand-in (stubs/smtp_server.py), started and stopped here; the tests'
' own config points the mail host at localhost and names the login that the stand-in is started with; run.sh
' leaves the stand-in's certificate in the tests' folder, where xunit runs them.
Public Class EmailTests
    Implements IDisposable

    ''' <summary>
    ''' Resolved against the working folder; the server gets the same relative name "mail" and
    ''' inherits that folder, so both point at one place, and StartServer deletes it first so only
    ''' this test's messages are found.
    ''' </summary>
    Private ReadOnly mail As String = Path.GetFullPath("mail")
    Private ReadOnly form As New Form1()
    ''' <summary>
    ''' Set only by StartServer, and Dispose kills it, so every test must call StartServer before
    ''' anything else.
    ''' </summary>
    Private server As Process

    Private Sub StartServer(password As String)
        If Directory.Exists(mail) Then Directory.Delete(mail, True)
        ' The user is always "tester" and only the password varies, so a test that passes a
        ' password other than the config's gets a refused login.
        server = Process.Start(New ProcessStartInfo("/usr/bin/python3", "../../../../stubs/smtp_server.py --cert cert.pem --key key.pem " &
                                                    $"--user ""tester"" --password ""{password}"" mail") With {
                                   .UseShellExecute = False, .RedirectStandardOutput = True})
        ' Blocks until the server's first line, so the click never races the server's startup.
        Assert.StartsWith("listening", server.StandardOutput.ReadLine())
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' Waiting for exit ensures the process is gone before the next test deletes the mail
        ' folder.
        server.Kill()
        server.WaitForExit()
    End Sub

    Private Function ClickEmailReport() As String
        Dim shown As New List(Of String)
        ClickAnswering(form.Button1, ReadMessage(shown))
        ' ReadMessage adds the caption, then the text, so index 1 is the message; ClickAnswering
        ' fails unless exactly that one box appeared.
        Return shown(1)
    End Function

    Private Function Listed(name As String, contents As String) As String
        Dim path = IO.Path.GetFullPath(name)
        File.WriteAllText(path, contents)
        form.lstAttachments.Items.Add(path)
        Return path
    End Function

    <Fact>
    Public Sub EmailReportSendsTheFormAndItsFiles()
        StartServer("test password")
        form.txtCompany.Text = "Acme Ltd"
        form.txtName.Text = "Jo Smith"
        form.txtPhone.Text = "555-0123"
        form.txtfrom.Text = "jo@acme.example"
        form.txtbody.Text = "The glass view crashes"
        Listed("first.txt", "first attached file")
        Listed("second.ini", "second attached file")
        Assert.Equal("Email sent successfully!", ClickEmailReport())
        ' Single fails unless exactly one message was stored.
        Dim eml = File.ReadAllText(Directory.GetFiles(mail, "*.eml").Single())
        Assert.Contains($"From: support@vendor.example{vbCrLf}To: support@vendor.example{vbCrLf}Subject: Bug Report{vbCrLf}", eml)
        Assert.Contains($"{vbCrLf}{vbCrLf}Company: Acme Ltd{vbCrLf}Contact: Jo Smith{vbCrLf}Phone: 555-0123{vbCrLf}" &
                        $"Email: jo@acme.example{vbCrLf}Issue: The glass view crashes{vbCrLf}", eml)
        For Each name In {"first.txt", "second.ini"}
            Dim contents = Convert.ToBase64String(File.ReadAllBytes(name))
            ' Each attachment is expected as base64 of its bytes on one line after the blank line
            ' that ends its headers.
            Assert.Contains($"filename={name}{vbCrLf}{vbCrLf}{contents}{vbCrLf}", eml)
        Next
    End Sub

    <Fact>
    Public Sub EmailReportWithAWrongLoginShowsTheSmtpError()
        StartServer("another password")
        Assert.StartsWith("SMTP Error:", ClickEmailReport())
        ' A refused login must leave no stored message.
        Assert.Empty(Directory.GetFiles(mail, "*.eml"))
    End Sub

    <Fact>
    Public Sub EmailReportWithAListedFileDeletedShowsTheErrorAndSendsNothing()
        StartServer("test password")
        ' Listed, then deleted, so reading it fails while sending.
        File.Delete(Listed("gone.txt", "gone"))
        Assert.StartsWith("Error:", ClickEmailReport())
        Assert.Empty(Directory.GetFiles(mail, "*.eml"))
    End Sub

End Class
