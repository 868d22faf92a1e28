Public Class frmChooseAccount

    Private Sub frmChooseAccount_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        lblUserName.Text = AccountInfo.getCurrentUserName()
        PictureBox1.Image = AccountInfo.GetCurrentUserTile()
    End Sub

    Private Sub btnLogin_Click(sender As System.Object, e As System.EventArgs) Handles btnLogin.Click
        With New FrmLogin
            .ShowDialog(Me)
        End With
    End Sub

    Private Sub btnCreateAccount_Click(sender As System.Object, e As System.EventArgs) Handles btnCreateAccount.Click
        MdlGeneral.NewAccountCreatedSuccess = False
        ' Disposed at once: under Mono a WebBrowser left for the finalizer shuts down the browser
        ' engine that a newer window's WebBrowser is using.
        Using create As New FrmCreateUserAccounts
            create.ShowDialog(Me)
        End Using
        ' A new account goes on to the login.
        If MdlGeneral.NewAccountCreatedSuccess Then
            btnLogin.PerformClick()
        End If
    End Sub
End Class
