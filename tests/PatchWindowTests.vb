''' <summary>
''' Drives the patch window's default instance against a temporary game folder and a one-shot local
''' HTTP server. Each test gets a new random folder with a Data subfolder, which is put in the main
''' window's folder box before the window shows; Dispose closes the window and deletes the folder.
''' Serve aims the patchurl setting at its server, and DownloadClosing clicks Download while a timer
''' dismisses the expected dialog.
''' </summary>
Public Class PatchWindowTests
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly patchFile As String = Path.Combine(folder, "Data", "Patch-A.MPQ")
    Private ReadOnly window As JalsaTor.Form2 = JalsaTor.My.MyProject.Forms.Form2

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(folder, "Data"))
        ' The tests choose the target folder through this box, not the mysave setting; clearing it
        ' is expected to make Download ask for a folder.
        JalsaTor.My.MyProject.Forms.Form1.TextBox2.Text = folder
        window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        window.Close()
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Clicks Download while a timer closes the modal window of that title, and tells whether it opened.</summary>
    Private Function DownloadClosing(title As String) As Boolean
        Dim seen = False
        ' A WinForms timer ticks on this thread, so it can close a modal dialog while PerformClick
        ' is still blocked inside it.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms
                                        If open.Text = title Then
                                            seen = True
                                            open.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start()
        window.Button1.PerformClick()
        ' Keeps pumping messages for up to 30 seconds, for a dialog that opens only after
        ' background work ends.
        Dim deadline = DateTime.Now.AddSeconds(30)
        Do While Not seen AndAlso DateTime.Now < deadline
            Application.DoEvents()
        Loop
        closer.Dispose()
        Return seen
    End Function

    ''' <summary>Points patchurl at a listener that answers once with the patch's length but only its first sent bytes, resetting the connection when that cuts the patch off.</summary>
    Private Function Serve(patch As Byte(), sent As Integer) As TcpListener
        ' Port 0 lets the system pick a free port, which is read back when building the URL.
        Dim server As New TcpListener(IPAddress.Loopback, 0)
        server.Start()
        Task.Run(Sub()
                     Using client = server.AcceptTcpClient(), stream = client.GetStream()
                         ' Linger on with a zero timeout makes closing send a reset, so a cut-off
                         ' body reads as a failed download rather than a short but clean one; a
                         ' full body closes normally.
                         client.LingerState = New LingerOption(sent < patch.Length, 0)
                         Dim reader As New StreamReader(stream)
                         ' Skips the request headers up to the blank line; at end of stream
                         ' ReadLine gives Nothing, which VB also treats as equal to an empty
                         ' string.
                         Do While reader.ReadLine() <> ""
                         Loop
                         Dim head = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: " & patch.Length & vbCrLf & vbCrLf)
                         stream.Write(head, 0, head.Length)
                         stream.Write(patch, 0, sent)
                     End Using
                 End Sub)
        JalsaTor.My.Settings("patchurl") = "http://127.0.0.1:" & CType(server.LocalEndpoint, IPEndPoint).Port & "/wotlk/Patch-A.MPQ"
        Return server
    End Function

    <Fact>
    Public Sub DownloadFetchesThePatchWithProgressAndSavesTheFolder()
        Dim patch(1048575) As Byte
        Call New Random(1).NextBytes(patch)
        Dim server = Serve(patch, patch.Length)
        window.Button1.PerformClick()
        Dim deadline = DateTime.Now.AddSeconds(30)
        ' Also waits on the bar, since progress updates may still be queued after the worker stops
        ' being busy.
        Do While (window.Downloading.IsBusy OrElse window.ProgressBar1.Value < 100) AndAlso DateTime.Now < deadline
            Application.DoEvents()
        Loop
        server.Stop()
        Assert.Equal(patch, File.ReadAllBytes(patchFile))
        Assert.Equal(100, window.ProgressBar1.Value)
        Assert.Equal(folder, JalsaTor.My.Settings.mysave)
    End Sub

    <Fact>
    Public Sub DownloadCutOffSaysSoAndLeavesNoPartialPatch()
        Dim patch(1048575) As Byte
        ' Sends 524288 of the 1048576 declared bytes, so the connection resets mid-body.
        Dim server = Serve(patch, patch.Length \ 2)
        Assert.True(DownloadClosing("Patch-A.MPQ Download Failed"))
        server.Stop()
        Assert.False(File.Exists(patchFile))
    End Sub

    <Fact>
    Public Sub DownloadWithNoFolderOnlyAsksForOne()
        JalsaTor.My.MyProject.Forms.Form1.TextBox2.Text = ""
        Assert.True(DownloadClosing("Browse For Folder"))
        Assert.Null(window.Downloading)
    End Sub

    <Fact>
    Public Sub DownloadLeavesAnExistingPatchAndSaysSo()
        File.WriteAllText(patchFile, "old patch")
        Assert.True(DownloadClosing("Patch-A.MPQ Exist"))
        Assert.Equal("old patch", File.ReadAllText(patchFile))
        Assert.Null(window.Downloading)
    End Sub

    <Fact>
    Public Sub DeleteRemovesThePatchAndLeavesTheRestOfData()
        Dim other = Path.Combine(folder, "Data", "Other.MPQ")
        File.WriteAllText(patchFile, "old patch")
        File.WriteAllText(other, "other")
        window.Button3.PerformClick()
        Assert.False(File.Exists(patchFile))
        Assert.True(File.Exists(other))
    End Sub

    <Fact>
    Public Sub ExitClosesThePatchWindow()
        window.Button2.PerformClick()
        Assert.True(window.IsDisposed)
    End Sub
End Class
