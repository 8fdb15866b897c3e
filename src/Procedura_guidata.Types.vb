Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each member is an index into Parametri, so a value doubles as a table slot and must stay
    ''' unique and between 0 and NUMERO_PARAMETRI.
    ''' </summary>
    Public Enum Par As Integer
        machine_id = 0
        fw_rel = 1
        type_inp = 2
        outputs_type = 3
        tosatore = 4
        cold_junction = 5
        filter_level = 6
        rejection = 7
        burn = 8
        input_start_scale = 9
        input_stop_scale = 10
        output1_start_scale = 11
        output1_stop_scale = 12
        ModalitaFunzionamento = 13
        AzionePID = 14
        proporzionale = 15
        reset_manuale = 16
        dt_pid = 17
        tosatore1_sup = 18
        tosatore1_inf = 19
        integrale = 20
        derivata = 21
        address = 22
        parity = 23
        baudrate = 24
        timeout = 25
        fault_out1 = 26
        setpoint_pid = 27
        periodo_pwm_out = 28
        slowrate = 29
        abilitazione_slowrate = 30
        m_v_out1 = 31
        q_v_out1 = 32
        m_i_out1 = 33
        q_i_out1 = 34
        command = 35
        stato = 36
        in_i = 37
        ntc = 38
        rtd = 39
        in_tc = 40
        rtd_exc = 41
        rtd_v = 42
        in_ref = 43
        in_gnd = 44
        pwm1_val = 45
        cj_mv = 46
        tc_mv_nc = 47
        tc_mv_c = 48
        tc_val = 49
        rx_rtd = 50
        rtd_val = 51
        ua_val = 52
        mv_val = 53
        rx_filo1 = 54
        rx_filo2 = 55
        ratio_val = 56
        mv_ntc = 57
        dipswitch = 58
        pwmMin = 59
        pwmMax = 60
        PWM_DutyCycle_Bittesimi = 61
        valore_manuale = 62
        process_value = 63
        percentuale_ingresso = 64
        out_pid = 65
        out_fault = 66
        percentuale_out = 67
        out_val = 68
        durata_min_ON = 69
        durata_min_OFF = 70
        Kd = 71
        Ki = 72
        Kp = 73
        process_value_int = 74
        out_val_int = 75
        ''' <summary>
        ''' Must stay the last and highest member: initParametro uses it both to size Parametri
        ''' (ReDim to this value, 77 slots) and to reject any larger index, so a new parameter needs
        ''' this raised too.
        ''' </summary>
        NUMERO_PARAMETRI = 76
    End Enum

    Public Enum TipoIngresso As Integer
        CORRENTE = 0
        TENSIONE = 1
        POTENZIOMETRO = 2
        TC_J = 3
        TC_K = 4
        TC_R = 5
        TC_S = 6
        TC_T = 7
        TC_B = 8
        TC_E = 9
        TC_N = 10
        PT100_2 = 11
        PT100_3 = 12
        PT100_4 = 13
        NI100_2 = 14
        NI100_3 = 15
        NI100_4 = 16
        PT500_2 = 17
        PT500_3 = 18
        PT500_4 = 19
        PT1000_2 = 20
        PT1000_3 = 21
        PT1000_4 = 22
        MILLIVOLTMETRO = 23
    End Enum

    ''' <summary>
    ''' Init_MyBar assigns Nothing to StepAttuale and Incremento, which for these value types just
    ''' means 0.
    ''' </summary>
    Public Structure tipo_barra
        Public NumeroParametriGestiti As Integer
        Public Barra As System.Windows.Forms.ProgressBar
        Public StepAttuale As Integer
        Public Incremento As Single
        Public Inizializzata As Boolean
    End Structure

    Public Structure tipo_connessione
        Public Com As String
        Public Baud As Integer
        Public Parita As System.IO.Ports.Parity
    End Structure

    ''' <summary>
    ''' Being a Structure, a curve is copied on plain assignment, which is why initLinea,
    ''' eliminaLinea and the sample helpers take it ByRef; passed ByVal they would change a copy and
    ''' leave Grafico's curves untouched.
    ''' </summary>
    Public Structure tipo_curva
        Public Lista As ZedGraph.PointPairList
        Public Linea As ZedGraph.LineItem
        Public Inizializzata As Boolean
        Public Colore As System.Drawing.Color
        Public Check_Box As System.Windows.Forms.CheckBox
    End Structure

    ''' <summary>
    ''' Inizializzato is the guard shared by initGrafico and Grafico_Chiudi, so opening twice or
    ''' closing twice does nothing extra.
    ''' </summary>
    Public Structure tipo_grafico
        Public Inizializzato As Boolean
        Public NumeroCampionamento As Integer
        Public EnableGrafico As Boolean
        Public DataIniziale As System.DateTime
        Public TempoPassato As Long
        Public TmrAggiornamento As System.Threading.Timer
        Public curva1 As tipo_curva
        Public curva2 As tipo_curva
        Public curva3 As tipo_curva
        Public curva4 As tipo_curva
        Public Trend As TrendGrafico
        ''' <summary>
        ''' Holds the GetActiveWindow result taken right after the trend window is shown.
        ''' </summary>
        Public Trend_Handler As Long
        Public Easy_Handler As Long
    End Structure

    ''' <summary>
    ''' Indirizzo_Stop - Indirizzo_Start + 1 per entry is summed to size one progress bar step, so
    ''' these bounds affect the bar even where the scan itself starts elsewhere.
    ''' </summary>
    Public Structure tipo_lista_tentativi_ricerca_automatica
        Public Baud As Integer
        Public Parita As System.IO.Ports.Parity
        Public Indirizzo_Start As Integer
        Public Indirizzo_Stop As Integer
    End Structure

    ''' <summary>
    ''' An Indirizzo of -1 marks a slot initDevice never filled; otherwise it is a 4xxxx register
    ''' number that Registro turns into an offset, and a float Formato spans that register and the
    ''' next.
    ''' </summary>
    Public Structure tipo_parametro
        Public Indirizzo As Integer
        Public Divisore As Single
        Public Formato As Integer
        Public ValoreSet As Single
        Public ValoreLetto As Single
        Public EnableRead As Boolean
        Public EnableWrite As Boolean
        Public EnableTestCfg As Boolean
        Public KeyFile As String
        Public Mul10File As Integer
    End Structure

    Public Structure tipo_ricerca_automatica
        Public PorteCom() As String
        Public IndiceTentativo As Integer
        Public IndicePortaCom As Integer
        ''' <summary>
        ''' Reset to 0 by RicercaAutomatica_Init, while AvanzamentoBarra holds the share each single
        ''' attempt adds.
        ''' </summary>
        Public ValoreBarra As Single
        Public AvanzamentoBarra As Single
        Public Tentativo As tipo_tentativo_ricerca_automatica
        Public ListaTentativi() As tipo_lista_tentativi_ricerca_automatica
    End Structure

    ''' <summary>
    ''' Rebuilt by RicercaAutomatica_CaricaTentativo from ListaTentativi(IndiceTentativo), with only
    ''' Indirizzo taken from the caller.
    ''' </summary>
    Public Structure tipo_tentativo_ricerca_automatica
        Public Baud As Integer
        Public Parita As System.IO.Ports.Parity
        Public Indirizzo As Integer
    End Structure
End Class
