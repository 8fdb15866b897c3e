' Moves the instrument configuration between a default ini file, the wizard's controls, the shared
' Parametri table and a device on a Modbus serial link. Reading goes through receiveModbus: any
' open port is closed and handed to Modbus with 3 retries, readDevice fetches every EnableRead
' parameter through retParametro, and the ValoreLetto values are then copied into the controls.
' Writing goes through sendModbus: it computes the outputs_type ValoreSet, writeDevice sends every
' EnableWrite parameter through setParametro, and two command values follow. The button handlers
' set stato and call nuovaTab to move the wizard to the page for that state. Failures close the
' port and show a message, and the port is also closed after each successful transfer.
Option Explicit On
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO.Ports
Imports Controlli.clsModbus
Imports Controlli.ModBus_Common

Imports Controlli.clsSeriale


Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    '0 rilevamento errori driver
    '1 stato non connesso
    '2 connessione stabilita
    '3 stato cambio configurazione
    '4 ho aperto file
    '5 errore file
    '6 lettura colonna attuale strumento
    '7 carica file
    '8 test config
    '9 scrittura file


    '4)Tempo di risposta su cui mi pongo, quando faccio la richiesta attendo tt ms

#Region "Parametri"

#End Region


#Region "graphic"

    '@@@<GestoreFinestreEasy>
    '@@@</GestoreFinestreEasy>
#End Region

