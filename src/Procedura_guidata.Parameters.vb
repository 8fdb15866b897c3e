' Runs a guided wizard that configures a device over Modbus on a serial port and keeps its
' parameters in the shared Parametri table. retParametro and setParametro convert between raw
' holding registers and scaled values, using each entry's Formato and Divisore. During automatic
' search, the timer handler probes one port setting at a time with checkConnected and then
' check_fw_rel. The back button and the other handlers move the shared stato value and call
' nuovaTab to show the matching tab. Configurations are saved to and loaded from a .zdaqpid INI
' file, where values are stored as integers scaled by powers of ten, and loading fills both the
' form controls and Parametri. Parametri must be initialized before any read or write, and
' Init_AvanzamentoBarra must run before Proc_AvanzamentoBarra.
Option Explicit On
Imports System.IO.Ports

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''                   OPERAZIONI SUI PARAMETRI             ''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''
    ''' <summary> Lettura del valore di un parametro dal dispositivo connesso </summary> 
    ''' <param name="indice">Indice del parametro da leggere</param>
    ''' <returns>TRUE se il parametro è letto correttamente
    '''          FALSE in tutti gli altri casi</returns>
    ''' <remarks>Legge un parametro dal dispositivo connesso e recupera tutte le informazioni necessarie
    '''          Il valore è immediatamente disponibile in Parametri(Indice).ValoreLetto
    ''' </remarks>
    ''' 
    Public Function retParametro(ByVal indice As Integer, Optional ByVal abilita_segnalazione As Boolean = True) As Boolean
        ' The three-element array is only a starting buffer; it is replaced by the array that
        ' Read_Holding_Registers returns, and that array's length (zero when there is no reply)
        ' decides success.
        Dim retValue(2) As Integer

        ' Without an initialized parameter table no index is meaningful, so the read stops with a
        ' message and returns False.
        If Not Dim_Parametri_inizializzato Then
            visualizzaMsg("La struttura parametri non è inizializzata")
            Return False
        End If

        ' An Indirizzo of -1 marks a table entry with no device register, so reading it is
        ' refused.
        If Parametri(indice).Indirizzo = -1 Then
            visualizzaMsg("Stai cercando di leggere un parametro non inizializzato! (indice=" & indice.ToString & ")")
            Return False
        Else
            'Legge
            If (Parametri(indice).Formato = _LONG_ Or Parametri(indice).Formato = _FLOAT_) Then
                ' The two 32-bit formats take two consecutive holding registers and every other
                ' format takes one; the register number comes from Registro applied to the entry's
                ' address.
                retValue = Modbus.Read_Holding_Registers(Registro(Parametri(indice).Indirizzo), 2)
            Else
                retValue = Modbus.Read_Holding_Registers(Registro(Parametri(indice).Indirizzo), 1)
            End If
            System.Threading.Thread.Sleep(1)
            'Verifica della ricezione della risposta del dispositivo
            If retValue.Length = 0 Then
                'Se non ho ricevuto una risposta, devo questo al fatto che è fallito il parametro ping 
                'oppure un errore durante la scrittura o la lettura di un dato
                If abilita_segnalazione Then rcvModbusError(Nothing)
                ' An empty reply is reported through rcvModbusError only when abilita_segnalazione
                ' is True. checkConnected passes False, so probing many port settings raises no
                ' message for each miss.
                Return False
            End If
            'Ora che ho il registro, leggo il valore
            If Parametri(indice).Formato = _LONG_ Then
                ' The high word comes first: registers 1 and 34464 give 1*65536+34464 = 100000.
                ' The L suffix makes the product a Long, so it cannot overflow Integer.
                Parametri(indice).ValoreLetto = retValue(0) * 65536L + retValue(1)
            ElseIf Parametri(indice).Formato = _FLOAT_ Then
                ' getFloat decodes the two registers starting at index 0; setParametro uses
                ' setFloat for the reverse direction.
                Parametri(indice).ValoreLetto = getFloat(retValue, 0)
            Else

                ' A single register arrives as 0..65535, and each branch takes its own view of it.
                ' For example, 4660 (hex 1234) reads as 4660 for a signed short, 52 for the low
                ' byte and 18 for the high byte. A Formato that matches no branch leaves
                ' ValoreLetto as it was before scaling.
                If Parametri(indice).Formato = _SIGNED_SHORT_ Then
                    'INT16
                    If retValue(0) > 32767 Then
                        ' This is two's complement: 65535 becomes -1 and 32768 becomes -32768.
                        Parametri(indice).ValoreLetto = retValue(0) - 65536
                    Else
                        Parametri(indice).ValoreLetto = retValue(0)
                    End If
                ElseIf Parametri(indice).Formato = _UNSIGNED_SHORT_ Then
                    'UINT16
                    Parametri(indice).ValoreLetto = retValue(0)
                ElseIf Parametri(indice).Formato = _BYTE_BASSO_ Then
                    'UINT8(byte low)
                    Parametri(indice).ValoreLetto = retValue(0) And 255 'byte basso
                ElseIf Parametri(indice).Formato = _BYTE_ALTO_ Then
                    'UINT8(byte high)
                    Parametri(indice).ValoreLetto = CSng((retValue(0) And 65280) / 256)
                End If
            End If
            ' The raw integer is scaled to its real value; raw 253 with Divisore 10 gives 25.3.
            Parametri(indice).ValoreLetto = Parametri(indice).ValoreLetto / Parametri(indice).Divisore
            ' Copying the reading into ValoreSet means a later setParametro(indice) with no value
            ' writes back exactly what was just read.
            Parametri(indice).ValoreSet = Parametri(indice).ValoreLetto
            Return True
        End If
    End Function
    '''
    ''' <summary> Scrittura del valore di un parametro dal dispositivo connesso </summary> 
    ''' <param name="indice">Indice del parametro da scrivere</param>
    ''' <param name="valore">valore da scrivere</param>
    ''' <returns>TRUE se il parametro è scritto correttamente
    '''          FALSE in tutti gli altri casi</returns>
    ''' <remarks>Scrive un parametro nel dispositivo connesso e recupera tutte le informazioni necessarie
    '''          Lo scopo dell'aggiornamento è solo quello di fare le verifiche automatiche del parametro (ad es controllo
    '''          sui limiti).
    '''          la sintassi di questa funzione è una sintassi equivalente ad un overloading
    ''' </remarks>
    Public Function setParametro(ByVal indice As Integer, Optional ByVal valore As Object = Nothing) As Boolean
        ' retValue is the buffer handed to Write_Multiple_Register. For the byte formats it is
        ' replaced by the register read first, so the other byte can be kept.
        Dim retValue(2) As Integer
        ' retValue_c holds the new byte alone before it is merged into the register value.
        Dim retValue_c(1) As Integer

        If Not Dim_Parametri_inizializzato Then
            visualizzaMsg("La struttura parametri non è inizializzata")
            Return False
        End If

        ' This uses the same -1 sentinel as retParametro, so unmapped entries are refused before
        ' any bus traffic.
        If Parametri(indice).Indirizzo = -1 Then
            visualizzaMsg("Stai cercando di scrivere un parametro non inizializzato! (indice=" & indice.ToString & ")")
            Return False
        Else
            ' With no value given, the cached ValoreSet is sent, which makes setParametro(indice)
            ' a resend of the set value kept in the table.
            If IsNothing(valore) Then
                valore = Parametri(indice).ValoreSet
            End If
            ' This is the inverse of the division on the read side: 25.3 with Divisore 10 becomes
            ' 253 before encoding. valore is an Object, so this arithmetic is late-bound.
            valore = valore * Parametri(indice).Divisore
            'Legge
            If Parametri(indice).Formato = _BYTE_BASSO_ Or Parametri(indice).Formato = _BYTE_ALTO_ Then
                ' A byte format shares its 16-bit register with another value, so the current
                ' register is read first and only the targeted byte is replaced.
                retValue = Modbus.Read_Holding_Registers(Registro(Parametri(indice).Indirizzo), 1) 'elabora sempre e solo 1 byte, prenderò dei byte dentro
                System.Threading.Thread.Sleep(1)
                'Verifica della ricezione della risposta del dispositivo
                If retValue.Length = 0 Then
                    'Se non ho ricevuto una risposta, devo questo al fatto che è fallito il parametro ping 
                    'oppure un errore durante la scrittura o la lettura di un dato
                    rcvModbusError(Nothing)
                    ' Unlike retParametro, this read failure is always reported, because there is
                    ' no flag to silence it.
                    Return False
                End If
            End If
            'Ora modifico il parametro e lo scrivo
            If Parametri(indice).Formato = _LONG_ Then
                'LONG
                retValue(0) = CInt(valore \ 65536)
                retValue(1) = CInt(valore And 65535)
                Modbus.Write_Multiple_Register(Registro(Parametri(indice).Indirizzo), 2, retValue)
            ElseIf Parametri(indice).Formato = _FLOAT_ Then
                'FLOAT
                setFloat(retValue, 0, CSng(valore))
                Modbus.Write_Multiple_Register(Registro(Parametri(indice).Indirizzo), 2, retValue)
            ElseIf Parametri(indice).Formato = _SIGNED_SHORT_ Then
                'INT16
                retValue(0) = CInt(valore)
                Modbus.Write_Multiple_Register(Registro(Parametri(indice).Indirizzo), 1, retValue)
            ElseIf Parametri(indice).Formato = _UNSIGNED_SHORT_ Then
                'UINT16
                retValue(0) = CInt(valore)
                Modbus.Write_Multiple_Register(Registro(Parametri(indice).Indirizzo), 1, retValue)
            ElseIf Parametri(indice).Formato = _BYTE_BASSO_ Then
                'UINT8(byte low)
                retValue_c(0) = CInt(valore)
                retValue_c(0) = retValue_c(0) And 255 'byte basso
                retValue(0) = retValue(0) And 65280 'hex FF00 mantengo il byte alto
                ' For example, with a register read of 4660 (hex 1234) and a new low byte of 7,
                ' 4660 And 65280 = 4608, plus 7 gives 4615, so the high byte 18 survives.
                retValue(0) = retValue(0) + retValue_c(0)  'compongo il numero da scrivere nel registro sfruttandolo dalla lettura che ho precedentemente effettuato
                Modbus.Write_Multiple_Register(Registro(Parametri(indice).Indirizzo), 1, retValue)
            ElseIf Parametri(indice).Formato = _BYTE_ALTO_ Then
                'UINT8(byte high)
                retValue_c(0) = CInt(valore)
                ' For example, a new high byte of 7 becomes 1792, and the read register 4660 And
                ' 255 keeps 52, so the value written is 1844.
                retValue_c(0) = retValue_c(0) * 256  'sposto il byte alto
                retValue(0) = retValue(0) And 255 'mantengo il byte basso della lettura effettuata prima della scrittura
                retValue(0) = retValue(0) + retValue_c(0) 'compongo il numero da scrivere nel registro sfruttandolo dalla lettura che ho precedentemente effettuato
                Modbus.Write_Multiple_Register(Registro(Parametri(indice).Indirizzo), 1, retValue)
            End If
            If retValue_c.Length = 0 Then
                'Se non ho ricevuto una risposta, devo questo al fatto che è fallito il parametro ping 
                'oppure un errore durante la scrittura o la lettura di un dato
                Grafico_Chiudi()
                sendModbusError(Nothing, False)
                Return False
            End If
            'Se la scrittura è andata a buon fine, aggiorno il parametro locale
            Parametri(indice).ValoreLetto = CSng(valore / Parametri(indice).Divisore)
            Parametri(indice).ValoreSet = Parametri(indice).ValoreLetto
            Return True
        End If

    End Function
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''              FUNZIONI PER LA CONNESSIONE               ''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function checkConnected(com As String, baud As Integer, parita As System.IO.Ports.Parity, addr As Integer) As Boolean
        ' Probes one combination of port, baud rate, parity and address, and returns True only
        ' when the device identifies itself.
        Try
            ' A port left open by a previous attempt is closed first, because the same Seriale
            ' object is reopened with the new settings.
            If Seriale.Serial_isOpen Then
                Seriale.Serial_Close()
            End If
            ' The settings are recorded before the probe, so ConnessioneAttuale holds the last
            ' combination tried even when it fails.
            ConnessioneAttuale.Com = com
            ConnessioneAttuale.Baud = baud
            ConnessioneAttuale.Parita = parita
            ' The frame is fixed at 8 data bits, one stop bit and no handshake; only port, baud
            ' rate and parity vary between attempts.
            Seriale.Serial_Open(com, baud, parita, 8, StopBits.One, Timeout, Handshake.None)
            Modbus.Modbus_setSerial(Seriale)
            ' A single retry keeps each probe short during the automatic search, while
            ' check_fw_rel uses three.
            Modbus.nRetry = 1
            Modbus.Timeout = Timeout
            Modbus.Address = addr
            ' A probe passes only when machine_id reads successfully and equals 66. AndAlso skips
            ' the comparison when the read fails, and passing False keeps a failed read silent.
            If retParametro(Par.machine_id, False) AndAlso Parametri(Par.machine_id).ValoreLetto = 66 Then
                Return True
            Else
                ' A port that answered with a different id is closed, so the next attempt can
                ' reopen it.
                Seriale.Serial_Close()
                Return False
            End If
        Catch ex As Exception
            ' Any exception, such as a port that cannot be opened, counts as a failed probe and
            ' leaves the port closed.
            If Seriale.Serial_isOpen Then
                Seriale.Serial_Close()
            End If
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reopens the port with the settings checkConnected accepted, then reads the firmware release
    ''' before declaring the connection.
    ''' </summary>
    Private Function check_fw_rel(com As String, baud As Integer, parita As System.IO.Ports.Parity, addr As Integer) As Boolean
        Dim temp As String
        Try
            If Seriale.Serial_isOpen Then
                Seriale.Serial_Close()
            End If
            Seriale.Serial_Open(com, baud, parita, 8, StopBits.One, Timeout, Handshake.None)
            Modbus.Modbus_setSerial(Seriale)
            Modbus.nRetry = 3
            Modbus.Timeout = Timeout
            Modbus.Address = addr
            ' When this read fails, no Return inside the Try is reached, so the function yields
            ' the Boolean default, False.
            If retParametro(Par.fw_rel, False) Then
                ' The release is kept in the form field fw as an integer.
                fw = CInt(Parametri(Par.fw_rel).ValoreLetto)
                ' Releases below 2172 are refused with a message, and the status shows not
                ' connected.
                If fw < 2172 Then
                    visualizzaMsg(My.Resources.FwError)
                    txtStato.Text = My.Resources.StNonConnesso
                    Seriale.Serial_Close()
                    Return False
                Else
                    ' The parity is turned into a label only for the message; any value other than
                    ' None or Odd is shown as "Even".
                    If parita = Parity.None Then
                        temp = "None"
                    ElseIf parita = Parity.Odd Then
                        temp = "Odd"
                    Else
                        temp = "Even"
                    End If
                    visualizzaMsg(My.Resources.ConnessoaZ & " : " & com & " Addr : " & Modbus.Address.ToString & " Baud : " & baud.ToString & " Parity : " & temp)
                    showStatoConnesso()
                    ' The port is closed even on success; the timer handler then rebinds Modbus
                    ' through InizializzaComunicazione_RicercaAutomatica.
                    Seriale.Serial_Close()
                    Return True
                End If
            End If
        Catch ex As Exception
            If Seriale.Serial_isOpen Then
                Seriale.Serial_Close()
            End If
            Return False
        End Try
    End Function
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''                FUNZIONI PER LE TAB                     ''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        ' Each stato maps to the tab before it. From the back moves 11→3, 5→11, 4→5, 13→4 and
        ' 6→13, the forward order is 3, 11, 5, 4, 13, 6. A stato not listed here is left
        ' unchanged, but nuovaTab still runs.
        If stato = 0 Then
            ' State 0 is the first tab, so going back keeps it there, with only Avanti usable.
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
        ElseIf stato = 1 Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
            ' Returning toward the connection tabs resets the status text to not connected.
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 3 Then
            stato = 7
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 4 Then
            stato = 5
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 5 Then
            stato = 11
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 11 Then
            stato = 3
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 13 Then
            stato = 4
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 12 Then
            stato = 9
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        ElseIf stato = 6 Then
            stato = 13
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 7 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 8 Then
            stato = 7
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 9 Then
            stato = 8
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        ElseIf stato = 10 Then
            stato = 7
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            ' Leaving state 10 stops the search and test timers and closes the graph, so none of
            ' them keeps firing after this tab is left.
            Timer_RicercaSeriali.Stop()
            Timer_RicercaAutomatica.Stop()
            Timer_TestConfigurazione.Stop()
            TimerAggiornamentiLentiTestCfg.Stop()
            Grafico_Chiudi()
        ElseIf stato = 14 Then
            stato = 0
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 15 Then
            ' State 15 gets the same shutdown of the timers and graph as state 10, then returns to
            ' state 12.
            stato = 12
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
            Timer_RicercaSeriali.Stop()
            Timer_RicercaAutomatica.Stop()
            Timer_TestConfigurazione.Stop()
            TimerAggiornamentiLentiTestCfg.Stop()
            Grafico_Chiudi()
        ElseIf stato = 16 Then
            stato = 15
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 17 Then
            stato = 9
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf stato = 18 Then
            stato = 16
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        End If
        ' nuovaTab runs after every branch to show the tab for the new stato.
        nuovaTab()
    End Sub
    Private Sub btnOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffline.Click
        ' Offline mode jumps straight to state 7 without probing any port.
        stato = 7
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        setOffline(True)
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''           FUNZIONI PER LA DEBUGGING/SVILUPPO             ''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub setOffline(ByVal b As Boolean)
        ' While offline, the buttons that need the device are disabled; btnSendStrum is enabled in
        ' both modes.
        offline = b
        If b Then
            btnTestCfg.Enabled = False
            btnLoadStrum.Enabled = False
            btnSendStrum.Enabled = True
            Btn_InviaCfg.Enabled = False
        Else
            Btn_InviaCfg.Enabled = True
            btnTestCfg.Enabled = True
            btnLoadStrum.Enabled = True
            btnSendStrum.Enabled = True
        End If
    End Sub
    Private Sub InizializzaComunicazione_RicercaAutomatica()
        ' The Modbus layer is bound to Seriale with the address of the successful attempt, using
        ' three retries for normal work instead of the single retry used while probing.
        Modbus.Address = RicercaAutomatica.Tentativo.Indirizzo 'in modbus metto il vecchio addr o il nuovo addr (a seconda di dove si è trovato lo strumento)
        Modbus.nRetry = 3
        Modbus.Timeout = Timeout
        Modbus.Modbus_setSerial(Seriale)
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''                   GESTIONE TIMERS                      ''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Timer_RicercaAutomatica_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_RicercaAutomatica.Tick
        ' The timer stops itself on entry, so a slow probe cannot let further ticks queue up; this
        ' handler never restarts it.
        Timer_RicercaAutomatica.Stop()
        ' The accumulated progress is clamped at 100, so repeated increments never push the bar
        ' past 100.
        RicercaAutomatica.ValoreBarra += RicercaAutomatica.AvanzamentoBarra
        If RicercaAutomatica.ValoreBarra > 100.0F Then RicercaAutomatica.ValoreBarra = 100.0F
        pBarRicercaAut.Value = CInt(RicercaAutomatica.ValoreBarra)

        ' This is a two-stage check with the same settings: first the identity probe, then the
        ' firmware release.
        If checkConnected(RicercaAutomatica.PorteCom(RicercaAutomatica.IndicePortaCom), RicercaAutomatica.Tentativo.Baud, RicercaAutomatica.Tentativo.Parita, RicercaAutomatica.Tentativo.Indirizzo) Then
            If check_fw_rel(RicercaAutomatica.PorteCom(RicercaAutomatica.IndicePortaCom), RicercaAutomatica.Tentativo.Baud, RicercaAutomatica.Tentativo.Parita, RicercaAutomatica.Tentativo.Indirizzo) Then
                Timer_RicercaSeriali.Stop()
                InizializzaComunicazione_RicercaAutomatica()
                stato = 7
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                nuovaTab()
            Else
                ' A device that was found but whose firmware was refused sends the wizard back to
                ' state 1, with Avanti disabled.
                stato = 1
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        Else
            ' When no further combination remains, the search ends with a not-found message and
            ' returns to state 1.
            If Not RicercaAutomatica_ProssimoTentativo() Then
                visualizzaMsg(My.Resources.NonTrovatoZ)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        End If
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''                       CONFIGURAZIONE                   ''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub btnNuovaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovaCfg.Click
        stato = 3
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        ' The default configuration is loaded before nuovaTab, so the new tab opens already
        ' filled.
        loadCfgDefFromFile()
        nuovaTab()
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''             GESTIONE DELLA BARRA                   ''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Init_AvanzamentoBarra(ByRef barra As System.Windows.Forms.ProgressBar, ByVal NumParGestiti As Integer)
        MyBar.Barra = barra
        MyBar.NumeroParametriGestiti = NumParGestiti
        ' With 5 parameters the increment is 25, so the five calls show 0, 25, 50, 75 and 100.
        MyBar.Incremento = CSng(100 / (NumParGestiti - 1))  'quindi l'incremento viene adattato al numero dei parametri che gestisco in quella parte del programma
        MyBar.StepAttuale = 0
        MyBar.Inizializzata = True
        ' This first call shows 0 and moves StepAttuale to 1.
        Proc_AvanzamentoBarra()
    End Sub
    Public Sub Proc_AvanzamentoBarra()
        Dim valore_percentuale As Integer
        If Not MyBar.Inizializzata Then
            visualizzaMsg("Inizializza la barra con Init_AvanzamentoBarra prima di richiamare Proc_AvanzamentoBarra!")
            Exit Sub
        End If
        valore_percentuale = CInt(MyBar.StepAttuale * MyBar.Incremento)
        ' Calls beyond the last parameter keep showing 100.
        If valore_percentuale > 100 Then valore_percentuale = 100
        MyBar.Barra.Value = valore_percentuale
        MyBar.StepAttuale += 1
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''                     GESTIONE DELLE CONFIGURAZIONI                     ''''
    '''                           DA E VERSO FILE .INI                        ''''
    '''                       SENZA RIVERIFICA DEI PARAMETRI                  '''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    'Legge un valore dal file (decodifica)
    Public Function Decode_Cmb(ByRef filename As String, ByRef combo As System.Windows.Forms.ComboBox, ByVal indice As Integer) As Integer
        Dim temp As String
        Dim ValoreIniziale As Integer
        ' Because the default is "", a missing key yields an empty string.
        temp = clsINI.INI_LEGGI(filename, Me.sezMain, Me.Parametri(indice).KeyFile, "")
        Call decodeCmb(combo, temp)
        ' ValoreLetto and ValoreSet receive the combo index, not a device value.
        ValoreIniziale = combo.SelectedIndex
        Parametri(indice).ValoreLetto = ValoreIniziale
        Parametri(indice).ValoreSet = ValoreIniziale
        Return ValoreIniziale
    End Function
    Private Sub decodeCmb(ByRef c As System.Windows.Forms.ComboBox, ByVal s As String)
        Dim temp As String
        ' Entries look like "item text,index", as written by encodeCmb, and the text after the
        ' first comma is parsed: "Odd,1" gives 1. With no comma, IndexOf returns -1 and the whole
        ' string is parsed. An empty string makes CInt throw.
        temp = s.Substring(s.IndexOf(",") + 1)
        c.SelectedIndex = CInt(temp)
    End Sub
    'Scrive un valore sul file, già codificato (scrive solo codifica)
    Public Sub Encode_Cmb(ByRef filename As String, ByRef combo As System.Windows.Forms.ComboBox, ByVal indice As Integer)
        clsINI.INI_SCRIVI(filename, Me.sezMain, Me.Parametri(indice).KeyFile, encodeCmb(combo))
    End Sub
    Private Function encodeCmb(ByRef c As System.Windows.Forms.ComboBox) As String
        ' Writes the item text and its index, for example "Odd,1"; only the index is read back. A
        ' SelectedIndex of -1 makes Items(-1) throw.
        Return CStr(c.Items(c.SelectedIndex)) & "," & String.Format("{0}", c.SelectedIndex)
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''                     GESTIONE DELLE CONFIGURAZIONI                     ''''
    '''                           DA E VERSO FILE .INI                        ''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Legge un valore INTERO dal file e lo riscala al suo valore reale.
    'Per l'INTERO non applica arrotondamento!


    Public Function LeggiParametro(ByRef filename As String, ByVal indice As Integer) As Single
        Dim temp As String
        Dim ValoreIniziale As Single
        temp = clsINI.INI_LEGGI(filename, Me.sezMain, Me.Parametri(indice).KeyFile, "")
        ' Booleans stored as the text "True" or "False" become 1 or 0, so CSng can parse them.
        If temp = "False" Then temp = "0" Else If temp = "True" Then temp = "1"
        ValoreIniziale = CSng(temp)
        'fattore moltiplicativo (calcolo inverso per un'altra funzione che presuppone di avere il dato intero, quindi divide)
        ValoreIniziale = DividiIntegerToFloat(CInt(ValoreIniziale), Parametri(indice).Mul10File)
        Parametri(indice).ValoreLetto = ValoreIniziale
        Parametri(indice).ValoreSet = ValoreIniziale
        Return ValoreIniziale
    End Function
    Private Function DividiIntegerToFloat(ByVal valore_attuale As Integer, ByVal numero_decimali As Integer) As Single
        Dim risultato As Single
        risultato = valore_attuale
        ' The count is decremented until it reaches zero, so it expects zero or a positive number
        ' of decimals.
        Do Until numero_decimali = 0
            risultato = risultato / 10
            numero_decimali -= 1
        Loop
        Return risultato
    End Function
    Public Sub ScriviParametro(ByRef filename As String, ByVal indice As Integer, Optional ByVal valore As Object = Nothing)
        If IsNothing(valore) Then
            valore = Parametri(indice).ValoreSet  'devo tenere conto del fattore di moltiplicazione
        End If
        ' The value is scaled up so the file holds an integer: 25.3 with Mul10File 1 is stored as
        ' "253".
        clsINI.INI_SCRIVI(filename, Me.sezMain, Me.Parametri(indice).KeyFile, CStr(MoltiplicaFloatToInteger(CSng(valore), Parametri(indice).Mul10File)))
    End Sub
    'Moltiplica il numero del file per 10^numero_decimali e lo trasforma in intero
    Private Function MoltiplicaFloatToInteger(ByVal valore_attuale As Single, ByVal numero_decimali As Integer) As Integer
        ' A count of zero or less leaves the value unscaled.
        Do Until numero_decimali <= 0
            valore_attuale *= 10
            numero_decimali -= 1
        Loop
        ' CInt rounds to the nearest integer, so a Single product slightly off 253 is still stored
        ' as 253.
        Return CInt(valore_attuale)
    End Function
    Private Sub btnSaveCfgFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCfgFile.Click
        Dim filename As String
        Try
            Dim SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.Title = My.Resources.SelSaveFile
            SaveFileDialog1.InitialDirectory = wkdir
            SaveFileDialog1.Filter = "(*.zdaqpid) | *.zdaqpid"
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                filename = SaveFileDialog1.FileName
                ' The file is deleted and recreated empty, so it holds only the keys written
                ' below. The stream from Create is closed at once, so the INI writes can open the
                ' file.
                If System.IO.File.Exists(filename) Then System.IO.File.Delete(filename)
                System.IO.File.Create(filename).Close()
                ' Each value goes into section sezMain under the parameter's KeyFile, so writing
                ' the same parameter twice keeps the last value.
                Encode_Cmb(filename, CmbBoxInputType, Par.type_inp)
                Me.ScriviParametro(filename, Par.input_start_scale)
                Me.ScriviParametro(filename, Par.input_stop_scale)
                Encode_Cmb(filename, ComboBox_ColdJunction, Par.cold_junction)
                ScriviParametro(filename, Par.filter_level)
                Encode_Cmb(filename, ComboBox_REIEZIONE_REALE, Par.rejection)
                Encode_Cmb(filename, ComboBox_BurnAttivo, Par.burn)
                ScriviParametro(filename, Par.fault_out1)
                Encode_Cmb(filename, ComboBoxTipoUscita1, Par.outputs_type)
                ScriviParametro(filename, Par.output1_start_scale) 'inizio scala
                ScriviParametro(filename, Par.output1_stop_scale) 'fine scala
                Encode_Cmb(filename, ComboBoxTipoUscita1, Par.outputs_type)
                Encode_Cmb(filename, ComboBox_AbilitazioneTosatura1, Par.tosatore)
                ScriviParametro(filename, Par.tosatore1_sup)
                ScriviParametro(filename, Par.tosatore1_inf)
                ScriviParametro(filename, Par.setpoint_pid)
                ScriviParametro(filename, Par.proporzionale)
                ScriviParametro(filename, Par.integrale)
                ScriviParametro(filename, Par.derivata)
                ScriviParametro(filename, Par.reset_manuale)
                Encode_Cmb(filename, ComboBox_ModFunz, Par.ModalitaFunzionamento)
                Encode_Cmb(filename, ComboBox_AzionePID, Par.AzionePID)
                ScriviParametro(filename, Par.periodo_pwm_out)
                ScriviParametro(filename, Par.durata_min_OFF)
                ScriviParametro(filename, Par.durata_min_ON)
                ScriviParametro(filename, Par.abilitazione_slowrate)
                ScriviParametro(filename, Par.slowrate)
                ScriviParametro(filename, Par.address)
                Encode_Cmb(filename, ComboBoxNewBaud, Par.baudrate)
                Encode_Cmb(filename, ComboBoxNewParity, Par.parity)
                ScriviParametro(filename, Par.timeout)
                Encode_Cmb(filename, cmbMBon, Par.dipswitch)
            End If
        Catch ex As Exception
            ' An exception stops the remaining writes; any keys already written stay in the file.
            visualizzaMsgErrore(My.Resources.ErrSaveFile, ex)
        End Try
    End Sub
    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click
        Dim filename As String
        Try
            Dim OpenFileDialog1 As New OpenFileDialog
            OpenFileDialog1.CheckFileExists = True
            OpenFileDialog1.Multiselect = False
            OpenFileDialog1.Title = My.Resources.SelLoadFile
            OpenFileDialog1.InitialDirectory = wkdir
            OpenFileDialog1.Filter = "(*.zdaqpid) | *.zdaqpid"
            If OpenFileDialog1.ShowDialog = DialogResult.OK Then
                filename = OpenFileDialog1.FileName
                ' Each read sets both the control and the Parametri entry, so the table reflects
                ' the file without contacting the device.
                Decode_Cmb(filename, CmbBoxInputType, Par.type_inp)
                nudInizioScala1.Value = CDec(LeggiParametro(filename, Par.input_start_scale))
                nudFineScala1.Value = CDec(LeggiParametro(filename, Par.input_stop_scale))
                Decode_Cmb(filename, ComboBox_ColdJunction, Par.cold_junction)
                ' The filter level is stored as a number and shown on the TrackBar after CInt.
                TrackBar_Filtraggio.Value = CInt(LeggiParametro(filename, Par.filter_level))
                Decode_Cmb(filename, ComboBox_REIEZIONE_REALE, Par.rejection)
                Decode_Cmb(filename, ComboBox_BurnAttivo, Par.burn)
                Decode_Cmb(filename, ComboBox_ModFunz, Par.ModalitaFunzionamento)
                Decode_Cmb(filename, ComboBox_AzionePID, Par.AzionePID)
                Decode_Cmb(filename, ComboBoxTipoUscita1, Par.outputs_type)
                NumericUpDown_Fault1.Value = CDec(LeggiParametro(filename, Par.fault_out1))
                NumericUpDown_InizioScalaUscita1.Value = CDec(LeggiParametro(filename, Par.output1_start_scale))
                NumericUpDown_FineScalaUscita1.Value = CDec(LeggiParametro(filename, Par.output1_stop_scale))
                Decode_Cmb(filename, ComboBox_AbilitazioneTosatura1, Par.tosatore)
                NumericUpDown_Tosatura1Sup.Value = CDec(LeggiParametro(filename, Par.tosatore1_sup))
                NumericUpDown_Tosatura1Inf.Value = CDec(LeggiParametro(filename, Par.tosatore1_inf))
                NumericUpDown_SetSetpoint.Value = CDec(LeggiParametro(filename, Par.setpoint_pid))
                NumericUpDown_SetProporzionale.Value = CDec(LeggiParametro(filename, Par.proporzionale))
                NumericUpDown_SetIntegrale.Value = CDec(LeggiParametro(filename, Par.integrale))
                NumericUpDown_SetDerivata.Value = CDec(LeggiParametro(filename, Par.derivata))
                NumericUpDown_ResetManuale.Value = CDec(LeggiParametro(filename, Par.reset_manuale))
                NumericUpDown_PeriodoPWMOut.Value = CDec(LeggiParametro(filename, Par.periodo_pwm_out))
                NumericUpDownDurataMinimoON.Value = CDec(LeggiParametro(filename, Par.durata_min_ON))
                NumericUpDownDurataMinimoOFF.Value = CDec(LeggiParametro(filename, Par.durata_min_OFF))
                Decode_Cmb(filename, ComboBox_ModFunz, Par.ModalitaFunzionamento)
                Decode_Cmb(filename, cmbMBon, Par.dipswitch)
                NumericUpDownModbusNewAddr.Value = CDec(LeggiParametro(filename, Par.address))
                Decode_Cmb(filename, ComboBoxNewBaud, Par.baudrate)
                Decode_Cmb(filename, ComboBoxNewParity, Par.parity)
                NumericUpDownDelay.Value = CDec(LeggiParametro(filename, Par.timeout))
                NumericUpDownSlowrate.Value = CDec(LeggiParametro(filename, Par.slowrate))
                ' Any nonzero stored value, including the text "True", checks the box.
                CheckBoxSlowrateEnable.Checked = (LeggiParametro(filename, Par.abilitazione_slowrate) <> 0)
                ' Only after a full load does the wizard move to state 9 with Avanti disabled; an
                ' exception skips this and the tab stays.
                stato = 9
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If

        Catch ex As Exception
            ' A missing key, or a value outside a control's range, lands here; controls set before
            ' the failure keep their new values.
            visualizzaMsgErrore(My.Resources.ErrLoadFile, ex)
        End Try
    End Sub
End Class
