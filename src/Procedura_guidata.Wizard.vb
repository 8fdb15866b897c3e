' Drives a step-by-step setup wizard for a device reached over a Modbus serial link, and keeps the
' register map, live trend chart and automatic port search it needs. The Load handler pulls every
' tab page into the tabs array and shows only the page whose index equals stato. btnAvanti_Click
' moves stato through its transitions and calls nuovaTab to swap the visible page. initDevice
' fills the shared Parametri table once at load, so later reads and writes can look up each
' parameter's register, format and divisor. The automatic search and the trend chart keep their
' progress in the RicercaAutomatica and Grafico structures, and timers advance both between calls.
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports Controlli

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "VariabiliLocali"


    ''' <summary>
    ''' INI section and key names used with clsINI; inifile holds the path.
    ''' </summary>
    Public Shared sezGenerale As String = "GENERAL"              'sezione del file INI - Generale
    Public Shared sezHelp As String = "HELP-"

    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"
    ''' <summary>
    ''' One Modbus helper shared by every instance of the form.
    ''' </summary>
    Public Shared Modbus As New clsModbus

    ''' <summary>
    ''' Path of a file named default.zdaqpid in the same folder as the running executable.
    ''' </summary>
    Public Shared default_ini As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "default.zdaqpid")


#End Region
    'Imposta il parametro passato come argomento
    'Se Dim_Parametri_inizializzato=false allora la sub esegue l'inizializzazione del vettore 'Parametri' (array di tipi tipo_parametro)
    Public Sub initParametro(ByVal indice As Integer, ByVal Indirizzo As Integer, Optional ByVal Formato As Integer = _UNSIGNED_SHORT_, _
                             Optional ByVal Divisore As Single = 1, Optional ByVal EnableRead As Boolean = False, _
                             Optional ByVal EnableWrite As Boolean = False, Optional ByVal EnableTestCfg As Boolean = False, _
                             Optional ByVal ValoreLetto As Single = 0, Optional ByVal ValoreSet As Single = 0, Optional ByVal KeyFile As String = "", Optional ByVal Mul10File As Integer = 0)
        ' Stores one register-map entry at position indice. On the first call it also allocates
        ' the table. Any argument left out keeps its default, so an entry with no KeyFile gets an
        ' empty string.
        Dim k As Integer
        ' p is filled field by field without New and then copied into the array, so tipo_parametro
        ' behaves as a value type here.
        Dim p As tipo_parametro

        ' VB ReDim takes an upper bound, so the table gets NUMERO_PARAMETRI + 1 slots. Every
        ' slot's Indirizzo is set to -1 so that entries never passed to initParametro stay
        ' recognisable.
        If Dim_Parametri_inizializzato = False Then
            ReDim Parametri(Par.NUMERO_PARAMETRI)
            For k = 0 To Par.NUMERO_PARAMETRI
                Parametri(k).Indirizzo = -1
            Next
            Dim_Parametri_inizializzato = True
        End If

        ' An indice above NUMERO_PARAMETRI is dropped without error, and the table is left as it
        ' was.
        If (indice <= Par.NUMERO_PARAMETRI) Then
            p.Indirizzo = Indirizzo
            p.Divisore = Divisore
            p.Formato = Formato
            p.ValoreSet = ValoreSet
            p.ValoreLetto = ValoreLetto
            p.EnableRead = EnableRead
            p.EnableWrite = EnableWrite
            p.EnableTestCfg = EnableTestCfg
            p.KeyFile = KeyFile
            p.Mul10File = Mul10File
            Parametri(indice) = p

        End If
    End Sub

    ''' <summary>
    ''' Builds the full register map in one pass, using 40001-based addresses. A _FLOAT_ entry takes
    ''' two consecutive registers, which is why float addresses step by 2 (40008, 40010, ...). Two
    ''' _BYTE_ALTO_/_BYTE_BASSO_ entries can share one register, such as outputs_type and tosatore
    ''' at 40004. Only six entries, including stato and process_value, pass True for EnableTestCfg.
    ''' </summary>
    Public Sub initDevice()
        initParametro(Par.machine_id, 40001, _BYTE_ALTO_, 1, False, False, False)
        initParametro(Par.fw_rel, 40002, _UNSIGNED_SHORT_, 1, False, False, False)
        initParametro(Par.type_inp, 40003, _UNSIGNED_SHORT_, 1, True, True, False, , , "INPUT TYPE") 'Indirizzo input type
        initParametro(Par.outputs_type, 40004, _BYTE_ALTO_, 1, True, True, False, , , "OUTPUT1 TYPE") 'Indirizzo output1 type
        initParametro(Par.tosatore, 40004, _BYTE_BASSO_, 1, True, True, False, , , "OUTPUT1 BOUNDING") 'Indirizzo output bounding
        initParametro(Par.cold_junction, 40005, _BYTE_ALTO_, 1, True, True, False, , , "COLD JUNCTION COMPENSATION") 'Indirizzo cold junction comp.
        initParametro(Par.filter_level, 40005, _BYTE_BASSO_, 1, True, True, False, , , "FILTERING") 'Indirizzo filtering
        initParametro(Par.rejection, 40006, _BYTE_ALTO_, 1, True, True, False, , , "REJECTION") 'Indirizzo rejection
        initParametro(Par.burn, 40006, _BYTE_BASSO_, 1, True, True, False, , , "BURN ENABLE") 'Indirizzo burn enable
        initParametro(Par.ModalitaFunzionamento, 40007, _BYTE_ALTO_, 1, True, True, False, , , "MODALITY") 'Indirizzo modality
        initParametro(Par.AzionePID, 40007, _BYTE_BASSO_, 1, True, True, True, , , "PID ACTION") 'Indirizzo PID action
        initParametro(Par.input_start_scale, 40008, _FLOAT_, 1, True, True, False, , , "INPUT MEASURE START SCALE", 3) 'Indirizzo input measure  scale start
        initParametro(Par.input_stop_scale, 40010, _FLOAT_, 1, True, True, False, , , "INPUT MEASURE END SCALE", 3) 'Indirizzo input measure  scale end
        initParametro(Par.output1_start_scale, 40012, _FLOAT_, 1, True, True, False, , , "OUTPUT1 MEASURE START SCALE", 3) 'Indirizzo output1 measure scale start
        initParametro(Par.output1_stop_scale, 40014, _FLOAT_, 1, True, True, False, , , "OUTPUT1 MEASURE END SCALE", 3) 'Indirizzo output1 measure scale end
        initParametro(Par.tosatore1_sup, 40016, _FLOAT_, 1, True, True, False, , , "OUTPUT1 SUPERIOR BOUND", 3) 'Indirizzo output1 superior bound
        initParametro(Par.tosatore1_inf, 40018, _FLOAT_, 1, True, True, False, , , "OUTPUT1 INFERIOR BOUND", 3) 'Indirizzo output1 inferior bound
        initParametro(Par.fault_out1, 40020, _FLOAT_, 1, True, True, False, , , "FAULT OUTPUT1", 3) 'Indirizzo fault output1
        initParametro(Par.setpoint_pid, 40022, _FLOAT_, 1, True, True, False, , , "PID SETPOINT", 2) 'Indirizzo PID setpoint
        initParametro(Par.reset_manuale, 40024, _UNSIGNED_SHORT_, 100, True, True, False, , , "MANUAL STARTUP", 2) 'Indirizzo manual startup
        initParametro(Par.proporzionale, 40025, _UNSIGNED_SHORT_, 1, True, True, False, , , "PROPORTIONAL GAIN") 'Indirizzo proportional gain
        initParametro(Par.integrale, 40026, _UNSIGNED_SHORT_, 10, True, True, False, , , "INTEGRAL TIME", 1) 'Indirizzo integral time
        initParametro(Par.derivata, 40027, _UNSIGNED_SHORT_, 10, True, True, False, , , "DERIVATE TIME", 1) 'Indirizzo derivate time
        initParametro(Par.periodo_pwm_out, 40028, _UNSIGNED_SHORT_, 10, True, True, False, , , "PWM OUT PERIOD", 1) 'Indirizzo PWM output period
        initParametro(Par.durata_min_ON, 40029, _UNSIGNED_SHORT_, 10, True, True, False, , , "MINIMUM TIME HIGH PULSE", 1) 'Indirizzo minimum time high pulse
        initParametro(Par.durata_min_OFF, 40030, _UNSIGNED_SHORT_, 10, True, True, False, , , "MINIMUM TIME LOW PULSE", 1) 'Indirizzo minimum time low pulse
        initParametro(Par.abilitazione_slowrate, 40031, _BYTE_BASSO_, 1, True, True, False, , , "SLOWRATE ENABLE") 'Indirizzo slowrate enable
        initParametro(Par.slowrate, 40032, _UNSIGNED_SHORT_, 1, True, True, False, , , "SLOWRATE") 'Indirizzo slowrate
        initParametro(Par.address, 40033, _BYTE_ALTO_, 1, True, True, False, , , "MODBUS ADDRESS") 'Indirizzo modbus address
        initParametro(Par.parity, 40033, _BYTE_BASSO_, 1, True, True, False, , , "MODBUS PARITY") 'Indirizzo modbus parity
        initParametro(Par.baudrate, 40034, _BYTE_ALTO_, 1, True, True, False, , , "MODBUS BAUDRATE") 'Indirizzo modbus velocity
        initParametro(Par.timeout, 40034, _BYTE_BASSO_, 1, True, True, False, , , "MODBUS DELAY") 'Indirizzo modbus delay
        initParametro(Par.command, 40068, _UNSIGNED_SHORT_, 1, False, False)
        initParametro(Par.stato, 40069, _UNSIGNED_SHORT_, 1, False, False, True)
        initParametro(Par.in_i, 40070, _UNSIGNED_SHORT_, 1, False, False)
        initParametro(Par.ntc, 40071, _UNSIGNED_SHORT_, 1, False, False)
        initParametro(Par.rtd, 40072, _UNSIGNED_SHORT_, 1, False, False)
        initParametro(Par.in_tc, 40073, _UNSIGNED_SHORT_, 1, False, False)
        initParametro(Par.rtd_exc, 40074, _UNSIGNED_SHORT_, 1, False, False)
        initParametro(Par.rtd_v, 40075, _UNSIGNED_SHORT_, 1, False, False)
        initParametro(Par.in_ref, 40076, _UNSIGNED_SHORT_, 1, False, False)
        initParametro(Par.in_gnd, 40077, _UNSIGNED_SHORT_, 1, False, False)
        initParametro(Par.pwm1_val, 40078, _UNSIGNED_SHORT_, 1, False, False)
        initParametro(Par.cj_mv, 40079, _FLOAT_, 1, False, False)
        initParametro(Par.tc_mv_nc, 40081, _FLOAT_, 1, False, False)
        initParametro(Par.tc_mv_c, 40083, _FLOAT_, 1, False, False)
        initParametro(Par.tc_val, 40085, _FLOAT_, 1, False, False)
        initParametro(Par.rx_rtd, 40087, _FLOAT_, 1, False, False)
        initParametro(Par.rtd_val, 40089, _FLOAT_, 1, False, False)
        initParametro(Par.ua_val, 40091, _FLOAT_, 1, False, False)
        initParametro(Par.mv_val, 40093, _FLOAT_, 1, False, False)
        initParametro(Par.rx_filo1, 40095, _FLOAT_, 1, False, False)
        initParametro(Par.rx_filo2, 40097, _FLOAT_, 1, False, False)
        initParametro(Par.ratio_val, 40099, _FLOAT_, 1, False, False)
        initParametro(Par.mv_ntc, 40101, _FLOAT_, 1, False, False)
        initParametro(Par.process_value, 40103, _FLOAT_, 1, False, False, True)
        initParametro(Par.out_val, 40105, _FLOAT_, 1, False, False, True)
        ' Like reset_manuale, valore_manuale uses a divisor of 100. The percentage floats further
        ' down use 0.01.
        initParametro(Par.valore_manuale, 40107, _UNSIGNED_SHORT_, 100, False, False, False)
        initParametro(Par.process_value_int, 40108, _UNSIGNED_SHORT_, 1, False, False, False)
        initParametro(Par.out_val_int, 40109, _UNSIGNED_SHORT_, 1, False, False, False)
        initParametro(Par.percentuale_ingresso, 40110, _FLOAT_, 0.01, False, False, True)
        initParametro(Par.out_pid, 40112, _FLOAT_, 0.01, False, False, False)
        initParametro(Par.out_fault, 40114, _FLOAT_, 0.01, False, False, False)
        initParametro(Par.percentuale_out, 40116, _FLOAT_, 0.01, False, False, True)
        ' dipswitch can be read but not written.
        initParametro(Par.dipswitch, 40118, _UNSIGNED_SHORT_, 1, True, False, False, , , "MODBUS PARAMETERS")
        initParametro(Par.Kp, 40119, _FLOAT_, 1, False, False, False)
        initParametro(Par.Ki, 40121, _FLOAT_, 1, False, False, False)
        initParametro(Par.Kd, 40123, _FLOAT_, 1, False, False, False)
        initParametro(Par.pwmMin, 40125, _UNSIGNED_SHORT_, 1, False, False, False)
        initParametro(Par.pwmMax, 40126, _UNSIGNED_SHORT_, 1, False, False, False)
    End Sub

#Region "funzioniDiVisualizzazione"

    ''' <summary>
    ''' Creates one chart series and binds it to its check box. curva is ByRef, so the
    ''' Grafico.curvaN structure passed in is updated in place. The list starts with a (0,0) point,
    ''' and the check box is labelled, shown and ticked.
    ''' </summary>
    Private Sub initLinea(ByRef curva As tipo_curva, ByVal Stringa As String, ByVal colore As Color, ByRef check_box As CheckBox)

        curva.Lista = New ZedGraph.PointPairList()
        curva.Lista.Add(0, 0)
        curva.Linea = Grafico.Trend.ZedGraph_Trend.GraphPane.AddCurve(Stringa, curva.Lista, colore, ZedGraph.SymbolType.None)
        curva.Linea.Line.Fill = New ZedGraph.Fill(Color.Transparent, Color.Transparent, 45)
        curva.Colore = colore
        curva.Check_Box = check_box
        curva.Check_Box.Text = Stringa
        curva.Check_Box.Visible = True
        curva.Check_Box.Checked = True
        curva.Inizializzata = True
    End Sub
    ''' <summary>
    ''' Clears the points of an initialised curve only. On a curve never set up, Linea and Lista are
    ''' not touched at all.
    ''' </summary>
    Private Sub CancellaStoricoLineaGrafico(ByRef curva As tipo_curva)
        If (curva.Inizializzata = True) Then
            curva.Linea.Clear()
            curva.Lista.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Also hides the check box and marks the curve as not initialised. This makes it a no-op when
    ''' called on curva4 and it was never created.
    ''' </summary>
    Public Sub eliminaLinea(ByRef curva As tipo_curva)
        If (curva.Inizializzata = True) Then
            CancellaStoricoLineaGrafico(curva)
            curva.Check_Box.Visible = False
            curva.Inizializzata = False
        End If
    End Sub
    ''' <summary>
    ''' Converts the time since Grafico.DataIniziale into tenths of a second. For example, 1 min 2 s
    ''' 500 ms gives 600 + 20 + 5 = 625.
    ''' </summary>
    Private Sub AggiornaTempoPassato()
        Dim IntervalloDallaDataIniziale As TimeSpan
        Dim Millisecondi As Long
        Dim Secondi As Long
        Dim Minuti As Long
        Dim Ore As Long

        IntervalloDallaDataIniziale = Now.Subtract(Grafico.DataIniziale)
        Millisecondi = IntervalloDallaDataIniziale.Milliseconds
        Secondi = IntervalloDallaDataIniziale.Seconds
        Minuti = IntervalloDallaDataIniziale.Minutes
        Ore = IntervalloDallaDataIniziale.Hours
        Grafico.TempoPassato = Ore * 3600 * 10 + Minuti * 60 * 10 + Secondi * 10 + Millisecondi / 100

    End Sub

    ''' <summary>
    ''' An unticked curve still gets every sample but is drawn transparent. Ticking it again shows
    ''' its full history.
    ''' </summary>
    Private Sub AggiungiCampionamentoLinea(ByRef curva As tipo_curva, ByVal valore As Single)
        If (curva.Check_Box.Checked = True) Then
            curva.Linea.Color = curva.Colore
        Else
            curva.Linea.Color = Color.Transparent
        End If
        ' The elapsed time is recomputed for each sample and used as the X value, so a curve's
        ' points line up with real time since the chart opened.
        AggiornaTempoPassato()
        curva.Lista.Add(Grafico.TempoPassato, valore)

    End Sub
    ''' <summary>
    ''' Opens the trend window only when it is not already open. The Inizializzato flag makes
    ''' repeated calls harmless until Grafico_Chiudi resets it.
    ''' </summary>
    Public Sub initGrafico()
        If Grafico.Inizializzato = False Then

            Grafico.Trend = New TrendGrafico
            Grafico.DataIniziale = Now
            Grafico.TempoPassato = 0
            Grafico.NumeroCampionamento = 0
            Grafico.EnableGrafico = True
            ' A fresh GraphPane discards curves from any earlier session before initLinea adds new
            ' ones.
            Grafico.Trend.ZedGraph_Trend.GraphPane = New ZedGraph.GraphPane() 'azzera tutto il grafico ogni volta che si riapre la maschera

            initLinea(Grafico.curva1, "Output percent", Color.DarkBlue, Grafico.Trend.CheckBox1)
            initLinea(Grafico.curva2, "Input percent", Color.Red, Grafico.Trend.CheckBox2)
            initLinea(Grafico.curva3, "Setpoint", Color.Green, Grafico.Trend.CheckBox3)

            ' When the digital output trace is present, it takes dark blue and the output-percent
            ' curve is switched to light blue so the two stay apart.
            If retStatoDigitalOut() = True Then
                initLinea(Grafico.curva4, "Digital out", Color.DarkBlue, Grafico.Trend.CheckBox4)
                Grafico.curva1.Linea.Color = Color.LightBlue
                Grafico.curva1.Colore = Color.LightBlue
            End If

            Grafico.Trend.ZedGraph_Trend.GraphPane.Title.Text = "Graphic trend"
            Grafico.Trend.ZedGraph_Trend.GraphPane.Y2Axis.Title.IsVisible = True
            Grafico.Trend.ZedGraph_Trend.GraphPane.Y2Axis.IsVisible = True


            Grafico.Trend.Show()
            ' The handle is read straight after Show, so it is the window active at that moment.
            Grafico.Trend_Handler = GetActiveWindow()
            Grafico.Inizializzato = True
        End If
    End Sub
    ''' <summary>
    ''' Closes the window, clears all four curves (an uncreated curva4 is skipped by eliminaLinea)
    ''' and resets the flag so the next initGrafico rebuilds everything.
    ''' </summary>
    Public Sub Grafico_Chiudi()

        If Grafico.Inizializzato = True Then
            Grafico.Trend.Close()
            eliminaLinea(Grafico.curva1)
            eliminaLinea(Grafico.curva2)
            eliminaLinea(Grafico.curva3)
            eliminaLinea(Grafico.curva4)

            Grafico.Inizializzato = False
        End If
    End Sub

