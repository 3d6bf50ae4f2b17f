' Runs the main MDI window of a configuration tool for two controller types, tagged "HMP300" and
' "RPU560" in InitValue(0); InitValue(1) holds the language, (2) the port name and (3) the baud
' rate. OpenFile fills IndataConfig from a .hgm file, SaveFile and printButton_Click write it out,
' and the child form held in fr shows it. TreeLanguage or TreeLanguage_RPU560 build nodes with
' numeric tags, and AfterSelect hands a tag to TreeViewEvents, which picks the form. FrmMain_Load
' fills the ports and builds the tree before setting LFlag and selecting a node; TmrMain then
' polls through MainF.Module_Main and updates the status bar.
Imports System.Text
Imports System.IO
Imports System.IO.Ports
Imports System.Net
Imports System.Text.RegularExpressions

Partial Public Class FrmMain
    ''' <summary>
    ''' False until FrmMain_Load finishes. While False, the language handlers only rebuild the tree
    ''' and relabel the controls; once True they also close the current child form and then reopen
    ''' it or replace it.
    ''' </summary>
    Dim LFlag As Boolean = False
    ''' <summary>
    ''' PNodeIndex and ChildIndex are only ever set together, to 2 and 1 (calibration node shown) or
    ''' to 0 and 0, and both tree builders test the pair rather than either value alone.
    ''' </summary>
    Dim PNodeIndex As Integer
    Dim ChildIndex As Integer
    ''' <summary>
    ''' Set by GetPage: True when the request or reading failed, False when the page was read. The
    ''' update handler checks it right after the call.
    ''' </summary>
    Dim NetErr As Boolean = False

    ''' <summary>
    ''' True while the side bar is in collapsed mode as a 22-pixel strip. Only Button2_Click flips
    ''' it; the language handlers, Button3_MouseEnter and Label1_Click read it.
    ''' </summary>
    Dim tools_bool As Boolean = False
    ''' <summary>
    ''' Width that Panel1 returns to when the side bar expands. It is saved just before each
    ''' collapse and after each splitter drag, and starts at 194.
    ''' </summary>
    Dim Panel1_With As Integer = 194

    ''' <summary>
    ''' Currently shown child form. It starts as an empty Form, so the Close and Enabled calls made
    ''' before any node has been chosen have an object to act on.
    ''' </summary>
    Public fr As New Form

    ''' <summary>
    ''' printFont, streamToPrint and PageNum carry state from printButton_Click across the separate
    ''' pd_PrintPage calls, one call per page.
    ''' </summary>
    Private printFont As Font
    Private streamToPrint As StreamReader
    Private PageNum As Integer

    ''' <summary>
    ''' Loads a .hgm configuration in two passes. The first reads header entries until it finds the
    ''' controller type, and the second reopens the file and copies each value entry into
    ''' IndataConfig. A type other than the two known tags only shows an error and leaves
    ''' IndataConfig untouched. Any exception closes the file and shows a different error.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click, OpenToolStripMenuItem.Click
        Dim openFileDlg As New OpenFileDialog
        Dim Tag As String = ""
        Dim FlNum As Integer
        Dim MValue As Double
        Dim i As UShort = 0
        Dim j As UShort = 0
        Dim Config_Str As String = ""
        Dim VerLine As UShort = 0
        openFileDlg.Filter = "config.hgm|*.hgm"
        openFileDlg.InitialDirectory = IO.Directory.GetCurrentDirectory
        If openFileDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Display_Output_Costom stays True for the whole load. It is reset both on the normal
            ' path and in the Catch, so it is False again however the load ends.
            Display_Output_Costom = True
            Dim filepath As String = openFileDlg.FileName

            ' The chosen path is shown as the current file before parsing starts, so it stays on
            ' the toolbar even when the file turns out to be of the wrong type.
            ToolStripTextBox4.Text = filepath
            ToolStripTextBox4.Visible = True

            ' The label follows InitValue(1): 1 gives the English text, and any other value gives
            ' the Chinese one.
            ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
            ToolStripLabel4.Visible = True

            Try
                ' First pass. FileSystem.Input reads one delimited entry per call, so Config_Str
                ' holds one entry at a time. The loop ends at the first entry whose text after "=
                ' " does not start with "Ver".
                FlNum = FreeFile()
                FileSystem.FileOpen(FlNum, filepath, OpenMode.Input)
                While Not EOF(FlNum)
                    FileSystem.Input(FlNum, Config_Str)
                    ' Cuts through "=" and the space after it, so "Controller Type = HMP300"
                    ' leaves "HMP300". An entry with no "=" gets IndexOf -1, so only its first
                    ' character is dropped.
                    Config_Str = Config_Str.Substring(Config_Str.IndexOf("=") + 2)
                    If Mid(Config_Str, 1, 3) = "Ver" Then
                        MValue = Val(Mid(Config_Str, 4, 3))
                    Else
                        ' The first non-version entry is the controller type. The Chinese and
                        ' English type lines that SaveFile writes reduce to the same tag here,
                        ' because only the text after "=" is kept.
                        Tag = Config_Str.Trim()
                        Exit While
                    End If
                End While
                ' A readable "Ver" line makes VerLine 1, so the data pass skips two entries
                ' (version and type). Without one it stays 0 and only the type line is skipped.
                ' Example: "File version = Ver1.0" gives "Ver1.0", Mid(4,3) = "1.0", Val = 1.0.
                If MValue > 0 Then
                    VerLine += 1
                End If

                FileClose(FlNum)
                ' Both branches run the same second pass. They differ only in where values land
                ' and in which model menu item is clicked afterwards.
                If Tag = "HMP300" Then
                    InitValue(0) = Tag
                    HSM300MenuItem.Checked = True
                    RPU560MenuItem.Checked = False

                    ' Second pass from the start of the file. j counts the header entries and i
                    ' counts the value entries.
                    FlNum = FreeFile()
                    FileSystem.FileOpen(FlNum, filepath, OpenMode.Input)
                    While Not EOF(FlNum)
                        FileSystem.Input(FlNum, Config_Str)
                        ' Keeps everything after "=", so "Name = 12" gives " 12", and LTrim below
                        ' leaves "12". An entry with no "=" is kept whole.
                        Config_Str = Config_Str.Substring(Config_Str.IndexOf("=") + 1)
                        ' j counts the skipped header entries. With VerLine = 1 the first two
                        ' entries only raise j, and data starts at the third.
                        If j > VerLine Then
                            ' Entries past CONFIG_PYMAX are still counted by i but not stored, so
                            ' a longer file cannot write beyond its half of IndataConfig.
                            If i < CONFIG_PYMAX Then
                                IndataConfig(i) = LTrim(Config_Str)
                            End If
                            i += 1
                        Else
                            j += 1
                        End If
                    End While

                    FileClose(FlNum)
                    ' ReadWriteFlag is set to 1 before fr.Enabled is turned off and back on. Any
                    ' EnabledChanged handler on the current child form therefore runs while the
                    ' flag is 1. SaveFile and printing do the same with 2.
                    ReadWriteFlag = 1
                    fr.Enabled = False
                    fr.Enabled = True

                    ' Clicking the model item runs ToolStripMenuItemNum_Click. It rebuilds the
                    ' tree for this type and selects its second top node.
                    HSM300MenuItem.PerformClick()
                ElseIf Tag = "RPU560" Then
                    InitValue(0) = Tag
                    HSM300MenuItem.Checked = False
                    RPU560MenuItem.Checked = True
                    FlNum = FreeFile()
                    FileSystem.FileOpen(FlNum, filepath, OpenMode.Input)
                    While Not EOF(FlNum)
                        FileSystem.Input(FlNum, Config_Str)
                        Config_Str = Config_Str.Substring(Config_Str.IndexOf("=") + 1)
                        If j > VerLine Then
                            If i < CONFIG_PYMAX Then
                                ' RPU560 values go to the upper half of IndataConfig, so the
                                ' file's first value lands at CONFIG_PYMAX. The HMP300 half below
                                ' is left as it was.
                                IndataConfig(i + CONFIG_PYMAX) = LTrim(Config_Str)
                            End If
                            i += 1
                        Else
                            j += 1
                        End If
                    End While

                    FileClose(FlNum)
                    ReadWriteFlag = 1
                    fr.Enabled = False
                    fr.Enabled = True

                    RPU560MenuItem.PerformClick()
                Else
                    ' Neither tag matched. The file is closed again and nothing is copied, but the
                    ' path shown on the toolbar stays.
                    MsgBox(Common.Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Common.Info(info_Text.提示))
                    FileClose(FlNum)
                End If

                Display_Output_Costom = False
            Catch
                Display_Output_Costom = False
                MsgBox(Common.Info(info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Common.Info(info_Text.提示))
                FileClose(FlNum)
            End Try
        End If
    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the current child form first, so only one is open at a time. It then expands the
    ''' group that the clicked text belongs to and collapses the others. Both the Chinese and
    ''' English texts are matched because the tree is built in either language.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        fr.Close()
        Select Case e.Node.Text
            Case "模块配置", "Edit Config"
                TreeView1.Nodes(0).Expand()
                TreeView1.Nodes(1).Collapse()
                ' Nodes(2) is touched only while PNodeIndex and ChildIndex are 2 and 1. In the
                ' RPU560 tree Nodes(2) exists only in that state, so this test also keeps an
                ' absent node from being read.
                If PNodeIndex = 2 And ChildIndex = 1 Then
                    TreeView1.Nodes(2).Collapse()
                End If

            Case "模块监控", "Module Monitoring"
                TreeView1.Nodes(0).Collapse()
                TreeView1.Nodes(1).Expand()
                If PNodeIndex = 2 And ChildIndex = 1 Then
                    TreeView1.Nodes(2).Collapse()
                End If

            Case "模块校准", "Module Adjust"
                TreeView1.Nodes(0).Collapse()
                TreeView1.Nodes(1).Collapse()
                If PNodeIndex = 2 And ChildIndex = 1 Then
                    TreeView1.Nodes(2).Expand()
                End If
        End Select
        ' The node's tag, set by the tree builders, is what TreeViewEvents switches on. The node
        ' text only labels the window.
        Tag_treeview = e.Node.Tag

        TreeViewEvents(e.Node.Text)
    End Sub

    ''' <summary>
    ''' Shows the child form that matches Tag_treeview as a maximized MDI child and labels it with
    ''' TextStr. A tag that is not listed returns early, leaving no child form shown, because the
    ''' caller has already closed the previous one.
    ''' </summary>
    Sub TreeViewEvents(ByVal TextStr As String)
        ' With ContorlType 0, the title shows the fixed version while RealTimeData(73) is 0 and a
        ' checking message otherwise. A form that is opened below then resets the title to the
        ' version.
        If ContorlType = 0 Then
            If RealTimeData(73) = 0 Then
                Me.Text = "HMP300 V1.0.0.1"
            Else
                Me.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
            End If
        End If

        ' Tags with no Case here, such as those TreeLanguage_RPU560 gives its first two groups,
        ' take Case Else and open nothing.
        Select Case Tag_treeview
            Case 1048576
                fr = Frm_Volt
            Case 1052672
                fr = Frm_Freq
            Case 1056768
                fr = Frm_Current
            Case 1060864
                fr = Frm_Power
            Case 1064960
                fr = Frm_Output
            Case 1069056
                fr = Frm_Module
            Case 1114112
                fr = Frm_Display_MC
            Case 1179648
                fr = Frm_Calibrate_DateTime
            Case 1183744
                fr = Frm_Calibrate_VoltCurrent
            Case Else
                Exit Sub
        End Select
        ' The child form's Click also runs Label1_Click. Clicking inside the form therefore folds
        ' away a side bar that was opened temporarily in collapsed mode.
        AddHandler fr.Click, AddressOf Label1_Click

        Me.Label1.Text = TextStr
        Me.Text = "HMP300 V1.0.0.1"

        fr.Text = TextStr
        fr.AutoScroll = True
        ' Setting MdiParent before Show opens the form inside this window. With ControlBox off and
        ' Maximized, it fills the client area without its own title buttons.
        fr.MdiParent = Me
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    ''' <summary>
    ''' Saves the configuration before asking, so the settings are written even when the user then
    ''' cancels closing.
    ''' </summary>
    Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Common.SaveConfig()

        ' Ok ends the process at once through End. Cancel sets e.Cancel and keeps the window open.
        Dim res As MsgBoxResult = MsgBox(Common.Info(info_Text.退出), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告))
        If res = MsgBoxResult.Ok Then
            e.Cancel = False
            End
        ElseIf res = MsgBoxResult.Cancel Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Watches for the key pair Ctrl+J then Ctrl+Z, which arrive as characters 10 and 26. Each
    ''' matching key appends a letter to KeyName and any other key clears it. So "JZ" is reached
    ''' only when the two keys come in that order from a cleared KeyName.
    ''' </summary>
    Private Sub FrmMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Chr(10) Then
            KeyName = KeyName & "J"
        ElseIf e.KeyChar = Chr(26) Then
            KeyName = KeyName & "Z"
        Else
            KeyName = ""
        End If

        ' The pair toggles the calibration node. On an RPU560 tree the whole tree is rebuilt; on
        ' an HMP300 tree only the second child of the third group is added or removed.
        If KeyName = "JZ" Then
            If InitValue(0) = "RPU560" Then
                ' The RPU560 tree holds the whole third group only while unlocked, so it is rebuilt
                ' from the toggled pair, and its last group is selected.
                If PNodeIndex = 2 And ChildIndex = 1 Then
                    ChildIndex = 0
                    PNodeIndex = 0
                Else
                    ChildIndex = 1
                    PNodeIndex = 2
                End If
                TreeLanguage_RPU560()
                TreeView1.SelectedNode() = TreeView1.Nodes(TreeView1.Nodes.Count - 1)
            ElseIf TreeView1.Nodes(2).Nodes.Count > 1 Then
                ChildIndex = 0
                PNodeIndex = 0
                TreeView1.Nodes(2).Nodes.Item(1).Remove()
                TreeView1.SelectedNode() = TreeView1.Nodes(1)
            Else
                ' Adds the calibration node in the current language and marks the pair as shown.
                ' The node gets the tag that TreeViewEvents maps to Frm_Calibrate_VoltCurrent, so
                ' selecting it opens that form at once.
                If InitValue(1) = 0 Then
                    TreeView1.Nodes(2).Nodes.Add("数据校准")
                Else
                    TreeView1.Nodes(2).Nodes.Add("Data Adjust")
                End If
                ChildIndex = 1
                PNodeIndex = 2
                TreeView1.Nodes(2).Nodes(1).Tag = 1183744
                TreeView1.SelectedNode() = TreeView1.Nodes(2).Nodes(1)
            End If
            KeyName = ""
        End If
    End Sub

    ''' <summary>
    ''' Startup order: refuse a second instance, fill the address list, run MainF.Works and
    ''' ComCheck, and mark the model menu. It then builds the tree through a language menu click,
    ''' sets LFlag and selects Nodes(1).
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim selectModle As String = System.Diagnostics.Process.GetCurrentProcess.ProcessName '获取要检测的进程名
        Dim NumSum As Integer = System.Diagnostics.Process.GetProcessesByName(selectModle).Length
        ' A second running process with the same name ends this one at once, before Init.ini is
        ' read, so its closing does not save empty settings over the first one's.
        If NumSum > 1 Then
            MsgBox(Common.Info(info_Text.是否打开此应用程序))
            End
        End If
        selectModle = Nothing
        NumSum = Nothing

        Dim i As Integer
        i = 0

        ' Address choices 1 to 254, the same range the TextChanged handler clamps to. BeginUpdate
        ' keeps the list from redrawing for each of the 254 additions.
        Me.ToolStripTextBox3.BeginUpdate()
        For i = 1 To 254
            Me.ToolStripTextBox3.Items.Add(i)
        Next i
        Me.ToolStripTextBox3.EndUpdate()

        MainF.Works()
        ' ComCheck selects a port. That raises the split button's SelectedIndexChanged and opens
        ' the port before the tree exists.
        ComCheck()
        Dim Tag As String = InitValue(0)
        If Tag = "HMP300" Then
            HSM300MenuItem.Checked = True
            RPU560MenuItem.Checked = False
        ElseIf Tag = "RPU560" Then
            HSM300MenuItem.Checked = False
            RPU560MenuItem.Checked = True
        End If
        Me.TreeView1.Nodes.Clear()
        ' The tree was just cleared, and the language menu click rebuilds it. Because LFlag is
        ' still False, the click does not touch fr.
        If InitValue(1) = 0 Then
            中文ToolStripMenuItem.PerformClick()
        ElseIf InitValue(1) = 1 Then
            英文ToolStripMenuItem.PerformClick()
        End If
        Me.LFlag = True
        ' Fallback for when the first group came out without child nodes. The type is forced to
        ' HMP300, the file path is hidden, and the HMP300 menu click rebuilds the tree.
        If Me.TreeView1.Nodes(0).Nodes.Count = 0 Then
            If InitValue(1) = 0 Then
                Me.TreeView1.Nodes.Add("模块配置")
            Else
                Me.TreeView1.Nodes.Add("Edit Config")
            End If

            InitValue(0) = "HMP300"
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False

            HSM300MenuItem.Checked = True
            ToolStripTextBox4.Text = ""
            HSM300MenuItem.PerformClick()

        Else

        End If
        Me.TreeView1.Nodes(0).Expand()
        ' Selecting Nodes(1) raises AfterSelect, which opens the form mapped to that node's tag
        ' (Frm_Display_MC on an HMP300 tree).
        Me.TreeView1.SelectedNode() = Me.TreeView1.Nodes(1)
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ToolStripTextBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox3.SelectedIndexChanged
        ' A pick from the list is one of the numbers 1 to 254 added at load, so it fits in a Byte.
        ModAddr = CByte(ToolStripTextBox3.Text)
    End Sub

    Private Sub ToolStripTextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox3.TextChanged
        ' Typed text outside 1 to 254 becomes 1. For example, "300" gives 1, "0" gives 1 and "12"
        ' gives 12; text that is not a number has Val 0 and so also gives 1.
        ModAddr = CByte(IIf((Val(ToolStripTextBox3.Text) > 254) Or (Val(ToolStripTextBox3.Text) < 1), 1, Val(ToolStripTextBox3.Text)))
        ' Str puts a leading space before a positive number, so Str(12) is " 12" and this test is
        ' true even for valid text. The box is then written back with the clamped value.
        If ToolStripTextBox3.Text <> Str(ModAddr) Then
            ToolStripTextBox3.Text = ModAddr
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the port lists in the split button and the port menu from SerialPort.GetPortNames,
    ''' in the same order, so an index means the same port in both lists.
    ''' </summary>
    Sub ComCheck()
        ' Any runtime error in this sub makes the next statement run instead. A failed step leaves
        ' the lists partly built rather than stopping the sub.
        On Error Resume Next
        Dim i As Byte
        端口UToolStripMenuItem.DropDownItems.Clear()
        ToolStripSplitButton1.Items.Clear()
        '================================
        '获取本机所有可用端口
        '=================================
        ToolStripSplitButton1.Items.AddRange(SerialPort.GetPortNames())
        ' GetPortNames is called again for the count and for each item, so the menu is filled from
        ' fresh listings.
        If SerialPort.GetPortNames.GetLongLength(0) <> 0 Then
            For i = 0 To SerialPort.GetPortNames.GetLongLength(0) - 1
                端口UToolStripMenuItem.DropDownItems.Add(SerialPort.GetPortNames()(i))
            Next
        End If

        If ToolStripSplitButton1.Items.Count > 0 Then
            ' Setting SelectedIndex or SelectedItem raises SelectedIndexChanged, which stores the
            ' name in InitValue(2) and opens the port. A saved name that is not in the list leaves
            ' SelectedItem as Nothing, and the first port is used instead.
            If Len(InitValue(2)) = 0 Then
                ToolStripSplitButton1.SelectedIndex = 0
                端口UToolStripMenuItem.DropDownItems(0).Select()
            Else
                ToolStripSplitButton1.SelectedItem = InitValue(2)
                If ToolStripSplitButton1.SelectedItem Is Nothing Then
                    ToolStripSplitButton1.SelectedIndex = 0
                End If
            End If

            ' Common.OpenCom is called again here unless USB_Com is set, even though the selection
            ' above may already have opened the port.
            If Not USB_Com Then
                Common.OpenCom()
            End If
        Else
            端口UToolStripMenuItem.DropDownItems.Add("COM1")
            ' With no ports found, COM1 is listed without being selected and Com_Err is set, so
            ' the timer shows the disconnected state.
            ToolStripSplitButton1.Items.Add("COM1")
            Com_Err = True
            ToolStripSplitButton1.Text = "COM1"
        End If
    End Sub


    ''' <summary>
    ''' Finds the menu entry marked Selected and puts its index on the split button, whose change
    ''' handler opens that port. The index is valid for both lists because ComCheck fills them in
    ''' the same order.
    ''' </summary>
    Private Sub 端口UToolStripMenuItem_DropDownItemClicked_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 端口UToolStripMenuItem.DropDownItemClicked
        Dim i As Byte
        For i = 0 To 端口UToolStripMenuItem.DropDownItems.Count - 1
            If 端口UToolStripMenuItem.DropDownItems(i).Selected Then
                ToolStripSplitButton1.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Highlights the entry for the split button's current port as the menu opens, relying on both
    ''' lists sharing one order.
    ''' </summary>
    Private Sub 端口UToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles 端口UToolStripMenuItem.DropDownOpening
        端口UToolStripMenuItem.DropDownItems(ToolStripSplitButton1.SelectedIndex).Select()
    End Sub

    ''' <summary>
    ''' Runs on every port choice. It stores the port name, hides the address label and box when the
    ''' port is "USB", and reopens the port through Common.OpenCom.
    ''' </summary>
    Private Sub ToolStripSplitButton1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.SelectedIndexChanged
        InitValue(2) = ToolStripSplitButton1.Text

        If InitValue(2) = "USB" Then
            ToolStripLabel3.Visible = False
            ToolStripTextBox3.Visible = False
        Else
            ToolStripLabel3.Visible = True
            ToolStripTextBox3.Visible = True
        End If
        Common.OpenCom()
    End Sub

    ''' <summary>
    ''' Menu items 1 to 5 give 2400, 4800, 9600, 19200 and 38400 baud. The rate goes to both the
    ''' port and InitValue(3). When the port is "USB", nothing changes.
    ''' </summary>
    Private Sub ToolStripMenuItemNum1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ToolStripMenuItem2.Click, ToolStripMenuItem3.Click, ToolStripMenuItem4.Click, ToolStripMenuItem5.Click
        If InitValue(2) = "USB" Then
            Exit Sub
        End If
        Dim Num As System.Windows.Forms.ToolStripMenuItem = CType(sender, System.Windows.Forms.ToolStripMenuItem)
        ' The port is closed before its settings change, and nothing in this handler opens it
        ' again.
        If COM.IsOpen Then COM.Close()

        ToolStripMenuItem1.Checked = False
        ToolStripMenuItem2.Checked = False
        ToolStripMenuItem3.Checked = False
        ToolStripMenuItem4.Checked = False
        ToolStripMenuItem5.Checked = False
        Select Case Num.Name
            Case "ToolStripMenuItem1"
                COM.BaudRate = 2400
                InitValue(3) = 2400
                ToolStripMenuItem1.Checked = True
            Case "ToolStripMenuItem2"
                COM.BaudRate = 4800
                InitValue(3) = 4800
                ToolStripMenuItem2.Checked = True
            Case "ToolStripMenuItem3"
                COM.BaudRate = 9600
                InitValue(3) = 9600
                ToolStripMenuItem3.Checked = True
            Case "ToolStripMenuItem4"
                COM.BaudRate = 19200
                InitValue(3) = 19200
                ToolStripMenuItem4.Checked = True
            Case "ToolStripMenuItem5"
                COM.BaudRate = 38400
                InitValue(3) = 38400
                ToolStripMenuItem5.Checked = True
        End Select
        ' Every rate choice also sets 8 data bits and two stop bits.
        COM.DataBits = 8
        COM.StopBits = StopBits.Two
    End Sub

    ''' <summary>
    ''' One polling step. It runs MainF.Module_Main and then shows the connected or disconnected
    ''' state and the alarm label.
    ''' </summary>
    Private Sub TmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrMain.Tick
        ' Stopping first means the interval set below counts from the end of this tick rather than
        ' from its start.
        TmrMain.Stop()
        MainF.Module_Main()

        If ComData_Err Or Com_Err Then
            TmrMain.Interval = 500
            With Me.ToolStripStatusLabel2
                .Text = Common.Info(info_Text.未连接)

                ToolStripButton9.Enabled = False
                ToolStripButton8.Enabled = False
                写入配置WToolStripMenuItem.Enabled = False
                读取配置RToolStripMenuItem.Enabled = False

                ' While disconnected, the status icon alternates between two images on each 500 ms
                ' tick, with the label's Tag as the toggle. Tag 1 shows the first image and stores
                ' 0; any other value shows the second image and stores 1.
                If .Tag = 1 Then
                    .Image = My.Resources.通讯连接
                    .Tag = 0
                Else
                    .Image = My.Resources.通讯故障
                    .Tag = 1
                End If
            End With

            ' A read or write that was running loses its progress bar and cancel button when the
            ' link drops.
            If ComCmd.RModeConfig Or ComCmd.WConfig Then
                Me.ToolStripProgressBar1.Visible = False
                Me.Button1.Visible = False
            End If
            Me.ToolStripStatusLabel6.Visible = False
        Else
            ' WorkNum 2 keeps the slow 500 ms pace even while connected. Any other step polls
            ' every 5 ms.
            If WorkNum = 2 Then
                TmrMain.Interval = 500
            Else
                TmrMain.Interval = 5
            End If

            ToolStripStatusLabel2.Text = Common.Info(info_Text.已连接)
            ToolStripStatusLabel2.Image = My.Resources.通讯正常

            ToolStripButton9.Enabled = True
            读取配置RToolStripMenuItem.Enabled = True
            ' Writing is disabled while a real-time form is shown, matched by those two form
            ' names. Reading stays enabled.
            If fr.Name = "Frm_实时1" Or fr.Name = "Frm_实时" Then
                ToolStripButton8.Enabled = False
                写入配置WToolStripMenuItem.Enabled = False
            Else
                ToolStripButton8.Enabled = True
                写入配置WToolStripMenuItem.Enabled = True
            End If
            If ContorlType = 0 Then
                With Me.ToolStripStatusLabel6
                    ' The bit-2 test comes first, so when both tests hold, the red trip text wins
                    ' over the yellow warning. When neither holds, the label is cleared and
                    ' hidden.
                    If Common.BitDataN(BitData(0), 2) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.跳闸报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Red
                    ElseIf Common.BitDataN(BitData(0), 1) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.警告报警)
                        .ForeColor = Color.Black
                        .BackColor = Color.Yellow
                    Else
                        .Text = ""
                        .Visible = False
                    End If
                End With
            End If
        End If
        TmrMain.Start()
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        OpenHelp()
    End Sub

    ''' <summary>
    ''' Language 0 opens the Chinese help file, and 1 or any other value opens the English one. Both
    ''' are looked up beside the executable.
    ''' </summary>
    Sub OpenHelp()
        Dim HelpFile As String = ""
        If InitValue(1) = 0 Then
            HelpFile = Application.StartupPath & "\Help_CN.chm"
        ElseIf InitValue(1) = 1 Then
            HelpFile = Application.StartupPath & "\Help_US.chm"
        Else
            HelpFile = Application.StartupPath & "\Help_US.chm"
        End If
        Help.ShowHelp(Me, HelpFile)
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click, 读取配置RToolStripMenuItem.Click
        ' Only sets the read request, WorkNum 4 and the progress bar. No transfer is made in this
        ' handler.
        ComCmd.RConfig = True
        WorkNum = 4
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Visible = True
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click, 写入配置WToolStripMenuItem.Click
        Dim IsOk As MsgBoxResult = MsgBox(Common.Info(info_Text.确认将配置写入模块_非专业人员请勿操作), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告))
        If IsOk = MsgBoxResult.Ok Then
            ' After confirmation, only the write request and WorkNum 5 are set. The write itself
            ' is not done in this handler.
            ComCmd.WConfig = True
            WorkNum = 5
        End If
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ComCheck()
    End Sub

    ''' <summary>
    ''' Switches to Chinese. It checks both Chinese menu items, sets InitValue(1) to 0 and rebuilds
    ''' the tree for the current type. After startup, the current child form is closed first and
    ''' then either reopened, if it was the calibration form, or replaced by selecting Nodes(0).
    ''' </summary>
    Private Sub 中文ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 简体中文ToolStripMenuItem.Click, 中文ToolStripMenuItem.Click
        Try
            Me.英文ToolStripMenuItem.Checked = False
            Me.中文ToolStripMenuItem.Checked = True
            Me.英文EnglishToolStripMenuItem.Checked = False
            Me.简体中文ToolStripMenuItem.Checked = True
            InitValue(1) = 0
            Button3.Image = My.Resources.C_tools
            ' During FrmMain_Load only the tree and control texts change, because no child form
            ' has been chosen yet.
            If LFlag = False Then
                If InitValue(0) = "HMP300" Then
                    TreeLanguage()
                Else
                    TreeLanguage_RPU560()
                End If
                Common.changeLanguage("zh-CN", Me)
            Else

                fr.Close()
                If InitValue(0) = "HMP300" Then
                    TreeLanguage()
                Else
                    TreeLanguage_RPU560()
                End If
                Common.changeLanguage("zh-CN", Me)

                ' The closed form's Name is still readable, so the calibration form is shown again
                ' directly with the Chinese title instead of through the tree.
                If fr.Name = "Frm_Calibrate_VoltCurrent" Then
                    fr = Frm_Calibrate_VoltCurrent
                    fr.Text = "数据校准"
                    Me.Label1.Text = "数据校准"
                    Me.Text = InitValue(0)
                    fr.AutoScroll = True
                    fr.MdiParent = Me
                    fr.ControlBox = False
                    fr.WindowState = FormWindowState.Maximized
                    fr.Show()
                Else
                    ' Any other form is replaced by selecting Nodes(0), whose AfterSelect opens
                    ' the form for that node's tag.
                    Me.TreeView1.Nodes(0).Expand()
                    Me.TreeView1.SelectedNode() = Me.TreeView1.Nodes(0)
                End If
            End If

            ' Reapplies the side bar layout from tools_bool after the language change: collapsed
            ' to 22 pixels, or restored to Panel1_With.
            If tools_bool Then
                Me.Panel3.Visible = False
                Me.Splitter2.Visible = False
                Me.Panel1_With = Panel1.Width
                Me.Panel1.Width = 22
                Me.Panel2.Visible = True
                Me.Button2.Text = ">"
            Else
                Me.Button2.Text = "<"
                Me.Panel2.Visible = False
                Me.Panel1.Width = Me.Panel1_With
                Me.Panel3.Visible = True
                Me.Splitter2.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' English counterpart of the Chinese handler. It runs the same steps with InitValue(1) set to
    ''' 1, the English tool image and English titles.
    ''' </summary>
    Private Sub 英文ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 英文EnglishToolStripMenuItem.Click, 英文ToolStripMenuItem.Click
        Try
            Me.英文ToolStripMenuItem.Checked = True
            Me.中文ToolStripMenuItem.Checked = False
            Me.英文EnglishToolStripMenuItem.Checked = True
            Me.简体中文ToolStripMenuItem.Checked = False
            InitValue(1) = 1
            Button3.Image = My.Resources.E_tools
            If LFlag = False Then
                If InitValue(0) = "HMP300" Then
                    TreeLanguage()
                Else
                    TreeLanguage_RPU560()
                End If
                Common.changeLanguage("en-US", Me)
            Else
                fr.Close()

                If InitValue(0) = "HMP300" Then
                    TreeLanguage()
                Else
                    TreeLanguage_RPU560()
                End If
                Common.changeLanguage("en-US", Me)

                If fr.Name = "Frm_Calibrate_VoltCurrent" Then
                    fr = Frm_Calibrate_VoltCurrent
                    fr.Text = "Data Adjust"
                    Me.Label1.Text = "Data Adjust"
                    Me.Text = InitValue(0)
                    fr.AutoScroll = True
                    fr.MdiParent = Me
                    fr.ControlBox = False
                    fr.WindowState = FormWindowState.Maximized
                    fr.Show()
                Else
                    Me.TreeView1.Nodes(0).Expand()
                    Me.TreeView1.SelectedNode() = Me.TreeView1.Nodes(0)
                End If
            End If
            If tools_bool Then
                Me.Panel3.Visible = False
                Me.Splitter2.Visible = False
                Me.Panel1_With = Panel1.Width
                Me.Panel1.Width = 22
                Me.Panel2.Visible = True
                Me.Button2.Text = ">"
            Else
                Me.Button2.Text = "<"
                Me.Panel2.Visible = False
                Me.Panel1.Width = Me.Panel1_With
                Me.Panel3.Visible = True
                Me.Splitter2.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current configuration to FileName and returns True, or closes the file and
    ''' returns False if any step throws. The two header entries match what OpenFile expects: the
    ''' "Ver" entry sets its VerLine, and the type entry gives the tag in either language.
    ''' </summary>
    Private Function SaveFile(ByVal FileName As String) As Boolean
        Dim ConfigFiles As Integer
        Dim index As Integer
        index = 0
        Try
            Fun_Name_init()
            ConfigFiles = FreeFile()
            FileSystem.FileOpen(ConfigFiles, FileName, OpenMode.Output)

            ' Flag 2 with the Enabled toggle mirrors the load path, which uses 1.
            ReadWriteFlag = 2
            fr.Enabled = False
            fr.Enabled = True

            Print(ConfigFiles, "File version = Ver1.0" & vbCrLf)
            If InitValue(1) = 0 Then
                Print(ConfigFiles, "控制器型号 = " & InitValue(0) & vbCrLf)
            Else
                Print(ConfigFiles, "Controller Type = " & InitValue(0) & vbCrLf)
            End If
            ' Only HMP300 values are written, at indexes 0 to 90 that are also below CONFIG_PYMAX.
            ' An RPU560 file gets only the two header lines.
            If InitValue(0) = "HMP300" Then
                For index = 0 To 90
                    If index < CONFIG_PYMAX Then
                        Print(ConfigFiles, GetName(index) & " = " & IndataConfig(index) & vbCrLf)
                    End If
                Next
            Else

            End If
            FileClose(ConfigFiles)
            SaveFile = True
        Catch
            FileClose(ConfigFiles)
            SaveFile = False
        End Try
    End Function


    ''' <summary>
    ''' A path text longer than five characters is taken as the current file and saved over. A
    ''' shorter text, such as the empty one left by a new configuration, or a failed save, goes to
    ''' Save As.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click, SaveToolStripMenuItem.Click
        If Len(ToolStripTextBox4.Text) > 5 Then
            If Not SaveFile(ToolStripTextBox4.Text) Then
                另存为ToolStripMenuItem_Click(sender, e)
            End If
        Else
            另存为ToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Asks for a .hgm path, shows it on the toolbar as the current file, writes it through
    ''' SaveFile and reports success or an error. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        Dim NameStr As String
        Dim i As Integer
        Dim j As Integer

        Dim Original_FilePath As New System.Windows.Forms.SaveFileDialog
        j = 0
        i = 0
        With Original_FilePath
            .FileName = ""
            .Filter = "config.hgm|*.hgm"
            .InitialDirectory = System.IO.Directory.GetCurrentDirectory()
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                NameStr = fr.Text()

                ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
                ToolStripLabel4.Visible = True
                ToolStripTextBox4.Text = Original_FilePath.FileName
                ToolStripTextBox4.Visible = True
                If SaveFile(ToolStripTextBox4.Text) Then
                    MsgBox(Common.Info(info_Text.文件保存成功), MsgBoxStyle.Exclamation, Common.Info(info_Text.保存))
                Else
                    MsgBox(Common.Info(info_Text.错误))
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Builds the HMP300 tree in the current language. It has a configuration group with six pages,
    ''' a monitoring node, and a calibration group whose second child appears only while the pair is
    ''' 2 and 1. Tags are assigned after the texts, so both languages share them, and each group
    ''' node carries its first child's tag.
    ''' </summary>
    Sub TreeLanguage()
        ' Mono selects a neighbour (and raises AfterSelect) when Clear removes the selected node.
        Me.TreeView1.SelectedNode = Nothing
        If InitValue(1) = 0 Then
            Me.TreeView1.Nodes.Clear()
            Me.TreeView1.BeginUpdate()
            Me.TreeView1.Nodes.Add("模块配置")
            With Me.TreeView1.Nodes(0).Nodes
                .Add("电压设置")
                .Add("频率设置")
                .Add("电流设置")
                .Add("功率设置")
                .Add("输出口设置")
                .Add("模块设置")
            End With
            Me.TreeView1.Nodes.Add("模块监控")
            Me.TreeView1.Nodes.Add("模块校准")

            Me.TreeView1.Nodes(2).Nodes.Add("累计数据")
            ' The same test guards the tag block below, so Nodes(2).Nodes(1) is never read when it
            ' was not added.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                Me.TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If
        ElseIf InitValue(1) = 1 Then
            Me.TreeView1.Nodes.Clear()
            Me.TreeView1.Nodes.Add("Edit Config")
            With Me.TreeView1.Nodes(0).Nodes
                .Add("Voltage")
                .Add("Frequency")
                .Add("Current")
                .Add("Power")
                .Add("Output")
                .Add("Module")
            End With
            Me.TreeView1.Nodes.Add("Module Monitoring")
            Me.TreeView1.Nodes.Add("Module Adjust")
            Me.TreeView1.Nodes(2).Nodes.Add("Accumulation")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                Me.TreeView1.Nodes(2).Nodes.Add("Data Adjust")
            End If
        End If
        ' These tags are the keys TreeViewEvents switches on to pick a form, so each one needs a
        ' matching Case there to open anything.
        Me.TreeView1.Nodes(0).Tag = 1048576
        Me.TreeView1.Nodes(0).Nodes(0).Tag = 1048576
        Me.TreeView1.Nodes(0).Nodes(1).Tag = 1052672
        Me.TreeView1.Nodes(0).Nodes(2).Tag = 1056768
        Me.TreeView1.Nodes(0).Nodes(3).Tag = 1060864
        Me.TreeView1.Nodes(0).Nodes(4).Tag = 1064960
        Me.TreeView1.Nodes(0).Nodes(5).Tag = 1069056

        Me.TreeView1.Nodes(1).Tag = 1114112

        Me.TreeView1.Nodes(2).Tag = 1179648
        Me.TreeView1.Nodes(2).Nodes(0).Tag = 1179648
        If PNodeIndex = 2 And ChildIndex = 1 Then
            Me.TreeView1.Nodes(2).Nodes(1).Tag = 1183744
        End If
        Me.TreeView1.EndUpdate()
    End Sub
    ''' <summary>
    ''' Builds the RPU560 tree. The configuration and monitoring groups are always built; a
    ''' calibration group with one child is added only while the pair is 2 and 1. Its tag opens
    ''' Frm_Calibrate_VoltCurrent, while the tags of the first two groups have no Case in
    ''' TreeViewEvents.
    ''' </summary>
    Sub TreeLanguage_RPU560()
        Me.TreeView1.SelectedNode = Nothing
        Me.TreeView1.Nodes.Clear()
        Me.TreeView1.BeginUpdate()
        If InitValue(1) = 0 Then
            Me.TreeView1.Nodes.Add("模块配置")
            With Me.TreeView1.Nodes(0).Nodes
                .Add("RPU560选项")
                .Add("RPU560I/O设置")
                .Add("电池设置")
            End With
            Me.TreeView1.Nodes.Add("模块监控")
            With Me.TreeView1.Nodes(1).Nodes
                .Add("RPU560数据显示")
            End With
            If PNodeIndex = 2 And ChildIndex = 1 Then
                Me.TreeView1.Nodes.Add("模块校准")
                Me.TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If
        ElseIf InitValue(1) = 1 Then
            Me.TreeView1.Nodes.Add("Edit Config")
            With Me.TreeView1.Nodes(0).Nodes
                .Add("RPU560 Options")
                .Add("RPU560I/O Setting")
                .Add("Battery Settings")
            End With
            Me.TreeView1.Nodes.Add("Module Monitoring")
            With Me.TreeView1.Nodes(1).Nodes
                .Add("Data Display(RPU560)")
            End With
            If PNodeIndex = 2 And ChildIndex = 1 Then
                Me.TreeView1.Nodes.Add("Module Adjust")
                Me.TreeView1.Nodes(2).Nodes.Add("Data Adjust")
            End If
        End If

        ' Each group shares its first child's tag, as in TreeLanguage.
        Me.TreeView1.Nodes(0).Tag = 1077248
        Me.TreeView1.Nodes(0).Nodes(0).Tag = 1077248
        Me.TreeView1.Nodes(0).Nodes(1).Tag = 1077264
        Me.TreeView1.Nodes(0).Nodes(2).Tag = 1077280

        Me.TreeView1.Nodes(1).Tag = 1118208
        Me.TreeView1.Nodes(1).Nodes(0).Tag = 1118208
        If PNodeIndex = 2 And ChildIndex = 1 Then
            Me.TreeView1.Nodes(2).Tag = 1183744
            Me.TreeView1.Nodes(2).Nodes(0).Tag = 1183744
        End If

        Me.TreeView1.EndUpdate()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Frm_About.ShowDialog()
    End Sub


    ''' <summary>
    ''' Handles both model menu items. It checks the clicked item, stores its tag in InitValue(0)
    ''' and in the title, rebuilds the matching tree and selects Nodes(1). AfterSelect then closes
    ''' the old form and opens the one for that node. OpenFile reaches this handler through
    ''' PerformClick after a load.
    ''' </summary>
    Private Sub ToolStripMenuItemNum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HSM300MenuItem.Click, RPU560MenuItem.Click
        Dim Tag As String = ""
        Dim Num As System.Windows.Forms.ToolStripMenuItem = CType(sender, System.Windows.Forms.ToolStripMenuItem)

        HSM300MenuItem.Checked = False
        RPU560MenuItem.Checked = False
        Select Case Num.Name
            Case "HSM300MenuItem"
                HSM300MenuItem.Checked = True
                Tag = "HMP300"
                InitValue(0) = Tag
                Me.Text = Tag
                TreeLanguage()
            Case "RPU560MenuItem"
                RPU560MenuItem.Checked = True
                Tag = "RPU560"
                InitValue(0) = Tag
                Me.Text = Tag
                TreeLanguage_RPU560()
        End Select
        Me.TreeView1.Nodes(0).Expand()
        Me.TreeView1.SelectedNode() = Me.TreeView1.Nodes(1)
    End Sub

    Private Sub 密码修改ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 操作权限ToolStripMenuItem.Click
        ' Cancelling the password dialog stops here. Otherwise the settings dialog opens only when
        ' OperatePower is above 0 afterwards.
        If InPW.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        If OperatePower > 0 Then
            OperateSet.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' A confirmed cancel sets CancelFlag to 0 and calls DoEvents, so queued messages are handled
    ''' before the handler returns.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Yes_No As MsgBoxResult
        Yes_No = MsgBox(Common.Info(info_Text.确定要取消), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, Common.Info(info_Text.警告))
        If Yes_No = MsgBoxResult.Ok Then
            CancelFlag = 0
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Update check. It reads a version text from a web page through GetPage, compares it with this
    ''' assembly's version, and on confirmation opens the download through Explorer. Network
    ''' absence, a failed read (NetErr) and an empty result each get their own message.
    ''' </summary>
    Private Sub 在线更新ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 在线更新ToolStripMenuItem.Click
        Dim block As MsgBoxResult
        Dim AppVersion As String = My.Application.Info.Version.ToString()
        If My.Computer.Network.IsAvailable Then
            Dim verStr As String = Me.GetPage("http://www.vendor.example/ziliao.html")
            Dim Version1 As String = AppVersion.Replace(".", "")
            If NetErr Then
                MsgBox(Common.Info(info_Text.网络检测失败))
                Exit Sub
            End If
            If Len(verStr) = 0 Then
                If InitValue(1) = 0 Then
                    MsgBox("该型号控制器的测试软件尚未上传," & ControlChars.NewLine & "请通知厂商添加!")
                ElseIf InitValue(1) = 1 Then
                    MsgBox("Doesn't upload this type of module's test soft," & ControlChars.NewLine & "and please inform vendors to add!")
                End If
            Else
                ' The remote text loses its first character, so "V1002" gives "1002". The two are
                ' compared as strings, and "1001" < "1002" offers the update.
                If Version1 < verStr.Substring(1, Len(verStr) - 1) Then
                    If InitValue(1) = 0 Then
                        block = MsgBox("当前版本:V" & Version1 & ControlChars.NewLine & "最新版本:" & verStr & ControlChars.NewLine & "您确定要更新吗?", MsgBoxStyle.OkCancel)
                    ElseIf InitValue(1) = 1 Then
                        block = MsgBox("Current Version:V" & Version1 & ControlChars.NewLine & "Latest Version:" & verStr & ControlChars.NewLine & "Are you sure you want to update it?", MsgBoxStyle.OkCancel)
                    End If
                    If block = MsgBoxResult.Ok Then
                        ' Only text made of word characters, dots and hyphens is put into the
                        ' Shell command line.
                        If Regex.IsMatch(verStr, "^[\w.\-]+$") Then
                            Shell("explorer.exe http://www.vendor.example/soft/shuomingshu/SCM101" & verStr & ".rar", AppWinStyle.MinimizedFocus)
                        End If
                    ElseIf block = MsgBoxResult.Cancel Then

                    End If
                Else
                    If InitValue(1) = 0 Then
                        MsgBox("当前版本:" & verStr & ControlChars.NewLine & "您的测试软件已经是最新版本!")
                    ElseIf InitValue(1) = 1 Then
                        MsgBox("Current Version:" & verStr & ControlChars.NewLine & "Your test software is the latest version!")
                    End If

                End If
            End If
        Else
            MsgBox(Common.Info(info_Text.网络检测失败))
        End If
    End Sub


    ''' <summary>
    ''' Downloads WebUrl and returns the text between the download path prefix and ".rar"" on the
    ''' first line that contains it. NetErr records whether the request and reading succeeded, and
    ''' the response is closed on every path.
    ''' </summary>
    Function GetPage(ByVal WebUrl As String) As String
        Dim uUrl As New Uri(WebUrl)
        ' The dot in ".rar" is a regex wildcard and the group is lazy, so the Contains check below
        ' confirms the literal ".rar"" before a match is kept.
        Dim RegexStr As String = "soft/shuomingshu/SCM101(.*?).rar" & Chr(34)
        Dim RegexStr1 As String = "soft/shuomingshu/SCM101"
        Dim verRegex As Regex = New Regex(RegexStr, RegexOptions.Multiline)

        Dim lineStr As String = ""
        Dim httpResponse As HttpWebResponse = Nothing
        Try
            Dim httpRequest As HttpWebRequest = CType(WebRequest.Create(uUrl), HttpWebRequest)
            httpRequest.Method = "GET"

            httpResponse = CType(httpRequest.GetResponse(), HttpWebResponse)
            httpRequest.KeepAlive = False

            ' The page body is decoded as GB2312 rather than through any encoding the response
            ' declares.
            Dim pageReader As New StreamReader(httpResponse.GetResponseStream(), System.Text.Encoding.GetEncoding("GB2312"))

            While Not pageReader.EndOfStream
                lineStr = pageReader.ReadLine()
                ' A line that does not match clears lineStr, so a page with no matching line
                ' returns an empty string.
                If verRegex.IsMatch(lineStr) Then
                    lineStr = verRegex.Match(lineStr).Value
                    If lineStr.Contains(".rar" & Chr(34)) Then
                        ' Example: a match made of the path prefix followed by "V1002.rar"" loses
                        ' the prefix and then ".rar"", leaving "V1002".
                        lineStr = lineStr.Replace(RegexStr1, "")
                        lineStr = lineStr.Replace(".rar" & Chr(34), "")
                        Exit While
                    End If
                Else
                    lineStr = ""
                End If
            End While
            NetErr = False
            Return lineStr
        Catch ex As Exception
            ' Any failure, including an HTTP error status raised by GetResponse, sets NetErr and
            ' returns whatever lineStr held. The caller checks NetErr before using the text.
            NetErr = True
            Return lineStr
        Finally
            ' Closing the response also closes the stream that pageReader reads.
            If httpResponse IsNot Nothing Then httpResponse.Close()
        End Try

    End Function

    ''' <summary>
    ''' Starts a new configuration for the chosen type after confirmation. IndataConfig is refilled
    ''' from the defaults in InitConfig, the Enabled toggle runs with ReadWriteFlag 1 as in
    ''' OpenFile, and the tree is rebuilt for the type.
    ''' </summary>
    Private Sub HMC6ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RPU560MenuItem2.Click, HMC6MenuItem2.Click, RPU560MenuItem1.Click, HMC6MenuItem1.Click
        Dim Yes_No As MsgBoxResult
        Yes_No = MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, Common.Info(info_Text.警告))
        If Yes_No <> MsgBoxResult.Ok Then Exit Sub
        Dim Tag As String = ""
        Dim Num As System.Windows.Forms.ToolStripMenuItem = CType(sender, System.Windows.Forms.ToolStripMenuItem)
        InitConfig_Init()
        InitConfig.CopyTo(IndataConfig, 0)
        Config_To_String(2)
        ReadWriteFlag = 1
        fr.Enabled = False
        fr.Enabled = True
        Select Case Num.Name
            Case "HMC6MenuItem1", "HMC6MenuItem2"
                Tag = "HMP300"
                InitValue(0) = Tag
                Me.Text = Tag
                TreeLanguage()
            Case "RPU560MenuItem1", "RPU560MenuItem2"
                Tag = "RPU560"
                InitValue(0) = Tag
                Me.Text = Tag
                TreeLanguage_RPU560()
        End Select
        ' Clearing the path makes the next Save go to Save As, because SaveToolStripMenuItem_Click
        ' needs more than five characters.
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""

        Me.TreeView1.Nodes(0).Expand()
        ' Selecting Nodes(0) opens the form for the first group's tag.
        Me.TreeView1.SelectedNode() = Me.TreeView1.Nodes(0)
    End Sub

    ''' <summary>
    ''' Fun_Name_init runs first, as SaveFile also does before using GetName.
    ''' </summary>
    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        Fun_Name_init()
        printButton_Click()
    End Sub

    ''' <summary>
    ''' Prints in two stages. It first writes a readable list to PrintConfigTemp.hgm beside the
    ''' executable, with coded values turned into text, and then runs page setup and a print preview
    ''' whose pages pd_PrintPage draws from that file. Each stage has its own Try, so a write error
    ''' stops before any dialog appears.
    ''' </summary>
    Private Sub printButton_Click()
        Dim ConfigFile_print As Integer

        Dim temp As String
        Dim ConfigLine(1000) As String
        Dim j As Integer = 0
        Dim c As Integer = 0

        Try
            ConfigFile_print = FreeFile()
            FileSystem.FileOpen(ConfigFile_print, Application.StartupPath & "\PrintConfigTemp.hgm", OpenMode.Output)

            ' As in SaveFile, flag 2 is set around the Enabled toggle before IndataConfig is read.
            ReadWriteFlag = 2
            fr.Enabled = False
            fr.Enabled = True
            If InitValue(1) = 0 Then
                Print(ConfigFile_print, "控制器型号=" & InitValue(0) & vbCrLf)
            Else
                Print(ConfigFile_print, "Controller Type=" & InitValue(0) & vbCrLf)
            End If
            If InitValue(0) = "HMP300" Then
                For j = 0 To 90
                    ' This default text stays only when j matches none of the Cases below. Values
                    ' above &H8000 pass through Common.Cint16 first.
                    If IndataConfig(j) > &H8000 Then
                        temp = GetName(j) & "=" & Common.Cint16(IndataConfig(j))
                    Else
                        temp = GetName(j) & "=" & IndataConfig(j)
                    End If
                    ' Indexes at or past CONFIG_PYMAX are skipped, so c equals j whenever a line
                    ' is stored.
                    If j < CONFIG_PYMAX Then
                        c = j
                    Else
                        Continue For
                    End If
                    ' Chooses a readable form by index: enable words, entries from lookup tables
                    ' in the current language, or scaled numbers.
                    Select Case j
                        Case 2, 5, 8, 11, 14, 17, 18, 27, 30, 33, 36, 39, 42, 50, 53, 56, 59, 92, 96, 100, 104, 108, 112, 116, 120, 124, 128, 134, 138, 142, 146, 150, 154, 158, 162, 166, 170, 174, 178, 182, 192, 195, 198, 214, 217, 220, 223, 226, 229
                            ' Values other than 0 and 1 keep the numeric text set above.
                            If InitValue(1) = 0 Then
                                If IndataConfig(j) = 0 Then
                                    temp = GetName(j) & "=不使能"
                                ElseIf IndataConfig(j) = 1 Then
                                    temp = GetName(j) & "=使能"
                                End If
                            Else
                                If IndataConfig(j) = 0 Then
                                    temp = GetName(j) & "=UnEnable"
                                ElseIf IndataConfig(j) = 1 Then
                                    temp = GetName(j) & "=Enable"
                                End If
                            End If
                        ' For this and the following table cases, the stored value is used
                        ' directly as the index into the table for the current language.
                        Case 85, 208
                            If InitValue(1) = 0 Then
                                temp = GetName(j) & "=" & Language_C(IndataConfig(j))
                            Else
                                temp = GetName(j) & "=" & Language_E(IndataConfig(j))
                            End If
                        Case 448
                            If InitValue(1) = 0 Then
                                temp = GetName(j) & "=" & GOV_C(IndataConfig(j))
                            Else
                                temp = GetName(j) & "=" & GOV_E(IndataConfig(j))
                            End If
                        Case 456
                            If InitValue(1) = 0 Then
                                temp = GetName(j) & "=" & AVR_C(IndataConfig(j))
                            Else
                                temp = GetName(j) & "=" & AVR_E(IndataConfig(j))
                            End If
                        Case 480
                            If InitValue(1) = 0 Then
                                temp = GetName(j) & "=" & GOV_ADJ_C(IndataConfig(j))
                            Else
                                temp = GetName(j) & "=" & GOV_ADJ_E(IndataConfig(j))
                            End If
                        Case 481
                            If InitValue(1) = 0 Then
                                temp = GetName(j) & "=" & AVR_ADJ_C(IndataConfig(j))
                            Else
                                temp = GetName(j) & "=" & AVR_ADJ_E(IndataConfig(j))
                            End If
                        Case 91, 95, 99, 103, 107, 111, 115, 119, 123, 127, 129, 137, 141, 145, 149, 153, 157, 161, 165, 169, 173, 177, 181, 185, 216, 219, 222, 225, 228, 231, 233, 248, 263, 278, 293, 308, 323, 338, 353, 368, 382, 386, 390, 394, 398, 402, 406, 410, 414, 418, 422, 426, 430, 434, 438
                            If InitValue(1) = 0 Then
                                temp = GetName(j) & "=" & AlarmType_C(IndataConfig(j))
                            Else
                                temp = GetName(j) & "=" & AlarmType_E(IndataConfig(j))
                            End If

                        Case 235, 250, 265, 280, 295, 310, 325, 340, 355, 370, 528, 533, 538, 543, 548, 553, 558, 563, 568, 573, 578, 583, 588, 593, 598, 603, 608, 613, 618, 623, 628, 633, 638, 643, 648, 653, 658, 663, 668, 673, 678, 683
                            If InitValue(1) = 0 Then
                                temp = GetName(j) & "=" & AlarmType_C(IndataConfig(j))
                            Else
                                temp = GetName(j) & "=" & AlarmType_E(IndataConfig(j))
                            End If
                        Case 232, 247, 262, 277, 292, 307, 322, 337, 352, 367, 525, 530, 535, 540, 545, 550, 555, 560, 565, 570, 575, 580, 585, 590, 595, 600, 605, 610, 615, 620, 625, 630, 635, 640, 645, 650, 655, 660, 665, 670, 675, 680
                            If InitValue(1) = 0 Then
                                temp = GetName(j) & "=" & Input_C(IndataConfig(j))
                            Else
                                temp = GetName(j) & "=" & Input_E(IndataConfig(j))
                            End If
                        Case 526, 531, 536, 541, 546, 551, 556, 561, 566, 571, 576, 581, 586, 591, 596, 601, 606, 611, 616, 621, 626, 631, 636, 641, 646, 651, 656, 661, 666, 671, 676, 681
                            If InitValue(1) = 0 Then
                                temp = GetName(j) & "=" & InputAv_C(IndataConfig(j))
                            Else
                                temp = GetName(j) & "=" & InputAv_E(IndataConfig(j))
                            End If
                        Case 234, 249, 264, 279, 294, 309, 324, 339, 354, 369, 527, 532, 537, 542, 547, 552, 557, 562, 567, 572, 577, 582, 587, 592, 597, 602, 607, 612, 617, 622, 627, 632, 637, 642, 647, 652, 657, 662, 667, 672, 677, 682
                            If InitValue(1) = 0 Then
                                temp = GetName(j) & "=" & InputRanage_C(IndataConfig(j))
                            Else
                                temp = GetName(j) & "=" & InputRanage_E(IndataConfig(j))
                            End If
                        Case 65, 69, 73, 77, 383, 387, 391, 395, 399, 403, 407, 411, 415, 419, 423, 427, 431, 435, 439, 686, 690, 694, 698, 702, 706, 710, 714, 718, 722, 726, 730, 734, 738, 742, 746, 750, 754, 758, 762, 766, 770, 774, 778, 782, 786, 790, 794, 798, 802, 806, 810, 814, 818, 822, 826, 830, 834, 838, 842, 846, 850, 854, 858, 862, 866, 870, 874, 878, 882, 886, 890, 894, 898, 902, 906, 910, 914, 918, 922, 926, 930, 934, 938
                            If InitValue(1) = 0 Then
                                temp = GetName(j) & "=" & Output_C(IndataConfig(j))
                            Else
                                temp = GetName(j) & "=" & Output_E(IndataConfig(j))
                            End If
                        Case 66, 70, 74, 78, 685, 689, 693, 697, 701, 705, 709, 713, 717, 721, 725, 729, 733, 737, 741, 745, 749, 753, 757, 761, 765, 769, 773, 777, 781, 785, 789, 793, 797, 801, 805, 809, 813, 817, 821, 825, 829, 833, 837, 841, 845, 849, 853, 857, 861, 865, 869, 873, 877, 881, 885, 889, 893, 897, 901, 905, 909, 913, 917, 921, 925, 929, 933, 937
                            If InitValue(1) = 0 Then
                                temp = GetName(j) & "=" & OutputAv_C(IndataConfig(j))
                            Else
                                temp = GetName(j) & "=" & OutputAv_E(IndataConfig(j))
                            End If
                        Case 815, 819, 823, 827, 831, 835, 839, 843, 847, 851, 855, 859, 863, 867, 871, 875, 879, 883, 887, 891, 895, 899, 903, 907, 911, 915, 919, 923, 927, 931, 935, 939
                            If InitValue(1) = 0 Then
                                temp = GetName(j) & "=" & LED_C(IndataConfig(j))
                            Else
                                temp = GetName(j) & "=" & LED_E(IndataConfig(j))
                            End If
                        Case 49, 94, 98, 102, 106, 110, 114, 118, 122, 126, 136, 140, 144, 148, 152, 156, 160, 164, 168, 172, 176, 180, 184, 194, 197, 200, 201, 202, 211, 215, 218, 221, 224, 227, 230
                            ' Stored in tenths, so 235 prints as "23.5".
                            temp = GetName(j) & "=" & Format(IndataConfig(j) / (10), "0.0")
                        ' Stored in hundredths, so 1234 prints as "12.34".
                        Case 2292, 2299, 2306, 2313, 2320
                            temp = GetName(j) & "=" & Format(IndataConfig(j) / 100, "0.00")
                    End Select
                    ' Lines are kept by index, so the file lists them in index order and unused
                    ' slots stay Nothing.
                    ConfigLine(c) = temp
                Next
            End If


            ' Writes the stored lines after the type line and skips empty slots. Only the last
            ' slot of the 1001-entry array would be written without a trailing line break.
            For j = 0 To ConfigLine.GetUpperBound(0)
                If Not ConfigLine(j) Is Nothing Then
                    If j = ConfigLine.GetUpperBound(0) Then
                        Print(ConfigFile_print, ConfigLine(j))
                    Else
                        Print(ConfigFile_print, ConfigLine(j) & vbCrLf)
                    End If
                End If
            Next


            FileClose(ConfigFile_print)

        Catch ex As Exception
            FileClose(ConfigFile_print)
            MsgBox(Common.Info(info_Text.打印发生错误))
            Return
        End Try

        Try
            '与整个打印文档相关的输出信息，如字体，纸张大小   
            printFont = New Font("Arial", 10)

            Dim pd As New System.Drawing.Printing.PrintDocument()

            '打印时要执行的事件句柄   
            AddHandler pd.PrintPage, AddressOf pd_PrintPage
            ' PageNum 0 tells pd_PrintPage to open the temporary file on its first page.
            PageNum = 0
            If InitValue(0) = "HMP300" Then
                If InitValue(1) = 0 Then
                    pd.DocumentName = "SCM101模块配置清单"
                Else
                    pd.DocumentName = "SCM101 Configuration"
                End If
            Else
                If InitValue(1) = 0 Then
                    pd.DocumentName = "RPU560模块配置清单"
                Else
                    pd.DocumentName = "RPU560 Configuration"
                End If
            End If

            '页面设置对话框   
            Dim pageStp As New PageSetupDialog()
            pageStp.Document = pd
            ' Margins are in hundredths of an inch, so 150 leaves 1.5 inches at the top, where the
            ' title and page number are drawn.
            pageStp.PageSettings.Margins.Top = 150
            '显示和选择页面设置   
            If DialogResult.OK = pageStp.ShowDialog() Then
                ' The preview renders every page through pd_PrintPage. Printing from the preview
                ' renders them again, which works because the last page resets PageNum to 0.
                Dim ppd As New PrintPreviewDialog()
                ppd.Document = pd
                ppd.ShowDialog()
            Else
                Exit Sub
            End If
            ' Closes the reader after the preview is dismissed. The last page has usually closed
            ' it already, and closing a StreamReader again has no effect.
            streamToPrint.Close()
        Catch ex As Exception
            ' The reader exists only after a page has started, so the error path closes it only
            ' when PageNum shows a page in progress.
            If PageNum <> 0 Then
                streamToPrint.Close()
            End If
            MsgBox(Common.Info(info_Text.打印发生错误))
        End Try
    End Sub

    ''' <summary>
    ''' Draws one page: the title and page count above the text area, then up to linesPerPage lines
    ''' from streamToPrint in two columns. The reader is opened on the first page; after the last
    ''' page it is closed and PageNum is reset.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ' Twice the number of lines that fit in the margin height, because each page has two
        ' columns. A margin height of 900 with 16-unit lines gives 56 per column and 112 in all.
        Dim linesPerPage As UInteger = 0
        Dim totalPages As UInteger
        Dim yPos As Single = 0
        Dim count As Integer = 0
        Dim leftMargin As Single = ev.MarginBounds.Left
        Dim topMargin As Single = ev.MarginBounds.Top
        Dim lineOfText As String = Nothing
        '第一页先打开文件   
        If PageNum = 0 Then
            streamToPrint = New StreamReader(Application.StartupPath & "\PrintConfigTemp.hgm", System.Text.Encoding.Default)
        End If
        '计算每一页能打印多少纤   
        linesPerPage = CUInt(2 * CInt(ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics)))
        '计算出总页数   
        If InitValue(0) = "HMP300" Then
            ' Rounds up with -Int(-x), using a fixed 92 (HMP300: the type line and 91 values) or
            ' 40 lines. Example: 92 / 112 = 0.82, giving 1 page.
            totalPages = CUInt(-Int(-92 / linesPerPage))
        Else
            totalPages = CUInt(-Int(-40 / linesPerPage))
        End If
        ' PageNum counts pages from 1 within one print run and is reset to 0 after the last page.
        PageNum += 1
        '打印边框，页眉和页脚   
        If InitValue(1) = 0 Then
            If InitValue(0) = "HMP300" Then
                ev.Graphics.DrawString("SCM101模块配置清单", New Font("Arial", 14), Brushes.Black, leftMargin, 10, New StringFormat())
            Else
                ev.Graphics.DrawString("RPU560模块配置清单", New Font("Arial", 14), Brushes.Black, leftMargin, 10, New StringFormat())
            End If
            ' The page counter sits 100 units left of the margin width, at the fixed height 30
            ' above the text area.
            ev.Graphics.DrawString("第" & PageNum & "页  共" & totalPages & "页", New Font("Arial", 10), Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
        Else
            If InitValue(0) = "HMP300" Then
                ev.Graphics.DrawString("SCM101 Configuration", New Font("Arial", 14), Brushes.Black, leftMargin, 10, New StringFormat())
            Else
                ev.Graphics.DrawString("RPU560 Configuration", New Font("Arial", 14), Brushes.Black, leftMargin, 10, New StringFormat())
            End If
            ev.Graphics.DrawString("Page " & PageNum & "of " & totalPages, New Font("Arial", 10), Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
        End If
        '以下文本打印   
        While count < linesPerPage
            lineOfText = streamToPrint.ReadLine()
            If lineOfText Is Nothing Then
                Exit While
            End If
            If count < linesPerPage / 2 Then
                '第一列   
                yPos = topMargin + (count * printFont.GetHeight(ev.Graphics))
                ev.Graphics.DrawString(lineOfText, printFont, Brushes.Black, leftMargin, yPos, New StringFormat())
            Else
                '第二列   
                yPos = topMargin + (count - (linesPerPage / 2)) * printFont.GetHeight(ev.Graphics)
                ev.Graphics.DrawString(lineOfText, printFont, Brushes.Black, leftMargin + (ev.MarginBounds.Width / 2), yPos, New StringFormat())
            End If
            count += 1
        End While
        '如果待打印的文件还有内容，设置HasMorePages为true，系统会接着打印另一页   
        If Not streamToPrint.EndOfStream Then
            ' When the file has more text, another page is requested, and the next call keeps
            ' reading from the same reader.
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
            PageNum = 0
            '循环结束就是文件已经打印结束了 关闭文件流   
            streamToPrint.Close()
        End If
    End Sub

#Region "侧边栏显示与隐藏"

    ''' <summary>
    ''' Collapses or expands the side bar and flips tools_bool. Collapsing saves Panel1's width,
    ''' hides Panel3 and its splitter and shrinks Panel1 to 22 pixels with Panel2 shown. Expanding
    ''' restores the saved width.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If tools_bool = False Then
            Me.Panel3.Visible = False
            Me.Splitter2.Visible = False
            Me.Panel1_With = Panel1.Width
            Me.Panel1.Width = 22
            Me.Panel2.Visible = True
            Me.Button2.Text = ">"
        Else
            Me.Button2.Text = "<"
            Me.Panel2.Visible = False
            Me.Panel1.Width = Me.Panel1_With
            Me.Panel3.Visible = True
            Me.Splitter2.Visible = True
        End If
        tools_bool = Not tools_bool
    End Sub

    ''' <summary>
    ''' Toggles Panel3 without touching tools_bool, so the bar opens or shuts regardless of the
    ''' collapsed mode. Panel2 stays visible either way.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Panel3.Visible Then
            Me.Panel3.Visible = False
            Me.Splitter2.Visible = False
            Me.Panel1_With = Panel1.Width
            Me.Panel1.Width = 22
            Me.Panel2.Visible = True
        Else
            Me.Panel2.Visible = True
            Me.Panel1.Width = Me.Panel1_With
            Me.Panel3.Visible = True
            Me.Splitter2.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' In collapsed mode, hovering over Button3 opens the bar to its saved width without leaving
    ''' the mode. Label1_Click folds it again.
    ''' </summary>
    Private Sub Button3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.MouseEnter
        If tools_bool Then
            Me.Panel1.Width = Me.Panel1_With
            Me.Panel2.Visible = True
            Me.Panel3.Visible = True
            Me.Splitter2.Visible = True
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Keeps the width that a later collapse or expand restores in step with manual splitter drags.
    ''' </summary>
    Private Sub Splitter2_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Splitter2.SplitterMoved
        Me.Panel1_With = Me.Panel1.Width
    End Sub

    ''' <summary>
    ''' Folds a temporarily opened side bar back to the strip, but only in collapsed mode and while
    ''' Panel3 shows. Besides the menu, tool and status strips and Label1, TreeViewEvents wires each
    ''' child form's Click here.
    ''' </summary>
    Public Sub Label1_Click() Handles MenuStrip.Click, Label1.Click, ToolStrip.Click, StatusStrip.Click
        If (tools_bool = True) And (Me.Panel3.Visible = True) Then
            Me.Panel3.Visible = False
            Me.Splitter2.Visible = False
            Me.Panel1_With = Panel1.Width
            Me.Panel1.Width = 22
            Me.Panel2.Visible = True
        End If
    End Sub

    Private Sub ToolStripStatusLabel6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel6.Click

    End Sub

End Class
