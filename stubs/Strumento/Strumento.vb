' Stand-in for the PID controller (a device, not rebuilt): a Modbus RTU slave that answers
' functions 03 (read) and 16 (write) for holding registers 40001 to 40126 at one slave address,
' on standard input and output. socat links it to a pseudo-terminal that the wizard opens as a
' serial port. Usage: Strumento.exe <slave address> <register file>, where the file holds
' "register=value" lines (40001=16896); "#" starts a comment. Every write is kept in the table.
Imports System.IO
Imports Controlli

Module Strumento

    Private Const PrimoRegistro As Integer = 40001
    Private Const UltimoRegistro As Integer = 40126

    Private ReadOnly Registri(UltimoRegistro - PrimoRegistro) As Integer
    Private Ingresso As Stream
    Private Uscita As Stream

    Function Main(ByVal args As String()) As Integer
        If args.Length <> 2 Then
            Console.Error.WriteLine("Usage: Strumento.exe <slave address> <register file>")
            Return 2
        End If
        Dim indirizzo As Integer = CInt(args(0))
        For Each riga As String In File.ReadAllLines(args(1))
            riga = riga.Split("#"c)(0).Trim()
            If riga <> "" Then
                Dim parti As String() = riga.Split("="c)
                Registri(CInt(parti(0)) - PrimoRegistro) = CInt(parti(1))
            End If
        Next
        Ingresso = Console.OpenStandardInput()
        Uscita = Console.OpenStandardOutput()
        Try
            Do
                Dim richiesta As Byte() = LeggiRichiesta()
                If richiesta IsNot Nothing AndAlso richiesta(0) = indirizzo AndAlso CRCValido(richiesta) Then
                    Dim risposta As Byte() = Rispondi(richiesta)
                    Uscita.Write(risposta, 0, risposta.Length)
                    Uscita.Flush()
                End If
            Loop
        Catch ex As EndOfStreamException
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Reads one request frame; its length follows from the function code. Nothing for a
    ''' function code this device doesn't know, whose bytes are dropped.
    ''' </summary>
    Private Function LeggiRichiesta() As Byte()
        Dim testa As Byte() = LeggiByte(2)
        Dim corpo As Byte()
        If testa(1) = 3 Then
            corpo = LeggiByte(6)
        ElseIf testa(1) = 16 Then
            corpo = LeggiByte(5)
            corpo = corpo.Concat(LeggiByte(corpo(4) + 2)).ToArray()
        Else
            Return Nothing
        End If
        Return testa.Concat(corpo).ToArray()
    End Function

    Private Function LeggiByte(ByVal quanti As Integer) As Byte()
        Dim dati(quanti - 1) As Byte
        For i As Integer = 0 To quanti - 1
            Dim b As Integer = Ingresso.ReadByte()
            If b < 0 Then Throw New EndOfStreamException()
            dati(i) = CByte(b)
        Next
        Return dati
    End Function

    ''' <summary>
    ''' The reply to a read or a write, or exception 02 (illegal data address) when the registers
    ''' fall outside the table and 03 (illegal data value) for a count of 0 or above 125.
    ''' </summary>
    Private Function Rispondi(ByVal richiesta As Byte()) As Byte()
        Dim primo As Integer = richiesta(2) * 256 + richiesta(3)
        Dim quanti As Integer = richiesta(4) * 256 + richiesta(5)
        Dim risposta As Byte()
        If quanti < 1 OrElse quanti > 125 Then
            risposta = New Byte() {richiesta(0), CByte(richiesta(1) Or &H80), 3, 0, 0}
        ElseIf primo + quanti > Registri.Length Then
            risposta = New Byte() {richiesta(0), CByte(richiesta(1) Or &H80), 2, 0, 0}
        ElseIf richiesta(1) = 3 Then
            ReDim risposta(4 + 2 * quanti)
            risposta(0) = richiesta(0)
            risposta(1) = 3
            risposta(2) = CByte(2 * quanti)
            For i As Integer = 0 To quanti - 1
                risposta(3 + 2 * i) = CByte(Registri(primo + i) >> 8)
                risposta(4 + 2 * i) = CByte(Registri(primo + i) And &HFF)
            Next
        Else
            For i As Integer = 0 To quanti - 1
                Registri(primo + i) = richiesta(7 + 2 * i) * 256 + richiesta(8 + 2 * i)
            Next
            risposta = New Byte(7) {}
            Array.Copy(richiesta, risposta, 6)
        End If
        AggiungiCRC(risposta)
        Return risposta
    End Function

End Module
