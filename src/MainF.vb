' Drives the serial link to an HMP300 device. Works sizes the shared arrays, loads the starting
' configuration, applies the stored baud rate to COM and its menu tick, and enables TmrMain.
' Module_Main is a step machine keyed on WorkNum, which it increments on every call. It opens the
' port, probes the device and reads its configuration, then loops on real-time polling. When a
' ComCmd request is set, it turns aside to send a remote-control command, read the configuration,
' write the configuration or do the WriteJZData write. ModConfig mirrors the device, IndataConfig
' holds values to send, and WriteConfig writes only indices where they differ.
Option Explicit On
Module MainF
    Public Sub Works()
        ' Indices 0 to 90 give 91 configuration slots; RealTimeData holds 92 values and JZSJData
        ' 23, matching the copy loops in Module_Main.
        ReDim IndataConfig(0 To 90)
        ReDim ModConfig(0 To 90)
        ReDim BitData(0 To 8)
        ReDim RealTimeData(0 To 91)
        ReDim JZSJData(0 To 22)
        ReDim GetName(0 To 90)
        ReDim InitConfig(0 To 90)
        Call ReadInitValue()
        Call InitConfig_Init()
        Call AlarmName()
        ' Both configuration arrays start as identical copies of InitConfig, so WriteConfig sees
        ' no differences until IndataConfig changes.
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig.CopyTo(ModConfig, 0)
        Call Config_To_String(0)
        ' InitValue(3) holds the baud rate as text, and CInt throws if it is not numeric; the
        ' frame format is fixed at 8 data bits and two stop bits.
        COM.BaudRate = CInt(InitValue(3))
        COM.DataBits = 8
        COM.StopBits = IO.Ports.StopBits.Two
        FrmMain.ToolStripMenuItem1.Checked = False
        FrmMain.ToolStripMenuItem2.Checked = False
        FrmMain.ToolStripMenuItem3.Checked = False
        FrmMain.ToolStripMenuItem4.Checked = False
        FrmMain.ToolStripMenuItem5.Checked = False
        ' At most one baud item ends up ticked; a value outside these five leaves all unticked
        ' while COM still uses it.
        Select Case InitValue(3)
            Case "2400"
                FrmMain.ToolStripMenuItem1.Checked = True
            Case "4800"
                FrmMain.ToolStripMenuItem2.Checked = True
            Case "9600"
                FrmMain.ToolStripMenuItem3.Checked = True
            Case "19200"
                FrmMain.ToolStripMenuItem4.Checked = True
            Case "38400"
                FrmMain.ToolStripMenuItem5.Checked = True
        End Select
        FrmMain.TmrMain.Enabled = True
    End Sub
    Public Sub String_To_IndataConfig()
    End Sub
    Public Sub Config_To_String(Optional ByVal Config_flag As Byte = 0)
    End Sub
    ''' <summary>
    ''' Exit Function returns the default False, so a held port and a failed ReadModConfig both
    ''' report failure.
    ''' </summary>
    Public Function ReadConfig() As Boolean
        Dim Res As Boolean = False
        If Com_Hold Then Exit Function
        ReadWriteFlag = 1
        If ReadModConfig() = False Then
            MsgBox(Info(ParaSet.info_Text.读取数据失败), MsgBoxStyle.Critical)
            Exit Function
        End If
        ' After a good read, ModConfig mirrors the device; IndataConfig is left unchanged here.
        InData.CopyTo(ModConfig, 0)
        Config_To_String(1)
        Res = True
        Return Res
    End Function
    Private Sub Config_string_addr_init()
    End Sub

    Public Function WriteConfig() As Boolean
        Dim Para_Reg As UShort = 0
        Dim Res As Boolean = False
        Dim Result As Boolean = False
        If Com_Hold Then Exit Function
        If InitValue(0) = "HMP300" Then
            Config_string_addr_init()
            For i As Integer = 0 To 90
                ' An index is written only when its pending value differs from the device copy and
                ' CancelFlag is nonzero. Equal values are skipped, and a CancelFlag of 0 hides the
                ' progress controls and returns False at once.
                If Not (ModConfig(i) = IndataConfig(i)) And Not (CancelFlag = 0) Then
                    ' Each index range maps to its own base register, offset from the range start:
                    ' i equal to CONFIG_PY1 gives CurrentAddr + 0. Indices from CONFIG_PY6 up set
                    ' Result, which skips the write.
                    If i < CONFIG_PY1 Then
                        Para_Reg = VoltAddr + i
                    ElseIf i < CONFIG_PY2 Then
                        Para_Reg = CurrentAddr + i - CONFIG_PY1
                    ElseIf i < CONFIG_PY3 Then
                        Para_Reg = FreqAddr + i - CONFIG_PY2
                    ElseIf i < CONFIG_PY5 Then
                        Para_Reg = OutputAddr + i - CONFIG_PY4
                    ElseIf i < CONFIG_PY6 Then
                        Para_Reg = ModuleAddr + i - CONFIG_PY5
                    Else
                        Result = True
                    End If
                    If Result = False Then
                        If ReadWriteData(0, 6, Para_Reg, IndataConfig(i), 0) = False Then
                            ' OkCancel plus YesNo adds up to the RetryCancel button set, which is
                            ' why the answer is compared with Retry; decrementing i makes Next
                            ' revisit the same index.
                            If MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.OkCancel + MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question) = MsgBoxResult.Retry Then
                                i -= 1
                            Else
                                Exit For
                            End If
                        End If
                    Else
                        Result = False
                    End If
                ElseIf CancelFlag = 0 Then
                    Res = False
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.Button1.Visible = False
                    Exit Function
                End If
                ' Progress runs from 30 to 100: i = 45 gives 30 + 3150 \ 90 = 65, and only i = 90
                ' gives 100, so the final check is True only when the loop finished.
                FrmMain.ToolStripProgressBar1.Value = 30 + i * 70 \ 90
            Next
        Else
        End If
        If FrmMain.ToolStripProgressBar1.Value = 100 Then Res = True
        FrmMain.ToolStripProgressBar1.Visible = False
        FrmMain.Button1.Visible = False
        Return Res
    End Function
    Public Sub Module_Main()
        Dim i As Integer
        ' Each call runs one step. A step that sets WorkNum to 2 makes the next call run step 3,
        ' and 0 makes it restart at step 1.
        WorkNum = WorkNum + 1

        Select Case WorkNum
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = True
                ComCmd.RModeConfig = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ' While Com_Err is set, every call runs step 1 again.
                If Com_Err = False Then
                    If OpenCom() = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                Else
                    WorkNum = 0
                End If
            Case 2

                If ComCmd.RModeConfig = False Then Exit Sub
                ' A one-register read at VoltAddr checks that the device answers before the full
                ' configuration read.
                If ReadWriteData(ModAddr, 3, VoltAddr, 1, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                End If

                ContorlType = 0
                If ReadModConfig() = False Then
                    WorkNum = 0
                Else
                    InData.CopyTo(ModConfig, 0)
                    Config_To_String(1)
                End If
                ' The model is set to HMP300 once the probe succeeds, even if ReadModConfig
                ' failed.
                InitValue(0) = "HMP300"
            Case 3
                If ReadWriteData(ModAddr, 3, JianKong_Addr, RealData_PY1, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                Else
                    ' The first 9 words of the reply fill BitData, and the first 92 fill
                    ' RealTimeData.
                    ReDim BitData(0 To 8)
                    For i = 0 To 8
                        BitData(i) = InData(i)
                    Next
                    For i = 0 To 91
                        RealTimeData(i) = InData(i)
                    Next

                    FrmMain.Text = "HMP300" + "  V1.0.0.1"
                End If
                Select Case Tag_treeview
                    Case 1114112
                    ' Only these two Tag_treeview values add a read of CompanyJZ.总数 registers; the
                    ' first 23 words go to JZSJData.
                    Case 1179648, 1183744
                        If ReadWriteData(ModAddr, 3, CompanyJZAddr, CompanyJZ.总数, 0) = False Then
                            WorkNum = 0
                        Else
                            For i = 0 To 22
                                JZSJData(i) = InData(i)
                            Next
                        End If
                    Case Else

                End Select
                ' Setting 2 makes the next call repeat step 3, which forms the polling loop; a
                ' pending RemoteControl lets it go on to step 4.
                If WorkNum = 3 And ComCmd.RemoteControl = 0 Then WorkNum = 2
            Case 4
                If ComCmd.RemoteControl = 0 Then
                    WorkNum = 2
                    Exit Sub
                End If
                If RemoteContorlFlag = 0 Then
                    ' RemoteControl holds the target plus one, so 0 means no request. A
                    ' RemoteContorlFlag of 0 sends 0, otherwise &HFF00, and the flag is set to 1
                    ' after every command.
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0, 0) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                Else
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, 0) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                End If
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 0

                ' Each request step goes on to the next one only if that request is pending;
                ' otherwise it returns to the polling loop.
                If WorkNum = 4 And ComCmd.RConfig = False Then WorkNum = 2
            Case 5
                If ComCmd.RConfig = False Then
                    WorkNum = 2
                    Exit Sub
                End If
                Display_Output_Costom = True
                ContorlType = 0
                If ReadConfig() Then
                    FrmMain.ToolStripProgressBar1.Value = 100
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.ToolStripProgressBar1.Value = 0
                    ' Copying the fresh read into IndataConfig too leaves no differences, so a
                    ' later write sends only values changed after this read.
                    InData.CopyTo(IndataConfig, 0)
                    ReadWriteFlag = 1
                    FrmMain.fr.Enabled = False
                    FrmMain.fr.Enabled = True
                    FrmMain.TreeLanguage()
                    FrmMain.TreeView1.Nodes(0).Expand()
                    FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes(0)
                    FrmMain.ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Current Module:", "当前模块：")
                    FrmMain.ToolStripLabel4.Visible = True
                    FrmMain.ToolStripTextBox4.Text = IIf(InitValue(1) = 1, "HMP300 Module", "HMP300模块")
                    ' The HMP300 menu handler runs only when the stored model was different.
                    If InitValue(0) <> "HMP300" Then
                        FrmMain.HSM300MenuItem.Checked = True
                        FrmMain.RPU560MenuItem.Checked = False
                        FrmMain.HSM300MenuItem.PerformClick()
                    End If
                    InitValue(0) = "HMP300"

                    FrmMain.ToolStripTextBox4.Visible = True
                    MsgBox(Info(ParaSet.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Else
                    MsgBox(Info(ParaSet.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                End If
                ComCmd.RConfig = False
                Display_Output_Costom = False
                If WorkNum = 5 And ComCmd.WConfig = False Then WorkNum = 2
            Case 6
                If ComCmd.WConfig = False Then
                    WorkNum = 2
                    Exit Sub
                End If
                ' The power level is tested again after the password dialog; levels 1, 2, 4 and 5
                ' may write the configuration.
                If OperatePower = 0 Or OperatePower = 3 Then
                    InPW.ShowDialog()
                End If
                If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 4 Or OperatePower = 5 Then
                    FrmMain.ToolStripProgressBar1.Value = 0
                    FrmMain.ToolStripProgressBar1.Visible = True
                    FrmMain.Button1.Text = IIf(InitValue(1) = 1, "Cancel", "取消")
                    FrmMain.Button1.Visible = True
                    ReadWriteFlag = 2
                    FrmMain.fr.Enabled = False
                    FrmMain.fr.Enabled = True
                    String_To_IndataConfig()
                    If WriteConfig() Then
                        ' A successful write is confirmed by reading the configuration back into
                        ' ModConfig.
                        If ReadModConfig() = False Then
                            MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                            WorkNum = 0
                        Else
                            InData.CopyTo(ModConfig, 0)
                            Config_To_String(1)
                            MsgBox(Info(ParaSet.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                        End If
                    Else
                        MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    End If
                Else
                    MsgBox(Info(ParaSet.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.Button1.Visible = False
                    FrmMain.ToolStripProgressBar1.Value = 0
                End If
                ' CancelFlag goes back to 1 so that the next WriteConfig is not treated as
                ' cancelled.
                CancelFlag = 1
                ComCmd.WConfig = False
                ' With ReadEventLog set, the next call lands on 7, and Case Else sets WorkNum to
                ' 1, so step 2 runs after that.
                If WorkNum = 6 And ComCmd.ReadEventLog = False Then WorkNum = 2
            Case 9
                If ComCmd.WriteJZData = 0 Then
                    WorkNum = 2
                    Exit Sub
                End If
                ' Here levels 1, 3, 4 and 5 may write; at other levels nothing is written, but the
                ' request is still cleared.
                If OperatePower = 0 Or OperatePower = 2 Then
                    InPW.ShowDialog()
                End If
                If OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                    For i = 0 To JZDataBuf.Length - 1 Step 1
                        ' Only the low 16 bits of WriteJZData give the start register: &H10020
                        ' with three buffer values writes registers &H20, &H21 and &H22 in order.
                        If ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0) = False Then '写数据出错就退
                            WorkNum = 0
                            ComCmd.WriteJZData = 0
                            Exit Sub
                        End If
                    Next
                End If

                ComCmd.WriteJZData = 0
                If WorkNum = 9 Then WorkNum = 2
            Case Else
                ' Any unhandled value, such as 7, 8 or above 9, restarts the sequence so that the
                ' next call runs step 2.
                WorkNum = 1
        End Select
    End Sub

End Module
