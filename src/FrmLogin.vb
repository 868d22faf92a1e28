''' <summary>
''' Signs a user in against a remote authentication script without freezing the form. The button
''' click copies the typed credentials into shared fields, shows the connecting panel and starts the
''' background worker. DoWork posts the credentials and turns the reply into a progress report: code
''' 1 with the user id, or code 0 with a message. ProgressChanged acts on that report on the UI
''' thread, and RunWorkerCompleted restores the button and panel afterwards.
''' </summary>
Public Class FrmLogin
    ''' <summary>
    ''' These are set on the UI thread before the worker starts, so DoWork reads them rather than
    ''' the text boxes.
    ''' </summary>
    Dim Username, pwd As String
    Private Fname As String = "Scroll.txt"
    Private Function GenerateId() As String
        Dim lL As Long = 1
        Dim gG As Guid = Guid.NewGuid()
        For Each b As Byte In gG.ToByteArray()
            lL *= b + 1
        Next
        ' Return a unique String.
        Return [String].Format("{0:x}", lL - DateTime.Now.Ticks)
    End Function
    Private Sub QButton1_Click(sender As System.Object, e As System.EventArgs) Handles QButton1.Click
        Username = txtAdminUserName.Text
        pwd = txtAdminPassword.Text
        pnlConnect.Visible = True
        BackgroundWorker1.RunWorkerAsync()
        ' Disabling the button prevents a second RunWorkerAsync while the worker is busy, which
        ' would throw; RunWorkerCompleted enables it again.
        QButton1.Enabled = False
    End Sub
    Public Sub New()

        Try

            InitializeComponent()
            If My.Settings.IsTrailVersion = True Then
                MyAppState = MyAppStates.EvaluationMode
            Else
                MyAppState = MyAppStates.FullVersion
            End If
        Catch ex As Exception
            Msg.ShowCriticalMessage("Login-324523" & ex.Message)
        End Try
    End Sub

    Private Sub FrmLogin_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
        txtAdminUserName.Focus()
    End Sub

    Private Sub FrmLogin_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' The timer switches itself off, so focus moves to the user name box on the first tick
        ' only.
        Timer1.Enabled = False
        txtAdminUserName.Focus()
    End Sub

    Private Sub FrmLogin_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

        Catch ex As Exception
            End
        End Try

    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim reqparm As New Specialized.NameValueCollection
            reqparm.Add("UN", Username)
            reqparm.Add("PWD", pwd)
            Dim response As String = GetAResponse(ServerLoc + "client\authenticate.php", reqparm)
            ' Any reply containing "uid" counts as success, and the rest of the reply is kept as
            ' the id, so "uid42" stores "42". Exact replies "no" and "ai" get their own messages.
            ' Any other reply, including an empty one, is reported as a connection problem.
            If response.Contains("uid") Then
                My.Settings.uid = response.Replace("uid", "")
                My.Settings.UN = Username
                My.Settings.PW = pwd
                My.Settings.Save()
                BackgroundWorker1.ReportProgress(1, My.Settings.uid)

            ElseIf response = "no" Then
                BackgroundWorker1.ReportProgress(0, "Invalid user name or password")
            ElseIf response = "ai" Then
                BackgroundWorker1.ReportProgress(0, "Please activate your account to create machines. Go to your inbox to get activation e-mail.")
            Else
                BackgroundWorker1.ReportProgress(0, "Unable to connect to Internet, please check your Internet connection.")
            End If
        Catch ex As Exception
            ' The exception is caught here, so the worker still ends normally and
            ' RunWorkerCompleted resets the form.
            BackgroundWorker1.ReportProgress(0, ex.Message)
            Msg.ShowCriticalMessage("Login-2343" & ex.Message)

        End Try

    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' Code 1 carries the user id from DoWork, and code 0 carries a message text; no other
        ' codes are reported.
        If e.ProgressPercentage = 1 Then
            Me.Hide()
            With New frmCreateMachine
                .uid = e.UserState
                .Label1.Text = "User : " & txtAdminUserName.Text
                .ShowDialog()
            End With
        ElseIf e.ProgressPercentage = 0 Then
            Msg.ShowExclamationMessage(e.UserState)
        End If
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' This runs once DoWork ends on any path, so the form is ready for another attempt.
        QButton1.Enabled = True
        pnlConnect.Visible = False
    End Sub
End Class
