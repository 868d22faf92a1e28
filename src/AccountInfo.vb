' Looks up a Windows account's picture file path through an ordinal export of shell32, loads that
' file as an Image, and reports the current user's name without its domain prefix. GetUserTile and
' GetCurrentUserTile both go through the string-returning GetUserTilePath overload, which calls
' the native declaration. Because failures are caught at each step, a native error ends as an
' empty path, and a missing or unreadable picture ends as Nothing.
Imports System.Text


Class AccountInfo


    ''' <summary>
    ''' With PreserveSig False, a failing result from the native call is raised as an exception, and
    ''' the wrapper overload below catches it.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("shell32.dll", EntryPoint:="#261", CharSet:=System.Runtime.InteropServices.CharSet.Unicode, PreserveSig:=False)> _
    Public Shared Sub GetUserTilePath(ByVal username As String, ByVal flags As UInt32, _
      ByVal picpath As System.Text.StringBuilder, ByVal maxLength As Integer)
    End Sub


    ''' <remarks>Pass in <b>Nothing</b> to get the current user</remarks>
    Public Shared Function GetUserTilePath(ByVal username As String) As String
        Try
            ' The buffer's 1000-character capacity is also passed as the maximum length the native
            ' call may write.
            Dim value As New StringBuilder(1000)
            GetUserTilePath(username, &H80000000UI, value, value.Capacity)
            GetUserTilePath = value.ToString
        Catch ex As Exception
            Return ""

        End Try
    End Function

    ''' <remarks>Pass in <b>Nothing</b> to get the current user</remarks>
    Public Shared Function GetUserTile(ByVal username As String) As Image
        Try
            ' An empty path from a failed lookup makes Image.FromFile throw, so this returns
            ' Nothing.
            GetUserTile = Image.FromFile(AccountInfo.GetUserTilePath(username))
        Catch
            Return Nothing
        End Try

    End Function

    Public Shared Function GetCurrentUserTile() As Image
        Try
            GetCurrentUserTile = Image.FromFile(AccountInfo.GetUserTilePath(Nothing))
        Catch
            Return Nothing
        End Try

    End Function


    Public Shared Function getCurrentUserName()

        Try

            Dim un As String = Security.Principal.WindowsIdentity.GetCurrent().Name


            If (un.Contains("\")) Then

                un = un.Substring(un.IndexOf("\") + 1)


            End If


            Return un

        Catch ex As Exception

            Return ""


        End Try


    End Function

End Class
