''' <summary>
''' Drives the frM window through its controls. The constructor gives each test a new working folder
''' and a shown form. A test then sets the drive letter and target box, queues answers for the
''' dialogs the click will open, and clicks a button. Answer must come before the click, because
''' PerformClick does not return while a modal dialog is open. A letter counts as mapped when a
''' folder's marker file can be seen through it.
''' </summary>
Public Class FrMTests
    ''' <summary>
    ''' A random name under the temp folder, so each test instance gets its own folder.
    ''' </summary>
    Private ReadOnly dir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly f As frM

    ' Each test runs in a fresh working folder, where the stand-in makes its drives; D:\tmpr1.cmd can't be written there, as on a machine without a D drive.
    Public Sub New()
        ' On Unix the backslash is an ordinary character, so this makes one directory named
        ' D:\tmpr1.cmd. A file write to that relative name then fails.
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, "D:\tmpr1.cmd"))
        ' A folder named e: stands in for a drive already in use, so e: is left out of the offered
        ' letters.
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, "e:"))
        For Each folder In {"folder one", "folder two"}
            IO.Directory.CreateDirectory(IO.Path.Combine(dir, folder))
            IO.File.WriteAllText(IO.Path.Combine(dir, folder, folder), "")
        Next
        Environment.CurrentDirectory = dir
        f = New frM
        f.Show()
    End Sub

    ' Answers the dialogs that open, in turn, as a user would: a button's text, or a file name typed into a file dialog and saved or opened.
    Private Sub Answer(ParamArray answers() As String)
        Dim queue As New Queue(Of String)(answers)
        Dim answered As New List(Of Form)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                ' Copied with ToList, because a clicked button closes its form and would change
                ' OpenForms during the loop.
                For Each d As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    ' A dialog can still be listed on the next tick after it is answered, so
                    ' answered forms are skipped and each takes exactly one answer.
                    If queue.Count = 0 OrElse TypeOf d Is frM OrElse answered.Contains(d) Then Continue For
                    Dim buttons = d.Controls.OfType(Of Button)()
                    Dim a As String = queue.Dequeue()
                    ' An answer holding a path separator is a file name: it is typed into the file
                    ' dialog's editable combo box before Save or Open is clicked. Any other
                    ' answer, such as Yes, names the button to click.
                    If a.Contains(IO.Path.DirectorySeparatorChar) Then
                        d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = a
                        buttons.First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                    Else
                        buttons.First(Function(b) b.Text = a).PerformClick()
                    End If
                    answered.Add(d)
                Next
                If queue.Count = 0 Then t.Stop()
            End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Queues the answers before the click, because the click blocks until the dialogs close.
    ''' </summary>
    Private Sub Create(letter As String, folder As String, ParamArray answers() As String)
        f.comDrive.Text = letter
        f.tTarget.Text = IO.Path.Combine(dir, folder)
        Answer(answers)
        f.cmdCreate.PerformClick()
    End Sub

    ' Each folder holds a file of its own name, so the letter maps to the folder when that file is seen through it.
    Private Function Maps(letter As String, folder As String) As Boolean
        Return IO.File.Exists(IO.Path.Combine(letter, folder))
    End Function

    ' The line the program writes for a drive: subst, the letter and the quoted folder.
    Private Function SubstLine(letter As String, folder As String) As String
        Return "subst " & letter & " """ & IO.Path.Combine(dir, folder) & """"
    End Function

    <Fact>
    Public Sub OffersEveryFreeLetterFromCOn()
        ' Yields c: d: f: through z:, which is 23 letters.
        Dim expected = "cdefghijklmnopqrstuvwxyz".Replace("e", "").Select(Function(c) c & ":")
        Assert.Equal(expected, f.comDrive.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub HelpOpensTheHelpWindow()
        f.cmdHelp.PerformClick()
        ' Single also fails if the help window opened twice.
        Dim help = Application.OpenForms.OfType(Of frHelp)().Single()
        help.Close()
        Assert.Contains("Run Script", help.Label1.Text)
    End Sub

    <Fact>
    Public Sub CreateMapsTheLetterAndSavesTheScript()
        Dim first = IO.Path.Combine(dir, "first.vdScript"), second = IO.Path.Combine(dir, "second.vdScript")
        ' Four dialogs in turn: two answered Yes, a save dialog given first, then OK.
        Create("f:", "folder one", "Yes", "Yes", first, "OK")
        Assert.True(Maps("f:", "folder one"))
        Assert.EndsWith(SubstLine("f:", "folder one"), IO.File.ReadAllText(first))
        Create("g:", "folder two", "Yes", "Yes", second, "OK")
        Assert.True(Maps("g:", "folder two"))
        ' The second script still holds the f: line ahead of the g: line.
        Assert.EndsWith(SubstLine("f:", "folder one") & Environment.NewLine & SubstLine("g:", "folder two"), IO.File.ReadAllText(second))
        ' Cancel has no separator, so it presses the save dialog's Cancel button, and nothing is
        ' written.
        Create("h:", "folder one", "Yes", "Yes", "Cancel", "OK")
        Assert.DoesNotContain("h:", IO.File.ReadAllText(second))
    End Sub

    <Fact>
    Public Sub CreateWritesNoScriptWhenSavingIsDeclinedOrCancelled()
        ' Answering No opens no save dialog, so only three answers are queued.
        Create("f:", "folder one", "Yes", "No", "OK")
        Create("g:", "folder two", "Yes", "Yes", "Cancel", "OK")
        Assert.True(Maps("g:", "folder two"))
        Assert.Empty(IO.Directory.GetFiles(dir, "*.vdScript"))
    End Sub

    <Fact>
    Public Sub RunScriptMakesEveryDriveItNames()
        Dim script = IO.Path.Combine(dir, "saved.vdScript")
        IO.File.WriteAllText(script, "echo off" & vbCrLf & "cd" & vbCrLf & SubstLine("h:", "folder one") & vbCrLf & SubstLine("i:", "folder two"))
        ' The script path comes first, since the open dialog is the first to appear.
        Answer(script, "Yes", "OK")
        f.cmdRunScript.PerformClick()
        Assert.True(Maps("h:", "folder one"))
        Assert.True(Maps("i:", "folder two"))
    End Sub

    <Fact>
    Public Sub CloseDeletesTheCommandFileAndClosesTheWindow()
        Dim cmdFile = IO.Path.Combine(IO.Path.GetTempPath(), "tmpr1.cmd")
        IO.File.WriteAllText(cmdFile, "echo off")
        f.cmdClose.PerformClick()
        Assert.False(IO.File.Exists(cmdFile))
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClickingTheTargetBoxPutsTheChosenFolderIntoIt()
        f.FBD.SelectedPath = IO.Path.Combine(dir, "folder two")
        Answer("OK")
        ' OnMouseClick is protected, so it is called through reflection to raise the box's
        ' MouseClick as a real left click would.
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.tTarget, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Assert.Equal(IO.Path.Combine(dir, "folder two"), f.tTarget.Text)
    End Sub
End Class
