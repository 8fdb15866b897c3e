' Keeps the form's input and output scale controls in line with the chosen input type and output
' mode, and fills the labels that show units and output limits. AggiornaInizioFineScalaIngresso
' picks a range for each entry of CmbBoxInputType and hands it to ImponiLimiti for the start and
' end controls. It then sets the decimals and refreshes the unit labels through
' ImponiLabelScaleIngresso and AggiornaLabelScaleIngresso. AggiornaInizioFineScalaUscita1 does the
' same for output 1 and its fault value, choosing among PWM percent, volts and milliamps, then
' sets the clipping ranges. Both routines share the NumericUpDownInAggiornamento flag, and the
' event handlers copy a control's selection into Parametri before calling the matching follow-up
' routine.
Imports System.IO.Ports
Imports System.Collections
Imports System.Net.Sockets
Imports ZedGraph

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "Gestione Limiti Ingresso ed Uscita, Inversione, Valore Iniziale"

    'aggiorna i limiti della scala di ingresso uscita
    Private Sub AggiornaInizioFineScalaIngresso()
        ' The flag is 1 only while one of the two range routines is running, so any nested call
        ' made while it is set returns without doing anything; it is put back to 0 at the end of
        ' the block.
        If (NumericUpDownInAggiornamento = 0) Then

            NumericUpDownInAggiornamento = 1

            ' Each branch gives the start and end controls the same bound pair, so both ends of
            ' the scale share one range; thermocouple and RTD types get degree ranges, e.g. type K
            ' passes -200 and 1372 to ImponiLimiti for both controls.
            If (CmbBoxInputType.SelectedIndex = TipoIngresso.CORRENTE) Then
                ' applica limiti 0..20
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, 0, 20)
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, 0, 20)
            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TENSIONE) Then
                ' applica limiti 0..10
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, 0, 10)
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, 0, 10)

            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.POTENZIOMETRO) Then
                ' applica limiti 0..100
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, 0, 100)
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, 0, 100)

            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_J) Then
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -210, 1200)
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -210, 1200)

            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_K) Then
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 1372)
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 1372)

            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_R) Then
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -50, 1768)
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -50, 1768)

            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_S) Then
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -50, 1768)
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -50, 1768)
            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_T) Then
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 400)
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 400)
            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_B) Then
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, 0, 1820)
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, 0, 1820)
            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_E) Then
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 1000)
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 1000)
            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_N) Then
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 1300)
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 1300)
            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.PT100_2 Or CmbBoxInputType.SelectedIndex = TipoIngresso.PT100_3 Or CmbBoxInputType.SelectedIndex = TipoIngresso.PT100_4) Then
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 650)
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 650)

            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.NI100_2 Or CmbBoxInputType.SelectedIndex = TipoIngresso.NI100_3 Or CmbBoxInputType.SelectedIndex = TipoIngresso.NI100_4) Then
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -60, 250)
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -60, 250)
            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.PT500_2 Or CmbBoxInputType.SelectedIndex = TipoIngresso.PT500_3 Or CmbBoxInputType.SelectedIndex = TipoIngresso.PT500_4) Then
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 650)
                ' Pt500 uses the same -200..650 range as PT100.
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 650)
            ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.PT1000_2 Or CmbBoxInputType.SelectedIndex = TipoIngresso.PT1000_3 Or CmbBoxInputType.SelectedIndex = TipoIngresso.PT1000_4) Then
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 650)
                ' Pt1000 also uses the PT100 range.
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 650)
            Else
                ' applica limiti -10..80 mV
                ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -10, 80)
                ' Any index not matched by the branches above lands on this mV range, which
                ' ImponiLabelScaleIngresso pairs with its own mV fallback.
                ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -10, 80)
            End If

            Dim indice As Integer

            ' The getMoltiplicatore result sets the input decimals. The labels are rebuilt after
            ' this, so the texts taken from nudInizioScala1 and nudFineScala1 show the values left
            ' after the new limits were applied.
            indice = getMoltiplicatore()
            'nel caso di temperatura, usa solo 2 decimali di precisione'
            ImpostaNumeroDecimali_Ingresso(indice)
            ImponiLabelScaleIngresso()
            NumericUpDownInAggiornamento = 0
        End If
    End Sub

    'AggiornaInizioFineScalaUscita1
    ''' <summary>
    '''routine che aggiorna i limiti dell'uscita 1
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AggiornaInizioFineScalaUscita1()
        If (NumericUpDownInAggiornamento = 0) Then

            NumericUpDownInAggiornamento = 1

            ' PWM is tested first, so a digital output gets the 0..100 % range even if
            ' retStatoOutTensione would also return true; otherwise voltage gets 0..10.5 and every
            ' other case 0..21 mA.
            If (retStatoDigitalOut() = True) Then
                ' applica limiti 0..100 %
                ImponiLimiti(NumericUpDown_InizioScalaUscita1.Value, NumericUpDown_InizioScalaUscita1.Minimum, NumericUpDown_InizioScalaUscita1.Maximum, 0, 100)
                ImponiLimiti(NumericUpDown_FineScalaUscita1.Value, NumericUpDown_FineScalaUscita1.Minimum, NumericUpDown_FineScalaUscita1.Maximum, 0, 100)

                ' The fault value gets the same range as the two scale ends of the same output
                ' mode.
                ImponiLimiti(NumericUpDown_Fault1.Value, NumericUpDown_Fault1.Minimum, NumericUpDown_Fault1.Maximum, 0, 100)

            ElseIf retStatoOutTensione() Then
                ImponiLimiti(NumericUpDown_InizioScalaUscita1.Value, NumericUpDown_InizioScalaUscita1.Minimum, NumericUpDown_InizioScalaUscita1.Maximum, 0, 10.5)
                ImponiLimiti(NumericUpDown_FineScalaUscita1.Value, NumericUpDown_FineScalaUscita1.Minimum, NumericUpDown_FineScalaUscita1.Maximum, 0, 10.5)
                ImponiLimiti(NumericUpDown_Fault1.Value, NumericUpDown_Fault1.Minimum, NumericUpDown_Fault1.Maximum, 0, 10.5)

            Else
                ' applica limiti 0..21 mA
                ImponiLimiti(NumericUpDown_InizioScalaUscita1.Value, NumericUpDown_InizioScalaUscita1.Minimum, NumericUpDown_InizioScalaUscita1.Maximum, 0, 21)
                ImponiLimiti(NumericUpDown_FineScalaUscita1.Value, NumericUpDown_FineScalaUscita1.Minimum, NumericUpDown_FineScalaUscita1.Maximum, 0, 21)

                ImponiLimiti(NumericUpDown_Fault1.Value, NumericUpDown_Fault1.Minimum, NumericUpDown_Fault1.Maximum, 0, 21)
            End If

            'aggiorna i limiti di tosatura
            Aggiorna_Limiti_Tosatura()

            ' The flag is cleared only after Aggiorna_Limiti_Tosatura has run, so the clip limits
            ' are also updated while nested calls are blocked.
            NumericUpDownInAggiornamento = 0
        End If
    End Sub
