Imports Microsoft.Win32

Public Class RegistryOperator

    ''' <summary>
    ''' Writes the value under the current user's Software\key.
    ''' </summary>
    Public Shared Sub SetValue(ByVal key As String, ByVal value As Object, ByVal name As String)
        Using subKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\" & key)
            subKey.SetValue(name, value)
        End Using
    End Sub

End Class
