''' <summary>
''' Stand-in for the USB HID link to the module (a device that is not on this machine): it
''' reports no device, so WriteReport sends nothing and ReadReport never has a reply.
''' </summary>
Module USB_HID
    Public Function WriteReport(ByVal Buffer() As Byte) As Integer
        Return 0
    End Function

    Public Function ReadReport(ByRef Buffer() As Byte) As Boolean
        Return False
    End Function
End Module
