''' <summary>
''' Lays out, on load, a caption and value label for each real-time word in Words and a lamp with
''' caption for each named bit in LampBits, then lets Timer1 refresh them from RealTimeData and
''' BitData. Values(i) always belongs to Words(i), and each lamp carries its word and bit packed
''' into its Tag, which is how the tick handler finds what to show without any lookup. Reading turns
''' one word, or a low/high pair, into text with its unit. The timer is started only at the end of
''' Load and stopped on close.
''' </summary>
Public Class Frm_Display_MC
    ''' <summary>
    ''' The real-time words shown (Mod_Enum JianKong), one row each: voltages, phase angles,
    ''' frequency, currents, active, reactive and apparent power (two words, low first), power
    ''' factors, THD, energies (two words), model, versions and release date. Words_E holds the
    ''' English captions in the same order; the Chinese ones are the enum names.
    ''' </summary>
    Private ReadOnly Words() As Integer = {9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 22, 23, 24, 35, 37, 39, 41, 43, 45, 47, 49, 51, 53, 55, 57, 59, 60, 61, 62, 63, 64, 65, 66, 67, 68, 69, 71, 73, 74, 75, 76, 77, 78}
    ''' <summary>
    ''' Must stay the same length as Words (43 entries), because the load loop indexes both arrays
    ''' by the same i.
    ''' </summary>
    Private ReadOnly Words_E() As String = {"UAB", "UBC", "UCA", "UA", "UB", "UC", "UA Angle", "UB Angle", "UC Angle", "Frequency", "IA", "IB", "IC", "P1", "P2", "P3", "Total P", "Q1", "Q2", "Q3", "Total Q", "S1", "S2", "S3", "Total S", "PF A", "PF B", "PF C", "PF Average", "THD UA", "THD UB", "THD UC", "THD IA", "THD IB", "THD IC", "Active Energy", "Reactive Energy", "Model", "Software Version", "Hardware Version", "Release Year", "Release Month", "Release Day"}
    ''' <summary>
    ''' Lamps: the named bits of the alarm words 0 to 2 and of the output word 7.
    ''' </summary>
    Private ReadOnly LampWords() As Integer = {0, 1, 2, 7}
    ''' <summary>
    ''' Row w lists the bits shown for LampWords(w), so the two arrays must have the same number of
    ''' rows; 3 + 9 + 7 + 4 gives 23 lamps.
    ''' </summary>
    Private ReadOnly LampBits()() As Integer = {New Integer() {0, 1, 2}, New Integer() {0, 1, 2, 3, 4, 5, 6, 8, 10}, New Integer() {0, 1, 4, 5, 7, 9, 11}, New Integer() {0, 1, 2, 3}}
    ''' <summary>
    ''' Filled in Words order, so Values(i) is the label for Words(i) and Timer1_Tick can index both
    ''' together.
    ''' </summary>
    Private Values As New List(Of Label)
    Private Lamps As New List(Of PictureBox)

    Private Sub Frm_Display_MC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lamp names in the language now chosen.
        AlarmName()
        Language_Translate()
        ' Fifteen rows per column, with columns 250 px apart; for i = 20 that is column 1, row 5,
        ' so the caption sits at (260, 122) and the value at (400, 122).
        For i As Integer = 0 To Words.Length - 1
            Dim Caption As New Label With {.Location = New Point(10 + (i \ 15) * 250, 22 + (i Mod 15) * 20), .Size = New Size(135, 18)}
            ' Any trailing 低 or L characters are trimmed from the enum name, so a word that is the
            ' low half of a two-word value is captioned with the value's name.
            Caption.Text = IIf(InitValue(1) = 1, Words_E(i), System.Enum.GetName(GetType(JianKong), Words(i)).TrimEnd("低"c, "L"c))
            Dim Value As New Label With {.Name = "Value" & Words(i), .ForeColor = Color.Purple, .Location = New Point(150 + (i \ 15) * 250, 22 + (i Mod 15) * 20), .Size = New Size(100, 18)}
            GroupBox1.Controls.AddRange(New Control() {Caption, Value})
            Values.Add(Value)
        Next
        ' n counts lamps across all four words, so they flow eight to a column; 23 lamps fill
        ' columns 0 and 1 and leave 7 in column 2.
        Dim n As Integer = 0
        For w As Integer = 0 To LampWords.Length - 1
            For Each b As Integer In LampBits(w)
                ' The Tag packs word and bit as word * 16 + bit, for example word 7 bit 3 gives
                ' 115; Timer1_Tick splits it back with \ 16 and Mod 16, so every bit must stay
                ' below 16.
                Dim Lamp As New PictureBox With {.Name = "Lamp" & LampWords(w) & "_" & b, .Tag = LampWords(w) * 16 + b, .Location = New Point(10 + (n \ 8) * 250, 24 + (n Mod 8) * 22), .Size = New Size(16, 16)}
                Dim Caption As New Label With {.Text = GetActionName(LampWords(w) * 16 + b), .Location = New Point(30 + (n \ 8) * 250, 24 + (n Mod 8) * 22), .Size = New Size(215, 18)}
                GroupBox2.Controls.AddRange(New Control() {Lamp, Caption})
                Lamps.Add(Lamp)
                n += 1
            Next
        Next
        ' Started only now, because the tick handler reads Values and Lamps, which must already
        ' hold every label and lamp.
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Display_MC_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows the words Module_Main last read; while the link is down the readings show "XX" and
    ''' the lamps keep their state.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        For i As Integer = 0 To Words.Length - 1
            ' IIf evaluates both branches, so Reading runs for every word even while the link is
            ' down; only the text that is shown changes.
            Values(i).Text = IIf(ComData_Err Or Com_Err, "XX", Reading(Words(i)))
        Next
        ' Returning here, before the lamps are touched, is what keeps them at their last state
        ' during a link error.
        If ComData_Err Or Com_Err Then Exit Sub
        For Each Lamp As PictureBox In Lamps
            Dim W As Integer = Lamp.Tag \ 16
            Dim B As Integer = Lamp.Tag Mod 16
            ' Colour by word: output word 7 is green, alarm word 2 and the 公共警告报警 bit of word 0
            ' are yellow, and every other alarm bit is red.
            If W = 7 Then
                LedDisplayN_Green(Lamp, BitData(W), B)
            ElseIf W = 2 Or (W = 0 And B = JianKong0.公共警告报警) Then
                LedDisplayN_Yellow(Lamp, BitData(W), B)
            Else
                LedDisplayN_Red(Lamp, BitData(W), B)
            End If
        Next
    End Sub

    Private Function Reading(ByVal W As Integer) As String
        ' Two-word values: high word at W + 1, in tenths.
        Dim Word32 As UInt32 = Cuint32(RealTimeData(W + 1)) * 65536 + RealTimeData(W)
        ' Word32 is built for every W but used only by the two-word cases; a low word of 4469 and
        ' a high word of 1 give 70005, shown as "7000.5".
        Select Case W
            Case 9 To 14
                Return Get_Sensor_DisData(5, RealTimeData(W)) & "V"
            Case 15 To 17
                Return Get_Sensor_DisData(5, RealTimeData(W)) & "°"
            Case 18
                Return Get_Sensor_DisData(6, RealTimeData(W)) & "Hz"
            Case 22 To 24
                Return Get_Sensor_DisData(6, RealTimeData(W)) & "A"
            Case 35 To 42
                ' Only the odd words 35 to 41 are in Words, so each case range covers the low
                ' words of its four pairs; active, reactive and energy values pass through Cint32,
                ' while apparent power at 100 uses Word32 directly.
                Return Format(Cint32(Word32) / 10, "0.0") & "kW"
            Case 43 To 50
                Return Format(Cint32(Word32) / 10, "0.0") & "kvar"
            Case 51 To 58
                Return Format(Word32 / 10, "0.0") & "kVA"
            Case 59 To 62
                Return Get_Sensor_DisData(7, RealTimeData(W))
            Case 63 To 68
                Return Get_Sensor_DisData(6, RealTimeData(W)) & "%"
            Case 69
                Return Format(Cint32(Word32) / 10, "0.0") & "kWh"
            Case 71
                Return Format(Cint32(Word32) / 10, "0.0") & "kvarh"
            Case 73
                ' A model word equal to MODULE_TYPE is shown by name; any other value is shown as
                ' a plain number.
                Return IIf(RealTimeData(W) = MODULE_TYPE, MODULE_STR, RealTimeData(W))
            Case 74, 75
                Return "V" & Get_Sensor_DisData(7, RealTimeData(W))
            Case Else
                ' The release year, month and day (76 to 78) fall through to here and are shown
                ' unformatted.
                Return RealTimeData(W)
        End Select
    End Function

    ''' <summary>
    ''' Only English changes the group captions; for any other setting the designer text stays.
    ''' </summary>
    Private Sub Language_Translate()
        If InitValue(1) = 1 Then '这里是1表示英文
            GroupBox1.Text = "Readings"
            GroupBox2.Text = "Alarms and Outputs"
        End If
    End Sub
End Class
