Imports lordatia

''' <summary>
''' Drives the blocked-application banner and the sliding message window on the shared UI thread,
''' recording what each shows along the way and comparing the whole list at once.
''' </summary>
Public Class AlertTests

    <Fact>
    Public Sub BannerShowsTheAlertAndFadesOutAfterItsTicks()
        Dim seen As New List(Of Object)
        Ui.Run(Sub()
                   Dim banner As New frmApplicationBlocked_info
                   banner.ShowAlert("calc has been blocked")
                   seen.AddRange({banner.Label1.Text, banner.isShown})
                   ' Waiting until cdwn passes 50 lets time run before the text changes, so the
                   ' reset that follows can be seen.
                   Ui.WaitFor(Function() banner.cdwn > 50)
                   banner.ChangeAlertMsg("calc stays blocked")
                   ' The expected value is 0L because boxed values also compare by type, so the
                   ' count must be back at zero and must be a Long.
                   seen.AddRange({banner.Label1.Text, banner.cdwn})
                   Ui.WaitFor(Function() banner.IsDisposed)
                   seen.AddRange({banner.isShown, banner.Opacity <= 0})
               End Sub)
        Assert.Equal(New Object() {"calc has been blocked", True, "calc stays blocked", 0L, False, True}, seen)
    End Sub

    <Fact>
    Public Sub MessageSlidesIntoViewAndItsXSlidesItAway()
        Dim seen As New List(Of Object)
        Ui.Run(Sub()
                   Using message As New frmMessage
                       message.QTextBox1.Text = "Please close calc"
                       message.Show()
                       ' Right after Show the window sits fully above the screen, and it then
                       ' slides down.
                       seen.Add(message.Top < -message.Height)
                       Ui.WaitFor(Function() message.Top >= 0)
                       seen.Add(message.Left = Screen.PrimaryScreen.WorkingArea.Width - message.Width - 3)
                       Ui.Raise(message.Label2, "OnClick", EventArgs.Empty)
                       seen.AddRange({message.QTextBox1.Text, message.Top + message.Height <= 0, message.Visible})
                   End Using
               End Sub)
        Assert.Equal(New Object() {True, True, "", True, True}, seen)
    End Sub

End Class