#Region "EasySet"
    ''' <summary>
    ''' Fills the controls from default_ini. Each Imposta* call comes after the combo for the same
    ''' parameter has been decoded. A NumericUpDown throws when Value is set outside
    ''' Minimum..Maximum, so one out-of-range value in the file stops the load at that point.
    ''' Controls set before it keep their new values, and ErrLoadFileDef is shown.
    ''' </summary>
    Private Sub loadCfgDefFromFile()
        Try
            Dim ff As String = default_ini

            Decode_Cmb(ff, Me.CmbBoxInputType, Par.type_inp)
            ImpostaTipoIngresso(Parametri(Par.type_inp).ValoreSet)
            Me.nudInizioScala1.Value = LeggiParametro(ff, Par.input_start_scale)
            Me.nudFineScala1.Value = LeggiParametro(ff, Par.input_stop_scale)
            Decode_Cmb(ff, Me.ComboBox_ColdJunction, Par.cold_junction)

            Me.TrackBar_Filtraggio.Value = LeggiParametro(ff, Par.filter_level)

            Decode_Cmb(ff, Me.ComboBox_REIEZIONE_REALE, Par.rejection)
            ImpostaReiezioni(Parametri(Par.rejection).ValoreSet)
            Decode_Cmb(ff, Me.ComboBox_BurnAttivo, Par.burn)

            Decode_Cmb(ff, Me.ComboBoxTipoUscita1, Par.outputs_type)
            ImpostaTipoUscita()
            Decode_Cmb(ff, Me.ComboBox_ModFunz, Par.ModalitaFunzionamento)
            ImpostaModalitaFunzionamento()
            Decode_Cmb(ff, Me.ComboBox_AzionePID, Par.AzionePID)


            Me.NumericUpDown_Fault1.Value = LeggiParametro(ff, Par.fault_out1)
            Me.NumericUpDown_InizioScalaUscita1.Value = LeggiParametro(ff, Par.output1_start_scale)
            Me.NumericUpDown_FineScalaUscita1.Value = LeggiParametro(ff, Par.output1_stop_scale)
            Decode_Cmb(ff, Me.ComboBox_AbilitazioneTosatura1, Par.tosatore)
            Me.NumericUpDown_Tosatura1Sup.Value = LeggiParametro(ff, Par.tosatore1_sup)
            Me.NumericUpDown_Tosatura1Inf.Value = LeggiParametro(ff, Par.tosatore1_inf)

            Me.NumericUpDown_SetSetpoint.Value = LeggiParametro(ff, Par.setpoint_pid)

            Me.NumericUpDown_SetProporzionale.Value = LeggiParametro(ff, Par.proporzionale)
            Me.NumericUpDown_SetIntegrale.Value = LeggiParametro(ff, Par.integrale)
            Me.NumericUpDown_SetDerivata.Value = LeggiParametro(ff, Par.derivata)
            Me.NumericUpDown_ResetManuale.Value = LeggiParametro(ff, Par.reset_manuale)

            Me.NumericUpDown_PeriodoPWMOut.Value = LeggiParametro(ff, Par.periodo_pwm_out)

            Me.NumericUpDownDurataMinimoON.Value = LeggiParametro(ff, Par.durata_min_ON)
            Me.NumericUpDownDurataMinimoOFF.Value = LeggiParametro(ff, Par.durata_min_OFF)


            Decode_Cmb(ff, Me.ComboBox_ModFunz, Par.ModalitaFunzionamento)
            Decode_Cmb(ff, Me.cmbMBon, Par.dipswitch)
            Me.NumericUpDownModbusNewAddr.Value = LeggiParametro(ff, Par.address)
            Decode_Cmb(ff, Me.ComboBoxNewBaud, Par.baudrate)
            Decode_Cmb(ff, Me.ComboBoxNewParity, Par.parity)
            Me.NumericUpDownDelay.Value = LeggiParametro(ff, Par.timeout)

            Me.NumericUpDownSlowrate.Value = LeggiParametro(ff, Par.slowrate)

            ' Any nonzero stored value checks the box. Only 0 clears it.
            Me.CheckBoxSlowrateEnable.Checked = Not (LeggiParametro(ff, Par.abilitazione_slowrate) = 0)


        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFileDef, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the test-configuration page (state 10). It clears every ScriviNuovo* flag, sets
    ''' InizializzazioneTestCfg, gives the chart the active window handle, and then starts both test
    ''' timers.
    ''' </summary>
    Private Sub btnTestCfg_Click(sender As Object, e As EventArgs) Handles btnTestCfg.Click
        Me.stato = 10
        nuovaTab()
        Me.btnAvanti.Enabled = False
        Me.btnIndietro.Enabled = True
        Me.ScriviNuovoProporzionale = False
        Me.ScriviNuovoDerivata = False
        Me.ScriviNuovoIntegrale = False
        Me.ScriviNuovoSetpoint = False
        Me.ScriviNuovoModalitaPid = False
        Me.ScriviNuovoSetManuale = False
        Me.ScriviNuovoAzionePid = False
        Me.ScriviNuovoAbilitazioneSlowrate = False
        Me.ScriviNuovoSlowrate = False
        Me.InizializzazioneTestCfg = True

        Me.Grafico.Easy_Handler = GetActiveWindow()
        Me.ButtonGrafico.Enabled = False
        Me.Timer_TestConfigurazione.Start()
        Me.TimerAggiornamentiLentiTestCfg.Start()
    End Sub

    ''' <summary>
    ''' Splits v into two 16-bit words, high word first. For example, 70000 gives 70000 \ 65536 = 1
    ''' and 70000 Mod 65536 = 4464, so reply(ind)=1 and reply(ind+1)=4464. reply must hold at least
    ''' ind+2 elements.
    ''' </summary>
    Private Sub setUnsignedLong(ByRef reply() As Integer, ByVal ind As Integer, ByVal v As ULong)
        reply(ind) = v \ 65536
        reply(ind + 1) = v Mod 65536
    End Sub

    ''' <summary>
    ''' Writes each EnableWrite parameter, scanning indices 0 through NUMERO_PARAMETRI inclusive.
    ''' When a bar is given, a first pass counts those parameters so the bar is sized to the number
    ''' of writes. The first setParametro failure returns False at once, and the parameters already
    ''' sent stay written on the device.
    ''' </summary>
    Public Function writeDevice(Optional ByRef barra As ProgressBar = Nothing) As Boolean
        Dim ii As Integer
        ' --- Scrittura ---
        If Not IsNothing(barra) Then
            Dim cnt_scrittura_tot As Integer = 0
            ' --- Fase 1: conto
            For ii = 0 To Par.NUMERO_PARAMETRI
                If Parametri(ii).EnableWrite Then cnt_scrittura_tot += 1
            Next
            Init_AvanzamentoBarra(barra, cnt_scrittura_tot)
        End If


        For ii = 0 To Par.NUMERO_PARAMETRI
            If Parametri(ii).EnableWrite Then
                If Not setParametro(ii, Nothing) Then
                    Return False
                End If
                If Not IsNothing(barra) Then Proc_AvanzamentoBarra()
            End If
        Next

        Return True
    End Function


    ''' <summary>
    ''' Writes the whole configuration to the device. sh=False suppresses both the success and the
    ''' error message, but the port is still closed.
    ''' </summary>
    Public Function sendModbus(ByRef pBar1 As ProgressBar, Optional sh As Boolean = True) As Boolean

        Try

            'Controllo se la seriale è chiusa
            If Seriale.Serial_isOpen() Then
                Seriale.Serial_Close()
            End If

            Modbus.Modbus_setSerial(Seriale)
            Modbus.nRetry = 3
            Modbus.Timeout = Timeout

            ' --- Scrittura ---
            Init_AvanzamentoBarra(pBar1, 29)

            ' Maps the output choice to the device encoding: voltage output gives 1, combo index 1
            ' gives 0, and anything else gives 16. receiveModbus decodes these back as index 0, 1
            ' and 2 respectively.
            If Me.retStatoOutTensione Then
                Me.Parametri(Par.outputs_type).ValoreSet = 1
            ElseIf Me.ComboBoxTipoUscita1.SelectedIndex = 1 Then
                Me.Parametri(Par.outputs_type).ValoreSet = 0
            Else
                Me.Parametri(Par.outputs_type).ValoreSet = 16
            End If

            If Not writeDevice(pBar1) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' --- Regola fw
            If retParametro(Par.fw_rel, False) Then
                fw = Parametri(Par.fw_rel).ValoreLetto
                If fw >= 2175 Then
                    If Not setParametro(Par.command, 48878) Then 'Abilita scrittura registri a tutti
                        visualizzaMsg(My.Resources.Errore)
                    End If
                End If
            End If
            setParametro(Par.command, 49568) 'Disabilita scrittura registri a schiavo (per prevenire la modifica dei registri di fabbrica)
            ' Advances the bar one step beyond the writes counted in writeDevice, covering the
            ' command step.
            Proc_AvanzamentoBarra()


            ' --- Chiudo seriale
            Seriale.Serial_Close()

            If sh Then visualizzaMsg(My.Resources.SendOk)

            Return True
        Catch ex As Exception
            sendModbusError(ex, sh)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns 3 for combo indices below TipoIngresso.POTENZIOMETRO, 2 for that index, and 1 above
    ''' it. This relies on the combo items being in the same order as the enum.
    ''' </summary>
    Public Function getMoltiplicatore() As Integer
        If Me.CmbBoxInputType.SelectedIndex < TipoIngresso.POTENZIOMETRO Then
            Return 3
        ElseIf Me.CmbBoxInputType.SelectedIndex > TipoIngresso.POTENZIOMETRO Then
            Return 1
        Else
            Return 2
        End If
    End Function

    ''' <summary>
    ''' ex is Nothing when the failure was a False return rather than an exception. The port is
    ''' closed even when sh suppresses the message.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As Exception, sh As Boolean)
        If Seriale.Serial_isOpen() Then Seriale.Serial_Close()
        If sh Then visualizzaMsgErrore(My.Resources.SendErr, ex)
    End Sub

    ''' <summary>
    ''' Both load buttons are disabled while reading. A successful read goes to state 9, and a
    ''' failed one to state 1 with the not-connected text. In both cases the buttons and pBar2 are
    ''' restored afterwards. receiveModbus catches its own exceptions, so the restore always runs.
    ''' </summary>
    Private Sub btnLoadStrum_Click(sender As Object, e As EventArgs) Handles btnLoadStrum.Click
        ' --- Imposto invisibili i pulsanti
        Me.btnLoadFile.Enabled = False
        Me.btnLoadStrum.Enabled = False
        Me.pBar2.Value = 0
        Me.pBar2.Visible = True

        If receiveModbus(False) Then
            stato = 9
            nuovaTab()
            Me.btnIndietro.Enabled = True
            Me.btnAvanti.Enabled = False
        Else
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            Me.btnIndietro.Enabled = True
            Me.btnAvanti.Enabled = False
        End If

        ' --- Riporto alla normalità
        Me.btnLoadFile.Enabled = True
        Me.btnLoadStrum.Enabled = True
        Me.pBar2.Value = 0
        Me.pBar2.Visible = False
    End Sub

    ''' <summary>
    ''' Inverse of setUnsignedLong. Words 1 and 4464 give 1*65536 + 4464 = 70000. The 65536L literal
    ''' makes the product Long, so a large high word does not overflow Integer. A negative word
    ''' yields a negative Long, which cannot convert to ULong.
    ''' </summary>
    Private Function getUnsignedLong(ByRef reply() As Integer, ByVal ind As Integer) As ULong
        Return reply(ind) * 65536L + reply(ind + 1)
    End Function

    ''' <summary>
    ''' Reads every EnableTestCfg parameter with signalling off and stops at the first failure. The
    ''' bar is only advanced here, so the caller must already have initialised it.
    ''' </summary>
    Public Function readTestCfgDevice(Optional ByRef barra As ProgressBar = Nothing) As Boolean
        Dim ii As Integer

        ' --- Fase 1: conto
        For ii = 0 To Par.NUMERO_PARAMETRI
            Dim cnt_lettura_tot As Integer = 0
            If Parametri(ii).EnableTestCfg Then cnt_lettura_tot += 1
        Next


        For ii = 0 To Par.NUMERO_PARAMETRI
            If Parametri(ii).EnableTestCfg Then
                If Not retParametro(ii, False) Then
                    Return False
                End If
                If Not IsNothing(barra) Then
                    Proc_AvanzamentoBarra()
                End If
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Same count-then-loop pattern as writeDevice, but for EnableRead parameters through
    ''' retParametro. abilita_segnalazione is passed on to each read.
    ''' </summary>
    Public Function readDevice(Optional ByVal abilita_segnalazione As Boolean = True, Optional ByRef barra As Object = Nothing) As Boolean
        Dim ii As Integer

        ' --- Lettura ---
        Dim cnt_lettura_tot As Integer = 0
        If Not IsNothing(barra) Then
            ' --- Fase 1: conto
            For ii = 0 To Par.NUMERO_PARAMETRI
                If Parametri(ii).EnableRead Then cnt_lettura_tot += 1
            Next
            ' --- Inizializzo
            Init_AvanzamentoBarra(barra, cnt_lettura_tot)
        End If


        For ii = 0 To Par.NUMERO_PARAMETRI
            If Parametri(ii).EnableRead Then
                If Not retParametro(ii, abilita_segnalazione) Then
                    Return False
                End If
                If Not IsNothing(barra) Then Proc_AvanzamentoBarra()
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Reads the device and fills the controls, using pBar2 when no bar is given.
    ''' stato_test_cfg=True only suppresses the ReadOk message.
    ''' </summary>
    Private Function receiveModbus(Optional ByVal stato_test_cfg As Boolean = False, Optional ByRef barra As Object = Nothing) As Boolean
        Dim pBarTemp As ProgressBar
        If IsNothing(barra) Then
            pBarTemp = Me.pBar2
        Else
            pBarTemp = barra
        End If
        Try

            'Controlla se la seriale è chiusa
            If Seriale.Serial_isOpen() Then Seriale.Serial_Close()

            Modbus.Modbus_setSerial(Seriale)
            Modbus.nRetry = 3
            Modbus.Timeout = Timeout
            ' --- Lettura ---
            If Not readDevice(False, pBarTemp) Then
                rcvModbusError(Nothing)
                Return False
            End If

            ' Bit 0 takes priority over bit 4. So 17 and 1 give index 0, 16 gives index 2, and 0
            ' gives index 1. The combo is then set from ValoreSet before ImpostaTipoUscita runs.
            If Parametri(Par.outputs_type).ValoreLetto And &H1 Then
                Parametri(Par.outputs_type).ValoreSet = 0
            ElseIf Parametri(Par.outputs_type).ValoreLetto And &H10 Then
                Parametri(Par.outputs_type).ValoreSet = 2
            Else
                Parametri(Par.outputs_type).ValoreSet = 1
            End If

            Me.ComboBoxTipoUscita1.SelectedIndex = Parametri(Par.outputs_type).ValoreSet
            ImpostaTipoUscita()

            ' Only bit 0 of the clipping register enables clipping (index 1).
            If CInt(Parametri(Par.tosatore).ValoreLetto) And &H1 Then
                Me.ComboBox_AbilitazioneTosatura1.SelectedIndex = 1
            Else
                Me.ComboBox_AbilitazioneTosatura1.SelectedIndex = 0
            End If

            Dim temp As Single

            Me.CmbBoxInputType.SelectedIndex = Parametri(Par.type_inp).ValoreLetto

            ' If the read value lies outside the control's range, the range is stretched first so
            ' that setting Value does not throw. For example, with Maximum 1000 and a read of
            ' 1500, Maximum becomes 1500. Controls set directly further down get no such widening.
            ' An out-of-range value there jumps to the Catch and returns False even though the
            ' device read succeeded.
            temp = Parametri(Par.input_start_scale).ValoreLetto
            If temp > Me.nudInizioScala1.Maximum Then Me.nudInizioScala1.Maximum = temp
            If temp < Me.nudInizioScala1.Minimum Then Me.nudInizioScala1.Minimum = temp
            Me.nudInizioScala1.Value = temp

            temp = Parametri(Par.input_stop_scale).ValoreLetto
            If temp > Me.nudFineScala1.Maximum Then Me.nudFineScala1.Maximum = temp
            If temp < Me.nudFineScala1.Minimum Then Me.nudFineScala1.Minimum = temp
            Me.nudFineScala1.Value = temp

            Me.ComboBox_ModFunz.SelectedIndex = Parametri(Par.ModalitaFunzionamento).ValoreLetto

            temp = Parametri(Par.output1_start_scale).ValoreLetto
            If temp > Me.NumericUpDown_InizioScalaUscita1.Maximum Then Me.NumericUpDown_InizioScalaUscita1.Maximum = temp
            If temp < Me.NumericUpDown_InizioScalaUscita1.Minimum Then Me.NumericUpDown_InizioScalaUscita1.Minimum = temp
            Me.NumericUpDown_InizioScalaUscita1.Value = temp

            temp = Parametri(Par.output1_stop_scale).ValoreLetto
            If temp > Me.NumericUpDown_FineScalaUscita1.Maximum Then Me.NumericUpDown_FineScalaUscita1.Maximum = temp
            If temp < Me.NumericUpDown_FineScalaUscita1.Minimum Then Me.NumericUpDown_FineScalaUscita1.Minimum = temp
            Me.NumericUpDown_FineScalaUscita1.Value = temp


            ' Any nonzero cold-junction value selects index 1.
            If (Parametri(Par.cold_junction).ValoreLetto <> 0) Then
                Me.ComboBox_ColdJunction.SelectedIndex = 1
            Else
                Me.ComboBox_ColdJunction.SelectedIndex = 0
            End If

            Me.TrackBar_Filtraggio.Value = Parametri(Par.filter_level).ValoreLetto

            ' A rejection value of 2 is rewritten to 0 in ValoreLetto itself, so later readers of
            ' that field also see 0.
            If Parametri(Par.rejection).ValoreLetto = 2 Then
                Parametri(Par.rejection).ValoreLetto = 0
            End If
            Me.ComboBox_REIEZIONE_REALE.SelectedIndex = Parametri(Par.rejection).ValoreLetto

            ' Any nonzero burn value selects index 1.
            If (Parametri(Par.burn).ValoreLetto <> 0) Then
                Me.ComboBox_BurnAttivo.SelectedIndex = 1
            Else
                Me.ComboBox_BurnAttivo.SelectedIndex = 0
            End If

            temp = Parametri(Par.tosatore1_sup).ValoreLetto
            If temp > Me.NumericUpDown_Tosatura1Sup.Maximum Then Me.NumericUpDown_Tosatura1Sup.Maximum = temp
            If temp < Me.NumericUpDown_Tosatura1Sup.Minimum Then Me.NumericUpDown_Tosatura1Sup.Minimum = temp
            Me.NumericUpDown_Tosatura1Sup.Value = temp

            temp = Parametri(Par.tosatore1_inf).ValoreLetto
            If temp > Me.NumericUpDown_Tosatura1Inf.Maximum Then Me.NumericUpDown_Tosatura1Inf.Maximum = temp
            If temp < Me.NumericUpDown_Tosatura1Inf.Minimum Then Me.NumericUpDown_Tosatura1Inf.Minimum = temp
            Me.NumericUpDown_Tosatura1Inf.Value = temp


            temp = Parametri(Par.fault_out1).ValoreLetto
            If temp > Me.NumericUpDown_Fault1.Maximum Then Me.NumericUpDown_Fault1.Maximum = temp
            If temp < Me.NumericUpDown_Fault1.Minimum Then Me.NumericUpDown_Fault1.Minimum = temp
            Me.NumericUpDown_Fault1.Value = temp

            Me.NumericUpDown_PeriodoPWMOut.Value = Parametri(Par.periodo_pwm_out).ValoreLetto

            Me.NumericUpDownDurataMinimoON.Value = Parametri(Par.durata_min_ON).ValoreLetto
            Me.NumericUpDownDurataMinimoOFF.Value = Parametri(Par.durata_min_OFF).ValoreLetto

            Me.NumericUpDown_SetSetpoint.Value = Parametri(Par.setpoint_pid).ValoreLetto

            Me.NumericUpDown_SetProporzionale.Value = Parametri(Par.proporzionale).ValoreLetto
            Me.NumericUpDown_SetIntegrale.Value = Parametri(Par.integrale).ValoreLetto
            Me.NumericUpDown_SetDerivata.Value = Parametri(Par.derivata).ValoreLetto
            Me.NumericUpDown_ResetManuale.Value = Parametri(Par.reset_manuale).ValoreLetto

            Me.ComboBox_AzionePID.SelectedIndex = Parametri(Par.AzionePID).ValoreLetto

            Me.CheckBoxSlowrateEnable.Checked = Not (Parametri(Par.abilitazione_slowrate).ValoreLetto = 0)

            Me.NumericUpDownSlowrate.Value = Parametri(Par.slowrate).ValoreLetto

            ' The mapping is inverted here: a nonzero dipswitch value selects index 0, and zero
            ' selects index 1.
            If (Parametri(Par.dipswitch).ValoreLetto <> 0) Then
                Me.cmbMBon.SelectedIndex = 0
            Else
                Me.cmbMBon.SelectedIndex = 1
            End If

            Me.NumericUpDownModbusNewAddr.Value = Parametri(Par.address).ValoreLetto
            Me.ComboBoxNewBaud.SelectedIndex = Parametri(Par.baudrate).ValoreLetto
            Me.ComboBoxNewParity.SelectedIndex = Parametri(Par.parity).ValoreLetto
            Me.NumericUpDownDelay.Value = Parametri(Par.timeout).ValoreLetto


            ' The port is closed here only on the success path. Failures go through
            ' rcvModbusError.
            Seriale.Serial_Close()
            If (Not stato_test_cfg) Then _
                visualizzaMsg(My.Resources.ReadOk)

            Return True
        Catch ex As Exception
            rcvModbusError(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' In offline mode, ricercaOffline must find the device first. Otherwise the wizard returns to
    ''' state 1, runs one serial-search tick at once, starts the search timer and exits without
    ''' sending. The result of sendModbus is ignored, and nuovaTab runs whether or not the send
    ''' succeeded.
    ''' </summary>
    Private Sub btnSendStrum_Click(sender As Object, e As EventArgs) Handles btnSendStrum.Click
        If offline Then
            If ricercaOffline() = False Then
                stato = 1
                txtStato.Text = My.Resources.StNonConnesso
                nuovaTab()
                Me.btnIndietro.Enabled = False
                Me.btnAvanti.Enabled = True
                Timer_RicercaSeriali_Tick(Nothing, Nothing)
                Timer_RicercaSeriali.Start()
                Exit Sub
            End If
        End If

        Me.btnChangeCfg.Enabled = False
        Me.btnSendStrum.Enabled = False
        Me.pBar3.Value = 0
        Me.pBar3.Visible = True

        ' --- Scrivo file
        sendModbus(Me.pBar3)

        ' --- Riporto alla normalità
        Me.btnChangeCfg.Enabled = True
        Me.btnSendStrum.Enabled = True
        Me.pBar3.Value = 0
        Me.pBar3.Visible = False

        nuovaTab()
    End Sub

    ''' <summary>
    ''' Moves to state 3 with both navigation buttons enabled.
    ''' </summary>
    Private Sub btnChangeCfg_Click(sender As Object, e As EventArgs) Handles btnChangeCfg.Click
        stato = 3
        nuovaTab()
        Me.btnIndietro.Enabled = True
        Me.btnAvanti.Enabled = True
    End Sub

    ''' <summary>
    ''' The destination range is first widened to ±32000 so that copying Value cannot throw whatever
    ''' the destination's old range was. The source range is copied afterwards. An origin value
    ''' outside ±32000 would still throw.
    ''' </summary>
    Private Sub Copia_NumericUpDown(ByVal origine As System.Windows.Forms.NumericUpDown, ByRef destinazione As System.Windows.Forms.NumericUpDown)
        destinazione.Maximum = 32000
        destinazione.Minimum = -32000

        destinazione.Value = origine.Value
        destinazione.Maximum = origine.Maximum
        destinazione.Minimum = origine.Minimum

    End Sub

    ''' <summary>
    ''' Tears down a failed test session: it closes the chart and the port, stops both test timers,
    ''' reports the error, and returns to state 1 with both navigation buttons disabled.
    ''' </summary>
    Private Sub ErroreCom_TestCfg()

        Me.Grafico_Chiudi()
        If (Seriale.Serial_isOpen()) Then
            Seriale.Serial_Close()
        End If

        Me.Timer_TestConfigurazione.Stop()
        Me.TimerAggiornamentiLentiTestCfg.Stop()

        rcvModbusError(Nothing)
        visualizzaMsg(My.Resources.CambioParModbus)
        txtStato.Text = My.Resources.StNonConnesso
        Me.btnAvanti.Enabled = False
        Me.btnIndietro.Enabled = False

        stato = 1
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Returns True only when the chart is initialised and its Trend window has been created. If
    ''' Trend is gone, Inizializzato is reset to False, so later calls return False at the first
    ''' check.
    ''' </summary>
    Private Function TrendGraficoAttivo() As Boolean
        If (Me.Grafico.Inizializzato) Then
            If (Me.Grafico.Trend.Created) Then
                Return True
            Else
                Me.Grafico.Inizializzato = False
            End If
        End If
        Return False
    End Function

#End Region

End Class
