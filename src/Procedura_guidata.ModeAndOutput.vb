' Manages the operating-mode and output settings of the wizard form: control events write values
' into Parametri and refresh the controls that depend on them.
' Parametri(Par.ModalitaFunzionamento) drives the retStato predicates (manual 4 or 5, PID 0 or 2,
' rescaling 1 or 3, analog output 0, 1 or 4, digital otherwise), and Parametri(Par.outputs_type)
' selects voltage at 0 or current otherwise. ImpostaModalitaFunzionamento is reached from
' ComboBox_ModFunz, directly or through the two PID sub-combos; it sets group enables, scale
' defaults and the limits text, then calls ImpostaTipoUscita for the unit and ranges. Many
' handlers write to Parametri only once Dim_Parametri_inizializzato is set, so events raised while
' controls are being filled leave stored values alone. The send button raises ScriviNuovo* flags,
' and Semaforo reports 0 while six of them are still set. The rest handles Modbus options, the
' clone send and the serial port list.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form


    '------------------------------------------------------------------------------------------------
    '--- IMPOSTAZIONE MODALITA' DI FUNZIONAMENTO
    Private Sub ImpostaReiezioni(ByVal reiezione As Integer)
        ' A rejection of 0 shows the 50 Hz text, and any other value shows the 60 Hz text.
        If reiezione = 0 Then
            LabelReiezione.Text = My.Resources.Reiezione50Hz
        Else
            LabelReiezione.Text = My.Resources.Reiezione60Hz
        End If
    End Sub
    Public Sub ImpostaModalitaFunzionamento()

        ' Automatic means any mode other than 4 or 5, values outside 0 to 5 included. These
        ' enables hold only until the retStatoPID block further down sets DratefenGroupBox_PID
        ' again.
        If retStatoAutomatico() Then
            DratefenGroupBox_PID.Enabled = True
            DratefenGroupBoxManuale.Enabled = False
        Else
            DratefenGroupBox_PID.Enabled = False
            DratefenGroupBoxManuale.Enabled = True
        End If
        ' Digital output covers modes 2, 3 and 5 and any value outside 0 to 5. In that case the
        ' scale is fixed at 0 to 100 and locked, the fault is chosen from ComboBoxFaultDigitale
        ' instead of the numeric box, and clipping is turned off.
        If retStatoDigitalOut() Then

            '-- Uscita PWM: automaticamente sono 0 fino a 100 quindi nascondo questi due

            Call ImponiLimiti(NumericUpDown_InizioScalaUscita1.Value, NumericUpDown_InizioScalaUscita1.Minimum, NumericUpDown_InizioScalaUscita1.Maximum, 0, 100)
            NumericUpDown_InizioScalaUscita1.Value = 0
            NumericUpDown_InizioScalaUscita1.Enabled = False

            Call ImponiLimiti(NumericUpDown_FineScalaUscita1.Value, NumericUpDown_FineScalaUscita1.Minimum, NumericUpDown_FineScalaUscita1.Maximum, 0, 100)
            NumericUpDown_FineScalaUscita1.Value = 100
            NumericUpDown_FineScalaUscita1.Enabled = False

            DratefenGroupBox_PeriodoPWMOut.Enabled = True
            ComboBoxFaultDigitale.Visible = True
            NumericUpDown_Fault1.Visible = False
            LabelFault1.Visible = False
            LabelPWMOut.Text = My.Resources.LimitiUscitaImpulsiva
            ' Clearing tosatore here makes the limits text below take the non-clipping branch,
            ' which shows the PWM period for digital output.
            Parametri(Par.tosatore).ValoreSet = False
            ComboBox_AbilitazioneTosatura1.SelectedIndex = 0
            ComboBox_AbilitazioneTosatura1.Enabled = False

        Else
            DratefenGroupBox_PeriodoPWMOut.Enabled = False
            ComboBoxFaultDigitale.Visible = False
            NumericUpDown_Fault1.Visible = True
            LabelFault1.Visible = True
            LabelPWMOut.Text = My.Resources.LimitiUscitaAnalogica

            ' Analog scale defaults depend on the output type. Current gives 0 to 20, and voltage
            ' (outputs_type 0) gives 0 to 10. Both boxes are then re-enabled.
            If retStatoOutCorrente() = True Then
                Call ImponiLimiti(NumericUpDown_InizioScalaUscita1.Value, NumericUpDown_InizioScalaUscita1.Minimum, NumericUpDown_InizioScalaUscita1.Maximum, 0, 20)
                NumericUpDown_InizioScalaUscita1.Value = 0
                Call ImponiLimiti(NumericUpDown_FineScalaUscita1.Value, NumericUpDown_FineScalaUscita1.Minimum, NumericUpDown_FineScalaUscita1.Maximum, 0, 20)
                NumericUpDown_FineScalaUscita1.Value = 20
            Else
                Call ImponiLimiti(NumericUpDown_InizioScalaUscita1.Value, NumericUpDown_InizioScalaUscita1.Minimum, NumericUpDown_InizioScalaUscita1.Maximum, 0, 10)
                NumericUpDown_InizioScalaUscita1.Value = 0
                Call ImponiLimiti(NumericUpDown_FineScalaUscita1.Value, NumericUpDown_FineScalaUscita1.Minimum, NumericUpDown_FineScalaUscita1.Maximum, 0, 10)
                NumericUpDown_FineScalaUscita1.Value = 10
            End If

            NumericUpDown_InizioScalaUscita1.Enabled = True
            NumericUpDown_FineScalaUscita1.Enabled = True
            ComboBox_AbilitazioneTosatura1.Enabled = True
        End If

        ' The defaults are copied into Parametri on every call, so applying a mode again replaces
        ' any scale the user entered with these defaults.
        Parametri(Par.output1_start_scale).ValoreSet = NumericUpDown_InizioScalaUscita1.Value
        Parametri(Par.output1_stop_scale).ValoreSet = NumericUpDown_FineScalaUscita1.Value


        ' Without clipping, the text shows the PWM period for digital output, for example a period
        ' of 2 gives the period text followed by "2.00 SEC", or the fixed full output range for
        ' analog output. With clipping it shows both clip bounds with the unit, such as "4.00mA -
        ' 20.00mA". The unit is the one left by the last ImpostaTipoUscita call, because this
        ' method calls it only near the end.
        If Parametri(Par.tosatore).ValoreSet = False Then
            If retStatoDigitalOut() = True Then
                TextBox_LimitiUscita.Text = My.Resources.PeriodoPWM & " " & Parametri(Par.periodo_pwm_out).ValoreSet.ToString("0.00") & " SEC"
            ElseIf retStatoOutTensione() Then
                TextBox_LimitiUscita.Text = "0 V - 10.5 V"
            Else
                TextBox_LimitiUscita.Text = "0 mA - 21 mA"
            End If
        Else
            TextBox_LimitiUscita.Text = Parametri(Par.tosatore1_inf).ValoreSet.ToString("0.00") & UnitaMisura_Uscita1 & " - " & Parametri(Par.tosatore1_sup).ValoreSet.ToString("0.00") & UnitaMisura_Uscita1
        End If

        ' This overrides the enable state of DratefenGroupBox_PID set at the top. The box ends up
        ' enabled only in modes 0 and 2, so rescaling modes 1 and 3 leave it disabled even though
        ' they are automatic.
        If retStatoPID() Then
            DratefenGroupBox_PIDSettings.Enabled = True
            DratefenGroupBox_PID.Enabled = True
        Else
            DratefenGroupBox_PIDSettings.Enabled = False
            DratefenGroupBox_PID.Enabled = False
        End If

        ' Parametri(Par.ModalitaFunzionamento) maps onto the two sub-combos. Modes 0, 1 and 4 use the analog combo at
        ' index 0, 1 and 2. Modes 2, 3 and 5 use the digital combo at index 0, 1 and 2. Any other
        ' value falls to digital index 2. Selecting an index raises the sub-combo handler, which
        ' sets ComboBox_ModFunz and re-enters this method. The loop ends because reselecting an
        ' unchanged index raises no event, so the two mappings must stay inverse to each other.
        If Parametri(Par.ModalitaFunzionamento).ValoreSet = 0 Then
            ComboBox_ModalitaPIDAnalogico.Visible = True
            ComboBox_ModalitaPIDAnalogico.SelectedIndex = 0
            ComboBox_ModalitaPIDDigitale.Visible = False
        ElseIf Parametri(Par.ModalitaFunzionamento).ValoreSet = 1 Then
            ComboBox_ModalitaPIDAnalogico.Visible = True
            ComboBox_ModalitaPIDAnalogico.SelectedIndex = 1
            ComboBox_ModalitaPIDDigitale.Visible = False
        ElseIf Parametri(Par.ModalitaFunzionamento).ValoreSet = 2 Then
            ComboBox_ModalitaPIDDigitale.Visible = True
            ComboBox_ModalitaPIDDigitale.SelectedIndex = 0
            ComboBox_ModalitaPIDAnalogico.Visible = False
        ElseIf Parametri(Par.ModalitaFunzionamento).ValoreSet = 3 Then
            ComboBox_ModalitaPIDDigitale.Visible = True
            ComboBox_ModalitaPIDDigitale.SelectedIndex = 1
            ComboBox_ModalitaPIDAnalogico.Visible = False
        ElseIf Parametri(Par.ModalitaFunzionamento).ValoreSet = 4 Then
            ComboBox_ModalitaPIDAnalogico.Visible = True
            ComboBox_ModalitaPIDAnalogico.SelectedIndex = 2
            ComboBox_ModalitaPIDDigitale.Visible = False
        Else
            ComboBox_ModalitaPIDDigitale.Visible = True
            ComboBox_ModalitaPIDDigitale.SelectedIndex = 2
            ComboBox_ModalitaPIDAnalogico.Visible = False
        End If
        ' Runs after the scale defaults are written, so when the output type has changed its
        ' reload copies these new control values into Parametri.
        Call ImpostaTipoUscita()

        ' The fault handler ignores its sender and arguments, so calling it directly re-syncs
        ' Parametri(Par.fault_out1) and ComboBoxFaultDigitale with NumericUpDown_Fault1 once
        ' parameters are initialized.
        NumericUpDown_Fault1_ValueChanged(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Picks the output unit and the top of every range from the mode and the output type: digital
    ''' gives % up to 100, voltage gives V up to 10.5, and current gives mA up to 21. Each range is
    ''' passed to ImponiLimiti together with the control's value, minimum and maximum.
    ''' </summary>
    Private Sub ImpostaTipoUscita()
        If retStatoDigitalOut() Then
            UnitaMisura_Uscita1 = "%"
            Call ImponiLimiti(NumericUpDown_InizioScalaUscita1.Value, NumericUpDown_InizioScalaUscita1.Minimum, NumericUpDown_InizioScalaUscita1.Maximum, 0, 100)
            Call ImponiLimiti(NumericUpDown_FineScalaUscita1.Value, NumericUpDown_FineScalaUscita1.Minimum, NumericUpDown_FineScalaUscita1.Maximum, 0, 100)
            Call ImponiLimiti(NumericUpDown_Fault1.Value, NumericUpDown_Fault1.Minimum, NumericUpDown_Fault1.Maximum, 0, 100)
            Call ImponiLimiti(NumericUpDown_Tosatura1Sup.Value, NumericUpDown_Tosatura1Sup.Minimum, NumericUpDown_Tosatura1Sup.Maximum, 0, 100)
            Call ImponiLimiti(NumericUpDown_Tosatura1Inf.Value, NumericUpDown_Tosatura1Inf.Minimum, NumericUpDown_Tosatura1Inf.Maximum, 0, 100)
            ' A digital fault is either 0 or 100 (the full PWM range), chosen by the combo's
            ' index.
            If ComboBoxFaultDigitale.SelectedIndex = 0 Then
                Parametri(Par.fault_out1).ValoreSet = 0
            Else
                Parametri(Par.fault_out1).ValoreSet = 100
            End If
        ElseIf retStatoOutTensione() Then
            UnitaMisura_Uscita1 = "V"
            Call ImponiLimiti(NumericUpDown_InizioScalaUscita1.Value, NumericUpDown_InizioScalaUscita1.Minimum, NumericUpDown_InizioScalaUscita1.Maximum, 0, 10.5)
            Call ImponiLimiti(NumericUpDown_FineScalaUscita1.Value, NumericUpDown_FineScalaUscita1.Minimum, NumericUpDown_FineScalaUscita1.Maximum, 0, 10.5)
            Call ImponiLimiti(NumericUpDown_Fault1.Value, NumericUpDown_Fault1.Minimum, NumericUpDown_Fault1.Maximum, 0, 10.5)
            ' In the analog cases the lower bound passed for the upper clip box is the current
            ' lower-clip value. For example, a lower clip of 2 V gives the upper clip the range 2
            ' to 10.5.
            Call ImponiLimiti(NumericUpDown_Tosatura1Sup.Value, NumericUpDown_Tosatura1Sup.Minimum, NumericUpDown_Tosatura1Sup.Maximum, NumericUpDown_Tosatura1Inf.Value, 10.5)
            Call ImponiLimiti(NumericUpDown_Tosatura1Inf.Value, NumericUpDown_Tosatura1Inf.Minimum, NumericUpDown_Tosatura1Inf.Maximum, 0, 10.5)
        Else
            UnitaMisura_Uscita1 = "mA"
            Call ImponiLimiti(NumericUpDown_InizioScalaUscita1.Value, NumericUpDown_InizioScalaUscita1.Minimum, NumericUpDown_InizioScalaUscita1.Maximum, 0, 21)
            Call ImponiLimiti(NumericUpDown_FineScalaUscita1.Value, NumericUpDown_FineScalaUscita1.Minimum, NumericUpDown_FineScalaUscita1.Maximum, 0, 21)
            Call ImponiLimiti(NumericUpDown_Fault1.Value, NumericUpDown_Fault1.Minimum, NumericUpDown_Fault1.Maximum, 0, 21)
            Call ImponiLimiti(NumericUpDown_Tosatura1Sup.Value, NumericUpDown_Tosatura1Sup.Minimum, NumericUpDown_Tosatura1Sup.Maximum, NumericUpDown_Tosatura1Inf.Value, 21)
            Call ImponiLimiti(NumericUpDown_Tosatura1Inf.Value, NumericUpDown_Tosatura1Inf.Minimum, NumericUpDown_Tosatura1Inf.Maximum, 0, 21)

        End If
        ' Last_type_out holds the output type of the previous call. Scale, fault and clip
        ' parameters are reloaded from the controls only when Parametri(Par.outputs_type) differs from it.
        ' Assigning it after the check is what lets the next call see a change.
        If Parametri(Par.outputs_type).ValoreSet <> Last_type_out Then
            'sono cambiato i limiti di uscita, resetto i nuovi parametri con i default
            Parametri(Par.output1_start_scale).ValoreSet = NumericUpDown_InizioScalaUscita1.Value
            Parametri(Par.output1_stop_scale).ValoreSet = NumericUpDown_FineScalaUscita1.Value
            Parametri(Par.fault_out1).ValoreSet = NumericUpDown_Fault1.Value
            Parametri(Par.tosatore1_sup).ValoreSet = NumericUpDown_Tosatura1Sup.Value
            Parametri(Par.tosatore1_inf).ValoreSet = NumericUpDown_Tosatura1Inf.Value
        End If
        Last_type_out = Parametri(Par.outputs_type).ValoreSet

        ' The unit is copied to all four scale and clip labels and to the fault label.
        Label_UnitaMisuraUscita1_1.Text = UnitaMisura_Uscita1
        Label_UnitaMisuraUscita1_2.Text = UnitaMisura_Uscita1
        Label_UnitaMisuraUscita1_3.Text = UnitaMisura_Uscita1
        Label_UnitaMisuraUscita1_4.Text = UnitaMisura_Uscita1
        LabelFault1.Text = UnitaMisura_Uscita1
    End Sub
    ''' <summary>
    ''' Declared without a return type, so it returns an Object that holds 0 while any of the six
    ''' write flags is still set and 1 when all are clear. The send button sets only some of the
    ''' flags checked here.
    ''' </summary>
    Private Function Semaforo()
        If ScriviNuovoDerivata = True Or ScriviNuovoSetpoint = True Or ScriviNuovoProporzionale = True Or ScriviNuovoIntegrale = True Or ScriviNuovoModalitaPid = True Or ScriviNuovoSetManuale = True Then
            Return 0
        Else
            Return 1
        End If
    End Function
    ''' <summary>
    ''' Manual covers exactly modes 4 and 5.
    ''' </summary>
    Private Function retStatoManuale() As Boolean
        If Parametri(Par.ModalitaFunzionamento).ValoreSet = 4 Or Parametri(Par.ModalitaFunzionamento).ValoreSet = 5 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Defined as the negation of manual, so every value other than 4 and 5 counts as automatic.
    ''' </summary>
    Private Function retStatoAutomatico() As Boolean
        If retStatoManuale() = True Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' PID is active only in modes 0 and 2.
    ''' </summary>
    Private Function retStatoPID() As Boolean
        If Parametri(Par.ModalitaFunzionamento).ValoreSet = 0 Or Parametri(Par.ModalitaFunzionamento).ValoreSet = 2 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Rescaling covers modes 1 and 3. These are automatic modes, but they are not PID modes.
    ''' </summary>
    Private Function retStatoRiscalatura() As Boolean
        If Parametri(Par.ModalitaFunzionamento).ValoreSet = 1 Or Parametri(Par.ModalitaFunzionamento).ValoreSet = 3 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Analog output covers modes 0, 1 and 4, the three entries of the analog sub-combo.
    ''' </summary>
    Private Function retStatoAnalogOut() As Boolean
        If Parametri(Par.ModalitaFunzionamento).ValoreSet = 0 Or Parametri(Par.ModalitaFunzionamento).ValoreSet = 1 Or Parametri(Par.ModalitaFunzionamento).ValoreSet = 4 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' The negation of analog, so any unexpected mode value counts as digital. This agrees with the
    ''' Else branch of the mode mapping, which falls to the digital combo.
    ''' </summary>
    Private Function retStatoDigitalOut() As Boolean
        If retStatoAnalogOut() = True Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Only outputs_type 0 means voltage.
    ''' </summary>
    Private Function retStatoOutTensione() As Boolean
        If Parametri(Par.outputs_type).ValoreSet = 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Any outputs_type other than 0 counts as current.
    ''' </summary>
    Private Function retStatoOutCorrente() As Boolean
        If retStatoOutTensione() = True Then
            Return False
        End If
        Return True
    End Function
    Private Sub ComboBox_ModFunz_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_ModFunz.SelectedIndexChanged
        ' The combo's index is stored directly as the mode number, so its items must stay in mode
        ' order 0 to 5.
        Parametri(Par.ModalitaFunzionamento).ValoreSet = ComboBox_ModFunz.SelectedIndex
        Call ImpostaModalitaFunzionamento()
    End Sub

    Private Sub Button_TestCfgInviaParametri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_TestCfgInviaParametri.Click
        ' Raises the write flags for the PID values, PID action and slowrate. The manual set value
        ' is flagged only in manual modes 4 and 5.
        ScriviNuovoDerivata = True
        ScriviNuovoIntegrale = True
        ScriviNuovoProporzionale = True
        ScriviNuovoSetpoint = True
        ScriviNuovoModalitaPid = True
        ScriviNuovoAzionePid = True
        ScriviNuovoAbilitazioneSlowrate = True
        ScriviNuovoSlowrate = True
        If retStatoManuale() Then ScriviNuovoSetManuale = True
    End Sub

    '------------------------------------------------------------------------------------------------
    '--- IMPOSTAZIONE USCITA FAULT
    Private Sub NumericUpDown_Fault1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Fault1.ValueChanged
        ' Until parameters are initialized, nothing is stored. After that, zero selects digital
        ' fault index 0 and any nonzero value selects index 1.
        If Dim_Parametri_inizializzato Then
            Parametri(Par.fault_out1).ValoreSet = NumericUpDown_Fault1.Value
            If Parametri(Par.fault_out1).ValoreSet = 0 Then
                ComboBoxFaultDigitale.SelectedIndex = 0
            Else
                ComboBoxFaultDigitale.SelectedIndex = 1
            End If
        End If
    End Sub
    Private Sub ComboBoxFaultDigitale_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFaultDigitale.SelectedIndexChanged
        ' Acts only in digital mode. Index 0 gives a fault value of 0, and index 1 gives 10 for
        ' voltage or 20 for current. These differ from the 100 that ImpostaTipoUscita stores for
        ' index 1.
        If retStatoDigitalOut() Then
            If ComboBoxFaultDigitale.SelectedIndex = 0 Then
                Parametri(Par.fault_out1).ValoreSet = 0
            ElseIf retStatoOutTensione() Then
                Parametri(Par.fault_out1).ValoreSet = 10
            Else
                Parametri(Par.fault_out1).ValoreSet = 20
            End If

            ' Writing the value raises NumericUpDown_Fault1_ValueChanged, which stores it again in
            ' Parametri(Par.fault_out1) and reselects index 1 for any nonzero value. Since the index is
            ' unchanged, no further event fires.
            NumericUpDown_Fault1.Value = Parametri(Par.fault_out1).ValoreSet
            ' Forces the box to redraw with the value just written.
            NumericUpDown_Fault1.Update()
        End If
    End Sub

    '------------------------------------------------------------------------------------------------
    '--- IMPOSTAZIONE SET MANUALE
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking disables the integral set box and resets it to 0.
        NumericUpDown_SetIntegrale.Enabled = CheckBox1.Checked
        If CheckBox1.Checked = False Then
            NumericUpDown_SetIntegrale.Value = 0
        End If
    End Sub
    Private Sub CheckBoxDerivata_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDerivata.CheckedChanged
        ' Unchecking disables the derivative set box and resets it to 0.
        NumericUpDown_SetDerivata.Enabled = CheckBoxDerivata.Checked
        If CheckBoxDerivata.Checked = False Then
            NumericUpDown_SetDerivata.Value = 0
        End If
    End Sub

    '------------------------------------------------------------------------------------------------
    '--- IMPOSTAZIONI TOSATURE USCITA 1
    Private Sub NumericUpDown_Tosatura1Sup_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Tosatura1Sup.ValueChanged
        ' The value is stored once parameters are initialized, and the output limits label is
        ' refreshed in every case.
        If Dim_Parametri_inizializzato Then Parametri(Par.tosatore1_sup).ValoreSet = NumericUpDown_Tosatura1Sup.Value
        Call Aggiorna_LabelLimitiUscita1()
    End Sub
    Private Sub NumericUpDown_Tosatura1Inf_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Tosatura1Inf.ValueChanged
        ' Same as the upper clip: store once initialized, then refresh the limits label.
        If Dim_Parametri_inizializzato Then Parametri(Par.tosatore1_inf).ValoreSet = NumericUpDown_Tosatura1Inf.Value
        Call Aggiorna_LabelLimitiUscita1()
    End Sub

    '------------------------------------------------------------------------------------------------
    '---BURN - CONFIGURAZIONE
    Private Sub ComboBox_BurnAttivo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_BurnAttivo.SelectedIndexChanged
        ' The index is stored as the burn parameter, and index 0 disables the burn settings group.
        If Dim_Parametri_inizializzato Then Parametri(Par.burn).ValoreSet = ComboBox_BurnAttivo.SelectedIndex
        If ComboBox_BurnAttivo.SelectedIndex = 0 Then
            DratefenGroupBox_Burn.Enabled = False
        Else
            DratefenGroupBox_Burn.Enabled = True
        End If
    End Sub



    '---------------------------------------------------------------------------------------
    'gestione IO Binario
    '---------------------------------------------------------------------------------------
    Private Sub cmbMBon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMBon.SelectedIndexChanged
        ' Index 0 caps the address, and the clone address, at 63, fixes parity to index 0 and
        ' delay to 0, and uses the dip-switch baud list. Lowering the Value first keeps it within
        ' the new Maximum.
        If cmbMBon.SelectedIndex = 0 Then
            If NumericUpDownModbusNewAddr.Value > 63 Then NumericUpDownModbusNewAddr.Value = 63
            NumericUpDownModbusNewAddr.Maximum = 63
            NumericUpDown_AddressClone.Maximum = 63
            ComboBoxNewParity.SelectedIndex = 0
            ComboBoxNewParity.Enabled = False
            NumericUpDownDelay.Value = 0
            NumericUpDownDelay.Enabled = False
            ComboBoxNewBaud.Visible = False
            ComboBoxNewBaudDip.Visible = True
        Else
            ' Any other index allows addresses up to 255 but clone addresses only up to 252. It
            ' re-enables parity and delay and shows the full baud list instead of the dip-switch
            ' one.
            NumericUpDownModbusNewAddr.Maximum = 255
            NumericUpDown_AddressClone.Maximum = 252
            ComboBoxNewParity.Enabled = True
            NumericUpDownDelay.Enabled = True
            ComboBoxNewBaud.Visible = True
            ComboBoxNewBaudDip.Visible = False
        End If
        ' Refreshed after either branch, so the dip-switch view follows the new address and baud
        ' limits.
        AggiornaDipswitch()
    End Sub

    Private Sub ComboBox_ModalitaPIDAnalogico_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_ModalitaPIDAnalogico.SelectedIndexChanged
        ' Analog indexes 0, 1 and 2 become modes 0, 1 and 4. The ComboBox_ModFunz handler then
        ' stores the mode and reapplies it.
        If ComboBox_ModalitaPIDAnalogico.SelectedIndex = 0 Then
            ComboBox_ModFunz.SelectedIndex = 0
        ElseIf ComboBox_ModalitaPIDAnalogico.SelectedIndex = 1 Then
            ComboBox_ModFunz.SelectedIndex = 1
        Else
            ComboBox_ModFunz.SelectedIndex = 4
        End If
    End Sub

    Private Sub ComboBox_ModalitaPIDDigitale_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_ModalitaPIDDigitale.SelectedIndexChanged
        ' Digital indexes 0, 1 and 2 become modes 2, 3 and 5 through ComboBox_ModFunz.
        If ComboBox_ModalitaPIDDigitale.SelectedIndex = 0 Then
            ComboBox_ModFunz.SelectedIndex = 2
        ElseIf ComboBox_ModalitaPIDDigitale.SelectedIndex = 1 Then
            ComboBox_ModFunz.SelectedIndex = 3
        Else
            ComboBox_ModFunz.SelectedIndex = 5
        End If
    End Sub

    Private Sub ComboBox_AzionePID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_AzionePID.SelectedIndexChanged
        ' The two PID action combos mirror each other. The second handler sets this combo back to
        ' the index it already has, which raises no further event, so the pair settles after one
        ' round trip. Both handlers store the same index in Parametri.
        ComboBox_TestCFG_AzionePID.SelectedIndex = ComboBox_AzionePID.SelectedIndex

        Parametri(Par.AzionePID).ValoreSet = ComboBox_AzionePID.SelectedIndex
    End Sub

    Private Sub ComboBox_TestCFG_AzionePID_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_TestCFG_AzionePID.SelectedIndexChanged
        ComboBox_AzionePID.SelectedIndex = ComboBox_TestCFG_AzionePID.SelectedIndex
        Parametri(Par.AzionePID).ValoreSet = ComboBox_TestCFG_AzionePID.SelectedIndex

    End Sub

    Private Sub TimerAggiornamentiLentiTestCfg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAggiornamentiLentiTestCfg.Tick
        ' The tick only raises AggiornamentoLento_TestCFG and does no other work here.
        AggiornamentoLento_TestCFG = True
    End Sub

    Private Sub CheckBoxSlowrateEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSlowrateEnable.CheckedChanged
        ' Stores 1 or 0 once parameters are initialized. The enables and the mirror to the
        ' test-config checkbox always run, and the mirror stops after one round because writing an
        ' unchanged Checked value raises no event.
        If Dim_Parametri_inizializzato Then
            If CheckBoxSlowrateEnable.Checked Then
                Parametri(Par.abilitazione_slowrate).ValoreSet = 1
            Else
                Parametri(Par.abilitazione_slowrate).ValoreSet = 0
            End If
        End If
        NumericUpDownSlowrate.Enabled = CheckBoxSlowrateEnable.Checked
        NumericUpDownSlowrateTestCfg.Enabled = CheckBoxSlowrateEnable.Checked
        CheckBoxAbilitazioneSlowrateTestCfg.Checked = CheckBoxSlowrateEnable.Checked
        ' Comparing Checked with 0 is true when the box is unchecked, and both slowrate boxes are
        ' then reset to 100.
        If CheckBoxSlowrateEnable.Checked = 0 Then
            NumericUpDownSlowrate.Value = 100
            NumericUpDownSlowrateTestCfg.Value = 100
        End If
    End Sub
    Private Sub CheckBoxAbilitazioneSlowrateTestCfg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAbilitazioneSlowrateTestCfg.CheckedChanged
        ' Copies the test-config checkbox into the main one, whose handler does the storing and
        ' the enabling.
        CheckBoxSlowrateEnable.Checked = CheckBoxAbilitazioneSlowrateTestCfg.Checked
    End Sub

    '------------------------------------------------------------------------------------------------------------------
    '--- Invio dati modbus- funzione clone

    Private Sub Button_InviaClone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_InviaClone.Click
        Dim ret As Boolean
        ' When offline, a successful ricercaOffline is required first. Otherwise a message is
        ' shown and nothing is sent.
        If offline = True Then
            If ricercaOffline() = False Then
                visualizzaMsg(My.Resources.impostaAddrModbus1)
                Exit Sub
            End If
        End If
        ' When cmbMBon is at index 0 both this field and the clone address stop at 63.
        NumericUpDownModbusNewAddr.Value = NumericUpDown_AddressClone.Value
        ProgressBar_SendClone.Visible = True
        ' The progress bar is shown only during the send and reset afterwards. A False result
        ' returns the form to the not-connected state 2, re-enables navigation, and rescans serial
        ' ports at once before starting the periodic rescan.
        ret = sendModbus(ProgressBar_SendClone, True)
        ProgressBar_SendClone.Value = 0
        ProgressBar_SendClone.Visible = False
        If ret = False Then
            stato = 2
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            Timer_RicercaSeriali_Tick(Nothing, Nothing)
            Timer_RicercaSeriali.Start()
        End If
    End Sub
    ''' <summary>
    ''' Keeps only names whose last character is numeric and returns them sorted in descending
    ''' order. Example: {"COM1","COM10","COM3","X"} keeps three names, the default string sort gives
    ''' COM1, COM10, COM3, and reversing gives COM3, COM10, COM1. If no name qualifies, the array is
    ''' left as it was.
    ''' </summary>
    Private Sub VerificaStringaCom(ByRef strcom() As String)
        Dim i As Integer
        Dim ordine As String()
        Dim p As Integer
        Dim quantita As Integer
        quantita = 0
        i = 0
        ' The first pass only counts qualifying names, so the result array can be sized exactly
        ' before the second pass fills it.
        While i <= strcom.Length - 1
            If IsNumeric(Microsoft.VisualBasic.Right(strcom(i), 1)) Then
                quantita = quantita + 1
            End If
            i = i + 1
        End While
        ' The count is used as a Boolean, so any nonzero count rebuilds the array.
        If quantita Then
            ReDim ordine(quantita - 1)
            p = 0
            i = 0
            While i <= strcom.Length - 1
                If IsNumeric(Microsoft.VisualBasic.Right(strcom(i), 1)) Then
                    ordine(p) = strcom(i)
                    p = p + 1
                End If
                i = i + 1
            End While
            Array.Sort(ordine)
            Array.Reverse(ordine)
            strcom = ordine
        End If
    End Sub

    Private Sub Timer_RicercaSeriali_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_RicercaSeriali.Tick
        Dim index As Integer
        Dim seriali As String()
        Dim i As Integer
        Try
            ' The selection is restored by position, not by name, so if the port list changes the
            ' same index can point at a different port.
            index = cmbModbusCom.SelectedIndex
            seriali = Seriale.Get_Serial()
            Call VerificaStringaCom(seriali)
            cmbModbusCom.Items.Clear()
            For i = 0 To seriali.Length - 1
                cmbModbusCom.Items.Add(seriali(i))
            Next
            ' An index of -1 or one past the new list length throws, and like any other failure
            ' here it is discarded by the empty Catch, leaving the combo as filled so far.
            If seriali.Length > 0 Then
                cmbModbusCom.SelectedIndex = index
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ButtonGrafico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGrafico.Click
        initGrafico()
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        showHelp()
    End Sub

    Private Sub NumericUpDown_Setpoint_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Setpoint.ValueChanged
        ' Keeps the set-setpoint box equal to the setpoint box.
        NumericUpDown_SetSetpoint.Value = NumericUpDown_Setpoint.Value
    End Sub

    Private Sub CmbBoxInputType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbBoxInputType.SelectedIndexChanged
        ' The input type is stored and then applied to the input controls by index.
        Parametri(Par.type_inp).ValoreSet = CmbBoxInputType.SelectedIndex
        Call ImpostaTipoIngresso(CmbBoxInputType.SelectedIndex)
    End Sub

    '--------------------------------------------------------------------------------------------------
    '--- Guida
    Private Sub nudFineScala1_ValueChanged(sender As Object, e As EventArgs) Handles nudFineScala1.ValueChanged
        ' Stored only once parameters are initialized, like the other scale handlers.
        If Dim_Parametri_inizializzato Then Parametri(Par.input_stop_scale).ValoreSet = nudFineScala1.Value
    End Sub

    Private Sub nudInizioScala1_ValueChanged(sender As Object, e As EventArgs) Handles nudInizioScala1.ValueChanged
        If Dim_Parametri_inizializzato Then Parametri(Par.input_start_scale).ValoreSet = nudInizioScala1.Value
    End Sub

    Private Sub NumericUpDown_PeriodoPWMOut_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown_PeriodoPWMOut.ValueChanged
        ' This stored period is the value ImpostaModalitaFunzionamento formats into the digital
        ' limits text.
        If Dim_Parametri_inizializzato Then Parametri(Par.periodo_pwm_out).ValoreSet = NumericUpDown_PeriodoPWMOut.Value
    End Sub

    Private Sub NumericUpDownDurataMinimoOFF_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownDurataMinimoOFF.ValueChanged
        ' The minimum OFF time is stored only once parameters are initialized.
        If Dim_Parametri_inizializzato Then Parametri(Par.durata_min_OFF).ValoreSet = NumericUpDownDurataMinimoOFF.Value
    End Sub

    Private Sub NumericUpDownDurataMinimoON_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownDurataMinimoON.ValueChanged
        ' The minimum ON time is stored only once parameters are initialized.
        If Dim_Parametri_inizializzato Then Parametri(Par.durata_min_ON).ValoreSet = NumericUpDownDurataMinimoON.Value
    End Sub
End Class
