' Stand-in for what frM hands its script to on Windows: Shell running a .cmd file through the command
' interpreter, whose subst maps a drive letter to a folder. Mono has neither, so this Module, bound before
' Microsoft.VisualBasic's Shell, carries out the script's lines itself: subst X: "folder" makes a link named
' X: to the folder in the working folder; echo off, cd and the rest map nothing.
Public Module CommandInterpreter
    Private Declare Function symlink Lib "libc" (ByVal target As String, ByVal linkPath As String) As Integer

    Public Sub Shell(ByVal PathName As String)
        For Each line As String In My.Computer.FileSystem.ReadAllText(PathName.Trim(""""c)).Split(New Char() {ChrW(13), ChrW(10)})
            Dim m = System.Text.RegularExpressions.Regex.Match(line, "^\s*subst\s+(\S+)\s+""?([^""]*)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If m.Success Then symlink(m.Groups(2).Value.TrimEnd(), m.Groups(1).Value)
        Next
    End Sub
End Module
