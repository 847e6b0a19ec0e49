Public Class Form1
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' An empty selection matches no case, leaving OkOnly: a plain OK box.
        Dim style As Integer = MsgBoxStyle.OkOnly
        Select Case buttonstyle.SelectedItem
            Case "OK"
                style = style + MsgBoxStyle.OkOnly
            Case "OK Cancel"
                style = style + MsgBoxStyle.OkCancel
            Case "Cancel Retry"
                style = style + MsgBoxStyle.RetryCancel
            Case "Yes No"
                style = style + MsgBoxStyle.YesNo
        End Select
        ' Icon flags add onto the button value without overlap: "Yes No" plus "Warning" gives
        ' YesNo + Exclamation.
        Select Case icon.SelectedItem
            Case "Default Program Icon"
                style = style + MsgBoxStyle.SystemModal
            Case "Error"
                style = style + MsgBoxStyle.Critical
            Case "Warning"
                style = style + MsgBoxStyle.Exclamation
            Case "Information"
                style = style + MsgBoxStyle.Information
        End Select
        MsgBox(messagebox.Text, style, titlebox.Text)
    End Sub
End Class
