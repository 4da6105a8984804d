' Downloads a patch file into the Data subfolder of the folder held in Form1's TextBox2, shows its
' progress, and lets the user delete it. A click with no folder set only asks for the folder, so
' the download needs a second click. The folder is saved to settings whenever a click changes it.
' Each download gets a new WebClient, which is disposed when it completes.
Imports System.IO
Imports System.Net
Public Class Form2
    Public WithEvents Downloading As WebClient

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim fbd As New FolderBrowserDialog()
        ' With no folder chosen, this click only picks one and downloads nothing.
        If (Form1.TextBox2.Text = "") Then


            If (fbd.ShowDialog() = DialogResult.OK) Then

                Form1.TextBox2.Text = fbd.SelectedPath
            End If
        ElseIf File.Exists(Form1.TextBox2.Text & "\Data\Patch-A.MPQ") Then
            MsgBox("You already got a Patch-A.MPQ, If you're not sure that it's the correct one click delete button.", vbOKOnly, "Patch-A.MPQ Exist")
        Else
            Downloading = New WebClient
            ' The target path is passed as the user state so the completion handler knows which
            ' file to remove on failure.
            Downloading.DownloadFileAsync(New Uri(My.Settings.patchurl), Form1.TextBox2.Text & "\Data\Patch-A.MPQ", Form1.TextBox2.Text & "\Data\Patch-A.MPQ")
        End If
        ' This runs after every branch, so a folder picked above is persisted, while a cancelled
        ' dialog leaves the text and settings unchanged.
        If (My.Settings.mysave <> Form1.TextBox2.Text) Then
            My.Settings.mysave = Form1.TextBox2.Text
            My.Settings.Save()
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If File.Exists(Form1.TextBox2.Text & "\Data\Patch-A.MPQ") Then
            File.Delete(Form1.TextBox2.Text & "\Data\Patch-A.MPQ")
        End If
    End Sub
    Private Sub WC_DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles Downloading.DownloadProgressChanged

        ' The bar receives percentages from 0 to 100.
        ProgressBar1.Value = e.ProgressPercentage
    End Sub
    Private Sub WC_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles Downloading.DownloadFileCompleted
        ' Disposing before the error check releases the client whether the download succeeded or
        ' failed.
        DirectCast(sender, WebClient).Dispose()
        ' A failed download says so and leaves no partial patch behind; UserState is the file it was writing.
        If e.Error IsNot Nothing Then
            If File.Exists(e.UserState) Then
                File.Delete(e.UserState)
            End If
            MsgBox("Patch-A.MPQ wasn't downloaded: " & e.Error.GetBaseException().Message, vbOKOnly, "Patch-A.MPQ Download Failed")
        End If
    End Sub
End Class
