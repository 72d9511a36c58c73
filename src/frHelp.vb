''' <summary>
''' Help window that frM's Help button opens; its Label1 mentions Run Script.
''' </summary>
Public Class frHelp

End Class
