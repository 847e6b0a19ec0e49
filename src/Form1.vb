Public Class Form1
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' An empty selection matches no case, leaving 0: a plain OK box.
        Dim s As Integer = 0
        Select Case buttonstyle.SelectedItem
            Case "OK"
                s = s + 0
            Case "OK Cancel"
                s = s + 1
            Case "Cancel Retry"
                s = s + 5
            Case "Yes No"
                s = s + 4
        End Select
        ' Icon flags add onto the button value without overlap: "Yes No" plus "Warning" gives 4 +
        ' 48 = 52.
        Select Case icon.SelectedItem
            Case "Default Program Icon"
                s = s + 4096
            Case "Error"
                s = s + 16
            Case "Warning"
                s = s + 48
            Case "Information"
                s = s + 64
        End Select
        MsgBox(messagebox.Text, s, titlebox.Text)
    End Sub
End Class
