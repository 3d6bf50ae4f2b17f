<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Volt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Volt))
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel104 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.MyControl108 = New HMP300.MyControl()
        Me.MyControl107 = New HMP300.MyControl()
        Me.CheckBox104 = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel103 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.MyControl106 = New HMP300.MyControl()
        Me.MyControl105 = New HMP300.MyControl()
        Me.CheckBox103 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel102 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.MyControl104 = New HMP300.MyControl()
        Me.MyControl103 = New HMP300.MyControl()
        Me.CheckBox102 = New System.Windows.Forms.CheckBox()
        Me.Pnl_Grop_1 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.MyControl102 = New HMP300.MyControl()
        Me.MyControl101 = New HMP300.MyControl()
        Me.CheckBox101 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.MyControl2 = New HMP300.MyControl()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.MyControl1 = New HMP300.MyControl()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.MyControl4 = New HMP300.MyControl()
        Me.MyControl3 = New HMP300.MyControl()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.Pnl_Grop_1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel8
        '
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Controls.Add(Me.Panel4)
        Me.Panel8.Controls.Add(Me.Panel6)
        Me.Panel8.Controls.Add(Me.Panel2)
        Me.Panel8.Controls.Add(Me.Pnl_Grop_1)
        Me.Panel8.Controls.Add(Me.Panel1)
        Me.Panel8.Name = "Panel8"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.GroupBox3)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel104)
        Me.GroupBox3.Controls.Add(Me.CheckBox104)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Panel104
        '
        Me.Panel104.Controls.Add(Me.Label3)
        Me.Panel104.Controls.Add(Me.ComboBox3)
        Me.Panel104.Controls.Add(Me.MyControl108)
        Me.Panel104.Controls.Add(Me.MyControl107)
        resources.ApplyResources(Me.Panel104, "Panel104")
        Me.Panel104.Name = "Panel104"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Name = "ComboBox3"
        '
        'MyControl108
        '
        Me.MyControl108.CName = "延时值"
        Me.MyControl108.CNTScale = CType(1, Long)
        Me.MyControl108.CNumIncrement = 1.0R
        Me.MyControl108.CNumMax = 3600.0R
        Me.MyControl108.CNumMin = 0.0R
        Me.MyControl108.CNumPoint = 0.0R
        Me.MyControl108.CNumRightMove = CType(0, Long)
        Me.MyControl108.CRange = "(0-3600)s"
        Me.MyControl108.CRangeRightMove = CType(5, Long)
        Me.MyControl108.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl108.CTrackValue = CType(0, Long)
        Me.MyControl108.CTrackValue_init = 0.0R
        Me.MyControl108.CUnit = "s"
        Me.MyControl108.CUnit_init = "V"
        Me.MyControl108.CViewStyle = HMP300.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl108, "MyControl108")
        Me.MyControl108.Name = "MyControl108"
        '
        'MyControl107
        '
        Me.MyControl107.CName = "阈值"
        Me.MyControl107.CNTScale = CType(1, Long)
        Me.MyControl107.CNumIncrement = 1.0R
        Me.MyControl107.CNumMax = 200.0R
        Me.MyControl107.CNumMin = 0.0R
        Me.MyControl107.CNumPoint = 0.0R
        Me.MyControl107.CNumRightMove = CType(0, Long)
        Me.MyControl107.CRange = "(0-200)%"
        Me.MyControl107.CRangeRightMove = CType(5, Long)
        Me.MyControl107.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl107.CTrackValue = CType(0, Long)
        Me.MyControl107.CTrackValue_init = 0.0R
        Me.MyControl107.CUnit = "%"
        Me.MyControl107.CUnit_init = "V"
        Me.MyControl107.CViewStyle = HMP300.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl107, "MyControl107")
        Me.MyControl107.Name = "MyControl107"
        '
        'CheckBox104
        '
        resources.ApplyResources(Me.CheckBox104, "CheckBox104")
        Me.CheckBox104.Checked = True
        Me.CheckBox104.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox104.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox104.Name = "CheckBox104"
        Me.CheckBox104.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.GroupBox4)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel103)
        Me.GroupBox4.Controls.Add(Me.CheckBox103)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Panel103
        '
        Me.Panel103.Controls.Add(Me.Label4)
        Me.Panel103.Controls.Add(Me.ComboBox4)
        Me.Panel103.Controls.Add(Me.MyControl106)
        Me.Panel103.Controls.Add(Me.MyControl105)
        resources.ApplyResources(Me.Panel103, "Panel103")
        Me.Panel103.Name = "Panel103"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Name = "ComboBox4"
        '
        'MyControl106
        '
        Me.MyControl106.CName = "延时值"
        Me.MyControl106.CNTScale = CType(1, Long)
        Me.MyControl106.CNumIncrement = 1.0R
        Me.MyControl106.CNumMax = 3600.0R
        Me.MyControl106.CNumMin = 0.0R
        Me.MyControl106.CNumPoint = 0.0R
        Me.MyControl106.CNumRightMove = CType(0, Long)
        Me.MyControl106.CRange = "(0-3600)s"
        Me.MyControl106.CRangeRightMove = CType(5, Long)
        Me.MyControl106.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl106.CTrackValue = CType(0, Long)
        Me.MyControl106.CTrackValue_init = 0.0R
        Me.MyControl106.CUnit = "s"
        Me.MyControl106.CUnit_init = "V"
        Me.MyControl106.CViewStyle = HMP300.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl106, "MyControl106")
        Me.MyControl106.Name = "MyControl106"
        '
        'MyControl105
        '
        Me.MyControl105.CName = "阈值"
        Me.MyControl105.CNTScale = CType(1, Long)
        Me.MyControl105.CNumIncrement = 1.0R
        Me.MyControl105.CNumMax = 200.0R
        Me.MyControl105.CNumMin = 0.0R
        Me.MyControl105.CNumPoint = 0.0R
        Me.MyControl105.CNumRightMove = CType(0, Long)
        Me.MyControl105.CRange = "(0-200)%"
        Me.MyControl105.CRangeRightMove = CType(5, Long)
        Me.MyControl105.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl105.CTrackValue = CType(0, Long)
        Me.MyControl105.CTrackValue_init = 0.0R
        Me.MyControl105.CUnit = "%"
        Me.MyControl105.CUnit_init = "V"
        Me.MyControl105.CViewStyle = HMP300.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl105, "MyControl105")
        Me.MyControl105.Name = "MyControl105"
        '
        'CheckBox103
        '
        resources.ApplyResources(Me.CheckBox103, "CheckBox103")
        Me.CheckBox103.Checked = True
        Me.CheckBox103.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox103.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox103.Name = "CheckBox103"
        Me.CheckBox103.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox2)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel102)
        Me.GroupBox2.Controls.Add(Me.CheckBox102)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel102
        '
        Me.Panel102.Controls.Add(Me.Label2)
        Me.Panel102.Controls.Add(Me.ComboBox2)
        Me.Panel102.Controls.Add(Me.MyControl104)
        Me.Panel102.Controls.Add(Me.MyControl103)
        resources.ApplyResources(Me.Panel102, "Panel102")
        Me.Panel102.Name = "Panel102"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        '
        'MyControl104
        '
        Me.MyControl104.CName = "延时值"
        Me.MyControl104.CNTScale = CType(1, Long)
        Me.MyControl104.CNumIncrement = 1.0R
        Me.MyControl104.CNumMax = 3600.0R
        Me.MyControl104.CNumMin = 0.0R
        Me.MyControl104.CNumPoint = 0.0R
        Me.MyControl104.CNumRightMove = CType(0, Long)
        Me.MyControl104.CRange = "(0-3600)s"
        Me.MyControl104.CRangeRightMove = CType(5, Long)
        Me.MyControl104.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl104.CTrackValue = CType(0, Long)
        Me.MyControl104.CTrackValue_init = 0.0R
        Me.MyControl104.CUnit = "s"
        Me.MyControl104.CUnit_init = "V"
        Me.MyControl104.CViewStyle = HMP300.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl104, "MyControl104")
        Me.MyControl104.Name = "MyControl104"
        '
        'MyControl103
        '
        Me.MyControl103.CName = "阈值"
        Me.MyControl103.CNTScale = CType(1, Long)
        Me.MyControl103.CNumIncrement = 1.0R
        Me.MyControl103.CNumMax = 200.0R
        Me.MyControl103.CNumMin = 0.0R
        Me.MyControl103.CNumPoint = 0.0R
        Me.MyControl103.CNumRightMove = CType(0, Long)
        Me.MyControl103.CRange = "(0-200)%"
        Me.MyControl103.CRangeRightMove = CType(5, Long)
        Me.MyControl103.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl103.CTrackValue = CType(0, Long)
        Me.MyControl103.CTrackValue_init = 0.0R
        Me.MyControl103.CUnit = "%"
        Me.MyControl103.CUnit_init = "V"
        Me.MyControl103.CViewStyle = HMP300.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl103, "MyControl103")
        Me.MyControl103.Name = "MyControl103"
        '
        'CheckBox102
        '
        resources.ApplyResources(Me.CheckBox102, "CheckBox102")
        Me.CheckBox102.Checked = True
        Me.CheckBox102.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox102.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.UseVisualStyleBackColor = True
        '
        'Pnl_Grop_1
        '
        Me.Pnl_Grop_1.Controls.Add(Me.GroupBox5)
        resources.ApplyResources(Me.Pnl_Grop_1, "Pnl_Grop_1")
        Me.Pnl_Grop_1.Name = "Pnl_Grop_1"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel101)
        Me.GroupBox5.Controls.Add(Me.CheckBox101)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Panel101
        '
        Me.Panel101.Controls.Add(Me.Label5)
        Me.Panel101.Controls.Add(Me.ComboBox5)
        Me.Panel101.Controls.Add(Me.MyControl102)
        Me.Panel101.Controls.Add(Me.MyControl101)
        resources.ApplyResources(Me.Panel101, "Panel101")
        Me.Panel101.Name = "Panel101"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Name = "ComboBox5"
        '
        'MyControl102
        '
        Me.MyControl102.CName = "延时值"
        Me.MyControl102.CNTScale = CType(1, Long)
        Me.MyControl102.CNumIncrement = 1.0R
        Me.MyControl102.CNumMax = 3600.0R
        Me.MyControl102.CNumMin = 0.0R
        Me.MyControl102.CNumPoint = 0.0R
        Me.MyControl102.CNumRightMove = CType(0, Long)
        Me.MyControl102.CRange = "(0-3600)s"
        Me.MyControl102.CRangeRightMove = CType(5, Long)
        Me.MyControl102.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl102.CTrackValue = CType(0, Long)
        Me.MyControl102.CTrackValue_init = 0.0R
        Me.MyControl102.CUnit = "s"
        Me.MyControl102.CUnit_init = "V"
        Me.MyControl102.CViewStyle = HMP300.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl102, "MyControl102")
        Me.MyControl102.Name = "MyControl102"
        '
        'MyControl101
        '
        Me.MyControl101.CName = "阈值"
        Me.MyControl101.CNTScale = CType(1, Long)
        Me.MyControl101.CNumIncrement = 1.0R
        Me.MyControl101.CNumMax = 200.0R
        Me.MyControl101.CNumMin = 0.0R
        Me.MyControl101.CNumPoint = 0.0R
        Me.MyControl101.CNumRightMove = CType(0, Long)
        Me.MyControl101.CRange = "(0-200)%"
        Me.MyControl101.CRangeRightMove = CType(5, Long)
        Me.MyControl101.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl101.CTrackValue = CType(0, Long)
        Me.MyControl101.CTrackValue_init = 0.0R
        Me.MyControl101.CUnit = "%"
        Me.MyControl101.CUnit_init = "V"
        Me.MyControl101.CViewStyle = HMP300.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl101, "MyControl101")
        Me.MyControl101.Name = "MyControl101"
        '
        'CheckBox101
        '
        resources.ApplyResources(Me.CheckBox101, "CheckBox101")
        Me.CheckBox101.Checked = True
        Me.CheckBox101.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox101.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.MyControl2)
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Controls.Add(Me.CheckBox2)
        Me.GroupBox6.Controls.Add(Me.MyControl1)
        Me.GroupBox6.Controls.Add(Me.ComboBox1)
        Me.GroupBox6.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'MyControl2
        '
        Me.MyControl2.CName = "欠压门限电压"
        Me.MyControl2.CNTScale = CType(1, Long)
        Me.MyControl2.CNumIncrement = 1.0R
        Me.MyControl2.CNumMax = 200.0R
        Me.MyControl2.CNumMin = 0.0R
        Me.MyControl2.CNumPoint = 0.0R
        Me.MyControl2.CNumRightMove = CType(0, Long)
        Me.MyControl2.CRange = "(0-200)%"
        Me.MyControl2.CRangeRightMove = CType(5, Long)
        Me.MyControl2.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl2.CTrackValue = CType(0, Long)
        Me.MyControl2.CTrackValue_init = 0.0R
        Me.MyControl2.CUnit = "%"
        Me.MyControl2.CUnit_init = "V"
        Me.MyControl2.CViewStyle = HMP300.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl2, "MyControl2")
        Me.MyControl2.Name = "MyControl2"
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'MyControl1
        '
        Me.MyControl1.CName = "发电额定电压"
        Me.MyControl1.CNTScale = CType(1, Long)
        Me.MyControl1.CNumIncrement = 1.0R
        Me.MyControl1.CNumMax = 30000.0R
        Me.MyControl1.CNumMin = 30.0R
        Me.MyControl1.CNumPoint = 0.0R
        Me.MyControl1.CNumRightMove = CType(0, Long)
        Me.MyControl1.CRange = "(30-30000)V"
        Me.MyControl1.CRangeRightMove = CType(0, Long)
        Me.MyControl1.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl1.CTrackValue = CType(30, Long)
        Me.MyControl1.CTrackValue_init = 0.0R
        Me.MyControl1.CUnit = "V"
        Me.MyControl1.CUnit_init = "CUnit_init"
        Me.MyControl1.CViewStyle = HMP300.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl1, "MyControl1")
        Me.MyControl1.Name = "MyControl1"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel7)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.MyControl4)
        Me.Panel7.Controls.Add(Me.MyControl3)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        '
        'MyControl4
        '
        Me.MyControl4.CName = "次级电压"
        Me.MyControl4.CNTScale = CType(1, Long)
        Me.MyControl4.CNumIncrement = 1.0R
        Me.MyControl4.CNumMax = 1000.0R
        Me.MyControl4.CNumMin = 30.0R
        Me.MyControl4.CNumPoint = 0.0R
        Me.MyControl4.CNumRightMove = CType(0, Long)
        Me.MyControl4.CRange = "(30-1000)V"
        Me.MyControl4.CRangeRightMove = CType(0, Long)
        Me.MyControl4.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl4.CTrackValue = CType(30, Long)
        Me.MyControl4.CTrackValue_init = 0.0R
        Me.MyControl4.CUnit = "V"
        Me.MyControl4.CUnit_init = "CUnit_init"
        Me.MyControl4.CViewStyle = HMP300.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl4, "MyControl4")
        Me.MyControl4.Name = "MyControl4"
        '
        'MyControl3
        '
        Me.MyControl3.CName = "初级电压"
        Me.MyControl3.CNTScale = CType(1, Long)
        Me.MyControl3.CNumIncrement = 1.0R
        Me.MyControl3.CNumMax = 30000.0R
        Me.MyControl3.CNumMin = 30.0R
        Me.MyControl3.CNumPoint = 0.0R
        Me.MyControl3.CNumRightMove = CType(0, Long)
        Me.MyControl3.CRange = "(30-30000)V"
        Me.MyControl3.CRangeRightMove = CType(0, Long)
        Me.MyControl3.CTrackBarRightMove = CType(-18, Long)
        Me.MyControl3.CTrackValue = CType(30, Long)
        Me.MyControl3.CTrackValue_init = 0.0R
        Me.MyControl3.CUnit = "V"
        Me.MyControl3.CUnit_init = "CUnit_init"
        Me.MyControl3.CViewStyle = HMP300.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl3, "MyControl3")
        Me.MyControl3.Name = "MyControl3"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Frm_Volt
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel8)
        Me.Name = "Frm_Volt"
        Me.Panel8.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel104.ResumeLayout(False)
        Me.Panel104.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel103.ResumeLayout(False)
        Me.Panel103.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel102.ResumeLayout(False)
        Me.Panel102.PerformLayout()
        Me.Pnl_Grop_1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel101.ResumeLayout(False)
        Me.Panel101.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel104 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents MyControl108 As HMP300.MyControl
    Friend WithEvents MyControl107 As HMP300.MyControl
    Friend WithEvents CheckBox104 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel103 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents MyControl106 As HMP300.MyControl
    Friend WithEvents MyControl105 As HMP300.MyControl
    Friend WithEvents CheckBox103 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel102 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents MyControl104 As HMP300.MyControl
    Friend WithEvents MyControl103 As HMP300.MyControl
    Friend WithEvents CheckBox102 As System.Windows.Forms.CheckBox
    Friend WithEvents Pnl_Grop_1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel101 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents MyControl102 As HMP300.MyControl
    Friend WithEvents MyControl101 As HMP300.MyControl
    Friend WithEvents CheckBox101 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents MyControl1 As HMP300.MyControl
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents MyControl4 As HMP300.MyControl
    Friend WithEvents MyControl3 As HMP300.MyControl
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MyControl2 As HMP300.MyControl
End Class