#End Region

#Region "funzioniRicercaAutomatica"

    ''' <summary>
    ''' Loads the baud and parity of the current entry in ListaTentativi with the given address. It
    ''' returns False once IndicePortaCom has run past the last port, which means the search has no
    ''' more probes. Otherwise it starts Timer_RicercaAutomatica, which drives the next probe.
    ''' </summary>
    Private Function RicercaAutomatica_CaricaTentativo(ByVal indirizzo) As Boolean
        With RicercaAutomatica.Tentativo
            .Baud = RicercaAutomatica.ListaTentativi(RicercaAutomatica.IndiceTentativo).Baud
            .Parita = RicercaAutomatica.ListaTentativi(RicercaAutomatica.IndiceTentativo).Parita
            .Indirizzo = indirizzo
        End With
        If RicercaAutomatica.IndicePortaCom > RicercaAutomatica.PorteCom.Length - 1 Then
            Return False
        Else
            Timer_RicercaAutomatica.Start()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Moves to the next probe: first the next address up to Indirizzo_Stop, then the next
    ''' baud/parity entry from address 1, then the next port with the entry index reset. For
    ''' example, with 2 ports, after port index 1's last entry at address 15 the index becomes 2,
    ''' and CaricaTentativo returns False to end the search.
    ''' </summary>
    Private Function RicercaAutomatica_ProssimoTentativo() As Boolean
        With RicercaAutomatica.Tentativo
            If .Indirizzo < RicercaAutomatica.ListaTentativi(RicercaAutomatica.IndiceTentativo).Indirizzo_Stop Then
                .Indirizzo += 1
                Return RicercaAutomatica_CaricaTentativo(.Indirizzo)
            Else
                If RicercaAutomatica.IndiceTentativo < RicercaAutomatica.ListaTentativi.Length - 1 Then
                    RicercaAutomatica.IndiceTentativo += 1
                    Return RicercaAutomatica_CaricaTentativo(1)
                Else
                    If RicercaAutomatica.IndicePortaCom < RicercaAutomatica.PorteCom.Length Then
                        RicercaAutomatica.IndicePortaCom += 1
                        RicercaAutomatica.IndiceTentativo = 0
                        Return RicercaAutomatica_CaricaTentativo(1)
                    Else
                        Return False
                    End If
                End If
            End If
        End With
    End Function

    ''' <summary>
    ''' Prepares a search over every serial port × baud/parity entry × address. It returns False
    ''' when no port is found or the first probe cannot load.
    ''' </summary>
    Private Function RicercaAutomatica_Init() As Boolean
        Dim i As Integer
        Dim tot As Integer

        RicercaAutomatica.PorteCom = Seriale.Get_Serial()
        If RicercaAutomatica.PorteCom.Length = 0 Then
            Return False
        End If
        VerificaStringaCom(RicercaAutomatica.PorteCom)

        ' Four entries: 2400, 38400, 9600 and 19200 baud, all without parity, each covering
        ' addresses 1 to 15. Addresses restart at 1 rather than at Indirizzo_Start when the search
        ' moves on, and this matches because every entry starts at 1.
        ReDim RicercaAutomatica.ListaTentativi(3)

        With RicercaAutomatica.ListaTentativi(0)
            .Baud = 2400
            .Parita = Parity.None
            .Indirizzo_Start = 1
            .Indirizzo_Stop = 15
        End With

        With RicercaAutomatica.ListaTentativi(1)
            .Baud = 38400
            .Parita = Parity.None
            .Indirizzo_Start = 1
            .Indirizzo_Stop = 15
        End With

        With RicercaAutomatica.ListaTentativi(2)
            .Baud = 9600
            .Parita = Parity.None
            .Indirizzo_Start = 1
            .Indirizzo_Stop = 15
        End With

        With RicercaAutomatica.ListaTentativi(3)
            .Baud = 19200
            .Parita = Parity.None
            .Indirizzo_Start = 1
            .Indirizzo_Stop = 15
        End With

        ' tot counts the probes per port: 4 × 15 = 60. With 2 ports, each probe moves the bar by
        ' 100 / 120 ≈ 0.83.
        tot = 0
        For i = 0 To RicercaAutomatica.ListaTentativi.Length - 1
            tot += RicercaAutomatica.ListaTentativi(i).Indirizzo_Stop - RicercaAutomatica.ListaTentativi(i).Indirizzo_Start + 1
        Next
        RicercaAutomatica.AvanzamentoBarra = (100) / (RicercaAutomatica.PorteCom.Length * tot)
        RicercaAutomatica.ValoreBarra = 0

        RicercaAutomatica.IndiceTentativo = 0
        RicercaAutomatica.IndicePortaCom = 0
        If RicercaAutomatica_CaricaTentativo(1) = False Then
            Return False
        End If

        Timer_RicercaAutomatica.Start()
        Return True
    End Function

#End Region

#Region "funzioneVisualizzazioneMsg"
    ''' <summary>
    ''' Shows a confirmation dialog (style 2) placed over this form. It returns True only for OK,
    ''' and any other close counts as False.
    ''' </summary>
    Public Function visualizzaConfermaMsg(ByVal s As String) As Boolean
        Dim msgErr As frmVisualizzaMessaggio
        Dim res As DialogResult

        msgErr = New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)

        res = msgErr.ShowDialog()
        If res = Windows.Forms.DialogResult.OK Then
            Return True
        Else
            Return False
        End If

    End Function
#End Region
#Region "gestioneBarraAvanzamento"
    ''' <summary>
    ''' Returns the progress bar state to empty, with no bar attached, before any operation uses it.
    ''' </summary>
    Public Sub Init_MyBar()
        With MyBar
            .NumeroParametriGestiti = 0
            .Barra = Nothing
            .StepAttuale = Nothing
            .Incremento = Nothing
            .Inizializzata = False
        End With
    End Sub

