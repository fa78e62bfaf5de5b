' Form1's jobs: start, files listed on load, attach with its 3 MB limit, clear.
' The load-time files are made in the working folder under the names Mono looks up.
Public Class Form1Tests
    Implements IDisposable

    Private Const Glass = "C:\ZALLELOR\glass.pt"
    Private Const Taltatix = "C:\ZALLELOR\taltatix.ini"
    Private ReadOnly form As Form1

    Public Sub New()
        ' Removing both files here and in Dispose gives each test neither file at the start and
        ' leaves none behind.
        File.Delete(Glass)
        File.Delete(Taltatix)
        ' Load runs only when the form is first shown, so tests can create files between
        ' construction and ShowForm.
        form = New Form1()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        File.Delete(Glass)
        File.Delete(Taltatix)
    End Sub

    Private Sub ShowForm()
        form.Show()
        ' Lets Load and queued messages run before the assertions.
        Application.DoEvents()
    End Sub

    Private Function FileOfSize(name As String, size As Long) As String
        Dim path = IO.Path.GetFullPath(name)
        Using stream = File.Create(path)
            ' Sets the exact size without writing any data.
            stream.SetLength(size)
        End Using
        Return path
    End Function

    <Fact>
    Public Sub StartOpensTheWindowWithItsIcon()
        ShowForm()
        Assert.True(form.Visible)
        Assert.Equal("ZALLELOR Bug Report", form.Text)
        Assert.Equal(1, form.Icon.Width)
    End Sub

    <Fact>
    Public Sub LoadListsBothFilesThatExist()
        File.WriteAllText(Glass, "glass")
        File.WriteAllText(Taltatix, "taltatix")
        ShowForm()
        Assert.Equal({Glass, Taltatix}, form.lstAttachments.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub LoadSkipsAFileThatIsMissing()
        File.WriteAllText(Taltatix, "taltatix")
        ShowForm()
        Assert.Equal({Taltatix}, form.lstAttachments.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub AttachListsAFileOfExactlyThreeMegabytes()
        ' 3145728 is 3 × 1024 × 1024, exactly at the limit; 3145729 below is one byte over.
        Dim path = FileOfSize("limit.bin", 3145728)
        ShowForm()
        ClickAnswering(form.btnAttach, PickFile(path))
        Assert.Equal({path}, form.lstAttachments.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub AttachRefusesAFileOneByteOverTheLimitWithAWarning()
        Dim path = FileOfSize("over.bin", 3145729)
        Dim shown As New List(Of String)
        ShowForm()
        ' The file dialog is answered first, then the warning box, in the order they open.
        ClickAnswering(form.btnAttach, PickFile(path), ReadMessage(shown))
        Assert.Empty(form.lstAttachments.Items)
        Assert.Equal("Attachment Too Large", shown(0))
        Assert.Contains("over.bin", shown(1))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheList()
        File.WriteAllText(Glass, "glass")
        ShowForm()
        ' The list then holds the loaded file and this added item, so Clear must remove both.
        form.lstAttachments.Items.Add("picked.txt")
        form.Button2.PerformClick()
        Assert.Empty(form.lstAttachments.Items)
    End Sub

End Class
