Imports System.IO.Ports

''' <summary>
''' Stand-in for the HMP300 module (a device): answers Modbus RTU functions 3, 5 and 6 on the far
''' end of a serial line from one image of 16-bit registers. The image holds the real-time block
''' 0..91, the configuration blocks and the calibration block 9000..9022; its start values come
''' from a text file of "register = value" lines. Words 9018..9021 are words 69..72 (the energy).
''' It answers frames addressed to 0 or to its own address, the module address word 1301.
''' Usage: ModuleStandIn.exe port registers.txt
''' </summary>
Module Program
    Private ReadOnly Blocks As Integer(,) = {{0, 91}, {1000, 1021}, {1100, 1115}, {1200, 1226}, {1300, 1309}, {1400, 1415}, {9000, 9022}}
    Private ReadOnly Image(65535) As UShort
    Private Const OwnAddressRegister As Integer = 1301

    Sub Main(ByVal args() As String)
        For Each line In IO.File.ReadAllLines(args(1))
            Dim kv = line.Split("="c)
            If kv.Length = 2 AndAlso Not line.StartsWith("#") Then Image(Slot(CInt(kv(0)))) = CUShort(kv(1))
        Next
        Dim port As New SerialPort(args(0), 9600, Parity.None, 8, StopBits.Two) With {.ReadTimeout = 50}
        port.Open()
        Dim frame As New List(Of Byte)
        Do
            Try
                frame.Add(CByte(port.ReadByte()))
            Catch ex As TimeoutException
                ' A silence ends a frame; a partial one is dropped.
                frame.Clear()
            End Try
            If frame.Count = 8 Then
                Dim reply = Answer(frame.ToArray())
                If reply IsNot Nothing Then
                    ' Answers after the time request and reply take on the line (11 bits a byte).
                    Threading.Thread.Sleep((8 + reply.Length) * 11 * 1000 \ port.BaudRate)
                    port.Write(reply, 0, reply.Length)
                End If
                frame.Clear()
            End If
        Loop
    End Sub

    ''' <summary>The reply to one request, or Nothing when the request is not for this module.</summary>
    Function Answer(ByVal req() As Byte) As Byte()
        If Crc(req, 6) <> req(6) + req(7) * 256 Then Return Nothing
        If req(0) <> 0 AndAlso req(0) <> Image(OwnAddressRegister) Then Return Nothing
        Dim start As Integer = req(2) * 256 + req(3)
        Dim value As Integer = req(4) * 256 + req(5)
        Dim reply As New List(Of Byte) From {req(0), req(1)}
        Select Case req(1)
            Case 3
                If Not Mapped(start, value) Then Return Fault(req, 2)
                reply.Add(CByte(value * 2))
                For r = start To start + value - 1
                    reply.Add(CByte(Image(Slot(r)) >> 8))
                    reply.Add(CByte(Image(Slot(r)) And &HFF))
                Next
            Case 6
                If Not Mapped(start, 1) Then Return Fault(req, 2)
                Image(Slot(start)) = CUShort(value)
                Return req
            Case 5
                Return req
            Case Else
                Return Fault(req, 1)
        End Select
        Return WithCrc(reply)
    End Function

    Function Mapped(ByVal start As Integer, ByVal count As Integer) As Boolean
        For b = 0 To Blocks.GetUpperBound(0)
            If count > 0 AndAlso start >= Blocks(b, 0) AndAlso start + count - 1 <= Blocks(b, 1) Then Return True
        Next
        Return False
    End Function

    Function Slot(ByVal register As Integer) As Integer
        Return If(register >= 9018 AndAlso register <= 9021, register - 9018 + 69, register)
    End Function

    Function Fault(ByVal req() As Byte, ByVal code As Byte) As Byte()
        Return WithCrc(New List(Of Byte) From {req(0), CByte(req(1) Or &H80), code})
    End Function

    Function WithCrc(ByVal frame As List(Of Byte)) As Byte()
        Dim c = Crc(frame.ToArray(), frame.Count)
        frame.Add(CByte(c And &HFF))
        frame.Add(CByte(c >> 8))
        Return frame.ToArray()
    End Function

    ''' <summary>Modbus CRC-16 (polynomial &amp;HA001, start &amp;HFFFF) of the first n bytes.</summary>
    Function Crc(ByVal data() As Byte, ByVal n As Integer) As Integer
        Dim c = &HFFFF
        For i = 0 To n - 1
            c = c Xor data(i)
            For bit = 1 To 8
                c = If((c And 1) = 1, (c >> 1) Xor &HA001, c >> 1)
            Next
        Next
        Return c
    End Function
End Module
