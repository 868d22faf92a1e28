''' <summary>
''' Starts the real application and checks that its first visible window is the choose-account form,
''' showing the current user's name and both account buttons.
''' </summary>
Public Class ProgramTests

    <Fact>
    Public Sub StartsWithTheChooseAccountWindow()
        Dim userName As String = Nothing
        Dim choices As String() = Nothing
        Ui.Run(Sub()
                   ' The timer ticks inside the application's own message loop, the only place the
                   ' form can be read while program.Run blocks this thread.
                   Using watch As New Windows.Forms.Timer With {.Interval = 50}
                       AddHandler watch.Tick, Sub()
                                                  Dim main = Application.OpenForms.OfType(Of lordatia.frmChooseAccount)().FirstOrDefault(Function(f) f.Visible)
                                                  If main Is Nothing Then Return
                                                  watch.Stop()
                                                  userName = main.lblUserName.Text
                                                  choices = {main.btnLogin.Text, main.btnCreateAccount.Text}
                                                  ' The test relies on this close to let program.Run
                                                  ' return.
                                                  main.Close()
                                              End Sub
                       watch.Start()
                       Dim program As New lordatia.My.MyApplication()
                       program.Run(New String() {})
                   End Using
               End Sub)
        Assert.Equal(Environment.UserName, userName)
        Assert.Equal({"Log in", "Create account"}, choices)
    End Sub

End Class
