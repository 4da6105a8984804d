' Checks the main window through its shared default instance; the tests run one at a time because
' they share that instance and the saved settings.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainWindowTests
    <Fact>
    Public Sub ShowsTheSavedFolderAtStart()
        ' Set before Show, since loading is what reads it.
        JalsaTor.My.Settings.mysave = Path.GetTempPath()
        Dim main = JalsaTor.My.MyProject.Forms.Form1
        main.Show()
        Assert.Equal(Path.GetTempPath(), main.TextBox2.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub PatchButtonOpensThePatchWindow()
        Dim main = JalsaTor.My.MyProject.Forms.Form1
        main.Show()
        main.Button1.PerformClick()
        Assert.True(JalsaTor.My.MyProject.Forms.Form2.Visible)
        JalsaTor.My.MyProject.Forms.Form2.Close()
        main.Close()
    End Sub
End Class
