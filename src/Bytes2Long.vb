''' <summary>
''' Splits a number into its four bytes. The frames take their two checksum bytes from the last two.
''' </summary>
Module Bytes2Long

    ''' <summary>
    ''' Writes the four bytes of Value into the four arguments, highest first: B3 gets bits 24 to 31
    ''' and B0 bits 0 to 7.
    ''' </summary>
    Public Sub Long2Bytes(ByVal Value As Long, ByRef B3 As Byte, ByRef B2 As Byte, ByRef B1 As Byte, ByRef B0 As Byte)
        B3 = (Value >> 24) And &HFF
        B2 = (Value >> 16) And &HFF
        B1 = (Value >> 8) And &HFF
        B0 = Value And &HFF
    End Sub

End Module
