Public Class IntegrityCheck

    ''' <summary>
    ''' False, with a message and the focus on it, when a text box in the container is left blank;
    ''' the boxes are checked in tab order.
    ''' </summary>
    Public Shared Function NotEmpty(ByVal container As Control) As Boolean
        For Each box As TextBox In container.Controls.OfType(Of TextBox)().OrderBy(Function(b) b.TabIndex)
            If box.Text.Trim = "" Then
                Msg.ShowExclamationMessage("Please fill in all the fields.")
                box.Focus()
                Return False
            End If
        Next
        Return True
    End Function

End Class
