''' <summary>
''' The program's message boxes. An information message also closes by itself after the time given.
''' </summary>
Public Module Msg

    ''' <summary>
    ''' An error box that stays open until the user closes it, because 0 milliseconds leaves the
    ''' closing timer off.
    ''' </summary>
    Public Sub ShowCriticalMessage(ByVal text As String)
        Show(text, "Error", SystemIcons.Error, 0)
    End Sub

    Public Sub ShowCriticalMessage(ByVal code As String, ByVal ex As Exception)
        ShowCriticalMessage(code & " " & ex.Message)
    End Sub

    Public Sub ShowExclamationMessage(ByVal text As String)
        Show(text, "Warning", SystemIcons.Exclamation, 0)
    End Sub

    ''' <summary>
    ''' A positive time closes the box by itself after that many milliseconds; 0 or less keeps it
    ''' open until OK is pressed.
    ''' </summary>
    Public Sub ShowInfoMessage(ByVal text As String, ByVal milliseconds As Integer)
        Show(text, "Information", SystemIcons.Information, milliseconds)
    End Sub

    Private Sub Show(ByVal text As String, ByVal caption As String, ByVal icon As Icon, ByVal milliseconds As Integer)
        Using box As New Form With {.Name = "Msg", .Text = caption, .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen, .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False, .TopMost = True}
            Dim picture As New PictureBox With {.Image = icon.ToBitmap, .Location = New Point(16, 16), .Size = New Size(32, 32)}
            Dim message As New Label With {.Name = "Message", .Text = text, .Location = New Point(60, 16)}
            ' The label takes the size of the text wrapped at 360 pixels, so long text grows
            ' downwards instead of sideways.
            message.Size = TextRenderer.MeasureText(text, message.Font, New Size(360, 0), TextFormatFlags.WordBreak)
            Dim ok As New Button With {.Name = "OK", .Text = "OK", .DialogResult = DialogResult.OK}
            box.Controls.AddRange(New Control() {picture, message, ok})
            box.AcceptButton = ok
            ' The width is the label's right edge, at least 240, plus 16. The height fits the
            ' taller of the label and the icon, plus the button and 28 pixels of margin.
            box.ClientSize = New Size(Math.Max(message.Right, 240) + 16, Math.Max(message.Bottom, picture.Bottom) + ok.Height + 28)
            ok.Location = New Point(box.ClientSize.Width - ok.Width - 12, box.ClientSize.Height - ok.Height - 12)
            ' The interval is kept at 1 or more, since a timer's interval must be positive even
            ' when the timer stays off.
            Using closer As New Timer With {.Interval = Math.Max(milliseconds, 1)}
                AddHandler closer.Tick, Sub() box.Close()
                closer.Enabled = milliseconds > 0
                ' This blocks until OK or Enter is pressed, through AcceptButton, or until the
                ' enabled timer's Tick closes the box.
                box.ShowDialog()
            End Using
        End Using
    End Sub

End Module
