''' <summary>
''' The configuration pages as FrmMain drives them: opened from the tree, then ReadWriteFlag 1 or 2
''' with the Enabled toggle reads IndataConfig into the controls or writes them back.
''' </summary>
Public Class PageTests
    ''' <summary>
    ''' The search covers the top-level nodes and their direct children. Selecting a node sets
    ''' Tag_treeview and opens its page, which the form exposes as fr. A Tag found at neither level
    ''' makes First throw.
    ''' </summary>
    Public Shared Function OpenPage(ByVal tag As Integer) As Form
        Dim f = Program.Main()
        Dim node = f.TreeView1.Nodes.Cast(Of TreeNode)().SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)().Concat({n})).First(Function(n) CInt(n.Tag) = tag)
        f.TreeView1.SelectedNode = node
        Assert.Equal(tag, Tag_treeview)
        Return f.fr
    End Function

    ''' <summary>
    ''' ReadWriteFlag 1 asks the page to fill its controls from IndataConfig, and 2 asks it to write
    ''' them back. Setting Enabled to True on a page that is already enabled changes nothing, so it
    ''' is switched off first to make the change happen.
    ''' </summary>
    Public Shared Sub Toggle(ByVal page As Form, ByVal flag As Byte)
        ReadWriteFlag = flag
        page.Enabled = False
        page.Enabled = True
    End Sub

    ''' <summary>
    ''' Check boxes count as 0 or 1 and combo boxes by their selected index. The custom slider
    ''' controls are read through late binding.
    ''' </summary>
    Private Shared Function Value(ByVal c As Control) As Integer
        If TypeOf c Is CheckBox Then Return If(CType(c, CheckBox).Checked, 1, 0)
        If TypeOf c Is ComboBox Then Return CType(c, ComboBox).SelectedIndex
        Return CObj(c).CTrackValue
    End Function

    Private Shared Sub SetValue(ByVal c As Control, ByVal v As Integer)
        If TypeOf c Is CheckBox Then
            CType(c, CheckBox).Checked = v = 1
        ElseIf TypeOf c Is ComboBox Then
            CType(c, ComboBox).SelectedIndex = v
        Else
            CObj(c).CTrackValue = v
        End If
    End Sub

    ''' <summary>A value for the slot that differs from slot to slot and fits the control.</summary>
    Private Shared Function Sample(ByVal c As Control, ByVal slot As Integer, ByVal pass As Integer) As Integer
        If TypeOf c Is CheckBox Then Return (slot + pass) Mod 2
        If TypeOf c Is ComboBox Then Return (slot + pass) Mod CType(c, ComboBox).Items.Count
        Return CObj(c).TrackBar1.Minimum + slot + pass
    End Function

    ''' <summary>
    ''' Each page's controls and the IndataConfig slots its comments name: every slot set before a
    ''' read shows on its control, and every control changed before a write lands in its slot.
    ''' </summary>
    <Theory>
    <InlineData(1048576, "ComboBox1:0 MyControl1:1 CheckBox1:2 MyControl3:3 MyControl4:4 CheckBox101:5 MyControl101:6 MyControl102:7 CheckBox102:8 MyControl103:9 MyControl104:10 CheckBox103:11 MyControl105:12 MyControl106:13 CheckBox104:14 MyControl107:15 MyControl108:16 CheckBox2:17 CheckBox3:18 MyControl2:19")>
    <InlineData(1052672, "MyControl1:49 CheckBox101:50 MyControl101:51 MyControl102:52 CheckBox102:53 MyControl103:54 MyControl104:55 CheckBox103:56 MyControl105:57 MyControl106:58 CheckBox104:59 MyControl107:60 MyControl108:61")>
    <InlineData(1056768, "MyControl2:22 MyControl1:23 CheckBox101:27 MyControl101:28 MyControl102:29 CheckBox102:30 MyControl103:31 MyControl104:32")>
    <InlineData(1060864, "MyControl1:24 CheckBox101:33 MyControl101:34 MyControl102:35 CheckBox102:36 MyControl103:37 MyControl104:38 CheckBox103:39 MyControl105:40 MyControl106:41 CheckBox104:42 MyControl107:43 MyControl108:44")>
    <InlineData(1064960, "ComboBox1:65 ComboBox2:66 ComboBox3:69 ComboBox4:70 ComboBox5:73 ComboBox6:74 ComboBox7:77 ComboBox8:78")>
    <InlineData(1069056, "MyControl1:82 ComboBox1:83 MyControl2:84 ComboBox2:85")>
    Public Sub PageReadsAndWritesItsSlots(ByVal tag As Integer, ByVal map As String)
        Ui.Run(Sub()
                   Dim page = OpenPage(tag)
                   ' Each map entry has the form "ControlName:slot", and Single() requires exactly
                   ' one control of that name on the page.
                   Dim items = map.Split(" "c).Select(Function(p) p.Split(":"c)).Select(Function(p) New With {.Ctl = page.Controls.Find(p(0), True).Single(), .Slot = CInt(p(1))}).ToList()
                   ' The table is cloned so unrelated slots can be compared afterwards and
                   ' everything restored at the end.
                   Dim before = CType(IndataConfig.Clone(), UShort())
                   For Each it In items
                       IndataConfig(it.Slot) = Sample(it.Ctl, it.Slot, 0)
                   Next
                   Toggle(page, 1)
                   For Each it In items
                       ' Each control must show the pass 0 value read from its slot, and is then
                       ' given the pass 1 value for the write.
                       Assert.True(Sample(it.Ctl, it.Slot, 0) = Value(it.Ctl), it.Ctl.Name & " shows slot " & it.Slot)
                       SetValue(it.Ctl, Sample(it.Ctl, it.Slot, 1))
                   Next
                   Toggle(page, 2)
                   For Each it In items
                       Assert.True(Sample(it.Ctl, it.Slot, 1) = IndataConfig(it.Slot), it.Ctl.Name & " writes slot " & it.Slot)
                   Next
                   ' Nothing else in the table changed.
                   Dim slots = items.Select(Function(it) it.Slot).ToList()
                   ' All 91 slots of IndataConfig are checked. Any slot outside the map that
                   ' changed means the page wrote a word it does not own.
                   Assert.Empty(Enumerable.Range(0, 91).Where(Function(i) Not slots.Contains(i) AndAlso IndataConfig(i) <> before(i)))
                   before.CopyTo(IndataConfig, 0)
               End Sub)
    End Sub
End Class
