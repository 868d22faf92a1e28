''' <summary>
''' Slides the form down into the top-right corner of the primary screen's working area on load,
''' driven by Timer1, and slides it back out of sight when Label2 is clicked.
''' </summary>
Public Class frmMessage
    Private Sub frmMessage_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmMessage_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        With Me
            .Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width - 3
            ' Starting five pixels above its own height hides the form; a height of 100 gives Top
            ' -105, which reaches 0 after 21 ticks.
            .Top = Me.Height * -1 - 5
        End With
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If Me.Top < 0 Then
            Me.Top = Me.Top + 5
        Else
            Me.Timer1.Enabled = False
        End If
    End Sub

    Private Sub QRibbonCaption1_ItemActivated(sender As Object, e As Qios.DevSuite.Components.QCompositeEventArgs)

    End Sub

    Private Sub QButton1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click
        QTextBox1.Text = ""
        ' Runs on the UI thread, moving 15 pixels every 10 ms until the bottom edge reaches the
        ' screen top.
        Do While Me.Top + Me.Height > 0
            Me.Top = Me.Top - 15
            System.Threading.Thread.Sleep(10)
        Loop
    End Sub
End Class
