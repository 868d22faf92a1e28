Public Class ProgramTests

    <Fact>
    Public Sub StartsWithTheChooseAccountWindow()
        Dim userName As String = Nothing
        Dim choices As String() = Nothing
        Ui.Run(Sub()
                   AddHandler Application.Idle, Sub()
                                                    Dim main = Application.OpenForms.OfType(Of lordatia.frmChooseAccount)().FirstOrDefault()
                                                    If main Is Nothing OrElse userName IsNot Nothing Then Return
                                                    userName = main.lblUserName.Text
                                                    choices = {main.btnLogin.Text, main.btnCreateAccount.Text}
                                                    main.Close()
                                                End Sub
                   Dim program As New lordatia.My.MyApplication()
                   program.Run(New String() {})
               End Sub)
        Assert.Equal(Environment.UserName, userName)
        Assert.Equal({"Log in", "Create account"}, choices)
    End Sub

End Class
