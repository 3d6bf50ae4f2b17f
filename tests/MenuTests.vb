''' <summary>
''' Options, Language and Help menus, the side panel, the exit and Init.ini, through the main form.
''' </summary>
Public Class MenuTests
    ''' <summary>
    ''' The English item rewrites the menu captions, the tree captions and the table that Info reads
    ''' messages from, and checks its own menu entry. Program.Main hands every test the same form,
    ''' so the Finally switches back to Chinese even when an assertion fails. Otherwise later tests
    ''' would see English texts.
    ''' </summary>
    <Fact>
    Public Sub LanguageSwitchesMenusTreeAndMessages()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   Try
                       ' A single click is enough to re-label everything at once: the File menu,
                       ' the first tree node and the message Info returns for info_Text.已连接.
                       f.英文EnglishToolStripMenuItem.PerformClick()
                       Assert.Equal("&File", f.FileMenu.Text)
                       Assert.Equal("Edit Config", f.TreeView1.Nodes(0).Text)
                       Assert.Equal("COM OK", Info(info_Text.已连接))
                       Assert.True(f.英文ToolStripMenuItem.Checked)
                   Finally
                       ' Switching back to Chinese runs in the Finally, so the shared form and
                       ' InitValue always leave this test in the default language.
                       f.简体中文ToolStripMenuItem.PerformClick()
                   End Try
                   Assert.Equal("文件(&F)", f.FileMenu.Text)
                   Assert.Equal("模块配置", f.TreeView1.Nodes(0).Text)
                   ' InitValue(1) holds the language as written to Init.ini: "0" after Chinese.
                   ' ClosingAsksAndSavesInitIni shows that "1" is the English value.
                   Assert.Equal("0", InitValue(1))
               End Sub)
    End Sub

    ''' <summary>
    ''' Choosing the RPU560 model records the model name in InitValue(0) and rebuilds the tree with
    ''' a different root Tag and three child nodes. The Finally puts HSM300 back, so the root Tag
    ''' returns to 1048576 for the other tests.
    ''' </summary>
    <Fact>
    Public Sub ModelSwitchRebuildsTheTree()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   Try
                       f.RPU560MenuItem.PerformClick()
                       Assert.Equal("RPU560", InitValue(0))
                       ' The root Tag is what OpenPage and the start test match on, so a changed
                       ' Tag shows the tree was rebuilt, not merely re-labelled.
                       Assert.Equal(1077248, CInt(f.TreeView1.Nodes(0).Tag))
                       Assert.Equal(3, f.TreeView1.Nodes(0).Nodes.Count)
                       ' Ctrl+J then Ctrl+Z adds the calibration group, which this tree holds only
                       ' while unlocked, and opens it; the same keys take it away again.
                       Dim keys = f.GetType().GetMethod("FrmMain_KeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                       ' Each pass toggles the calibration group, so the top-level count
                       ' alternates between 2 and 3. 5 - count is therefore the expected count:
                       ' from 2 it becomes 3, and from 3 it becomes 2. Two passes leave the tree
                       ' as it started.
                       For i = 1 To 2
                           Dim count = f.TreeView1.Nodes.Count
                           ' KeyPressEventArgs(Chr(10)) and (Chr(26)) carry the characters Ctrl+J
                           ' and Ctrl+Z produce. The handler is non-public, so it is called
                           ' through reflection with the form as sender.
                           keys.Invoke(f, {f, New KeyPressEventArgs(Chr(10))})
                           keys.Invoke(f, {f, New KeyPressEventArgs(Chr(26))})
                           Assert.Equal(5 - count, f.TreeView1.Nodes.Count)
                           ' The group is added only when the count was 2, and adding it also
                           ' opens the calibration form, which f.fr then names.
                           If count = 2 Then Assert.Equal("Frm_Calibrate_VoltCurrent", f.fr.Name)
                       Next
                   Finally
                       ' Switching back to HSM300 in the Finally restores the default tree even if
                       ' an assertion above failed.
                       f.HSM300MenuItem.PerformClick()
                   End Try
                   Assert.Equal(1048576, CInt(f.TreeView1.Nodes(0).Tag))
                   ' The two model items behave as a pair: selecting one clears the other's check.
                   Assert.True(f.HSM300MenuItem.Checked AndAlso Not f.RPU560MenuItem.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub SidePanelCollapsesAndExpands()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   ' OnMouseEnter is protected on Control, so it is reached by reflection to
                   ' simulate the pointer entering the tools strip.
                   Dim hover = GetType(Control).GetMethod("OnMouseEnter", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                   ' The expanded width is recorded first, because after each step the panel must
                   ' return to exactly this width.
                   Dim width = f.Panel1.Width
                   ' "<" collapses the panel to the tools strip.
                   f.Button2.PerformClick()
                   ' 22 is the collapsed width, just wide enough for the tools strip, and the
                   ' content panel Panel3 is hidden.
                   Assert.Equal(22, f.Panel1.Width)
                   Assert.False(f.Panel3.Visible)
                   ' Hovering the strip opens it for a while; a click elsewhere folds it again.
                   hover.Invoke(f.Button3, {EventArgs.Empty})
                   ' Hovering restores the full recorded width and shows Panel3, but only
                   ' temporarily.
                   Assert.Equal(width, f.Panel1.Width)
                   Assert.True(f.Panel3.Visible)
                   ' Label1_Click stands for a click elsewhere on the form. It folds a
                   ' hover-opened panel back to 22.
                   f.Label1_Click()
                   Assert.Equal(22, f.Panel1.Width)
                   ' ">" on the opened panel keeps it open.
                   hover.Invoke(f.Button3, {EventArgs.Empty})
                   ' While the panel is open only because of the hover, Button2 shows ">".
                   ' Clicking it pins the panel open.
                   Assert.Equal(">", f.Button2.Text)
                   f.Button2.PerformClick()
                   f.Label1_Click()
                   ' After pinning, the same click elsewhere no longer collapses the panel, and
                   ' the button returns to "<".
                   Assert.Equal(width, f.Panel1.Width)
                   Assert.True(f.Panel3.Visible)
                   Assert.Equal("<", f.Button2.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsProductAndVersion()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   Dim shown As String = Nothing
                   ' The answer is queued before the menu click, because the About box is shown
                   ' modally and the click does not return until Ui's timer runs this entry. The
                   ' labels are sorted so the joined text does not depend on their layout order.
                   ' Pressing AcceptButton closes the box.
                   Ui.Dialogs.Enqueue(Sub(d)
                                          shown = String.Join("|", d.Controls.OfType(Of Label)().Select(Function(l) l.Text).OrderBy(Function(t) t))
                                          CType(d.AcceptButton, Button).PerformClick()
                                      End Sub)
                   f.AboutToolStripMenuItem.PerformClick()
                   Assert.Equal("HMP300|HMP300 1.0.0.1|版本: V1.0.0.1", shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpOpensTheHelpFileOfTheLanguage()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   ' Mono hands the file to MONO_HELP_VIEWER; here the explorer.exe stand-in records it
                   ' instead of opening a viewer window.
                   Dim viewer = Environment.GetEnvironmentVariable("MONO_HELP_VIEWER")
                   Dim log = Environment.GetEnvironmentVariable("EXPLORER_LOG")
                   ' The log is deleted first, so only the two launches made by this test are
                   ' counted.
                   IO.File.Delete(log)
                   Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", "explorer.exe")
                   Try
                       ' Help is opened once in Chinese and once in English. The two log lines
                       ' must therefore name Help_CN.chm and then Help_US.chm, in that order.
                       f.ContentsToolStripMenuItem.PerformClick()
                       f.英文EnglishToolStripMenuItem.PerformClick()
                       f.ContentsToolStripMenuItem.PerformClick()
                       ' The viewer runs as a separate process and writes the log on its own time.
                       ' The loop pumps messages for up to five seconds until both lines are
                       ' present.
                       Dim until = Date.Now.AddSeconds(5)
                       While Not (IO.File.Exists(log) AndAlso IO.File.ReadAllLines(log).Length = 2) AndAlso Date.Now < until
                           Ui.Pump(100)
                       End While
                   Finally
                       ' The viewer variable and the language are restored in the Finally, so
                       ' other tests launch files as before.
                       Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
                       f.简体中文ToolStripMenuItem.PerformClick()
                   End Try
                   Dim names = {"Help_CN.chm", "Help_US.chm"}
                   Assert.Equal(names.Select(Function(n) IO.Path.Combine(Application.StartupPath, n)), IO.File.ReadAllLines(log))
                   ' Under the test host the start path is the host's; the build puts the files beside HMP300.exe.
                   Dim programDir = IO.Path.GetDirectoryName(New Uri(GetType(FrmMain).Assembly.CodeBase).LocalPath)
                   Assert.All(names, Sub(n) Assert.True(IO.File.Exists(IO.Path.Combine(programDir, n)), n))
               End Sub)
    End Sub

    <Fact>
    Public Sub OnlineUpdateFindsTheNewerVersionAndOpensItsDownload()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   ' The vendor page stand-in (stubs/site, through HTTP_PROXY) offers V1100.
                   Assert.Equal("V1100", f.GetPage("http://www.vendor.example/ziliao.html"))
                   Dim log = Environment.GetEnvironmentVariable("EXPLORER_LOG")
                   IO.File.Delete(log)
                   Ui.Messages.Clear()
                   f.在线更新ToolStripMenuItem.PerformClick()
                   ' Single() also proves that exactly one message box appeared, and its text
                   ' carries the newest version.
                   Assert.Contains("最新版本:V1100", Ui.Messages.Single())
                   Dim until = Date.Now.AddSeconds(5)
                   ' The download is opened in another process, so the test waits up to five
                   ' seconds for the log to appear.
                   While Not IO.File.Exists(log) AndAlso Date.Now < until
                       Ui.Pump(100)
                   End While
                   ' The opened address is built around the version the page offered, V1100.
                   Assert.Equal("http://www.vendor.example/soft/shuomingshu/SCM101V1100.rar", IO.File.ReadAllText(log).Trim())
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingAsksAndSavesInitIni()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   Dim ini = IO.Path.Combine(Application.StartupPath, "Init.ini")
                   ' InitValue and OperatePW are cloned, because closing and ReadInitValue
                   ' overwrite the shared arrays. The Finally copies the clones back.
                   Dim saved = CType(InitValue.Clone(), String())
                   Dim pw = CType(OperatePW.Clone(), String(,))
                   Try
                       ' Cancel keeps the program running, but the settings are saved first.
                       OperatePW(0, 0) = "a" : OperatePW(0, 1) = "b" : OperatePW(1, 0) = "c"
                       ' Answering the exit prompt with Cancel stops the form from closing. The
                       ' settings have been written by then, so the test can read Init.ini while
                       ' the form stays visible.
                       Ui.MsgAnswer = DialogResult.Cancel
                       Ui.Messages.Clear()
                       f.Close()
                       ' Exactly one message box, the exit question, is raised during the close.
                       Assert.Equal({Info(info_Text.退出)}, Ui.Messages)
                       Assert.True(f.Visible)
                       ' Init.ini is written as seven key=value lines in a fixed order: model,
                       ' language, port, baud rate and the three passwords, taken from
                       ' OperatePW(0,0), (0,1) and (1,0).
                       Assert.Equal({"模块=HMP300", "语言=0", "端口=" & InitValue(2), "波特率=" & InitValue(3), "技术员1=a", "技术员2=b", "工程师=c"}, IO.File.ReadAllLines(ini))
                       ' ReadInitValue reads them back by position, and a language it does not know as English.
                       OperatePW(0, 0) = "" : OperatePW(0, 1) = "" : OperatePW(1, 0) = ""
                       ReadInitValue()
                       Assert.Equal({"a", "b", "c"}, {OperatePW(0, 0), OperatePW(0, 1), OperatePW(1, 0)})
                       ' The keys here differ from the ones the program writes. Reading by
                       ' position ignores the keys, so the values still land in the right slots.
                       IO.File.WriteAllLines(ini, {"Module=HMP300", "Languange=7", "COM=x", "Baud Rate=9600", "Technician1=", "Technician2=", "Engineer="})
                       ReadInitValue()
                       ' The unknown language 7 is stored as "1", the English value.
                       Assert.Equal("1", InitValue(1))
                   Finally
                       Ui.MsgAnswer = DialogResult.OK
                       ' The previous values are restored and the file is removed, so later tests
                       ' start from the settings Program.Main set up.
                       saved.CopyTo(InitValue, 0)
                       OperatePW = pw
                       IO.File.Delete(ini)
                   End Try
               End Sub)
    End Sub
End Class

Public Class ControlTests
    <Fact>
    Public Sub MyConAdjustWorksOnAForm()
        Ui.Run(Sub()
                   Using host As New Form
                       ' CName and CRange are set before the control is added, and the form is
                       ' shown so the control runs with a handle, as on a real page.
                       Dim c As New MyConAdjust With {.CName = "UAB", .CRange = "(0-500)V"}
                       host.Controls.Add(c)
                       host.Show()
                       Dim clicked = False
                       AddHandler c.myButton1_Click, Sub() clicked = True
                       ' Setting CTrackValue also moves the numeric box to the same value, here
                       ' 380.
                       c.CTrackValue = 380
                       Assert.Equal(380D, c.NumericUpDown1.Value)
                       ' A listener of the change reads the value the slider was moved to.
                       Dim seen As Long
                       ' The listener reads CTrackValue inside the change event. Asserting 200
                       ' shows the value is already updated when the event is raised.
                       AddHandler c.myTrackBar1_ValueChange, Sub() seen = c.CTrackValue
                       c.TrackBar1.Value = 200
                       Assert.Equal(200L, seen)
                       ' The button caption is the Chinese default, since the language is Chinese
                       ' between tests.
                       Assert.Equal("写入", c.Button1.Text)
                       c.Button1.PerformClick()
                       Assert.True(clicked)
                   End Using
               End Sub)
    End Sub
End Class
