' Stand-in for the maker's Controlli library (not served by any registry): the serial port that
' clsModbus talks through, on System.IO.Ports.SerialPort.
Imports System.IO.Ports

Public Class clsSeriale

    ''' <summary>
    ''' Keeps the settings of the last Serial_Open after Serial_Close, so that clsModbus can open
    ''' the same port again for a transfer.
    ''' </summary>
    Friend Porta As SerialPort

    Public Sub Serial_Open(ByVal com As String, ByVal baud As Integer, ByVal parita As Parity, ByVal dataBits As Integer, _
                           ByVal stopBits As StopBits, ByVal timeout As Integer, ByVal handshake As Handshake)
        Serial_Close()
        Porta = New SerialPort(com, baud, parita, dataBits, stopBits)
        Porta.Handshake = handshake
        Porta.ReadTimeout = timeout
        Porta.WriteTimeout = timeout
        Porta.Open()
    End Sub

    Public Sub Serial_Close()
        If Serial_isOpen() Then Porta.Close()
    End Sub

    Public Function Serial_isOpen() As Boolean
        Return Porta IsNot Nothing AndAlso Porta.IsOpen
    End Function

    ''' <summary>The names of the machine's serial ports.</summary>
    Public Function Get_Serial() As String()
        Return SerialPort.GetPortNames()
    End Function

End Class
