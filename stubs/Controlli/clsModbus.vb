' Stand-in for the maker's Controlli library (not served by any registry): a Modbus RTU master
' for holding registers (functions 03 and 16) on a clsSeriale.
Imports System.IO.Ports

Public Class clsModbus

    Public Address As Integer = 1
    Public nRetry As Integer = 1
    ''' <summary>Milliseconds to wait for each byte of a reply.</summary>
    Public Timeout As Integer = 1000

    Private Seriale As clsSeriale

    Public Sub Modbus_setSerial(ByVal s As clsSeriale)
        Seriale = s
    End Sub

    ''' <summary>
    ''' Function 03: count registers from offset (0 is 40001). Returns an empty array when no
    ''' valid reply came after nRetry tries, or when the device answered with an exception.
    ''' </summary>
    Public Function Read_Holding_Registers(ByVal offset As Integer, ByVal count As Integer) As Integer()
        Dim richiesta(7) As Byte
        Dim risposta As Byte()
        Dim valori(count - 1) As Integer

        ScriviIntestazione(richiesta, 3, offset, count)
        Try
            risposta = Transazione(richiesta, 5 + 2 * count)
        Catch ex As Exception
            Return New Integer() {}
        End Try
        If risposta Is Nothing OrElse risposta(1) <> 3 OrElse risposta(2) <> 2 * count Then Return New Integer() {}
        For i As Integer = 0 To count - 1
            valori(i) = risposta(3 + 2 * i) * 256 + risposta(4 + 2 * i)
        Next
        Return valori
    End Function

    ''' <summary>
    ''' Function 16: writes the first count values from offset. Raises an exception when the
    ''' device does not answer or answers with a Modbus exception.
    ''' </summary>
    Public Sub Write_Multiple_Register(ByVal offset As Integer, ByVal count As Integer, ByVal valori As Integer())
        Dim richiesta(8 + 2 * count) As Byte
        Dim risposta As Byte()

        ScriviIntestazione(richiesta, 16, offset, count)
        richiesta(6) = CByte(2 * count)
        For i As Integer = 0 To count - 1
            richiesta(7 + 2 * i) = CByte((valori(i) >> 8) And &HFF)
            richiesta(8 + 2 * i) = CByte(valori(i) And &HFF)
        Next
        risposta = Transazione(richiesta, 8)
        If risposta Is Nothing Then
            Throw New TimeoutException("Modbus: no answer from address " & Address.ToString)
        ElseIf risposta(1) <> 16 Then
            Throw New InvalidOperationException("Modbus: exception " & risposta(2).ToString & " from address " & Address.ToString)
        End If
    End Sub

    ''' <summary>Address, function, first register and register count of a request.</summary>
    Private Sub ScriviIntestazione(ByVal richiesta As Byte(), ByVal funzione As Byte, ByVal offset As Integer, ByVal count As Integer)
        richiesta(0) = CByte(Address)
        richiesta(1) = funzione
        richiesta(2) = CByte((offset >> 8) And &HFF)
        richiesta(3) = CByte(offset And &HFF)
        richiesta(4) = CByte((count >> 8) And &HFF)
        richiesta(5) = CByte(count And &HFF)
    End Sub

    ''' <summary>
    ''' Sends the request (its CRC added here) up to nRetry times and returns the first reply
    ''' whose slave address, function and CRC are right: a normal reply of lunghezza bytes, or an
    ''' exception reply of 5. Nothing when none came. A closed port is opened again first with
    ''' the settings of its last Serial_Open.
    ''' </summary>
    Private Function Transazione(ByVal richiesta As Byte(), ByVal lunghezza As Integer) As Byte()
        Dim porta As SerialPort = Seriale.Porta
        AggiungiCRC(richiesta)
        If Not porta.IsOpen Then porta.Open()
        porta.ReadTimeout = Timeout
        For tentativo As Integer = 1 To Math.Max(nRetry, 1)
            porta.DiscardInBuffer()
            porta.Write(richiesta, 0, richiesta.Length)
            Try
                Dim testa(1) As Byte
                LeggiByte(porta, testa)
                If testa(0) = richiesta(0) AndAlso (testa(1) And &H7F) = richiesta(1) Then
                    Dim risposta(If((testa(1) And &H80) <> 0, 5, lunghezza) - 1) As Byte
                    risposta(0) = testa(0)
                    risposta(1) = testa(1)
                    LeggiByte(porta, risposta, 2)
                    If CRCValido(risposta) Then Return risposta
                End If
            Catch ex As TimeoutException
            End Try
        Next
        Return Nothing
    End Function

    Private Sub LeggiByte(ByVal porta As SerialPort, ByVal buffer As Byte(), Optional ByVal da As Integer = 0)
        For i As Integer = da To buffer.Length - 1
            buffer(i) = CByte(porta.ReadByte())
        Next
    End Sub

End Class
