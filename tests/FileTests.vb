''' <summary>
''' The File menu: New, Save As, Save, Open (.hgm) and Print, driven through the menu items with
''' their dialogs answered.
''' </summary>
Public Class FileTests
    ''' <summary>Answers the next file dialog with the given path.</summary>
    Public Shared Sub FileName(ByVal path As String)
        ' Must be queued before the menu click that opens the dialog; the handler types into the
        ' first editable control whose type is exactly ComboBox and presses the dialog's accept
        ' button.
        Ui.Dialogs.Enqueue(Sub(d)
                               d.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                               CType(d.AcceptButton, Button).PerformClick()
                           End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsSaveAndOpenKeepTheConfiguration()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   PageTests.OpenPage(1114112)
                   Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "hmp300-test.hgm")
                   Dim bad = IO.Path.Combine(IO.Path.GetTempPath(), "hmp300-bad.hgm")
                   ' The snapshot is copied back in Finally, so later tests start from the same
                   ' table.
                   Dim before = CType(IndataConfig.Clone(), UShort())
                   Try
                       IndataConfig(1) = 240
                       FileName(path)
                       Ui.Messages.Clear()
                       f.另存为ToolStripMenuItem.PerformClick()
                       Assert.Equal({Info(info_Text.文件保存成功)}, Ui.Messages)
                       Dim lines = IO.File.ReadAllLines(path)
                       ' Two header lines plus one "name = value" line for each of the 91 table
                       ' words, 0 to 90.
                       Assert.Equal(93, lines.Length)
                       Assert.Equal({"File version = Ver1.0", "控制器型号 = HMP300", GetName(0) & " = " & before(0), GetName(1) & " = 240"}, lines.Take(4))
                       ' Save writes to the same file without asking.
                       IndataConfig(1) = 250
                       f.SaveToolStripMenuItem.PerformClick()
                       Assert.Equal(GetName(1) & " = 250", IO.File.ReadAllLines(path)(3))
                       IndataConfig(1) = 230
                       ' Word 90 is changed but was saved as 0, so Open must overwrite both words
                       ' from the file: word 1 back to 250 and word 90 back to 0.
                       IndataConfig(90) = 7
                       FileName(path)
                       f.OpenToolStripMenuItem.PerformClick()
                       Assert.Equal(250US, IndataConfig(1))
                       Assert.Equal(0US, IndataConfig(90))
                       ' The path of the file now open is shown here; New clears it again.
                       Assert.Equal(path, f.ToolStripTextBox4.Text)
                       ' A type line that names neither model is refused.
                       IO.File.WriteAllLines(bad, {"File version = Ver1.0", "Controller Type = XYZ", "x = 1"})
                       FileName(bad)
                       Ui.Messages.Clear()
                       f.OpenToolStripMenuItem.PerformClick()
                       Assert.Equal({Info(info_Text.文件类型错误)}, Ui.Messages)
                       Assert.Equal(250US, IndataConfig(1))
                   Finally
                       before.CopyTo(IndataConfig, 0)
                       IO.File.Delete(path)
                       IO.File.Delete(bad)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub NewPutsTheDefaultsBack()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   Dim before = CType(IndataConfig.Clone(), UShort())
                   IndataConfig(1) = 250
                   IndataConfig(65) = 3
                   ' New copies InitConfig over the whole table, which sets word 1 to its default
                   ' of 230 and undoes the change to word 65.
                   f.HMC6MenuItem2.PerformClick()
                   Assert.Equal(InitConfig, IndataConfig)
                   Assert.Equal(230US, IndataConfig(1))
                   Assert.Equal("", f.ToolStripTextBox4.Text)
                   before.CopyTo(IndataConfig, 0)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintListsTheConfigurationInItsUnits()
        Ui.Run(Sub()
                   Dim f = Program.Main()
                   ' Page setup, then the preview, each closed as a user would.
                   Ui.Dialogs.Enqueue(Sub(d) CType(d.AcceptButton, Button).PerformClick())
                   Ui.Dialogs.Enqueue(Sub(d)
                                          Ui.Pump(1500)   ' the preview renders its pages first
                                          d.Close()
                                      End Sub)
                   Ui.Messages.Clear()
                   f.打印PToolStripMenuItem.PerformClick()
                   Assert.Empty(Ui.Messages)
                   ' The print source is written beside the program as "name=value" with no spaces
                   ' and Chinese text: word 49 in tenths, word 5 as 使能/不使能, and words 65 and 85 as
                   ' their list names.
                   Dim lines = IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "PrintConfigTemp.hgm"))
                   Assert.Equal("控制器型号=HMP300", lines(0))
                   Assert.Contains(GetName(1) & "=" & IndataConfig(1), lines)
                   Assert.Contains(GetName(49) & "=" & Format(IndataConfig(49) / 10, "0.0"), lines)
                   Assert.Contains(GetName(5) & "=" & If(IndataConfig(5) = 1, "使能", "不使能"), lines)
                   Assert.Contains(GetName(65) & "=" & Output_C(IndataConfig(65)), lines)
                   Assert.Contains(GetName(85) & "=" & Language_C(IndataConfig(85)), lines)
                   IO.File.Delete(IO.Path.Combine(Application.StartupPath, "PrintConfigTemp.hgm"))
               End Sub)
    End Sub
End Class
