''' <summary>
''' Help > About: the product and its version, and the program's assembly information.
''' </summary>
Public Class Frm_About
    Private Sub Frm_About_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Text = Info(info_Text.关于)
        Label1.Text = MODULE_STR
        Label2.Text = IIf(InitValue(1) = 1, "Version: ", "版本: ") & MODULE_VERSION
        Label3.Text = My.Application.Info.ProductName & " " & My.Application.Info.Version.ToString()
        Button1.Text = IIf(InitValue(1) = 1, "OK", "确定")
    End Sub
End Class
