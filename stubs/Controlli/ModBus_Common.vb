' Stand-in for the maker's Controlli library (not served by any registry): what the Modbus RTU
' frames of clsModbus share.
Public Module ModBus_Common

    ''' <summary>
    ''' Modbus CRC-16 (polynomial &HA001 reflected, start value &HFFFF) of the first lunghezza
    ''' bytes. The frame carries it low byte first.
    ''' </summary>
    Public Function CRC16(ByVal dati As Byte(), ByVal lunghezza As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To lunghezza - 1
            crc = crc Xor dati(i)
            For bit As Integer = 1 To 8
                If (crc And 1) <> 0 Then
                    crc = (crc >> 1) Xor &HA001
                Else
                    crc >>= 1
                End If
            Next
        Next
        Return crc
    End Function

    ''' <summary>Writes the CRC of the bytes before the last two into the last two.</summary>
    Public Sub AggiungiCRC(ByVal frame As Byte())
        Dim crc As Integer = CRC16(frame, frame.Length - 2)
        frame(frame.Length - 2) = CByte(crc And &HFF)
        frame(frame.Length - 1) = CByte(crc >> 8)
    End Sub

    ''' <summary>True when the last two bytes hold the CRC of the others.</summary>
    Public Function CRCValido(ByVal frame As Byte()) As Boolean
        Dim crc As Integer = CRC16(frame, frame.Length - 2)
        Return frame(frame.Length - 2) = (crc And &HFF) AndAlso frame(frame.Length - 1) = (crc >> 8)
    End Function

End Module
