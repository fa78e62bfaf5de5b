Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Net
Imports System.IO

Public Class Form1

    ' Const to specify a limit of 3 MB per attachment
    Private Const MaxAttachmentSize As Long = 3 * 1024 * 1024

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        Try
            ' Create a new MailMessage object
            Using mailMessage As New MailMessage()

                ' Set the sender and recipient addresses
                mailMessage.From = New MailAddress(Me.txtto.Text)
                ' From and To are both the fixed support address in txtto, so the customer's address
                ' reaches support only through the body's Email line.
                mailMessage.To.Add(Me.txtto.Text)

                ' Set the subject and body of the message
                mailMessage.Subject = Me.txtsubj.Text
                mailMessage.Body = $"Company: {txtCompany.Text}{vbCrLf}Contact: {txtName.Text}{vbCrLf}Phone: {txtPhone.Text}{vbCrLf}Email: {txtfrom.Text}{vbCrLf}Issue: {txtbody.Text}"

                ' Add attachments
                For Each file As String In lstAttachments.Items
                    ' Each Attachment opens its file here, so a listed file deleted or locked since it
                    ' was picked throws into the general handler.
                    mailMessage.Attachments.Add(New Attachment(file))
                Next


                ' Create a new SmtpClient object
                Using smtpClient As New System.Net.Mail.SmtpClient()

                    ' Enable SSL
                    smtpClient.EnableSsl = True

                    ' Set the credentials for the SMTP server, from the program's config
                    smtpClient.Credentials = New System.Net.NetworkCredential(ConfigurationManager.AppSettings("SmtpUser"), ConfigurationManager.AppSettings("SmtpPassword"))

                    ' Set the port
                    smtpClient.Port = 587

                    ' Send the mail message
                    smtpClient.Send(mailMessage)
                End Using
            End Using

            ' Display a success message
            MessageBox.Show("Email sent successfully!")
        Catch ex As SmtpException
            ' This handler must stay above the Exception one: SmtpException derives from Exception
            ' and would otherwise lose its status code.
            MessageBox.Show("SMTP Error: " & ex.StatusCode & vbCrLf & ex.Message)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        End Try

    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Check for attachments of interest - glass.pt and taltatix.ini

        AddFileIfExist("C:\ZALLELOR\glass.pt")
        AddFileIfExist("C:\ZALLELOR\taltatix.ini")
    End Sub

    Private Sub AddFileIfExist(ByVal filePath As String)
        If System.IO.File.Exists(filePath) Then
            lstAttachments.Items.Add(filePath)
        End If
    End Sub

    Private Sub btnAttach_Click(sender As Object, e As EventArgs) Handles btnAttach.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            For Each filePath In OpenFileDialog1.FileNames
                Dim fileInfo As New System.IO.FileInfo(filePath)
                ' The limit is inclusive, so exactly 3,145,728 bytes passes. Files added on load
                ' skip this check.
                If fileInfo.Length <= MaxAttachmentSize Then
                    ' Duplicates are not filtered, so picking a file twice attaches it twice.
                    lstAttachments.Items.Add(filePath)
                Else
                    MessageBox.Show($"The file {fileInfo.Name} exceeds the size limit of {MaxAttachmentSize / (1024 * 1024)} MB and will not be attached.",
                                    "Attachment Too Large",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Warning)
                End If
            Next
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' This also removes the files added on load, which return only on the next load.
        lstAttachments.Items.Clear()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("https://upload.vendor.example/")
    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click

    End Sub
End Class
