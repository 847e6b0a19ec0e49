Public Class Form1
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' An empty selection matches no case, leaving OkOnly: a plain OK box.
        Dim s As Integer = MsgBoxStyle.OkOnly
        Select Case buttonstyle.SelectedItem
            Case "OK"
                s = s + MsgBoxStyle.OkOnly
            Case "OK Cancel"
                s = s + MsgBoxStyle.OkCancel
            Case "Cancel Retry"
                s = s + MsgBoxStyle.RetryCancel
            Case "Yes No"
                s = s + MsgBoxStyle.YesNo
        End Select
        ' Icon flags add onto the button value without overlap: "Yes No" plus "Warning" gives
        ' YesNo + Exclamation.
        Select Case icon.SelectedItem
            Case "Default Program Icon"
                s = s + MsgBoxStyle.SystemModal
            Case "Error"
                s = s + MsgBoxStyle.Critical
            Case "Warning"
                s = s + MsgBoxStyle.Exclamation
            Case "Information"
                s = s + MsgBoxStyle.Information
        End Select
        MsgBox(messagebox.Text, s, titlebox.Text)
    End Sub
End Class