#End Region


    ''' <summary>
    ''' funzione che converte signed int a unsigned short 16 bit
    ''' </summary>
    ''' <param name="val">valore che si vuole convertire</param>
    ''' <returns>valore signed to unsigned</returns>
    ''' <remarks></remarks>
    Private Function Int32_To_UnsignedShort(ByVal val As Int32) As Int32
        ' Negative values are mapped to their 16-bit two's-complement form by adding 65536: -1
        ' gives 65535 and -32768 gives 32768, while zero and positive values are returned
        ' unchanged.
        If (val < 0) Then
            Int32_To_UnsignedShort = &H10000 + val
        Else
            Int32_To_UnsignedShort = val
        End If
    End Function

    'funzione che converte dato in formato a due byte in valore intero  
    ''' <summary>
    ''' funzione che converte dato in formato a due byte in valore intero 
    ''' </summary>
    ''' <param name="val">a converire</param>
    ''' <returns>dato convertito</returns>
    ''' <remarks></remarks>
    Private Function getint(ByVal val As Integer) As Integer
        ' Does the inverse of Int32_To_UnsignedShort: bit 15 marks a negative word, so 65535
        ' (&HFFFF) becomes -1 and 32768 becomes -32768, while 0..32767 is returned as is. The And
        ' result is converted to Boolean and is true for any non-zero value.
        If (val And &H8000) Then
            getint = val - &H10000
        Else
            getint = val
        End If
    End Function

    ''' <summary>
    ''' routine che aggiorna iformato data di ingresso
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ImponiLabelScaleIngresso()
        ' Only the unit text depends on the input type: current gives mA, voltage gives V, the
        ' potentiometer gives %, every thermocouple and RTD branch gives °C, and any other index
        ' gives mV.
        If (CmbBoxInputType.SelectedIndex = TipoIngresso.CORRENTE) Then
            ' imposta label in mA

            AggiornaLabelScaleIngresso("mA")
        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TENSIONE) Then

            ' imposta label in V
            AggiornaLabelScaleIngresso("V")
        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.POTENZIOMETRO) Then

            ' imposta label in %
            AggiornaLabelScaleIngresso("%")
        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_J) Then
            AggiornaLabelScaleIngresso("°C")
        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_K) Then
            AggiornaLabelScaleIngresso("°C")

        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_R) Then
            AggiornaLabelScaleIngresso("°C")

        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_S) Then
            AggiornaLabelScaleIngresso("°C")
        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_T) Then
            AggiornaLabelScaleIngresso("°C")
        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_B) Then
            AggiornaLabelScaleIngresso("°C")
        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_E) Then
            AggiornaLabelScaleIngresso("°C")
        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.TC_N) Then
            AggiornaLabelScaleIngresso("°C")
        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.PT100_2 Or CmbBoxInputType.SelectedIndex = TipoIngresso.PT100_3 Or CmbBoxInputType.SelectedIndex = TipoIngresso.PT100_4) Then
            AggiornaLabelScaleIngresso("°C")
        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.NI100_2 Or CmbBoxInputType.SelectedIndex = TipoIngresso.NI100_3 Or CmbBoxInputType.SelectedIndex = TipoIngresso.NI100_4) Then
            AggiornaLabelScaleIngresso("°C")
        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.PT500_2 Or CmbBoxInputType.SelectedIndex = TipoIngresso.PT500_3 Or CmbBoxInputType.SelectedIndex = TipoIngresso.PT500_4) Then
            AggiornaLabelScaleIngresso("°C")
        ElseIf (CmbBoxInputType.SelectedIndex = TipoIngresso.PT1000_2 Or CmbBoxInputType.SelectedIndex = TipoIngresso.PT1000_3 Or CmbBoxInputType.SelectedIndex = TipoIngresso.PT1000_4) Then
            AggiornaLabelScaleIngresso("°C")
        Else

            ' imposta label in mV
            AggiornaLabelScaleIngresso("mV")
        End If
    End Sub

    ''' <summary>
    ''' routine che aggiorna le label degli limiti di ingresso
    ''' </summary>
    ''' <param name="str">unita di misura</param>
    ''' <remarks></remarks>
    Private Sub AggiornaLabelScaleIngresso(ByVal str As String)
        ' In PID mode the plain scale labels and the conversion notes are hidden and the PID
        ' labels are shown. The plain labels' text is rebuilt only outside PID mode, so in PID
        ' mode they keep their last text.
        If (retStatoPID() = True) Then
            ' applica limiti e passo in interi
            LabelInizioScalaIngresso.Visible = False
            LabelFineScalaIngresso.Visible = False
            LabelInizioScalaIngressoPID.Visible = True
            LabelFineScalaIngressoPID.Visible = True

            LabelDiIngressoVengonoConvertitiIn_1.Visible = False
            LabelDiIngressoVengonoConvertitiIn_2.Visible = False

        Else
            ' applica limiti e passo in decimale con piu cifre dopo la virgola
            LabelInizioScalaIngressoPID.Visible = False
            LabelFineScalaIngressoPID.Visible = False

            LabelInizioScalaIngresso.Visible = True
            LabelFineScalaIngresso.Visible = True

            LabelDiIngressoVengonoConvertitiIn_1.Visible = True
            LabelDiIngressoVengonoConvertitiIn_2.Visible = True

            ' E.g. a start value of 4 with unit mA gives "4 mA"; the end label also gets a
            ' trailing line break.
            LabelInizioScalaIngresso.Text = nudInizioScala1.Value.ToString + " " + str
            LabelFineScalaIngresso.Text = nudFineScala1.Value.ToString + " " + str + vbCrLf
        End If

        ' scrive la label della griglia
        Label_InizioScalaIngresso.Text = str
        ' The grid labels and UnitaMisura_Ingresso receive the unit in both modes, so the stored
        ' unit always follows the latest call.
        Label_FineScalaIngresso.Text = str

        ' registra l'unita di ingresso
        UnitaMisura_Ingresso = str
    End Sub

    ''' <summary>
    ''' routine che abilita la tosaturadellla'uscita
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBox_AbilitazioneTosatura1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_AbilitazioneTosatura1.SelectedIndexChanged
        ' With index 0 the clip type group is disabled, and Aggiorna_LabelLimitiUscita1 shows the
        ' full output range. The raw index is stored as the tosatore parameter before the label is
        ' rebuilt.
        If (ComboBox_AbilitazioneTosatura1.SelectedIndex = 0) Then
            DratefenGroupBox_TipoTosatura1.Enabled = False
        Else
            DratefenGroupBox_TipoTosatura1.Enabled = True
        End If
        Parametri(Par.tosatore).ValoreSet = ComboBox_AbilitazioneTosatura1.SelectedIndex
        Aggiorna_LabelLimitiUscita1()
    End Sub

    ''' <summary>
    ''' routine che "simula" il cambiamento del tipo di uscita
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxTipoUscita1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTipoUscita1.SelectedIndexChanged
        ' The parameter already holds the new index when ImpostaTipoUscita runs.
        Parametri(Par.outputs_type).ValoreSet = ComboBoxTipoUscita1.SelectedIndex
        ImpostaTipoUscita()
    End Sub

    ''' <summary>
    ''' Builds the LabelLimitiUscita1 text from the output mode and the clipping combo. With
    ''' clipping at index 0 it shows the full range of the mode; otherwise it shows the two clip
    ''' values.
    ''' </summary>
    Private Sub Aggiorna_LabelLimitiUscita1()

        ' Until Dim_Parametri_inizializzato is true, calls leave both the label and the group box
        ' untouched.
        If (Dim_Parametri_inizializzato = True) Then
            If retStatoDigitalOut() Then
                If (ComboBox_AbilitazioneTosatura1.SelectedIndex = 0) Then
                    LabelLimitiUscita1.Text = My.Resources.Str_Uscita_limitata_tra + " 0% PWM " + My.Resources.Str_E + " 100% PWM "
                Else
                    ' PWM clip values use the default number format, e.g. 25, while the analog
                    ' branches below force three decimals, so 4.5 shows as 4.500.
                    LabelLimitiUscita1.Text = My.Resources.Str_Uscita_limitata_tra + " " + NumericUpDown_Tosatura1Inf.Value.ToString() + "% PWM " + My.Resources.Str_E + " " + NumericUpDown_Tosatura1Sup.Value.ToString() + "% PWM "
                End If
            Else
                If (ComboBox_AbilitazioneTosatura1.SelectedIndex = 0) Then
                    ' The group box state is also set here, not only in the combo handler, so any
                    ' refresh keeps it in step with the combo.
                    DratefenGroupBox_TipoTosatura1.Enabled = False
                    'no limit
                    If (retStatoOutTensione()) Then
                        ' With no clipping the text shows the full range of the mode,
                        ' 0.000..10.500 V or 0.000..21.000 mA, the same bounds
                        ' AggiornaInizioFineScalaUscita1 gives the output scale.
                        LabelLimitiUscita1.Text = My.Resources.Str_Uscita_limitata_tra + " 0.000 V " + My.Resources.Str_E + " 10.500 V "
                    Else
                        LabelLimitiUscita1.Text = My.Resources.Str_Uscita_limitata_tra + " 0.000 mA " + My.Resources.Str_E + " 21.000 mA "
                    End If
                Else
                    DratefenGroupBox_TipoTosatura1.Enabled = True
                    If (retStatoOutTensione()) Then
                        LabelLimitiUscita1.Text = My.Resources.Str_Uscita_limitata_tra + " " + NumericUpDown_Tosatura1Inf.Value.ToString("0.000") + " V " + My.Resources.Str_E + " " + _
                        NumericUpDown_Tosatura1Sup.Value.ToString("0.000") + " V "
                    Else
                        LabelLimitiUscita1.Text = My.Resources.Str_Uscita_limitata_tra + " " + NumericUpDown_Tosatura1Inf.Value.ToString("0.000") + " mA " + My.Resources.Str_E + " " + _
                        NumericUpDown_Tosatura1Sup.Value.ToString("0.000") + " mA "
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' routine che aggiorna i limiti dell'uscita 1 in base all'abilitazione o meno della tosatura
    ''' <remarks></remarks>
    ''' </summary>
    Private Sub Aggiorna_Limiti_Tosatura()
        ' In PWM mode both clip limits get 0..100 independently. In the analog modes the upper
        ' limit's lower bound is the current lower clip value, which keeps the upper limit at or
        ' above it; e.g. with the lower clip at 4 mA the upper gets 4..21.
        If (retStatoDigitalOut() = True) Then
            ImponiLimiti(NumericUpDown_Tosatura1Sup.Value, NumericUpDown_Tosatura1Sup.Minimum, NumericUpDown_Tosatura1Sup.Maximum, 0, 100)
            ImponiLimiti(NumericUpDown_Tosatura1Inf.Value, NumericUpDown_Tosatura1Inf.Minimum, NumericUpDown_Tosatura1Inf.Maximum, 0, 100)
        Else
            If (retStatoOutTensione() = True) Then
                ImponiLimiti(NumericUpDown_Tosatura1Sup.Value, NumericUpDown_Tosatura1Sup.Minimum, NumericUpDown_Tosatura1Sup.Maximum, NumericUpDown_Tosatura1Inf.Value, 10.5)
                ImponiLimiti(NumericUpDown_Tosatura1Inf.Value, NumericUpDown_Tosatura1Inf.Minimum, NumericUpDown_Tosatura1Inf.Maximum, 0, 10.5)
            Else
                ImponiLimiti(NumericUpDown_Tosatura1Sup.Value, NumericUpDown_Tosatura1Sup.Minimum, NumericUpDown_Tosatura1Sup.Maximum, NumericUpDown_Tosatura1Inf.Value, 21)
                ImponiLimiti(NumericUpDown_Tosatura1Inf.Value, NumericUpDown_Tosatura1Inf.Minimum, NumericUpDown_Tosatura1Inf.Maximum, 0, 21)
            End If
        End If
    End Sub

    ''' <summary>
    ''' routine cheaggiorna il filtro di media dell'uscita
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TrackBar_Filtraggio_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_Filtraggio.Scroll, TrackBar_Filtraggio.ValueChanged
        ' Bound to both Scroll and ValueChanged, so a value set from code also reaches the
        ' filter_level parameter and the label.
        Parametri(Par.filter_level).ValoreSet = TrackBar_Filtraggio.Value
        Label_Filtraggio.Text = Parametri(Par.filter_level).ValoreSet.ToString
    End Sub

    ''' <summary>
    ''' routine che modifica la frequenza di reiezione dell'ingresso
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBox_REIEZIONE_REALE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_REIEZIONE_REALE.SelectedIndexChanged
        ' The same index is stored as the rejection parameter and then passed to ImpostaReiezioni.
        Parametri(Par.rejection).ValoreSet = ComboBox_REIEZIONE_REALE.SelectedIndex
        ImpostaReiezioni(ComboBox_REIEZIONE_REALE.SelectedIndex)
    End Sub

End Class
