''' <summary>
''' Opened by tsbLogs, which the main window keeps disabled: nothing keeps a log yet.
''' </summary>
Public Class frmLogs

End Class
