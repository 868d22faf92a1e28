Public Class frmPlans

    ''' <summary>
    ''' Shows the plans and returns the chosen one's name, or "" when the window is closed without one.
    ''' </summary>
    Public Function Choose() As String
        If ShowDialog() = DialogResult.OK AndAlso ListBox1.SelectedItem IsNot Nothing Then
            Return ListBox1.SelectedItem.ToString
        End If
        Return ""
    End Function
End Class
