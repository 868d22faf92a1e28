''' <summary>
''' The window that login opens; uid holds the id saved in settings.
''' </summary>
Public Class frmCreateMachine
    Public uid As String
End Class
