''' <summary>
''' Starts the program's main form once, on the UI thread, the way the program's start does,
''' with an Init.ini beside the program that names the module stand-in's port. What the window
''' shows right after the start is kept for the start test, before later tests change it.
''' </summary>
Public Module Program
    Public Const Port As String = "/dev/ttyUSB0"
    Public StatusAtStart As String
    Public GroupTagsAtStart As Object()

    Public Function Main() As FrmMain
        Dim f As FrmMain = Global.HMP300.My.MyProject.Forms.FrmMain
        If StatusAtStart Is Nothing Then
            Dim ini = IO.Path.Combine(Application.StartupPath, "Init.ini")
            IO.File.WriteAllLines(ini,
                {"模块=HMP300", "语言=0", "端口=" & Port, "波特率=9600", "技术员1=", "技术员2=", "工程师="})
            f.Show()
            IO.File.Delete(ini)
            f.TmrMain.Enabled = False
            StatusAtStart = f.ToolStripStatusLabel2.Text
            GroupTagsAtStart = f.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Tag).ToArray()
        End If
        Return f
    End Function

    ''' <summary>
    ''' Runs the main timer's first two steps, as after the start: the port is opened and the
    ''' module's configuration read into ModConfig.
    ''' </summary>
    Public Sub Connect()
        ModAddr = 1
        WorkNum = 0
        Module_Main()
        Module_Main()
        Assert.Equal(2, CInt(WorkNum))
    End Sub
End Module
