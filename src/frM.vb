Public Class frM

    ' The command file sits in the user's own temp folder, not in a drive root that other users share.
    Dim CmdFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "tmpr1.cmd")

    Private Sub frM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Letters c to z sit at indices 0 to 23; each is checked, as drives need not sit side by side.
        Dim drives() As String = IO.Directory.GetLogicalDrives()
        For i As Integer = 0 To 23
            lstLetters.SelectedIndex = i
            ' Text now holds the selected letter; it is free when it has no root and no drive, even an empty one.
            If My.Computer.FileSystem.DirectoryExists(lstLetters.Text & ":") = False And Array.IndexOf(drives, UCase(lstLetters.Text) & ":\") < 0 Then
                comDrive.Items.Add(lstLetters.Text & ":")
            End If
        Next
    End Sub

    Private Sub tTarget_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tTarget.MouseClick
        On Error Resume Next
        FBD.ShowDialog()
        tTarget.Text = FBD.SelectedPath
    End Sub

    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreate.Click
        On Error Resume Next
        If comDrive.Text = "" Or tTarget.Text = "" Then
            MsgBox("Select drive letter and target first.", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        If MsgBox("Are you sure want to create Virtual Drive?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
            ' Each create appends here, so a saved script recreates every drive of this session; q
            ' is a double quote that keeps paths with spaces whole.
            tScript.Text = tScript.Text & Environment.NewLine & "subst " & comDrive.Text & " " & q.Text & tTarget.Text & q.Text
            My.Computer.FileSystem.WriteAllText(CmdFile, tScript.Text, False)
            ' Shell returns without waiting, so the message below can show before subst ends.
            Shell(q.Text & CmdFile & q.Text)
            If MsgBox("Virtual drive(s) will be erased in computer shutdown or reboot. Do you want to save script? This will be help you to recreate drives. Click 'No' to continue anyway.", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Information") = MsgBoxResult.Yes Then
                ' A cancelled dialog keeps the name it last saved to, so only a chosen file is written.
                If SFD.ShowDialog() = DialogResult.OK Then
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, tScript.Text, False)
                End If
            End If
            MsgBox("Virtual drive created!", MsgBoxStyle.Information, "Done")
        End If
    End Sub

    Private Sub cmdRunScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRunScript.Click
        On Error Resume Next
        If OFD.ShowDialog() <> DialogResult.OK Then Exit Sub
        If MsgBox("Are you sure want to run this script?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
            tSc2.Text = My.Computer.FileSystem.ReadAllText(OFD.FileName)
            My.Computer.FileSystem.WriteAllText(CmdFile, tSc2.Text, False)
            Shell(q.Text & CmdFile & q.Text)
            MsgBox("Virtual drive created!", MsgBoxStyle.Information, "Done")
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        On Error Resume Next
        My.Computer.FileSystem.DeleteFile(CmdFile)
        Me.Close()
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        frHelp.Show()
    End Sub
End Class
