Imports System.Collections.Specialized
Imports System.Net

Module MdlGeneral

    Public Enum MyAppStates
        EvaluationMode
        FullVersion
    End Enum

    ''' <summary>
    ''' The account service's address, from the ServerLoc setting; every request is built on it.
    ''' </summary>
    Public ServerLoc As String = My.Settings.ServerLoc
    Public NewAccountCreatedSuccess As Boolean
    Public MyAppState As MyAppStates

    ''' <summary>
    ''' POSTs the fields as a form and returns the answer's text, or "" when no answer comes.
    ''' </summary>
    Public Function GetAResponse(ByVal url As String, ByVal fields As NameValueCollection) As String
        Try
            Using client As New WebClient()
                Return Text.Encoding.UTF8.GetString(client.UploadValues(url, "POST", fields))
            End Using
        Catch ex As WebException
            Return ""
        End Try
    End Function

End Module
