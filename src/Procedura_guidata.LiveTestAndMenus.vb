' Runs the live test page of the setup wizard and handles the form's menus, navigation buttons,
' update check and help. On each tick, the test timer first writes to the device every PID value
' the user has flagged for writing. It then does one of two things: on the first tick after
' initialization it rereads the whole device and fills the page, and on later ticks it polls the
' runtime values into text boxes, error LEDs and the trend graph. The navigation handlers set
' `stato` and then call nuovaTab, so the page shown and the help keyword both follow `stato`.
' Settings such as the language, working folder, update source and help keys come from the INI
' file whose path the constructor builds.
Imports System.IO
Imports System.Globalization
Imports System.Threading.Thread
Imports System.Reflection
Imports System.Xml
Imports Controlli
Imports ZedGraph

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ' Definizioni utili
    Private NumericUpDownInAggiornamento As Integer = 0
    Private ComboBoxInAggiornamento As Integer = 0
    Private tabs() As TabPage = {}
    ''' <summary>
    ''' Current wizard page number. Handlers here set it to 1, 6, 7, 8, 12 or 14 before calling
    ''' nuovaTab, and showHelp uses it as the INI key for the help keyword.
    ''' </summary>
    Private stato As Integer = 0
    Private wkdir As String = ""
    Private Timeout As Integer = 800  ' timeout 0.8 secondi
    Public Seriale As New clsSeriale
    Private offline As Boolean = False
    ''' <summary>
    ''' Bound 2 gives three entries, indices 0 to 2.
    ''' </summary>
    Private ListaParita(2) As System.IO.Ports.Parity
    Public Dim_Parametri_inizializzato As Boolean = False

    ' Definizioni sezione INI
    Private sezMain As String = "CONFIGURATION"
    ' Variabili di test configurazione
    Private InizializzazioneTestCfg As Boolean = False
    ''' <summary>
    ''' Write-request flags. When a flag is True, the next test tick sends the matching control
    ''' value to the device and clears the flag only if the write succeeds. Both slowrate flags
    ''' start True, so the first tick always pushes the slowrate value and its enable state from the
    ''' form.
    ''' </summary>
    Private ScriviNuovoProporzionale As Boolean = False
    Private ScriviNuovoDerivata As Boolean = False
    Private ScriviNuovoIntegrale As Boolean = False
    Private ScriviNuovoSetpoint As Boolean = False
    Private ScriviNuovoModalitaPid As Boolean = False
    Private ScriviNuovoSetManuale As Boolean = False
    Private ScriviNuovoAzionePid As Boolean = False
    Private ScriviNuovoAbilitazioneSlowrate As Boolean = True
    Private ScriviNuovoSlowrate As Boolean = True
    Private ValSwitch As Integer = 0
    Private Last_type_inp As Integer = 100
    Private Last_type_out As Integer = 100

    ' Tipo grafico

    ' Section e relative key per il file INI

    ' Procedure

    Private Sub Timer_TestConfigurazione_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_TestConfigurazione.Tick
        Dim active As Int64 = 0
        Dim i As Integer
        Dim ValoreFondoScalaUscitaAttualeConv As Single

        active = GetActiveWindow()
        If (Grafico.Easy_Handler <> active And Grafico.Trend_Handler <> active) Then

        End If

        ' Writes go in a fixed order, and the first failure exits the tick. The failed flag and
        ' every later flag stay set, so those writes are attempted again on a later tick.
        Try
            ' Qui solo i parametri che possono essere modificati da questo form
            If ScriviNuovoSetpoint = True Then
                ' The value sent comes from NumericUpDown_Setpoint, while the cached
                ' SetpointPidTestCfg, which the trend plots as curve3, is taken from
                ' NumericUpDown_SetSetpoint.
                If setParametro(Par.setpoint_pid, NumericUpDown_Setpoint.Value) = False Then
                    ErroreCom_TestCfg()
                    Exit Sub
                Else
                    SetpointPidTestCfg = CSng(NumericUpDown_SetSetpoint.Value)
                    ScriviNuovoSetpoint = False
                End If
            End If

            If ScriviNuovoProporzionale = True Then
                If setParametro(Par.proporzionale, NumericUpDown_Proporzionale.Value) = False Then
                    ErroreCom_TestCfg()
                    Exit Sub
                Else
                    ProporzionalePidTestCfg = CSng(NumericUpDown_SetProporzionale.Value)
                    ScriviNuovoProporzionale = False
                End If
            End If

            If ScriviNuovoIntegrale = True Then
                If setParametro(Par.integrale, NumericUpDown_Integrale.Value) = False Then
                    ErroreCom_TestCfg()
                    Exit Sub
                Else
                    IntegralePidTestCfg = CSng(NumericUpDown_SetIntegrale.Value)
                    ScriviNuovoIntegrale = False
                End If
            End If

            If ScriviNuovoDerivata = True Then
                If setParametro(Par.derivata, NumericUpDown_Derivata.Value) = False Then
                    ErroreCom_TestCfg()
                    Exit Sub
                Else
                    DerivataPidTestCfg = CSng(NumericUpDown_SetDerivata.Value)
                    ScriviNuovoDerivata = False
                End If
            End If

            If ScriviNuovoModalitaPid = True Then
                ' The mode is sent as the combo's SelectedIndex, so the order of the combo items
                ' must match the numbering the device expects; the same holds for AzionePID below.
                If setParametro(Par.ModalitaFunzionamento, ComboBox_ModFunz.SelectedIndex) = False Then
                    ErroreCom_TestCfg()
                    Exit Sub
                Else
                    ScriviNuovoModalitaPid = False
                End If
            End If

            If ScriviNuovoSetManuale = True Then
                If setParametro(Par.valore_manuale, NumericUpDown_Manuale.Value) = False Then
                    ErroreCom_TestCfg()
                    Exit Sub
                Else
                    ScriviNuovoSetManuale = False
                End If
            End If

            If ScriviNuovoAzionePid = True Then
                If setParametro(Par.AzionePID, ComboBox_AzionePID.SelectedIndex) = False Then
                    ErroreCom_TestCfg()
                    Exit Sub
                Else
                    ScriviNuovoAzionePid = False
                End If
            End If

            If ScriviNuovoSlowrate = True Then
                If setParametro(Par.slowrate, NumericUpDownSlowrateTestCfg.Value) = False Then
                    ErroreCom_TestCfg()
                    Exit Sub
                Else
                    ScriviNuovoSlowrate = False
                End If
            End If

            ' The checkbox is sent as 1 when checked and 0 otherwise, and the flag is cleared only
            ' after whichever write ran has succeeded.
            If ScriviNuovoAbilitazioneSlowrate = True Then
                If CheckBoxAbilitazioneSlowrateTestCfg.Checked = True Then
                    If setParametro(Par.abilitazione_slowrate, 1) = False Then
                        ErroreCom_TestCfg()
                        Exit Sub
                    End If
                Else
                    If setParametro(Par.abilitazione_slowrate, 0) = False Then
                        ErroreCom_TestCfg()
                        Exit Sub
                    End If
                End If
                ScriviNuovoAbilitazioneSlowrate = False
            End If
            ' Full-reload branch. It runs once after InizializzazioneTestCfg is set, then clears
            ' the flag so every later tick takes the polling branch.
            If InizializzazioneTestCfg = True Then
                ' Dopo aver inviato/settato gli ultimi dati settati, rileggi tutti i parametri dal device
                If readDevice(False, pBarReading) = False Then
                    ErroreCom_TestCfg()
                    Exit Sub
                End If
                ' Tipo uscita VIENE DOPO POTENZIALI RIGENERAZIONI DA READDEVICE

                If Parametri(Par.outputs_type).ValoreLetto = 0 Then
                    Parametri(Par.outputs_type).ValoreSet = 1
                ElseIf Parametri(Par.outputs_type).ValoreLetto = 1 Then
                    Parametri(Par.outputs_type).ValoreSet = 0
                Else
                    Parametri(Par.outputs_type).ValoreSet = 2
                End If
                ImpostaTipoUscita()

                ' TIPO USCITA DELLE VARIABILI VIENE DOPO POTENZIALI INSERIMENTI DA READDEVICE
                SetpointPidTestCfg = Parametri(Par.setpoint_pid).ValoreLetto
                ' Tipo ingresso DEVE ESSERE DOPO LA TIPO USCITA, PERCHE' CARICA LE UNITA' DI MISURA DEL FONDO SCALA DI USCITA
                ImpostaTipoIngresso(CInt(Parametri(Par.type_inp).ValoreLetto))
                ' Modalita funzionamento
                ImpostaModalitaFunzionamento()
                ' Abilita bottone per la gestione del grafico
                ButtonGrafico.Enabled = True

                ' Parametri PID
                ComboBox_TestCFG_AzionePID.SelectedIndex = CInt(Parametri(Par.AzionePID).ValoreLetto)
                ' PWMMaxTestCfg is kept because the polling branch compares pwm1_val against it to
                ' tell whether a digital output is fully on.
                PWMMaxTestCfg = CInt(Parametri(Par.pwmMax).ValoreLetto)
                PWMMinTestCfg = CInt(Parametri(Par.pwmMin).ValoreLetto)

                ' Each Single is converted to Decimal. A value outside a control's Minimum/Maximum
                ' throws, and the exception lands in the Catch at the end, which treats it as a
                ' communication error.
                NumericUpDown_Proporzionale.Value = Parametri(Par.proporzionale).ValoreLetto
                NumericUpDown_Integrale.Value = Parametri(Par.integrale).ValoreLetto
                NumericUpDown_Derivata.Value = Parametri(Par.derivata).ValoreLetto
                NumericUpDown_Setpoint.Value = Parametri(Par.setpoint_pid).ValoreLetto
                NumericUpDownSlowrateTestCfg.Value = Parametri(Par.slowrate).ValoreLetto
                CheckBoxAbilitazioneSlowrateTestCfg.Checked = CBool(Parametri(Par.abilitazione_slowrate).ValoreLetto)

                ' Usata piu' volte nel programma quindi messa all'inizio.
                If retStatoDigitalOut() = True Then
                    StringaUscitaTestCfg = "%"
                Else
                    If retStatoOutCorrente() = True Then
                        StringaUscitaTestCfg = "mA"
                    Else
                        StringaUscitaTestCfg = "V"
                    End If
                End If

                ' Imposta fondo scala ingresso/uscita
                TextBoxInizioFondoScalaIngresso.Text = Parametri(Par.input_start_scale).ValoreLetto.ToString("0.00") + " " + UnitaMisura_Ingresso + " - " + Parametri(Par.input_stop_scale).ValoreLetto.ToString("0.00") + " " + UnitaMisura_Ingresso
                TextBoxInizioFondoScalaUscita1.Text = Parametri(Par.output1_start_scale).ValoreLetto.ToString("0.00") + " " + StringaUscitaTestCfg + " - " + Parametri(Par.output1_stop_scale).ValoreLetto.ToString("0.00") + " " + StringaUscitaTestCfg

                ' Autosize grafico trend
                If TrendGraficoAttivo() = True Then
                    Grafico.Trend.Autosize_grafico()
                End If
                InizializzazioneTestCfg = False
            Else
                ' Polling branch. It reads only the runtime parameters, and any failure ends the
                ' tick through ErroreCom_TestCfg.
                If readTestCfgDevice(pBarReading) = False Then
                    ErroreCom_TestCfg()
                    Exit Sub
                End If
                ' In automatic mode the manual field follows the live output percentage, clamped
                ' to 0..100. For example, 104.2 shows as 100 and -3 shows as 0.
                If retStatoAutomatico() = True Then
                    If Parametri(Par.percentuale_out).ValoreLetto > 100 Then
                        NumericUpDown_Manuale.Value = 100
                    ElseIf Parametri(Par.percentuale_out).ValoreLetto < 0 Then
                        NumericUpDown_Manuale.Value = 0
                    Else
                        NumericUpDown_Manuale.Value = Parametri(Par.percentuale_out).ValoreLetto
                    End If
                End If
                ' Parametri variabili nel tempo
                If retStatoDigitalOut() = True Then
                    ValoreFondoScalaUscitaAttualeConv = Parametri(Par.pwm1_val).ValoreLetto
                    If ValoreFondoScalaUscitaAttualeConv = PWMMaxTestCfg Then
                        ValoreFondoScalaUscitaAttualeConv = 100
                    Else
                        ValoreFondoScalaUscitaAttualeConv = 0
                    End If
                End If

                ' Example text: a process value of 23.44 at 46.88% gives "23.4 <unit> (46.9%)".
                tbMisuraScalata1.Text = Parametri(Par.process_value).ValoreLetto.ToString("0.0") + " " + UnitaMisura_Ingresso + " (" + Parametri(Par.percentuale_ingresso).ValoreLetto.ToString("0.0") + "%)"
                If retStatoDigitalOut() = True Then
                    If ValoreFondoScalaUscitaAttualeConv = 100 Then
                        StringaUscitaTestCfg = My.Resources.MassimoValore & " "
                    Else
                        StringaUscitaTestCfg = My.Resources.MinimoValore & " "
                    End If
                Else
                    ' An analog output shows its value followed by V when it is a voltage output
                    ' and mA otherwise. For example, 12 mA at 50% becomes "12.0 mA (50.0%)".
                    StringaUscitaTestCfg = Parametri(Par.out_val).ValoreLetto.ToString("0.0") & " "
                    If retStatoOutTensione() = True Then
                        StringaUscitaTestCfg = StringaUscitaTestCfg & "V "
                    Else
                        StringaUscitaTestCfg = StringaUscitaTestCfg & "mA "
                    End If
                End If
                StringaUscitaTestCfg = StringaUscitaTestCfg & "(" & Parametri(Par.percentuale_out).ValoreLetto.ToString("0.0") & "%)"
                tbValoreUscita1.Text = StringaUscitaTestCfg
                ' Aggiorna grafico
                If TrendGraficoAttivo() = True Then
                    ' A reset request clears all four curves and restarts the time base, then
                    ' clears ResetPremuto so the reset happens only once.
                    If Grafico.Trend.ResetPremuto = True Then
                        CancellaStoricoLineaGrafico(Grafico.curva1)
                        CancellaStoricoLineaGrafico(Grafico.curva2)
                        CancellaStoricoLineaGrafico(Grafico.curva3)
                        CancellaStoricoLineaGrafico(Grafico.curva4)
                        Grafico.Trend.ResetPremuto = False
                        Grafico.DataIniziale = Now()
                        Grafico.TempoPassato = 0
                    End If
                    ' Curve1 plots output %, curve2 input %, curve3 the cached setpoint, and
                    ' curve4 the on/off output, which is added only for digital outputs.
                    AggiungiCampionamentoLinea(Grafico.curva1, Parametri(Par.percentuale_out).ValoreLetto)
                    AggiungiCampionamentoLinea(Grafico.curva2, Parametri(Par.percentuale_ingresso).ValoreLetto)
                    AggiungiCampionamentoLinea(Grafico.curva3, SetpointPidTestCfg)
                    If retStatoDigitalOut() = True Then
                        AggiungiCampionamentoLinea(Grafico.curva4, ValoreFondoScalaUscitaAttualeConv)
                    End If
                    ' AxisChange recomputes the axis ranges for the new points before Refresh
                    ' repaints. The axis titles are assigned after the repaint, so they reach the
                    ' screen on a later repaint.
                    Grafico.Trend.ZedGraph_Trend.AxisChange()
                    Grafico.Trend.ZedGraph_Trend.Refresh()
                    Grafico.Trend.ZedGraph_Trend.GraphPane.YAxis.Title.Text = tbMisuraScalata1.Text
                    Grafico.Trend.ZedGraph_Trend.GraphPane.Y2Axis.Title.Text = tbValoreUscita1.Text
                End If

                ' Aggiornamento campi tosatura
                Grafico.NumeroCampionamento = Grafico.NumeroCampionamento + 1
                ' errori
                If CLng(Parametri(Par.stato).ValoreLetto) And &H1 Then
                    PictureBoxErroreEeeprom.BackgroundImage = My.Resources.led_acceso
                Else
                    PictureBoxErroreEeeprom.BackgroundImage = My.Resources.led_spento
                End If

                If CLng(Parametri(Par.stato).ValoreLetto) And &H2 Then
                    PictureBoxErroreNTC.BackgroundImage = My.Resources.led_acceso
                Else
                    PictureBoxErroreNTC.BackgroundImage = My.Resources.led_spento
                End If

                If CLng(Parametri(Par.stato).ValoreLetto) And &H4 Then
                    PictureBoxErroreBurn.BackgroundImage = My.Resources.led_acceso
                Else
                    PictureBoxErroreBurn.BackgroundImage = My.Resources.led_spento
                End If

                If CLng(Parametri(Par.stato).ValoreLetto) And &H18 Then
                    picLedErroreOverflow.BackgroundImage = My.Resources.led_acceso
                Else
                    picLedErroreOverflow.BackgroundImage = My.Resources.led_spento
                End If

                If (CLng(Parametri(Par.stato).ValoreLetto) And &H20) Then
                    PictureBoxErroreSensore.BackgroundImage = My.Resources.led_acceso
                Else
                    PictureBoxErroreSensore.BackgroundImage = My.Resources.led_spento
                End If

                ' The returned value is not checked here; AggiornaCampiExtra_TestCfg does its own
                ' reading only when the slow-update flag is set.
                AggiornaCampiExtra_TestCfg()
            End If

            ' A 1 ms interval makes the next tick follow almost at once. Because the tick runs on
            ' the UI thread, its own serial reads set the actual pace.
            Timer_TestConfigurazione.Interval = 1
            ' The bar cycles 0, 10, ..., 90. For example, a sample count of 37 gives 7, which
            ' shows as 70.
            i = Grafico.NumeroCampionamento Mod 10
            pBarReading.Value = i * 10
            'pBAR
            If (Seriale.Serial_isOpen = True) Then
                Seriale.Serial_Close()
            End If

            Seriale.Serial_Close()

        Catch ex As Exception
            ErroreCom_TestCfg()
        End Try

    End Sub

    ''' <summary>
    ''' Every close, including Me.Close from the Exit menu items, asks for confirmation; declining
    ''' cancels the close and the form stays open.
    ''' </summary>
    Private Sub Procedura_guidata_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not visualizzaConfermaMsg(My.Resources.FinePrg) Then
            e.Cancel = True
            Return
        End If
    End Sub

    ''' <summary>
    ''' Replaces the whole menu strip with the file menu alone.
    ''' </summary>
    Public Sub EasySetupInit()
        MenuStrip1.Items.Clear()
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {FileToolStripMenuItem1})

    End Sub
    ''' <summary>
    ''' The INI path is built under the user's Documents folder before anything else, because the
    ''' language is read from that file.
    ''' </summary>
    Public Sub New()

        inifile = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        inifile = Path.Combine(inifile, "Dratefen")
        inifile = Path.Combine(inifile, "Easy_Z_DAQ_PID")
        inifile = Path.Combine(inifile, "Easy_Z_DAQ_PID.ini")

        ' Impostazione della cultura del thread
        Try
            ' The culture is set before InitializeComponent so that localized resources load in
            ' the chosen language. If the read fails or the name is not a valid culture, it falls
            ' back to "en".
            cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en")
            CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(cult)
            CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(cult)
        Catch ex As Exception
            cult = "en"
            CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(cult)
            CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(cult)
        End Try

        ' Chiamata necessaria per la finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.EnableNotifyMessage Or ControlStyles.OptimizedDoubleBuffer, True)
        UpdateStyles()
    End Sub

    ''' <summary>
    ''' The folder dialog opens at the working folder stored in the INI. The INI is rewritten only
    ''' when the user confirms with OK, so Cancel leaves the stored folder unchanged.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")
        Dim fbd As New FolderBrowserDialog
        fbd.Description = My.Resources.WorkDir
        fbd.SelectedPath = wkdir
        If fbd.ShowDialog = Windows.Forms.DialogResult.OK Then
            wkdir = fbd.SelectedPath
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyWkDir, wkdir)
        End If
    End Sub

    ''' <summary>
    ''' Stops the automatic search and returns to page 1 in the not-connected state, with both
    ''' navigation buttons disabled.
    ''' </summary>
    Private Sub btnStopRicAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRicAut.Click
        Timer_RicercaAutomatica.Stop()
        stato = 1
        txtStato.Text = My.Resources.StNonConnesso
        nuovaTab()
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        showHelp()
    End Sub

    ''' <summary>
    ''' All four timers are stopped and the graph is closed before leaving, so no tick touches the
    ''' port or the graph after the user returns to page 1.
    ''' </summary>
    Private Sub ButtonHome_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonHome.Click
        Timer_TestConfigurazione.Stop()
        TimerAggiornamentiLentiTestCfg.Stop()
        Timer_RicercaAutomatica.Stop()
        Timer_RicercaSeriali.Stop()
        Grafico_Chiudi()
        stato = 1
        txtStato.Text = My.Resources.StNonConnesso
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Skips the first character and uses the next three single characters as major, minor and
    ''' build, with revision 0. For example, "V210" gives 2.1.0.0. A string shorter than four
    ''' characters, or a non-digit in those positions, throws.
    ''' </summary>
    Private Function convertVersionDratefen(ByVal s As String) As Version
        Return New Version(s.Substring(1, 1), s.Substring(2, 1), s.Substring(3, 1), 0)
    End Function

    ''' <summary>
    ''' Reads the update XML from the source stored in the INI, compares its version with this
    ''' assembly's, and offers to open the download link when a newer version exists.
    ''' </summary>
    Private Sub checkVersione()
        Dim versione As Version = Nothing
        Dim url As String = ""
        Try
            Dim URL_UPDATE As String = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
            Dim reader As New XmlTextReader(URL_UPDATE)
            ' A document containing a DTD makes the reader throw, which ends in the error message
            ' below.
            reader.DtdProcessing = DtdProcessing.Prohibit
            reader.MoveToContent()
            Dim elementName As String = ""
            ' Values are captured only when the root element has the name stored in the INI, and
            ' only from text nodes whose last opened element is "version" or "url". If the root
            ' does not match, versione stays Nothing.
            If (reader.NodeType = XmlNodeType.Element) And (reader.Name = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdateName, "")) Then
                While reader.Read
                    If reader.NodeType = XmlNodeType.Element Then
                        elementName = reader.Name
                    Else
                        If (reader.NodeType = XmlNodeType.Text) And (reader.HasValue) Then
                            Select Case elementName
                                Case "version"
                                    versione = convertVersionDratefen(reader.Value)
                                Case "url"
                                    url = reader.Value
                            End Select
                        End If
                    End If
                End While
            End If
            reader.Close()

            ' Version.CompareTo(Nothing) returns a positive number, so a missing version counts as
            ' up to date. Otherwise a newer remote version asks before opening the link.
            If (Assembly.GetExecutingAssembly.GetName.Version.CompareTo(versione) < 0) Then
                If visualizzaConfermaMsg(My.Resources.nuovaVersione) Then
                    Dim indirizzo As Uri = Nothing
                    ' Only an absolute http or https address is passed to Process.Start; anything
                    ' else throws and is reported through the Catch.
                    If Not Uri.TryCreate(url, UriKind.Absolute, indirizzo) OrElse _
                        (indirizzo.Scheme <> Uri.UriSchemeHttp AndAlso indirizzo.Scheme <> Uri.UriSchemeHttps) Then
                        Throw New UriFormatException(url)
                    End If
                    System.Diagnostics.Process.Start(indirizzo.AbsoluteUri)
                End If
            Else
                visualizzaMsg(My.Resources.versioneAggiornata)
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.Aggiornamento, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The help file sits next to the executable. The keyword is read from section sezHelp plus the
    ''' culture code, under the key given by `stato`. For example, page 8 in Italian looks up key
    ''' "8" in section sezHelp &amp; "it".
    ''' </summary>
    Private Sub showHelp()
        Dim index As String
        Dim PathHelpFile As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.HelpFile)
        Try
            index = clsINI.INI_LEGGI(inifile, sezHelp & cult, [String].Format("{0}", stato), "")
            Help.ShowHelp(Me, PathHelpFile, HelpNavigator.KeywordIndex, index)
        Catch ex As Exception
            ' If opening at the keyword throws, the help file is opened without a keyword.
            Help.ShowHelp(Me, PathHelpFile)
        End Try
    End Sub

    ''' <summary>
    ''' Page 8 is reached from the configuration menu; Back stays enabled so the user can return.
    ''' </summary>
    Private Sub btnModCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModCfg.Click
        stato = 8
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Goes back to the configuration menu page, 7.
    ''' </summary>
    Private Sub ButtonTornaMenuCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTornaMenuCfg.Click
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub LinguaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem1.Click, ToolStripMenuItem3.Click
        cambiaLingua(True)
    End Sub

    Private Sub ControllaAggiornamentoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem1.Click, ToolStripMenuItem6.Click
        checkVersione()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens page 14 with address 1, baud index 5 and parity index 0. The serial search tick is
    ''' called once directly so the port list is filled before the timer first fires, and offline
    ''' mode is cleared.
    ''' </summary>
    Private Sub btnRicercaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaMan.Click
        stato = 14
        nuovaTab()
        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        numModbusAddr.Value = 1
        cmbModbusBaud.SelectedIndex = 5
        cmbModbusParity.SelectedIndex = 0
        Timer_RicercaSeriali_Tick(Nothing, Nothing)
        Timer_RicercaSeriali.Start()
        setOffline(False)
    End Sub

    Private Sub btnSendMultipleStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendMultipleStrum.Click
        stato = 12
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
    End Sub

    ''' <summary>
    ''' In offline mode, if ricercaOffline fails, nothing is sent. Instead the wizard goes back to
    ''' page 6 and restarts the serial search.
    ''' </summary>
    Private Sub Btn_InviaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click

        If offline = True Then
            If ricercaOffline() = False Then
                stato = 6
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                Timer_RicercaSeriali_Tick(Nothing, Nothing)
                Timer_RicercaSeriali.Start()

                Exit Sub
            End If
        End If

        ' The bar is visible only for the duration of sendModbus, which runs on the UI thread, and
        ' is reset and hidden once it returns.
        pBar1.Value = 0
        pBar1.Visible = True

        sendModbus(pBar1, True)

        pBar1.Value = 0
        pBar1.Visible = False
    End Sub

    ' In caso venga modificato il valore di fondo scala, impone i limiti del precedente in modo da permettere al device di poter impostare il nuovo valore di fondo scala e
    ' non incappare poi in un errore modbus dovuto al tentativo da parte del device di impostare pp.limite_basso > pp.limite_alto (es. pp limite_basso = 0 & fdc = -300)
    Private Sub ImponiLimiti(ByRef ValoreAttuale As Single, ByRef LowLimitAttuale As Single, ByRef HighLimitAttuale As Single, ByVal NewLowLimit As Single, ByVal NewHighLimit As Single)
        If NewHighLimit >= HighLimitAttuale Then
            HighLimitAttuale = NewHighLimit
        ElseIf NewHighLimit < HighLimitAttuale Then
            If LowLimitAttuale > NewHighLimit Then
                LowLimitAttuale = NewHighLimit
            End If
            If NewHighLimit < ValoreAttuale Then
                ValoreAttuale = NewHighLimit
            End If
            HighLimitAttuale = NewHighLimit
        End If
        If NewLowLimit <= LowLimitAttuale Then
            LowLimitAttuale = NewLowLimit
        ElseIf NewLowLimit > LowLimitAttuale Then
            If HighLimitAttuale < NewLowLimit Then
                HighLimitAttuale = NewLowLimit
            End If
            If NewLowLimit > ValoreAttuale Then
                ValoreAttuale = NewLowLimit
            End If
            LowLimitAttuale = NewLowLimit
        End If
    End Sub

    ' Imposta numero di decimali (modificati su NumericUpDown)
    Private Sub ImpostaNumeroDecimali_Ingresso(ByRef numerodecimali As Integer)
        ' Both input range boxes share one decimal count.
        nudInizioScala1.DecimalPlaces = numerodecimali
        nudFineScala1.DecimalPlaces = numerodecimali
    End Sub

    Private Sub ImpostaNumeroDecimali_Uscita(ByRef numerodecimali As Integer)
        ' The output range boxes and the two clipping boxes share one decimal count.
        NumericUpDown_InizioScalaUscita1.DecimalPlaces = numerodecimali
        NumericUpDown_FineScalaUscita1.DecimalPlaces = numerodecimali
        NumericUpDown_Tosatura1Sup.DecimalPlaces = numerodecimali
        NumericUpDown_Tosatura1Inf.DecimalPlaces = numerodecimali
    End Sub

    ' Aggiorna campi extra di test configurazione
    Private Function AggiornaCampiExtra_TestCfg() As Boolean
        Dim stringa_misura As String = "0.0"

        If AggiornamentoLento_TestCFG = False Then
            Return True
        End If

        ' The case is chosen by ValoreSet of the input type, not by the read value. The TC_J To
        ' TC_N range relies on the thermocouple members being consecutive in TipoIngresso.
        Select Case Parametri(Par.type_inp).ValoreSet
            Case TipoIngresso.CORRENTE, TipoIngresso.TENSIONE, TipoIngresso.POTENZIOMETRO
                ' ntc
            Case TipoIngresso.TC_J To TipoIngresso.TC_N
                ' TC
                If retParametro(Par.tc_mv_nc, True) = False Then
                    ' A failed read returns False before the flag is cleared or the timer is
                    ' restarted, so the next tick attempts the extra reads again.
                    Return False
                Else
                    ' With the "0.0" format, a reading of 1.234 shows as "1.2 mV".
                    tbMisuraScalata2.Text = Parametri(Par.tc_mv_nc).ValoreLetto.ToString(stringa_misura) + " mV"
                End If
                If retParametro(Par.tc_mv_c, True) = False Then
                    Return False
                Else
                    tbMisuraScalata3.Text = Parametri(Par.tc_mv_c).ValoreLetto.ToString(stringa_misura) + " mV"
                End If

                If retParametro(Par.cj_mv, True) = False Then
                    Return False
                Else
                    tbMisuraScalata4.Text = Parametri(Par.cj_mv).ValoreLetto.ToString(stringa_misura) + " mV"
                End If
            Case TipoIngresso.PT100_2, TipoIngresso.NI100_2, TipoIngresso.PT500_2, TipoIngresso.PT1000_2
                ' Pt100 2 fili
                If retParametro(Par.rx_rtd, True) = False Then
                    Return False
                Else
                    tbMisuraScalata2.Text = Parametri(Par.rx_rtd).ValoreLetto.ToString(stringa_misura) + " ohm"
                End If
            ' Three-wire sensors show the sensor resistance and wire 1; four-wire sensors also
            ' show wire 2.
            Case TipoIngresso.PT100_3, TipoIngresso.NI100_3, TipoIngresso.PT500_3, TipoIngresso.PT1000_3
                ' Pt100 3 fili
                If retParametro(Par.rx_rtd, True) = False Then
                    Return False
                Else
                    tbMisuraScalata2.Text = Parametri(Par.rx_rtd).ValoreLetto.ToString(stringa_misura) + " ohm"
                End If

                If retParametro(Par.rx_filo1, True) = False Then
                    Return False
                Else
                    tbMisuraScalata3.Text = Parametri(Par.rx_filo1).ValoreLetto.ToString(stringa_misura) + " ohm"
                End If
            Case TipoIngresso.PT100_4, TipoIngresso.NI100_4, TipoIngresso.PT500_4, TipoIngresso.PT1000_4
                ' Pt100 4 fili
                If retParametro(Par.rx_rtd, True) = False Then
                    Return False
                Else
                    tbMisuraScalata2.Text = Parametri(Par.rx_rtd).ValoreLetto.ToString(stringa_misura) + " ohm"
                End If

                If retParametro(Par.rx_filo1, True) = False Then
                    Return False
                Else
                    tbMisuraScalata3.Text = Parametri(Par.rx_filo1).ValoreLetto.ToString(stringa_misura) + " ohm"
                End If

                If retParametro(Par.rx_filo2, True) = False Then
                    Return False
                Else
                    tbMisuraScalata4.Text = Parametri(Par.rx_filo2).ValoreLetto.ToString(stringa_misura) + " ohm"
                End If
            ' Millivoltmeter inputs, like current, voltage and potentiometer inputs, have no extra
            ' readings; their boxes are left as they are.
            Case TipoIngresso.MILLIVOLTMETRO
                ' Sensore di pressione

            Case Else
                ' An unknown input type overwrites all four measurement boxes with the error text.
                tbMisuraScalata1.Text = My.Resources.Errore
                tbMisuraScalata2.Text = My.Resources.Errore
                tbMisuraScalata3.Text = My.Resources.Errore
                tbMisuraScalata4.Text = My.Resources.Errore
        End Select
        AggiornamentoLento_TestCFG = False
        TimerAggiornamentiLentiTestCfg.Start()
        Return True
    End Function
End Class