#End Region
#Region "FunzioniVisualizzazione"
    ''' <summary>
    ''' Startup order matters: tab pages are captured first, then the register map is built, and
    ''' then settings are read from the INI file.
    ''' </summary>
    Private Sub Procedura_guidata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim version As Version

        ' The loop always takes page 0 because each RemoveAt shifts the rest down. tabs(i)
        ' therefore holds the pages in their design order, and each index must match a stato value
        ' used by nuovaTab.
        ReDim tabs(Tab.TabCount - 1)
        For i = 0 To Tab.TabCount - 1
            tabs(i) = Tab.TabPages(0)
            Tab.TabPages.RemoveAt(0)
        Next

        MenuStrip1.BringToFront()
        stato = 0
        Tab.TabPages.Add(tabs(stato))
        'mettere a nulla la label della tab
        Tab.TabPages(0).Text = ""
        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        ButtonHome.Enabled = True
        initDevice()
        ComboBoxNewParity.SelectedIndex = 0
        ' Preselects the third baud rate item.
        ComboBoxNewBaud.SelectedIndex = 2
        txtStato.Text = My.Resources.StNonConnesso
        version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        ' Minor and Build are joined with no separator: version 1.2, build 3 shows as "VER 1.23".
        Label_version.Text = String.Format("VER {0}.{1}{2}", version.Major, version.Minor, version.Build)
        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")

        ' Maps the parity combo index to a Parity value, so the order None, Even, Odd must match
        ' the combo's item order.
        ListaParita(0) = Parity.None
        ListaParita(1) = Parity.Even
        ListaParita(2) = Parity.Odd
        Call Init_MyBar()
    End Sub

    ''' <summary>
    ''' Shows the message first, then, when an exception is given, a second dialog with its full
    ''' text including the stack trace.
    ''' </summary>
    Public Sub visualizzaMsgErrore(ByVal s As String, ByVal ex As Exception)
        Dim msgErr As frmVisualizzaMessaggio

        msgErr = New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        Call msgErr.ShowDialog()
        If ex IsNot Nothing Then
            msgErr = New frmVisualizzaMessaggio(1, ex.ToString(), Me.Location, Me.Size)
            Call msgErr.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Closes the port before reporting, so the next attempt starts from a closed port.
    ''' </summary>
    Public Sub rcvModbusError(ex As Exception)
        If Seriale.Serial_isOpen() Then
            Call Seriale.Serial_Close()
        End If
        visualizzaMsgErrore(My.Resources.ReadErr, ex)
    End Sub


    Public Sub visualizzaMsg(ByVal s As String)
        Dim msgErr As frmVisualizzaMessaggio

        msgErr = New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        Call msgErr.ShowDialog()
    End Sub
    ''' <summary>
    ''' Saves the chosen culture under GENERAL/LANGUAGE only when the dialog returns OK. b decides
    ''' whether the restart warning is shown.
    ''' </summary>
    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim frmLng As frmSelezioneLinguaggio

        frmLng = New frmSelezioneLinguaggio(cult)
        If frmLng.ShowDialog = Windows.Forms.DialogResult.OK Then
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, frmLng.cult) 'scrive su file la lingua
            If b = True Then
                visualizzaMsg(My.Resources.avvertimentoRestart)
            End If
        End If
    End Sub

#End Region
#Region "generaleUtilizzo"
    ''' <summary>
    ''' Packs a string into consecutive 16-bit words starting at reply(pos), two characters per
    ''' word, the first in the low byte. "ABC" is padded to four characters and gives
    ''' Asc("B")*256+Asc("A") and then 0*256+Asc("C").
    ''' </summary>
    Private Sub buildWord(ByRef reply As Integer(), ByVal pos As Integer, ByVal s As String)
        Dim i As Integer
        ' With Option Strict Off, a nonzero remainder counts as True, so an odd length gets a
        ' trailing Chr(0).
        If s.Length Mod 2 Then
            s = s & Chr(0)
        End If

        For i = 0 To (s.Length / 2) - 1
            reply(pos + i) = Asc(s(2 * i + 1)) * 256 + Asc(s(2 * i))
        Next
    End Sub

    ''' <summary>
    ''' Shifts right by dividing by a power of two with integer division: 4660 \ 256 = 18 for a
    ''' shift of 8.
    ''' </summary>
    Private Function Right_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        Dim result As UInt32

        result = valore \ (Math.Pow(2, nr_bit))
        Return result
    End Function

    ''' <summary>
    ''' Shifts left by multiplying. Unlike a real shift, a product beyond UInt32 range does not
    ''' wrap, and the conversion back raises an overflow.
    ''' </summary>
    Private Function Left_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        Dim result As UInt32

        result = valore * (Math.Pow(2, nr_bit))
        Return result
    End Function
