' Shows a topmost banner alert that fades in, stays for a fixed number of timer ticks, then fades
' out and disposes itself. ShowAlert starts Timer2, which raises opacity and counts ticks in cdwn
' until CloseApp runs. ChangeAlertMsg swaps the text and restarts that count.
Imports System.Threading

Public Class frmApplicationBlocked_info
    Public cdwn As Long
    Public isShown As Boolean
    Private Sub frmApplicationBlocked_info_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 runs once, disabling itself before stretching the form across the primary screen
        ' and centring it vertically and the label horizontally.
        Timer1.Enabled = False
        Width = Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Left = 0
        Top = CInt(Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height / 2 - Me.Height / 2)
        Label1.Left = CInt(Me.Width / 2 - Label1.Width / 2)
    End Sub
    Public Sub CloseApp()
        While True
            ' From opacity 1 this is ten 0.1 steps with 10 ms sleeps, about 100 ms, blocking the
            ' calling thread.
            If Me.Opacity > 0 Then
                Me.Opacity = Me.Opacity - 0.1
            Else
                isShown = False
                Me.Close()
                Me.Dispose()
                Exit Sub
            End If
            Thread.Sleep(10)
        End While
    End Sub
    Public Sub ChangeAlertMsg(ByVal strMsg As String)
        Try
            Label1.Text = strMsg
            Timer2.Enabled = True
            ' Resetting cdwn gives the new message a full 100-tick display window.
            cdwn = 0
        Catch ex As Exception

        End Try
    End Sub
    Public Sub ShowAlert(ByVal strMsg As String)
        Try
            isShown = True
            Label1.Text = strMsg
            cdwn = 0
            Me.TopLevel = True
            Me.TopMost = True
            Me.Show()
            Me.BringToFront()
            Timer2.Enabled = True
            ' Starting at 0 lets Timer2 fade the form in over ten ticks.
            Me.Opacity = 0

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If Me.Opacity < 1 Then
            Me.Opacity = Me.Opacity + 0.1
        End If
        ' After 100 ticks the timer stops before CloseApp runs, so closing is not re-entered.
        If cdwn = 100 Then
            Timer2.Enabled = False
            Timer2.Stop()
            CloseApp()
        End If
        cdwn = cdwn + 1

    End Sub
End Class
