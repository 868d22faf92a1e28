Public Class ProgramTests

    <Fact>
    Public Sub StartsWithTheChooseAccountWindow()
        Dim userName As String = Nothing
        Dim choices As String() = Nothing
        Ui.Run(Sub()
                   Dim findMain As EventHandler = Sub()
                                                      Dim main = Application.OpenForms.OfType(Of lordatia.frmChooseAccount)().FirstOrDefault()
                                                      If main Is Nothing OrElse userName IsNot Nothing Then Return
                                                      userName = main.lblUserName.Text
                                                      choices = {main.btnLogin.Text, main.btnCreateAccount.Text}
                                                      main.Close()
                                                  End Sub
                   AddHandler Application.Idle, findMain
                   Dim program As New lordatia.My.MyApplication()
                   program.Run(New String() {})
                   RemoveHandler Application.Idle, findMain
               End Sub)
        Assert.Equal(Environment.UserName, userName)
        Assert.Equal({"Log in", "Create account"}, choices)
    End Sub

End Class
