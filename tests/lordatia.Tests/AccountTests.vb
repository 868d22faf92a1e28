Imports lordatia

''' <summary>
''' Creating an account and logging in, through FrmCreateUserAccounts and FrmLogin, against the account
''' service stand-in.
''' </summary>
Public Class AccountTests
    ''' <summary>
    ''' This is the service's folder, holding accounts.db and mail.txt. It is shared by every test,
    ''' so accounts persist between tests, and each test uses user names of its own.
    ''' </summary>
    Private Shared Folder As String
    ''' <summary>
    ''' This is set once, when the class is first used, so a single service runs for all tests.
    ''' Folder has no initializer of its own, so StartService fills it first.
    ''' </summary>
    Private Shared ReadOnly Address As String = StartService()

    ''' <summary>
    ''' xUnit makes a new instance for each test, so ServerLoc points at the service again after a
    ''' test has aimed it at a dead port.
    ''' </summary>
    Public Sub New()
        MdlGeneral.ServerLoc = Address
    End Sub

    Private Shared Function StartService() As String
        ' The "N" format gives 32 hex digits with no dashes, so each run starts with a new, empty
        ' folder and database.
        Folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim port = FreePort()
        ' Start serves requests from a background thread, so it returns at once and the tests run
        ' on their own thread.
        AccountService.AccountService.Start(port, Folder)
        Return "http://127.0.0.1:" & port & "/"
    End Function

    ''' <summary>
    ''' Port 0 makes the system pick an unused port, which is read and then released. Nothing
    ''' listens on it afterwards, so the tests also use it as an address where no server answers.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Return port
    End Function

    Private Shared Function OpenCreateForm() As FrmCreateUserAccounts
        Dim form As New FrmCreateUserAccounts
        form.Show()
        ' The form is handed back only once ComboBox1 holds time zones, because the tests pick
        ' zones from it.
        Ui.WaitFor(Function() form.ComboBox1.Items.Count > 0)
        Return form
    End Function

    ''' <summary>
    ''' Fills in the create-account window, presses Create and returns the message that it shows.
    ''' </summary>
    Private Shared Function Register(ByVal form As FrmCreateUserAccounts, ByVal name As String, ByVal password As String, ByVal email As String, ByVal mobile As String) As String
        ' The fields are filled only after QButton1 is enabled. Each call overwrites all four
        ' boxes, so one form can take several attempts in a row.
        Ui.WaitFor(Function() form.QButton1.Enabled)
        form.txtAdminUserName.Text = name
        form.txtAdminPassword.Text = password
        form.txtEmail.Text = email
        form.txtMobile.Text = mobile
        Return Ui.MessageOf(Sub() form.QButton1.PerformClick())
    End Function

    ''' <summary>
    ''' Creates the account with the time zone that the time-zone page hands to the window.
    ''' </summary>
    Private Shared Sub CreateAccount(ByVal name As String, ByVal email As String, ByVal mobile As String)
        Dim form = OpenCreateForm()
        ' ObjectForScripting is typed as Object, so setTimeZone is bound late, by name, the way
        ' the page's script calls it.
        form.WebBrowser1.ObjectForScripting.setTimeZone(form.ComboBox1.Items(0).ToString)
        ' "secret1" has 7 characters, which is inside the 6 to 11 that the form accepts.
        Assert.StartsWith("Congratulations!!!", Register(form, name, "secret1", email, mobile))
    End Sub

    ''' <summary>
    ''' Follows the link in the account's activation e-mail.
    ''' </summary>
    Private Shared Sub Activate(ByVal name As String)
        ' mail.txt gains a mail for every account, so Last takes this name's newest link. Matching
        ' up to "&CODE=" keeps a longer name, such as "erin012", from matching "erin01".
        Dim link = File.ReadAllLines(Path.Combine(Folder, "mail.txt")).Last(Function(line) line.Contains("?UN=" & name & "&CODE="))
        Using client As New Net.WebClient()
            ' The GET sets activated to 1 when UN and CODE match a row. The page's answer text is
            ' not checked.
            client.DownloadString(link)
        End Using
    End Sub

    Private Shared Function LoginMessage(ByVal name As String, ByVal password As String) As String
        ' Each attempt gets a new login window, which is disposed when the attempt ends.
        Using login As New FrmLogin
            login.Show()
            login.txtAdminUserName.Text = name
            login.txtAdminPassword.Text = password
            Return Ui.MessageOf(Sub() login.QButton1.PerformClick())
        End Using
    End Function

    <Fact>
    Public Sub LogsInAndOpensCreateMachine()
        Dim shown As String = Nothing
        Ui.Run(Sub()
                   CreateAccount("erin01", "erin@example.com", "0111111111")
                   Activate("erin01")
                   Using login As New FrmLogin
                       login.Show()
                       login.txtAdminUserName.Text = "erin01"
                       login.txtAdminPassword.Text = "secret1"
                       shown = Ui.WhenShown("frmCreateMachine", Sub() login.QButton1.PerformClick(),
                                            Function(window)
                                                window.Close()
                                                ' The label and uid are joined as "label|uid", for
                                                ' example "User : erin01|" followed by the id, so a
                                                ' single string is compared after the run.
                                                Return CType(window, frmCreateMachine).Label1.Text & "|" & CType(window, frmCreateMachine).uid
                                            End Function)
                   End Using
               End Sub)
        Dim settings = lordatia.My.MySettings.Default
        Assert.Equal("User : erin01|" & settings.uid, shown)
        ' The uid in settings must be non-empty; with the assertion above, the window's uid is the
        ' same non-empty value.
        Assert.NotEqual("", settings.uid)
        Assert.Equal({"erin01", "secret1"}, {settings.UN, settings.PW})
    End Sub

    <Fact>
    Public Sub CreatesAccountWithTimeZoneAndPlan()
        Dim zone As String = Nothing, plan As String = Nothing, closed As Boolean
        Ui.Run(Sub()
                   ' This is a module-wide flag that stays set between tests, so it is cleared
                   ' before it is checked.
                   MdlGeneral.NewAccountCreatedSuccess = False
                   Dim form = OpenCreateForm()
                   ' The last zone is used, so the stored time_zone differs from the Items(0) that
                   ' CreateAccount uses.
                   zone = form.ComboBox1.Items(form.ComboBox1.Items.Count - 1).ToString
                   form.WebBrowser1.ObjectForScripting.setTimeZone(zone)
                   ' OnLinkClicked is protected on LinkLabel, so it can't be called directly from
                   ' the test. The event args carry the label's first link.
                   Ui.WhenShown("frmPlans", Sub() Ui.Raise(form.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(form.LinkLabel1.Links(0))),
                                Function(window)
                                    Dim plans = CType(window, frmPlans)
                                    plans.ListBox1.SelectedItem = "FREE"
                                    plans.btnSelect.PerformClick()
                                    Return ""
                                End Function)
                   ' The plan picked in frmPlans shows up in lblPaln.
                   plan = form.lblPaln.Text
                   Assert.Equal("Congratulations!!! User Account Created Successfully. Follow the link on activation e-mail to activate your account. Then log in to your account and add this machine.",
                                Register(form, "frank01", "secret1", "frank@example.com", "0444444444"))
                   ' A successful registration disposes the create window.
                   closed = form.IsDisposed
               End Sub)
        Assert.Equal("FREE", plan)
        Assert.True(closed)
        Assert.True(MdlGeneral.NewAccountCreatedSuccess)
        Assert.Equal("frank01", lordatia.My.MySettings.Default.UN)
        Using database As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(Folder, "accounts.db"))
            database.Open()
            ' The password is kept only as a salted hash.
            Dim query As New Mono.Data.Sqlite.SqliteCommand("select time_zone || '|' || account_type || '|' || email || '|' || instr(password, 'secret1') from login where username = @name", database)
            query.Parameters.AddWithValue("@name", "frank01")
            ' account_type comes from the service's insert, which always writes FREE.
            Assert.Equal(zone & "|FREE|frank@example.com|0", query.ExecuteScalar())
        End Using
        Assert.Contains(File.ReadAllLines(Path.Combine(Folder, "mail.txt")), Function(line) line.Contains("client/activate.php?UN=frank01&CODE="))
    End Sub

    <Fact>
    Public Sub ChooseAccountGoesOnFromANewAccountToTheLogin()
        Dim created As String = Nothing, login As String = Nothing
        Ui.Run(Sub()
                   Using main As New frmChooseAccount
                       main.Show()
                       ' These calls are nested: the create window opens from btnCreateAccount.
                       ' Once NewAccountCreatedSuccess is set, frmChooseAccount clicks btnLogin,
                       ' and the login window opens.
                       login = Ui.WhenShown("FrmLogin",
                                            Sub() created = Ui.WhenShown("FrmCreateUserAccounts", Sub() main.btnCreateAccount.PerformClick(),
                                                                         Function(window)
                                                                             Dim form = CType(window, FrmCreateUserAccounts)
                                                                             Ui.WaitFor(Function() form.ComboBox1.Items.Count > 0)
                                                                             ' Here the zone is chosen through the combo box
                                                                             ' instead of setTimeZone.
                                                                             form.ComboBox1.SelectedIndex = 0
                                                                             Return Register(form, "jane01", "secret1", "jane@example.com", "0999999999")
                                                                         End Function),
                                            Function(window)
                                                ' Controls("CloseButton") finds the button by its
                                                ' Name, which the caption gives it.
                                                CType(CType(window, FrmLogin).QRibbonCaption1.Controls("CloseButton"), Button).PerformClick()
                                                Return window.Text
                                            End Function)
                   End Using
               End Sub)
        Assert.StartsWith("Congratulations!!!", created)
        Assert.Equal("Login", login)
    End Sub

    <Fact>
    Public Sub LoginRefusals()
        Dim messages As New List(Of String)
        Ui.Run(Sub()
                   CreateAccount("gina01", "gina@example.com", "0555555555")
                   ' The account was never activated, so even the right password gets the
                   ' activation message.
                   messages.Add(LoginMessage("gina01", "secret1"))
                   messages.Add(LoginMessage("gina01", "secret2"))
                   ' No server listens on a freshly released port, so this attempt can't connect.
                   MdlGeneral.ServerLoc = "http://127.0.0.1:" & FreePort() & "/"
                   messages.Add(LoginMessage("gina01", "secret1"))
               End Sub)
        Assert.Equal({"Please activate your account to create machines. Go to your inbox to get activation e-mail.",
                      "Invalid user name or password",
                      "Unable to connect to Internet, please check your Internet connection."}, messages)
    End Sub

    <Fact>
    Public Sub RefusesTakenUserNameEmailAndMobile()
        Dim messages As New List(Of String)
        Ui.Run(Sub()
                   CreateAccount("hank01", "hank@example.com", "0666666666")
                   Dim form = OpenCreateForm()
                   form.ComboBox1.SelectedIndex = 0
                   ' The service compares the upper-cased column with the value, so "HANK01"
                   ' collides with hank01.
                   messages.Add(Register(form, "HANK01", "secret1", "hank2@example.com", "0777777777"))
                   ' Each attempt repeats just one taken value. This one is the e-mail in another
                   ' case, while the mobile 0777777777 was never stored because the earlier
                   ' attempt failed.
                   messages.Add(Register(form, "hank02", "secret1", "HANK@example.com", "0777777777"))
                   messages.Add(Register(form, "hank03", "secret1", "hank3@example.com", "0666666666"))
                   form.Close()
               End Sub)
        Assert.Equal({"Username that you requested is not available, please try another username",
                      "A user with this e-mail already exist, if you forgot your password please recover your password from http://service-host.example/monitor/ForgotPassword.html",
                      "A user with this mobile number already exist, if you forgot your password please recover your password from http://service-host.example/monitor/ForgotPassword.html"}, messages)
    End Sub

    <Fact>
    Public Sub ChecksEachFieldBeforeRegistering()
        Dim messages As New List(Of String)
        Dim focused As String = Nothing
        Ui.Run(Sub()
                   Dim form = OpenCreateForm()
                   ' The password is blank. NotEmpty checks the boxes in tab order and focuses the
                   ' first blank one.
                   messages.Add(Register(form, "ivan01", "", "ivan@example.com", "0888888888"))
                   ' ActiveControl can be Nothing, hence the null-conditional access.
                   focused = form.ActiveControl?.Name
                   ' Each following call fixes the previous fault and adds a new one: a 3-letter
                   ' password, a 3-letter name, an e-mail without a dot after the @, and a mobile
                   ' number with a letter in it.
                   messages.Add(Register(form, "ivan01", "abc", "ivan@example.com", "0888888888"))
                   messages.Add(Register(form, "abc", "secret1", "ivan@example.com", "0888888888"))
                   messages.Add(Register(form, "ivan01", "secret1", "ivan@example", "0888888888"))
                   messages.Add(Register(form, "ivan01", "secret1", "ivan@example.com", "08888x8888"))
                   ' All fields are valid, but no zone has been chosen yet, so the time-zone check
                   ' fails.
                   messages.Add(Register(form, "ivan01", "secret1", "ivan@example.com", "0888888888"))
                   ' In Edit mode, with a zone chosen, the same values give the "not modified"
                   ' message.
                   form.OpMode = MyEnumarations.DBOperations.Edit
                   form.ComboBox1.SelectedIndex = 0
                   messages.Add(Register(form, "ivan01", "secret1", "ivan@example.com", "0888888888"))
                   form.Close()
               End Sub)
        Assert.Equal("txtAdminPassword", focused)
        Assert.Equal({"Please fill in all the fields.",
                      "Password length should be in between 6-11",
                      "Username length should be in between 6-11",
                      "Invalid E-Mail address",
                      "Invalid Mobile Number. Please enter a valid one.",
                      "Please select your time zone.",
                      "Account details were not modified"}, messages)
    End Sub

    <Fact>
    Public Sub CreateAccountClosesWhenNoServerAnswers()
        Dim message As String = Nothing, closed As Boolean
        Ui.Run(Sub()
                   ' The dead port is set before the form is shown, because showing it is what
                   ' triggers the message.
                   MdlGeneral.ServerLoc = "http://127.0.0.1:" & FreePort() & "/"
                   Dim form As New FrmCreateUserAccounts
                   message = Ui.MessageOf(Sub() form.Show())
                   Ui.WaitFor(Function() form.IsDisposed)
                   ' This is reached only after the form has disposed itself.
                   closed = True
               End Sub)
        Assert.Equal("Unable to connect to server. Please check your internet connection and try again.", message)
        Assert.True(closed)
    End Sub

End Class