#End Region
#Region "BTN"
    ''' <summary>
    ''' Releases the serial port when the wizard closes.
    ''' </summary>
    Private Sub Procedura_guidata_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Seriale.Serial_isOpen Then
            Seriale.Serial_Close()
        End If
    End Sub

    ''' <summary>
    ''' Advances the wizard's state machine: 0→1, 3→11→5→4→13→6, 12→6, 15→12, 16→18→12, and 14 goes
    ''' to 7 only after a connection check. Any other state keeps its value, but nuovaTab still runs
    ''' and shows the same page again.
    ''' </summary>
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        If stato = 0 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 3 Then
            stato = 11
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True

        ElseIf stato = 4 Then
            stato = 13
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True

        ElseIf stato = 5 Then
            stato = 4
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 12 Then
            stato = 6
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf stato = 11 Then
            stato = 5
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 13 Then
            ' Runs the address handler directly before moving on, so whatever it computes from the
            ' new-address control is current.
            NumericUpDownModbusNewAddr_ValueChanged(Nothing, Nothing)
            stato = 6
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True


        ElseIf stato = 15 Then
            ' Leaving state 15 stops all four timers and closes the trend chart, so no tick or
            ' sample runs after the page is gone.
            stato = 12
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
            Timer_RicercaSeriali.Stop()
            Timer_RicercaAutomatica.Stop()
            Timer_TestConfigurazione.Stop()
            TimerAggiornamentiLentiTestCfg.Stop()
            Grafico_Chiudi()
        ElseIf stato = 14 Then
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True

            Call setOffline(False)
            Try
                Dim BaudRate As String
                ' Takes the text before the first space of the selected baud item; an item such as
                ' "9600 ..." yields "9600". An item without a space makes Substring throw, and the
                ' Catch below reports "not connected".
                BaudRate = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
                BaudRate = BaudRate.Substring(0, BaudRate.IndexOf(" "))
                If checkConnected(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), BaudRate, ListaParita(cmbModbusParity.SelectedIndex), numModbusAddr.Value) = True Then
                    ' Reaching state 7 needs both a reply at the chosen port, baud, parity and
                    ' address and a passing firmware check. A failed firmware check stays on 14
                    ' with no message here.
                    If check_fw_rel(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), BaudRate, ListaParita(cmbModbusParity.SelectedIndex), numModbusAddr.Value) = True Then
                        Timer_RicercaSeriali.Stop()
                        stato = 7

                        btnAvanti.Enabled = False
                        btnIndietro.Enabled = True

                    Else
                        stato = 14
                        btnAvanti.Enabled = True
                        btnIndietro.Enabled = True

                    End If

                Else
                    visualizzaMsg(My.Resources.NonConnessoaZ)
                    txtStato.Text = My.Resources.StNonConnesso

                    stato = 14
                    btnAvanti.Enabled = True
                    btnIndietro.Enabled = True

                End If
            Catch ex As Exception
                ' On an exception stato stays 14 and the buttons stay enabled, so the user can
                ' retry.
                visualizzaMsg(My.Resources.NonConnessoaZ)
                txtStato.Text = My.Resources.StNonConnesso

            End Try
        ElseIf stato = 16 Then
            stato = 18
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True

        ElseIf stato = 18 Then
            stato = 12
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True

        End If

        nuovaTab()
    End Sub

    Private Sub showStatoConnesso()
        txtStato.Text = My.Resources.StConnesso
        ' Appends the firmware value held in fw to the connected text.
        txtStato.Text = txtStato.Text & String.Format("{0}", fw)
    End Sub

    Private Sub showStatoDisconnesso()
        txtStato.Text = My.Resources.StNonConnesso
    End Sub

    ''' <summary>
    ''' Replaces the single visible page with tabs(stato), so it must run after every change to
    ''' stato.
    ''' </summary>
    Private Sub nuovaTab()
        Tab.TabPages.RemoveAt(0)
        Tab.TabPages.Add(tabs(stato))

        'mettere a nulla la label della tab
        Tab.TabPages(0).Text = ""
    End Sub

    ''' <summary>
    ''' Probes each port once at 2400 baud, no parity, address 1, and returns True at the first one
    ''' that answers. The status text reads not-connected on both outcomes.
    ''' </summary>
    Private Function ricercaOffline() As Boolean
        Dim porte() As String = {}
        Dim i As Integer


        porte = Seriale.Get_Serial
        VerificaStringaCom(porte)
        If porte.Length > 0 Then
            For i = 0 To porte.Length - 1
                If checkConnected(porte(i), 2400, Parity.None, 1) Then
                    txtStato.Text = My.Resources.StNonConnesso

                    Return True
                End If

            Next
        End If
        txtStato.Text = My.Resources.StNonConnesso
        Return False

    End Function
