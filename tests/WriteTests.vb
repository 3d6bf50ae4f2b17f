''' <summary>
''' Writing the configuration (Module_Main step 6) behind the password dialog, and the two
''' password dialogs, against the module stand-in.
''' </summary>
Public Class WriteTests
    ''' <summary>Answers the password dialog with the given password and OK.</summary>
    Public Shared Sub Password(ByVal text As String)
        ' The answer is queued before the action that shows InPW, because ShowDialog blocks until
        ' Ui's timer runs the entry.
        Ui.Dialogs.Enqueue(Sub(d)
                               CType(d, InPW).TextBox1.Text = text
                               CType(d, InPW).Button1.PerformClick()
                           End Sub)
    End Sub

    ''' <summary>
    ''' RConfig is set only while ReadModConfig runs. InData is cloned because the next register
    ''' read reuses that buffer.
    ''' </summary>
    Private Shared Function ModuleConfig() As UShort()
        ComCmd.RConfig = True
        Try
            Assert.True(ReadModConfig())
            Return CType(InData.Clone(), UShort())
        Finally
            ComCmd.RConfig = False
        End Try
    End Function

    ''' <summary>
    ''' Connects as after the start, with the monitoring page open (it owns no configuration word,
    ''' so it keeps none of them) and IndataConfig equal to what the module holds.
    ''' </summary>
    Private Shared Function Connected() As UShort()
        PageTests.OpenPage(1114112)
        Program.Connect()
        ' After this copy, IndataConfig matches the module exactly, so any difference after a
        ' write comes from the test's own changes.
        ModConfig.CopyTo(IndataConfig, 0)
        Return CType(ModConfig.Clone(), UShort())
    End Function

    ''' <summary>Runs the write request as the Write button leaves it for the main timer.</summary>
    Private Shared Sub WriteRequest()
        ' WConfig marks the request, and WorkNum 5 makes the next Module_Main call run the write
        ' step directly.
        ComCmd.WConfig = True
        WorkNum = 5
        Module_Main()
    End Sub

    <Fact>
    Public Sub WriteSendsOnlyChangedWordsToTheirRegisters()
        Ui.Run(Sub()
                   Dim before = Connected()
                   ' Index 30 is register 1208, 50 is 1101, 70 is 1405 and 85 is 1304.
                   Dim changed = New Integer() {30, 50, 70, 85}
                   For Each i In changed
                       ' Each chosen word is raised by one so its register visibly differs from
                       ' what the module held before.
                       IndataConfig(i) = before(i) + 1
                   Next
                   ' OperatePower starts at 0, so the write has to ask for the password. "eng" is
                   ' stored in the engineer slot OperatePW(1,0).
                   OperatePW(1, 0) = "eng" : OperatePower = 0
                   Password("eng")
                   Ui.Messages.Clear()
                   WriteRequest()
                   Assert.Equal({Info(info_Text.模块配置写入完成)}, Ui.Messages)
                   ' The engineer password sets the level to 1, as
                   ' PasswordDialogSetsTheLevelOfTheMatchingPassword also shows.
                   Assert.Equal(1, CInt(OperatePower))
                   Dim after = ModuleConfig()
                   ' Each register is read on its own, which confirms that every index went to its
                   ' own address and not just that some word changed.
                   Assert.True(ReadWriteData(1, 3, 1208, 1) AndAlso InData(0) = before(30) + 1)
                   Assert.True(ReadWriteData(1, 3, 1101, 1) AndAlso InData(0) = before(50) + 1)
                   Assert.True(ReadWriteData(1, 3, 1405, 1) AndAlso InData(0) = before(70) + 1)
                   Assert.True(ReadWriteData(1, 3, 1304, 1) AndAlso InData(0) = before(85) + 1)
                   ' A full read-back shows that only the four chosen indices moved, each by
                   ' exactly one.
                   Assert.Empty(Enumerable.Range(0, 91).Where(Function(i) after(i) <> If(changed.Contains(i), before(i) + 1, before(i))))
                   ' The write reads the configuration back, so nothing differs any more.
                   Assert.Equal(after, ModConfig)
                   before.CopyTo(IndataConfig, 0)
                   ' No password answer is queued here; the level is still 1 from the first write.
                   ' This write puts the module back to its earlier values.
                   WriteRequest()
                   Assert.Equal(before, ModuleConfig())
               End Sub)
    End Sub

    <Fact>
    Public Sub WrongPasswordWritesNothing()
        Ui.Run(Sub()
                   Dim before = Connected()
                   IndataConfig(1) = before(1) + 1
                   ' None of the three stored passwords matches "wrong", so the dialog leaves the
                   ' level at 0.
                   OperatePW(1, 0) = "eng" : OperatePW(0, 0) = "t1" : OperatePW(0, 1) = "t2" : OperatePower = 0
                   Password("wrong")
                   Ui.Messages.Clear()
                   WriteRequest()
                   ' The only message is the wrong-password one, and the module's configuration is
                   ' unchanged.
                   Assert.Equal({Info(info_Text.密码错误或无权操作)}, Ui.Messages)
                   Assert.Equal(before, ModuleConfig())
                   ' Technician 2 may write calibration data but not the configuration.
                   Password("t2")
                   Ui.Messages.Clear()
                   WriteRequest()
                   Assert.Equal({Info(info_Text.密码错误或无权操作)}, Ui.Messages)
                   Assert.Equal(before, ModuleConfig())
                   ' IndataConfig and the level are reset so later tests start connected but
                   ' unauthorised.
                   before.CopyTo(IndataConfig, 0)
                   OperatePower = 0
               End Sub)
    End Sub

    <Fact>
    Public Sub PasswordDialogSetsTheLevelOfTheMatchingPassword()
        Ui.Run(Sub()
                   Program.Main()
                   OperatePW(1, 0) = "eng" : OperatePW(0, 0) = "t1" : OperatePW(0, 1) = "t2"
                   ' Each password maps to its level: engineer 1, technician 1 level 2, technician
                   ' 2 level 3. A password that matches nothing gives 0, yet the dialog still
                   ' returns OK.
                   For Each c In {New With {.Pw = "eng", .Level = 1}, New With {.Pw = "t1", .Level = 2}, New With {.Pw = "t2", .Level = 3}, New With {.Pw = "x", .Level = 0}}
                       Password(c.Pw)
                       Assert.Equal(DialogResult.OK, Global.HMP300.My.MyProject.Forms.InPW.ShowDialog())
                       Assert.Equal(c.Level, CInt(OperatePower))
                   Next
                   OperatePower = 2
                   ' Button2 cancels the dialog, and the level already held, 2, is kept.
                   Ui.Dialogs.Enqueue(Sub(d) CType(d, InPW).Button2.PerformClick())
                   Assert.Equal(DialogResult.Cancel, Global.HMP300.My.MyProject.Forms.InPW.ShowDialog())
                   Assert.Equal(2, CInt(OperatePower))
                   OperatePower = 0
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangingAPasswordNeedsTwoEqualEntries()
        Ui.Run(Sub()
                   Program.Main()
                   OperatePW(0, 0) = "t1" : OperatePower = 2
                   Ui.Messages.Clear()
                   ' Two dialog entries are queued. Mismatched entries raise a message but leave
                   ' the dialog open, so the second entry cancels it. The message box is answered
                   ' by a later timer tick, so the queue order is kept.
                   Ui.Dialogs.Enqueue(Sub(d)
                                          CType(d, OperateSet).TextBox1.Text = "new1"
                                          CType(d, OperateSet).TextBox2.Text = "new2"
                                          CType(d, OperateSet).Button1.PerformClick()
                                      End Sub)
                   Ui.Dialogs.Enqueue(Sub(d) CType(d, OperateSet).Button2.PerformClick())
                   Assert.Equal(DialogResult.Cancel, Global.HMP300.My.MyProject.Forms.OperateSet.ShowDialog())
                   Assert.Equal({Info(info_Text.密码输入不一致)}, Ui.Messages)
                   Assert.Equal("t1", OperatePW(0, 0))
                   Ui.Dialogs.Enqueue(Sub(d)
                                          CType(d, OperateSet).TextBox1.Text = "new1"
                                          CType(d, OperateSet).TextBox2.Text = "new1"
                                          CType(d, OperateSet).Button1.PerformClick()
                                      End Sub)
                   Assert.Equal(DialogResult.OK, Global.HMP300.My.MyProject.Forms.OperateSet.ShowDialog())
                   ' With level 2, the matching new password replaces OperatePW(0,0), the
                   ' technician 1 slot.
                   Assert.Equal("new1", OperatePW(0, 0))
                   OperatePower = 0
               End Sub)
    End Sub
End Class
