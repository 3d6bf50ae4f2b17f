''' <summary>
''' Password dialog. OK sets OperatePower from the password typed: 1 for the engineer's
''' (OperatePW(1, 0)), 2 for technician 1 (OperatePW(0, 0)), 3 for technician 2 (OperatePW(0, 1)),
''' 0 when none matches. Cancel leaves OperatePower as it was.
''' </summary>
Public Class InPW
    Private Sub InPW_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        TextBox1.Text = ""
        TextBox1.Focus()
        Language_Translate()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = OperatePW(1, 0) Then
            OperatePower = 1
        ElseIf TextBox1.Text = OperatePW(0, 0) Then
            OperatePower = 2
        ElseIf TextBox1.Text = OperatePW(0, 1) Then
            OperatePower = 3
        Else
            OperatePower = 0
        End If
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Language_Translate()
        If InitValue(1) = 1 Then
            Text = "Permission"
            Label1.Text = "Password:"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        Else
            Text = "操作权限"
            Label1.Text = "请输入密码:"
            Button1.Text = "确定"
            Button2.Text = "取消"
        End If
    End Sub
End Class
