Public Class FrMTests
    Private ReadOnly dir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly f As frM

    ' Each test runs in a fresh working folder.
    Public Sub New()
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, "e:"))
        For Each folder In {"folder one", "folder two"}
            IO.Directory.CreateDirectory(IO.Path.Combine(dir, folder))
            IO.File.WriteAllText(IO.Path.Combine(dir, folder, folder), "")
        Next
        Environment.CurrentDirectory = dir
        f = New frM
        f.Show()
    End Sub

    <Fact>
    Public Sub OffersTheFreeLettersFromTheDriveCountOn()
        Dim letters = "cdefghijklmnopqrstuvwxyz".Substring(New Devices.Computer().FileSystem.Drives.Count - 1)
        Dim expected = letters.Replace("e", "").Select(Function(c) c & ":")
        Assert.Equal(expected, f.comDrive.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub HelpOpensTheHelpWindow()
        f.cmdHelp.PerformClick()
        Dim help = Application.OpenForms.OfType(Of frHelp)().Single()
        help.Close()
        Assert.Contains("Run Script", help.Label1.Text)
    End Sub
End Class
