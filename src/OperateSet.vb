''' <summary>
''' Changes the password of the level logged in through InPW (OperatePower 1 engineer, 2
''' technician 1, 3 technician 2); SaveConfig keeps it in Init.ini.
''' </summary>
Public Class OperateSet
    ''' <summary>
    ''' Both boxes are cleared each time the dialog appears, so an earlier entry is never submitted
    ''' again.
    ''' </summary>
    Private Sub OperateSet_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox1.Focus()
        Language_Translate()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' On a mismatch the dialog stays open and no password changes.
        If TextBox1.Text <> TextBox2.Text Then
            MsgBox(Info(info_Text.密码输入不一致), MsgBoxStyle.Exclamation, Info(info_Text.提示))
            Exit Sub
        End If
        ' For any OperatePower other than 1 to 3, nothing is stored, yet the dialog still closes
        ' with OK.
        Select Case OperatePower
            Case 1
                OperatePW(1, 0) = TextBox1.Text
            Case 2
                OperatePW(0, 0) = TextBox1.Text
            Case 3
                OperatePW(0, 1) = TextBox1.Text
        End Select
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Language_Translate()
        If InitValue(1) = 1 Then
            Text = "Change Password"
            Label1.Text = "New Password:"
            Label2.Text = "Confirm:"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        Else
            Text = "修改密码"
            Label1.Text = "新密码:"
            Label2.Text = "确认密码:"
            Button1.Text = "确定"
            Button2.Text = "取消"
        End If
    End Sub
End Class
