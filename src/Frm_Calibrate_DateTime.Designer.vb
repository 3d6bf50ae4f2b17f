<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Calibrate_DateTime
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Calibrate_DateTime))
        Me.Groupbox2 = New System.Windows.Forms.GroupBox
        Me._Frame2_88 = New System.Windows.Forms.GroupBox
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.TimeSet_Command = New System.Windows.Forms.Button
        Me._Label68_0 = New System.Windows.Forms.Label
        Me._Label68_1 = New System.Windows.Forms.Label
        Me._Frame2_89 = New System.Windows.Forms.GroupBox
        Me.PCTime_Command = New System.Windows.Forms.Button
        Me._Frame2_90 = New System.Windows.Forms.GroupBox
        Me._Label68_2 = New System.Windows.Forms.Label
        Me.Date_Label = New System.Windows.Forms.Label
        Me._Label68_4 = New System.Windows.Forms.Label
        Me.Time_Label = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.P_Set_Command = New System.Windows.Forms.Button
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.S_Set_Command = New System.Windows.Forms.Button
        Me.Q_Set_Command = New System.Windows.Forms.Button
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Groupbox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.RuntimeSet_Command = New System.Windows.Forms.Button
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.RunNumSet_Command = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me._Frame2_94 = New System.Windows.Forms.GroupBox
        Me._Run_Label_1 = New System.Windows.Forms.Label
        Me._Run_Label_0 = New System.Windows.Forms.Label
        Me._Label66_7 = New System.Windows.Forms.Label
        Me._Label66_8 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Groupbox2.SuspendLayout()
        Me._Frame2_88.SuspendLayout()
        Me._Frame2_89.SuspendLayout()
        Me._Frame2_90.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.Groupbox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame2_94.SuspendLayout()
        Me.SuspendLayout()
        '
        'Groupbox2
        '
        Me.Groupbox2.Controls.Add(Me._Frame2_88)
        Me.Groupbox2.Controls.Add(Me._Frame2_89)
        Me.Groupbox2.Controls.Add(Me._Frame2_90)
        resources.ApplyResources(Me.Groupbox2, "Groupbox2")
        Me.Groupbox2.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox2.Name = "Groupbox2"
        Me.Groupbox2.TabStop = False
        '
        '_Frame2_88
        '
        Me._Frame2_88.Controls.Add(Me.DateTimePicker2)
        Me._Frame2_88.Controls.Add(Me.DateTimePicker1)
        Me._Frame2_88.Controls.Add(Me.TimeSet_Command)
        Me._Frame2_88.Controls.Add(Me._Label68_0)
        Me._Frame2_88.Controls.Add(Me._Label68_1)
        resources.ApplyResources(Me._Frame2_88, "_Frame2_88")
        Me._Frame2_88.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_88.Name = "_Frame2_88"
        Me._Frame2_88.TabStop = False
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        resources.ApplyResources(Me.DateTimePicker2, "DateTimePicker2")
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Checked = False
        resources.ApplyResources(Me.DateTimePicker1, "DateTimePicker1")
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Value = New Date(2010, 5, 10, 0, 0, 0, 0)
        '
        'TimeSet_Command
        '
        Me.TimeSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TimeSet_Command, "TimeSet_Command")
        Me.TimeSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TimeSet_Command.Name = "TimeSet_Command"
        Me.TimeSet_Command.UseVisualStyleBackColor = True
        '
        '_Label68_0
        '
        Me._Label68_0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Label68_0, "_Label68_0")
        Me._Label68_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label68_0.Name = "_Label68_0"
        '
        '_Label68_1
        '
        Me._Label68_1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Label68_1, "_Label68_1")
        Me._Label68_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label68_1.Name = "_Label68_1"
        '
        '_Frame2_89
        '
        Me._Frame2_89.Controls.Add(Me.PCTime_Command)
        resources.ApplyResources(Me._Frame2_89, "_Frame2_89")
        Me._Frame2_89.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_89.Name = "_Frame2_89"
        Me._Frame2_89.TabStop = False
        '
        'PCTime_Command
        '
        Me.PCTime_Command.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PCTime_Command, "PCTime_Command")
        Me.PCTime_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PCTime_Command.Name = "PCTime_Command"
        Me.PCTime_Command.UseVisualStyleBackColor = True
        '
        '_Frame2_90
        '
        Me._Frame2_90.Controls.Add(Me._Label68_2)
        Me._Frame2_90.Controls.Add(Me.Date_Label)
        Me._Frame2_90.Controls.Add(Me._Label68_4)
        Me._Frame2_90.Controls.Add(Me.Time_Label)
        resources.ApplyResources(Me._Frame2_90, "_Frame2_90")
        Me._Frame2_90.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_90.Name = "_Frame2_90"
        Me._Frame2_90.TabStop = False
        '
        '_Label68_2
        '
        Me._Label68_2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Label68_2, "_Label68_2")
        Me._Label68_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label68_2.Name = "_Label68_2"
        '
        'Date_Label
        '
        Me.Date_Label.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Date_Label, "Date_Label")
        Me.Date_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Date_Label.Name = "Date_Label"
        '
        '_Label68_4
        '
        Me._Label68_4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Label68_4, "_Label68_4")
        Me._Label68_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label68_4.Name = "_Label68_4"
        '
        'Time_Label
        '
        Me.Time_Label.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Time_Label, "Time_Label")
        Me.Time_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Time_Label.Name = "Time_Label"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.Groupbox3)
        Me.Panel1.Controls.Add(Me.Groupbox2)
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.P_Set_Command)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox4.Controls.Add(Me.S_Set_Command)
        Me.GroupBox4.Controls.Add(Me.Q_Set_Command)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {2147483647, 0, 0, 65536})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        '
        'P_Set_Command
        '
        Me.P_Set_Command.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.P_Set_Command, "P_Set_Command")
        Me.P_Set_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P_Set_Command.Name = "P_Set_Command"
        Me.P_Set_Command.UseVisualStyleBackColor = True
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {2147483647, 0, 0, 65536})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        '
        'S_Set_Command
        '
        Me.S_Set_Command.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.S_Set_Command, "S_Set_Command")
        Me.S_Set_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.S_Set_Command.Name = "S_Set_Command"
        Me.S_Set_Command.UseVisualStyleBackColor = True
        '
        'Q_Set_Command
        '
        Me.Q_Set_Command.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Q_Set_Command, "Q_Set_Command")
        Me.Q_Set_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Q_Set_Command.Name = "Q_Set_Command"
        Me.Q_Set_Command.UseVisualStyleBackColor = True
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {2147483647, 0, 0, 65536})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Name = "Label5"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label10)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Label12
        '
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label12.Name = "Label12"
        '
        'Label6
        '
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.Name = "Label7"
        '
        'Label9
        '
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Name = "Label9"
        '
        'Label11
        '
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Name = "Label11"
        '
        'Label10
        '
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Name = "Label10"
        '
        'Groupbox3
        '
        Me.Groupbox3.Controls.Add(Me.GroupBox1)
        Me.Groupbox3.Controls.Add(Me.NumericUpDown1)
        Me.Groupbox3.Controls.Add(Me.RunNumSet_Command)
        Me.Groupbox3.Controls.Add(Me.Label8)
        Me.Groupbox3.Controls.Add(Me._Frame2_94)
        resources.ApplyResources(Me.Groupbox3, "Groupbox3")
        Me.Groupbox3.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox3.Name = "Groupbox3"
        Me.Groupbox3.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox1.Controls.Add(Me.RuntimeSet_Command)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown6)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.MediumBlue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {0, 1, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        '
        'RuntimeSet_Command
        '
        Me.RuntimeSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.RuntimeSet_Command, "RuntimeSet_Command")
        Me.RuntimeSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RuntimeSet_Command.Name = "RuntimeSet_Command"
        Me.RuntimeSet_Command.UseVisualStyleBackColor = True
        '
        'NumericUpDown6
        '
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        '
        'NumericUpDown1
        '
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        '
        'RunNumSet_Command
        '
        Me.RunNumSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.RunNumSet_Command, "RunNumSet_Command")
        Me.RunNumSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RunNumSet_Command.Name = "RunNumSet_Command"
        Me.RunNumSet_Command.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Name = "Label8"
        '
        '_Frame2_94
        '
        Me._Frame2_94.Controls.Add(Me._Run_Label_1)
        Me._Frame2_94.Controls.Add(Me._Run_Label_0)
        Me._Frame2_94.Controls.Add(Me._Label66_7)
        Me._Frame2_94.Controls.Add(Me._Label66_8)
        resources.ApplyResources(Me._Frame2_94, "_Frame2_94")
        Me._Frame2_94.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_94.Name = "_Frame2_94"
        Me._Frame2_94.TabStop = False
        '
        '_Run_Label_1
        '
        Me._Run_Label_1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Run_Label_1, "_Run_Label_1")
        Me._Run_Label_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Run_Label_1.Name = "_Run_Label_1"
        '
        '_Run_Label_0
        '
        Me._Run_Label_0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Run_Label_0, "_Run_Label_0")
        Me._Run_Label_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Run_Label_0.Name = "_Run_Label_0"
        '
        '_Label66_7
        '
        Me._Label66_7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Label66_7, "_Label66_7")
        Me._Label66_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label66_7.Name = "_Label66_7"
        '
        '_Label66_8
        '
        Me._Label66_8.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._Label66_8, "_Label66_8")
        Me._Label66_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label66_8.Name = "_Label66_8"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Frm_Calibrate_DateTime
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Calibrate_DateTime"
        Me.Groupbox2.ResumeLayout(False)
        Me._Frame2_88.ResumeLayout(False)
        Me._Frame2_89.ResumeLayout(False)
        Me._Frame2_90.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.Groupbox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame2_94.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Groupbox2 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame2_88 As System.Windows.Forms.GroupBox
    Public WithEvents TimeSet_Command As System.Windows.Forms.Button
    Public WithEvents _Label68_0 As System.Windows.Forms.Label
    Public WithEvents _Label68_1 As System.Windows.Forms.Label
    Public WithEvents _Frame2_89 As System.Windows.Forms.GroupBox
    Public WithEvents PCTime_Command As System.Windows.Forms.Button
    Public WithEvents _Frame2_90 As System.Windows.Forms.GroupBox
    Public WithEvents _Label68_2 As System.Windows.Forms.Label
    Public WithEvents Date_Label As System.Windows.Forms.Label
    Public WithEvents _Label68_4 As System.Windows.Forms.Label
    Public WithEvents Time_Label As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Public WithEvents _Run_Label_1 As System.Windows.Forms.Label
    Public WithEvents _Label66_8 As System.Windows.Forms.Label
    Public WithEvents RunNumSet_Command As System.Windows.Forms.Button
    Public WithEvents Groupbox3 As System.Windows.Forms.GroupBox
    Public WithEvents _Frame2_94 As System.Windows.Forms.GroupBox
    Public WithEvents _Run_Label_0 As System.Windows.Forms.Label
    Public WithEvents _Label66_7 As System.Windows.Forms.Label
    Public WithEvents RuntimeSet_Command As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Public WithEvents P_Set_Command As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Public WithEvents Q_Set_Command As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents S_Set_Command As System.Windows.Forms.Button
End Class
