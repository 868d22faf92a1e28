' Example: keeps the application names given as arguments as the blocked list, shows the banner
' for a blocked one and an admin's message. Usage: BlockedApps NAME [NAME ...]
Module Program

    Sub Main(ByVal args As String())
        Dim blocked As String() = Nothing
        For Each name In args
            ArrayOperations.AddElement(blocked, name, True)
        Next
        ' The last one is unblocked again, as long as one is left.
        If blocked.Length > 1 Then ArrayOperations.DeleteElementAt(blocked, blocked.Length - 1)
        ArrayOperations.SaveToFile(blocked, "")
        Console.WriteLine("Blocked applications, saved and read back: " & String.Join(", ", ArrayOperations.ReadFromFile("")))

        Dim banner As New frmApplicationBlocked_info
        banner.ShowAlert(blocked(0) & " has been blocked by your administrator")
        Dim later As New Timer With {.Interval = 500}
        AddHandler later.Tick, Sub()
                                   later.Stop()
                                   banner.ChangeAlertMsg(blocked(0) & " stays blocked until your administrator allows it")
                               End Sub
        later.Start()

        Dim message As New frmMessage
        message.QTextBox1.Text = "Please close " & String.Join(", ", blocked) & " and get back to work."
        AddHandler message.Label2.Click, Sub() message.Close()
        Application.Run(message)
    End Sub

End Module