#End Region
#Region "RicercaSerali"

    ''' <summary>
    ''' Shows the search page (state 2) and disables both buttons while the timer-driven search
    ''' runs. If setup fails, it returns to state 1 with only Back enabled.
    ''' </summary>
    Private Sub btnRicercaAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaAut.Click

        stato = 2
        nuovaTab()
        setOffline(False)

        btnIndietro.Enabled = False
        btnAvanti.Enabled = False

        pBarRicercaAut.Value = 0

        If RicercaAutomatica_Init() = False Then
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False


        End If

    End Sub


#End Region
    ''' <summary>
    ''' Turns a 40001-based address into a zero-based register offset: 40008 gives 7.
    ''' </summary>
    Private Function Registro(ByVal addr As Object) As Integer
        Return (addr - 40001)
    End Function

    ''' <summary>
    ''' Writes a Single into two 16-bit words with the high-order word first. With BitConverter's
    ''' little-endian bytes, 1.0 gives reply(ind) = 16256 and reply(ind + 1) = 0.
    ''' </summary>
    Private Sub setFloat(ByRef reply As Integer(), ByVal ind As Integer, ByVal s As Single)
        Dim b_s() As Byte

        b_s = BitConverter.GetBytes(s)
        reply(ind + 1) = b_s(1) * 256 + b_s(0)
        reply(ind + 0) = b_s(3) * 256 + b_s(2)

    End Sub

    ''' <summary>
    ''' Reverses setFloat: reply(ind) supplies bytes 2–3 and reply(ind + 1) bytes 0–1. Each word
    ''' must fit in 0–65535 so its two halves fit in a Byte.
    ''' </summary>
    Public Function getFloat(ByRef reply As Integer(), ByVal ind As Integer) As Single
        Dim b_s(3) As Byte
        Dim f As Single

        ' An empty array counts as False here and yields 0 without indexing.
        If reply.Length Then
            b_s(1) = reply(ind + 1) \ 256
            b_s(0) = reply(ind + 1) Mod 256
            b_s(3) = reply(ind + 0) \ 256
            b_s(2) = reply(ind + 0) Mod 256
            f = BitConverter.ToSingle(b_s, 0)
        Else
            f = 0
        End If
        Return f
    End Function
End Class
