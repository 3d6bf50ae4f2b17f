''' <summary>
''' The monitoring page fed by the main timer's poll (Module_Main step 3) from the module stand-in.
''' </summary>
Public Class MonitorTests
    Private Shared Function Lit(ByVal page As Form, ByVal lamp As String) As Boolean
        ' Lit lamps are coloured, dark ones grey.
        Dim c = CType(CType(page.Controls.Find(lamp, True).Single(), PictureBox).Image, Bitmap).GetPixel(8, 8)
        Return c.R <> c.G OrElse c.G <> c.B
    End Function

    <Fact>
    Public Sub PageShowsPolledReadingsAndLamps()
        Ui.Run(Sub()
                   Dim page = PageTests.OpenPage(1114112)
                   Program.Connect()
                   ' Frequency 50.1 Hz; total active power 70000 tenths (low word 4464, high 1);
                   ' status word 1: over-voltage trip (bit 0) set, under-voltage trip (bit 1) clear.
                   Dim words = New UShort() {18, 41, 42, 1}
                   Dim saved = words.Select(Function(w) If(ReadWriteData(1, 3, w, 1), InData(0), 0US)).ToArray()
                   Try
                       For Each wv In {New UShort() {18, 501}, New UShort() {41, 4464}, New UShort() {42, 1}, New UShort() {1, 1}}
                           Assert.True(ReadWriteData(1, 6, wv(0), wv(1)))
                       Next
                       Module_Main()
                       Ui.Pump(700)
                       Assert.Equal("50.1Hz", page.Controls.Find("Value18", True).Single().Text)
                       Assert.Equal("7000.0kW", page.Controls.Find("Value41", True).Single().Text)
                       Assert.True(Lit(page, "Lamp1_0"))
                       Assert.False(Lit(page, "Lamp1_1"))
                       ' While the link is down the readings give way to placeholders.
                       ComData_Err = True
                       Ui.Pump(700)
                       Assert.Equal("XX", page.Controls.Find("Value18", True).Single().Text)
                   Finally
                       For i = 0 To words.Length - 1
                           ReadWriteData(1, 6, words(i), saved(i))
                       Next
                   End Try
               End Sub)
    End Sub
End Class
