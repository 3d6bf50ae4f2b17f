<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Module
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MyControl1 = New HMP300.MyControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.MyControl2 = New HMP300.MyControl()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MyControl1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.MyControl2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Size = New System.Drawing.Size(740, 150)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "模块设置"
        Me.GroupBox1.Name = "GroupBox1"
        '
        'MyControl1
        '
        Me.MyControl1.CName = "模块地址"
        Me.MyControl1.CNTScale = CType(1, Long)
        Me.MyControl1.CNumIncrement = 1
        Me.MyControl1.CNumMax = 254
        Me.MyControl1.CNumMin = 1
        Me.MyControl1.CNumPoint = 0
        Me.MyControl1.CRange = "(1-254)"
        Me.MyControl1.CTrackValue = CType(1, Long)
        Me.MyControl1.CUnit = ""
        Me.MyControl1.CViewStyle = HMP300.MyControl.CVType.正常显示
        Me.MyControl1.Location = New System.Drawing.Point(6, 20)
        Me.MyControl1.Size = New System.Drawing.Size(715, 30)
        Me.MyControl1.TabIndex = 0
        Me.MyControl1.Name = "MyControl1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 58)
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.Text = "CAN通信波特率"
        Me.Label1.Name = "Label1"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(137, 55)
        Me.ComboBox1.Size = New System.Drawing.Size(120, 20)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Name = "ComboBox1"
        '
        'MyControl2
        '
        Me.MyControl2.CName = "密码设置"
        Me.MyControl2.CNTScale = CType(1, Long)
        Me.MyControl2.CNumIncrement = 1
        Me.MyControl2.CNumMax = 65535
        Me.MyControl2.CNumMin = 0
        Me.MyControl2.CNumPoint = 0
        Me.MyControl2.CRange = "(0-65535)"
        Me.MyControl2.CTrackValue = CType(0, Long)
        Me.MyControl2.CUnit = ""
        Me.MyControl2.CViewStyle = HMP300.MyControl.CVType.正常显示
        Me.MyControl2.Location = New System.Drawing.Point(6, 82)
        Me.MyControl2.Size = New System.Drawing.Size(715, 30)
        Me.MyControl2.TabIndex = 0
        Me.MyControl2.Name = "MyControl2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 121)
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.Text = "语言选择"
        Me.Label2.Name = "Label2"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(137, 118)
        Me.ComboBox2.Size = New System.Drawing.Size(120, 20)
        Me.ComboBox2.TabIndex = 3
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Frm_Module
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(760, 400)
        Me.Text = "模块设置"
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_Module"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MyControl1 As HMP300.MyControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents MyControl2 As HMP300.MyControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
End Class
