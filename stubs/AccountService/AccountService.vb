' Stand-in for the account service that the client talks to, which can't be had here. It keeps the
' accounts in an SQLite file, with each password as a salted hash, looks up and stores the values that
' the client sends, and writes the activation e-mail to mail.txt in its folder instead of sending it.
' Usage: AccountService PORT

Public Module AccountService

    Private Database As SqliteConnection
    Private Folder As String
    Private Address As String

    Sub Main(ByVal args As String())
        Start(CInt(args(0)), AppDomain.CurrentDomain.BaseDirectory)
        Console.WriteLine("Account service at " & Address)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Opens the database in the folder and answers requests on 127.0.0.1:port from a background thread.
    ''' </summary>
    Public Sub Start(ByVal port As Integer, ByVal dataFolder As String)
        Folder = dataFolder
        Address = "http://127.0.0.1:" & port & "/"
        SqliteFunction.RegisterFunction(GetType(NowFunction))
        Database = New SqliteConnection("Data Source=" & Path.Combine(Folder, "accounts.db"))
        Database.Open()
        Execute("create table if not exists login (uid integer primary key autoincrement, username text, password text, email text, mob text, act_code integer, time_zone text, install_date text, account_type text, activated integer not null default 0)")
        ' Passwords that an earlier start kept as plain text are hashed in place.
        Dim plain As New Dictionary(Of Object, String)
        Using query = Command("select uid, password from login where instr(password, ':') = 0"), reader = query.ExecuteReader()
            Do While reader.Read()
                plain.Add(reader("uid"), reader("password").ToString)
            Loop
        End Using
        For Each account In plain
            Execute("update login set password = @PWD where uid = @uid", "@PWD", HashPassword(account.Value), "@uid", account.Key)
        Next
        Dim listener As New HttpListener()
        listener.Prefixes.Add(Address)
        listener.Start()
        Dim worker As New Threading.Thread(Sub()
                                               Do
                                                   Serve(listener.GetContext())
                                               Loop
                                           End Sub)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub Serve(ByVal context As HttpListenerContext)
        Dim fields As NameValueCollection
        Using reader As New StreamReader(context.Request.InputStream)
            fields = Web.HttpUtility.ParseQueryString(reader.ReadToEnd())
        End Using
        Dim query = context.Request.QueryString
        Dim contentType = "text/plain"
        Dim answer As String
        Try
            ' The client's backslashes arrive as slashes, and getTimezones with a doubled slash.
            Select Case context.Request.Url.AbsolutePath.TrimStart("/"c)
                Case "client/authenticate.php"
                    Dim account = FirstRow("select * from login where username = @UN", "@UN", fields("UN"))
                    If account Is Nothing OrElse Not PasswordMatches(fields("PWD"), account("password").ToString) Then
                        answer = "no"
                    ElseIf CLng(account("activated")) = 1 Then
                        answer = "uid" & account("uid").ToString
                    Else
                        answer = "ai"
                    End If
                Case "client/readValue.php"
                    ' The client sends the value upper-cased, and the field to look it up in.
                    Dim column = fields("field")
                    If Not {"username", "email", "mob"}.Contains(column) Then Throw New ArgumentException("Unknown field " & column)
                    Dim row = FirstRow("select * from login where upper(" & column & ") = @value", "@value", fields("value"))
                    answer = If(row Is Nothing, "no", row(column).ToString)
                Case "client/register.php"
                    Execute("insert into login(username,password,email,mob,act_code,time_zone,install_date,account_type) values (@UN,@PWD,@TO,@mob,@CODE,@time_zone,NOW(),'FREE')",
                            "@UN", fields("UN"), "@PWD", HashPassword(fields("PWD")), "@TO", fields("TO"), "@mob", fields("mob"), "@CODE", fields("CODE"), "@time_zone", fields("time_zone"))
                    answer = Execute("select last_insert_rowid()").ToString
                    SendActivationMail(fields("TO"), fields("UN"), fields("CODE"))
                Case "client/activate.php"
                    Dim activated = Execute("update login set activated = 1 where username = @UN and act_code = @CODE", "@UN", query("UN"), "@CODE", query("CODE"))
                    answer = If(CInt(activated) = 1, "Your account is activated. You can log in now.", "This activation link is not valid.")
                Case "client/getTimezones.php"
                    answer = String.Join("|", TimeZoneInfo.GetSystemTimeZones().Select(Function(zone) zone.Id))
                Case "client/user_time_zone.html"
                    contentType = "text/html"
                    answer = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "user_time_zone.html"))
                Case Else
                    context.Response.StatusCode = 404
                    answer = "Not found"
            End Select
        Catch ex As Exception
            context.Response.StatusCode = 500
            answer = ex.Message
        End Try
        Dim bytes = Text.Encoding.UTF8.GetBytes(answer)
        context.Response.ContentType = contentType & "; charset=utf-8"
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    Private Sub SendActivationMail(ByVal recipient As String, ByVal userName As String, ByVal code As String)
        Dim mail = "To: " & recipient & vbLf &
                   "Subject: Activate your account" & vbLf & vbLf &
                   "Hello " & userName & "," & vbLf &
                   "follow this link to activate your account:" & vbLf &
                   Address & "client/activate.php?UN=" & Uri.EscapeDataString(userName) & "&CODE=" & Uri.EscapeDataString(code) & vbLf & vbLf
        File.AppendAllText(Path.Combine(Folder, "mail.txt"), mail)
        Console.Write(mail)
    End Sub

    ''' <summary>
    ''' A random salt and the password's PBKDF2 hash with it, as "salt:hash" in Base64.
    ''' </summary>
    Private Function HashPassword(ByVal password As String) As String
        Dim salt(15) As Byte
        Using random As New Security.Cryptography.RNGCryptoServiceProvider()
            random.GetBytes(salt)
        End Using
        Return Convert.ToBase64String(salt) & ":" & Convert.ToBase64String(Derive(password, salt))
    End Function

    Private Function PasswordMatches(ByVal password As String, ByVal stored As String) As Boolean
        Dim parts = stored.Split(":"c)
        Return Convert.ToBase64String(Derive(password, Convert.FromBase64String(parts(0)))) = parts(1)
    End Function

    Private Function Derive(ByVal password As String, ByVal salt As Byte()) As Byte()
        Using pbkdf2 As New Security.Cryptography.Rfc2898DeriveBytes(password, salt, 100000, Security.Cryptography.HashAlgorithmName.SHA256)
            Return pbkdf2.GetBytes(32)
        End Using
    End Function

    ''' <summary>
    ''' The SQL as a command, with its parameters given as name, value pairs.
    ''' </summary>
    Private Function Command(ByVal sql As String, ByVal ParamArray parameters() As Object) As SqliteCommand
        Dim result As New SqliteCommand(sql, Database)
        For i = 0 To parameters.Length - 1 Step 2
            result.Parameters.AddWithValue(CStr(parameters(i)), parameters(i + 1))
        Next
        Return result
    End Function

    ''' <summary>
    ''' The first row that the query returns, as column names and values, or Nothing.
    ''' </summary>
    Private Function FirstRow(ByVal sql As String, ByVal ParamArray parameters() As Object) As Dictionary(Of String, Object)
        Using query = Command(sql, parameters), reader = query.ExecuteReader()
            If Not reader.Read() Then Return Nothing
            Return Enumerable.Range(0, reader.FieldCount).ToDictionary(Function(i) reader.GetName(i), Function(i) reader.GetValue(i), StringComparer.OrdinalIgnoreCase)
        End Using
    End Function

    ''' <summary>
    ''' Runs the SQL with its parameters given as name, value pairs; returns the rows changed, or the
    ''' first value of a query.
    ''' </summary>
    Private Function Execute(ByVal sql As String, ByVal ParamArray parameters() As Object) As Object
        Using query = Command(sql, parameters)
            If sql.TrimStart().StartsWith("select", StringComparison.OrdinalIgnoreCase) Then Return query.ExecuteScalar()
            Return query.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' MySQL's NOW(), which the client's SQL calls.
    ''' </summary>
    <SqliteFunction(Name:="NOW", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Public Class NowFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        End Function
    End Class

End Module
