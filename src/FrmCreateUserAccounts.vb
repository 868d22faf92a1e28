Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices
Imports System.ComponentModel


''' <summary>
''' Registration form for a new user account. Load starts a background download of the time-zone
''' list and opens a web page whose script can pick a zone through ScriptManager. The create button
''' validates the fields, copies them into the string fields below and starts BackgroundWorker2.
''' That worker checks the server for duplicates, registers the account and reports back through
''' progress codes 0, 1 and 2.
''' </summary>
Public Class FrmCreateUserAccounts
    Public OpMode As MyEnumarations.DBOperations = MyEnumarations.DBOperations.Add
    ''' <summary>
    ''' Filled by BackgroundWorker1 by splitting the server reply on "|". It is read only when
    ''' gottimeZone is True.
    ''' </summary>
    Dim timeZones() As String
    ''' <summary>
    ''' Set by ScriptManager.setTimeZone from page script. If it matches a loaded list item, the
    ''' combo box is selected and locked.
    ''' </summary>
    Public myTimezone As String
    Dim gottimeZone As Boolean
    ''' <summary>
    ''' A snapshot of the inputs, taken on the UI thread before BackgroundWorker2 starts, so the
    ''' worker never reads the controls.
    ''' </summary>
    Dim User_name, password, mob, timezone, email As String

    Public Function EmailAddressCheck(ByVal emailAddress As String) As Boolean

        Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
        Dim emailAddressMatch As Match = Regex.Match(emailAddress, pattern)
        If emailAddressMatch.Success Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Checks run in a fixed order. The first failure shows a message, focuses its field and exits,
    ''' so only one problem is reported per click.
    ''' </summary>
    Private Sub QButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QButton1.Click

        Try
            If IntegrityCheck.NotEmpty(QPanel2) = True Then
                If txtAdminPassword.Text.Trim.Length < 6 Or txtAdminPassword.Text.Trim.Length > 11 Then
                    Msg.ShowExclamationMessage("Password length should be in between 6-11")
                    txtAdminPassword.Focus()
                    Exit Sub
                ElseIf txtAdminUserName.Text.Trim.Length < 5 Or txtAdminUserName.Text.Trim.Length > 11 Then
                    Msg.ShowExclamationMessage("Username length should be in between 6-11")
                    txtAdminUserName.Focus()
                    Exit Sub
                End If
                If OpMode = MyEnumarations.DBOperations.Add Then

                End If
                ' The e-mail is checked untrimmed here, so a trailing space fails the pattern's
                ' end anchor.
                If Not EmailAddressCheck(txtEmail.Text) Then
                    Msg.ShowExclamationMessage("Invalid E-Mail address")
                    txtEmail.Focus()
                    Exit Sub
                End If
                ' The mobile number must be numeric and 9 to 12 characters long after trimming.
                If Not IsNumeric(txtMobile.Text.Trim) Or txtMobile.Text.Trim.Length < 9 Or txtMobile.Text.Trim.Length > 12 Then
                    Msg.ShowInfoMessage("Invalid Mobile Number. Please enter a valid one.", 2000)
                    txtMobile.Focus()
                    Exit Sub
                End If
                If ComboBox1.SelectedIndex < 0 Then
                    Msg.ShowInfoMessage("Please select your time zone.", 2000)
                    ComboBox1.Focus()
                    Exit Sub
                End If
                ' Only Add mode starts a registration. Edit mode falls through to the "not
                ' modified" message at the end.
                If OpMode = MyEnumarations.DBOperations.Edit Then

                Else
                    Me.pnlConnect.Visible = True
                    Me.QMarkupLabel9.Text = "Connecting..."
                    User_name = Me.txtAdminUserName.Text
                    password = Me.txtAdminPassword.Text
                    email = Me.txtEmail.Text.Trim
                    mob = Me.txtMobile.Text.Trim
                    ' Not Nothing here, because the SelectedIndex check above already returned
                    ' when nothing is chosen.
                    timezone = Me.ComboBox1.SelectedItem.ToString
                    ' The button is disabled right after starting, so a second click cannot
                    ' restart the busy worker. BackgroundWorker2_RunWorkerCompleted enables it
                    ' again.
                    Me.BackgroundWorker2.RunWorkerAsync()
                    QButton1.Enabled = False
                End If

                ' In Add mode the outcome arrives later through BackgroundWorker2_ProgressChanged,
                ' not here.
                If OpMode = MyEnumarations.DBOperations.Add Then
                Else
                    Msg.ShowExclamationMessage("Account details were not modified")
                End If
            End If

        Catch ex As Exception
            ' On any error, the message is shown twice, once as a message box and once through
            ' Msg. Then RegistryOperator.SetValue is called with "TMS", True and "NewInstall".
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Msg.ShowCriticalMessage("acc-67654-" & ex.Message)
            RegistryOperator.SetValue("TMS", True, "NewInstall")
        End Try


    End Sub

    ''' <summary>
    ''' Activated fires every time the form regains focus, so in Edit mode the username and e-mail
    ''' are refilled from settings each time.
    ''' </summary>
    Private Sub FrmCreateUserAccounts_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If OpMode = MyEnumarations.DBOperations.Edit Then
            Me.Text = "Change Password"
            Me.QButton1.Text = "Change"
            Me.txtAdminUserName.Text = My.Settings.UN
            Me.txtEmail.Text = My.Settings.email
            Me.txtAdminPassword.Focus()
        Else
            Me.txtAdminUserName.Focus()
        End If
    End Sub

    Private Sub FrmCreateUserAccounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The scripting object is attached before Navigate, so the page's script can reach
        ' setTimeZone through window.external once it loads.
        WebBrowser1.ObjectForScripting = New ScriptManager(Me)
        Me.WebBrowser1.Navigate(MdlGeneral.ServerLoc + "client/user_time_zone.html")
        ' If the list download fails, its completion handler closes the form.
        Me.BackgroundWorker1.RunWorkerAsync()
        If OpMode = MyEnumarations.DBOperations.Edit Then
        End If
    End Sub

    Private Sub QPanel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QPanel2.Click

    End Sub
    ''' <summary>
    ''' Only letters, digits, whitespace and control keys such as Backspace are let through when
    ''' typed.
    ''' </summary>
    Private Sub txtAdminUserName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdminUserName.KeyPress
        If (Not (Char.IsLetterOrDigit(e.KeyChar) Or Char.IsWhiteSpace(e.KeyChar) Or Char.IsControl(e.KeyChar))) Then
            e.Handled = True
        End If
    End Sub


    Private Sub txtAdminPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdminPassword.KeyPress
        If (Not (Char.IsLetterOrDigit(e.KeyChar) Or Char.IsWhiteSpace(e.KeyChar) Or Char.IsControl(e.KeyChar))) Then
            e.Handled = True
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim client As New System.Net.WebClient()
            ' An empty reply leaves gottimeZone False, and so does any exception swallowed below.
            Dim res As String = client.DownloadString(MdlGeneral.ServerLoc + "\client\getTimezones.php")
            If res = "" Then
                Exit Sub
            End If
            ' A trailing "|" yields an empty piece. For example, "A|B|" gives "A", "B" and "", and
            ' the empty piece is skipped when the combo box is filled.
            timeZones = res.Split("|")
            gottimeZone = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This runs on the UI thread, so it can touch the controls that the DoWork handler could not.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            pnlConnect.Visible = False

            If gottimeZone = True Then
                ComboBox1.Items.Clear()
                For Each var In timeZones

                    If Not var.Trim = "" Then ComboBox1.Items.Add(var)


                Next
                ' The page script may have supplied the zone before the list arrived. If that name
                ' is not in Items, SelectedIndex stays -1 and the combo box stays enabled for a
                ' manual choice.
                If Not myTimezone = "" Then
                    ComboBox1.SelectedItem = myTimezone
                    If ComboBox1.SelectedIndex >= 0 Then
                        ComboBox1.Enabled = False
                    End If
                End If

            Else
                Msg.ShowExclamationMessage("Unable to connect to server. Please check your internet connection and try again.")

                Me.Close()

            End If
        Catch ex As Exception
            Msg.ShowCriticalMessage("gds78-34" & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' The text returned by frmPlans.Choose is shown as-is in lblPaln.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim myPlan As New frmPlans
        lblPaln.Text = myPlan.Choose
    End Sub

    ''' <summary>
    ''' Runs three uniqueness checks in order: username, e-mail, then mobile. The first taken value
    ''' stops the run with progress code 0; only then is the registration posted.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Try
            Dim rando As New System.Security.Cryptography.RNGCryptoServiceProvider
            Dim randomBytes(3) As Byte
            rando.GetBytes(randomBytes)
            ' Four random bytes form a UInt32. Mod 98999 gives 0 to 98998, and adding 1000 gives
            ' 1000 to 99998. For example, 100000 mod 98999 is 1001, so the code is 2001.
            Dim code As Int64 = 1000 + (BitConverter.ToUInt32(randomBytes, 0) Mod 98999UI), result As String = "0"
            Dim nvc As New Collections.Specialized.NameValueCollection
            nvc.Add("value", User_name.Trim.ToUpper)
            nvc.Add("field", "username")
            result = MdlGeneral.GetAResponse(MdlGeneral.ServerLoc + "client\readValue.php", nvc)
            ' Values are uppercased before querying. Any reply other than "no", including an error
            ' page, counts as already taken.
            If Not result.Trim = "no" Then
                Me.BackgroundWorker2.ReportProgress(0, "Username that you requested is not available, please try another username")

                Exit Sub
            End If
            nvc = New Collections.Specialized.NameValueCollection
            nvc.Add("value", email.Trim.ToUpper)
            nvc.Add("field", "email")
            result = MdlGeneral.GetAResponse(MdlGeneral.ServerLoc + "client\readValue.php", nvc)
            If Not result.Trim = "no" Then
                Me.BackgroundWorker2.ReportProgress(0, "A user with this e-mail already exist, if you forgot your password please recover your password from http://service-host.example/monitor/ForgotPassword.html")

                Exit Sub
            End If
            nvc = New Collections.Specialized.NameValueCollection
            nvc.Add("value", mob.Trim.ToUpper)
            nvc.Add("field", "mob")
            result = MdlGeneral.GetAResponse(MdlGeneral.ServerLoc + "client\readValue.php", nvc)
            If Not result.Trim = "no" Then
                Me.BackgroundWorker2.ReportProgress(0, "A user with this mobile number already exist, if you forgot your password please recover your password from http://service-host.example/monitor/ForgotPassword.html")

                Exit Sub
            End If
            ' Progress code 1 only switches the status text to "Registering...".
            Me.BackgroundWorker2.ReportProgress(1)
            nvc = New Collections.Specialized.NameValueCollection
            nvc.Add("mob", mob)
            nvc.Add("time_zone", timezone)
            nvc.Add("TO", email)
            nvc.Add("UN", User_name)
            nvc.Add("PWD", password)
            nvc.Add("CODE", CStr(code))
            Dim res = MdlGeneral.GetAResponse(MdlGeneral.ServerLoc + "client\register.php", nvc)
            ' A numeric reply is taken as the new user id. The id and the credentials are saved to
            ' settings, appID is cleared, and NewAccountCreatedSuccess is set.
            If IsNumeric(res.Trim) Then
                My.Settings.PW = password
                My.Settings.UN = User_name
                My.Settings.uid = res
                My.Settings.appID = ""
                My.Settings.Save()
                MdlGeneral.NewAccountCreatedSuccess = True
                Me.BackgroundWorker2.ReportProgress(2, "Congratulations!!! User Account Created Successfully. Follow the link on activation e-mail to activate your account. Then log in to your account and add this machine.")

            Else
                Me.BackgroundWorker2.ReportProgress(0, "Unable to connect to remote server" & vbCrLf & "Please ensure that you are connected to the Internet")
            End If

        Catch ex As Exception
            Me.BackgroundWorker2.ReportProgress(0, ex.Message)
            Msg.ShowCriticalMessage("232,4 :" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' ComVisible is needed for an instance to serve as the WebBrowser's ObjectForScripting.
    ''' </summary>
    <ComVisible(True)> _
    Public Class ScriptManager
        Private _form As Form
        Public Sub New(ByVal form As Form)
            _form = form
        End Sub
        ''' <summary>
        ''' Called by the page script with the detected zone. The name is also kept in myTimezone so
        ''' it can be applied again once the list finishes loading.
        ''' </summary>
        Public Sub setTimeZone(ByVal obj As Object)
            CType(_form, FrmCreateUserAccounts).ComboBox1.SelectedItem = obj.ToString.Trim
            CType(_form, FrmCreateUserAccounts).myTimezone = obj.ToString.Trim
        End Sub

    End Class
    ''' <summary>
    ''' Runs on the UI thread. Code 0 shows the message and leaves the form open for correction, 1
    ''' updates the status, and 2 shows success and closes the form.
    ''' </summary>
    Private Sub BackgroundWorker2_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker2.ProgressChanged
        If e.ProgressPercentage = 1 Then
            QMarkupLabel9.Text = "Registering..."
        ElseIf e.ProgressPercentage = 2 Then
            Msg.ShowInfoMessage(CStr(e.UserState), 2000)
            Me.Close()
        ElseIf e.ProgressPercentage = 0 Then
            Msg.ShowExclamationMessage(CStr(e.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Runs after every outcome, including an early exit or an error, so the panel is hidden and
    ''' the inputs and button work again.
    ''' </summary>
    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        pnlConnect.Visible = False
        QPanel2.Enabled = True
        QButton1.Enabled = True
    End Sub

    Private Sub FrmCreateUserAccounts_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub
End Class
