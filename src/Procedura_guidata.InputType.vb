Imports Microsoft.Win32
Imports System.Drawing.Printing





Imports System.Security.Cryptography
Imports System.Xml.Serialization


Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form


    'METODI
    Private Sub ImpostaTipoIngresso(ByVal type_inp As Integer)


        ' Maps the input type code to the unit, the visible measurement fields, the cold-junction
        ' group state and the scale range passed to ImponiLimiti. Codes 0 to 2 are current,
        ' voltage and percent, 3 to 10 thermocouples, 11 to 22 resistance thermometers and 23
        ' millivolt. A code outside 0 to 23 matches no branch, so the unit and labels keep what
        ' the previous call set, while the PID labels and the parameter update below still run.
        If (type_inp = TipoIngresso.CORRENTE) Then
            ' The unit string set here is shared state: the test tick appends it to the live
            ' reading and to the input scale text, and the captions at the end of this method copy
            ' it. Resource captions such as the one below come from My.Resources, which resolves
            ' them in the UI culture chosen in New.
            UnitaMisura_Ingresso = "mA"
            ' The tick fills field 1 with the process value and the input percentage, so this
            ' method changes only its caption, never its text.
            Label_MisuraScalata1.Text = My.Resources.CorrenteMisurata
            ' Labels 2 to 4 are cleared rather than left alone, so captions from a previously
            ' selected thermocouple or resistance type don't remain on screen.
            Label_MisuraScalata2.Text = ""
            Label_MisuraScalata3.Text = ""
            Label_MisuraScalata4.Text = ""
            ' Every branch makes field 1 visible, so only a code outside 0 to 23 can leave its
            ' visibility as it was.
            tbMisuraScalata1.Visible = True
            ' Hidden fields keep their last text. For linear types AggiornaCampiExtra_TestCfg
            ' writes nothing into fields 2 to 4, so a value from a previous sensor stays there,
            ' just out of view.
            tbMisuraScalata2.Visible = False
            tbMisuraScalata3.Visible = False
            tbMisuraScalata4.Visible = False
            ' For the linear inputs the cold-junction selection goes back to the first entry
            ' before the group is disabled, so a thermocouple choice doesn't stay selected. The
            ' resistance and millivolt branches disable the group without touching the selection.
            ComboBox_ColdJunction.SelectedIndex = 0
            ' Disabling the group box also disables any controls inside it, so the cold-junction
            ' choice can't be edited while a linear input is selected.
            DratefenGroupBox_TC_CJ.Enabled = False


            ' Start and end of scale are both given the same pair of limits, here 0 to 20.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, 0, 20)


            ' Control properties passed ByRef are copied into ImponiLimiti's parameters and
            ' written back when it returns, as Visual Basic does for properties, so the clamped
            ' value and limits end up on the control. Example: an end of 1372 under TC K
            ' (-200..1372) drops to 20 in the high step, and the low limit rises to 0, giving 20
            ' within 0..20.
            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, 0, 20)

        ElseIf (type_inp = TipoIngresso.TENSIONE) Then
            UnitaMisura_Ingresso = "V"
            Label_MisuraScalata1.Text = My.Resources.TensioneMisurata
            Label_MisuraScalata2.Text = ""
            Label_MisuraScalata3.Text = ""
            Label_MisuraScalata4.Text = ""
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = False
            tbMisuraScalata3.Visible = False
            tbMisuraScalata4.Visible = False
            ComboBox_ColdJunction.SelectedIndex = 0
            DratefenGroupBox_TC_CJ.Enabled = False
            ' Example coming from current with start 4: the high limit narrows from 20 to 10, the
            ' value 4 stays and the low limit stays 0, so the start remains 4 within 0..10.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, 0, 10)


            ' An end of 20 carried over from current is pulled down to 10 by the high step.
            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, 0, 10)
        ElseIf (type_inp = TipoIngresso.POTENZIOMETRO) Then
            UnitaMisura_Ingresso = "%"
            Label_MisuraScalata1.Text = My.Resources.Percentuale
            Label_MisuraScalata2.Text = ""
            Label_MisuraScalata3.Text = ""
            Label_MisuraScalata4.Text = ""
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = False
            tbMisuraScalata3.Visible = False
            tbMisuraScalata4.Visible = False
            ComboBox_ColdJunction.SelectedIndex = 0
            DratefenGroupBox_TC_CJ.Enabled = False
            ' Widening from current (0..20) to 0..100 only raises the high limit, so an end of 20
            ' stays 20 and a start of 4 stays 4.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, 0, 100)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, 0, 100)
        ElseIf (type_inp = TipoIngresso.TC_J) Then
            ' Thermocouple branches leave ComboBox_ColdJunction.SelectedIndex as it is, so the
            ' cold-junction choice carries over when switching between thermocouple types. All
            ' four fields are shown: temperature plus compensated, uncompensated and cold-junction
            ' voltage.
            UnitaMisura_Ingresso = "°C"
            ' The sensor suffix is joined with no separator, so any space before it must come from
            ' the resource text.
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(TC J)"
            Label_MisuraScalata2.Text = My.Resources.TensioneCompensata
            Label_MisuraScalata3.Text = My.Resources.TensioneNonCompensata
            Label_MisuraScalata4.Text = My.Resources.TensioneGiuntoFreddo
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = True
            ' Enabling the group lets the cold-junction choice, kept from the previous
            ' thermocouple, be edited again.
            DratefenGroupBox_TC_CJ.Enabled = True
            ' Example from current with start 4: the high limit widens to 1200 and the low limit
            ' to -210, so 4 is kept.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -210, 1200)


            ' An end of 20 from current is likewise kept, since both limits only widen.
            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -210, 1200)
        ElseIf (type_inp = TipoIngresso.TC_K) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(TC K)"
            Label_MisuraScalata2.Text = My.Resources.TensioneCompensata
            Label_MisuraScalata3.Text = My.Resources.TensioneNonCompensata
            Label_MisuraScalata4.Text = My.Resources.TensioneGiuntoFreddo
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = True
            DratefenGroupBox_TC_CJ.Enabled = True
            ' Example from TC J (-210..1200) with start -210: the high side widens to 1372, then
            ' the low side rises to -200 and pulls the start up to -200.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 1372)


            ' An end of 1200 from TC J is kept, since the high limit only widens to 1372.
            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 1372)
        ElseIf (type_inp = TipoIngresso.TC_R) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(TC R)"
            Label_MisuraScalata2.Text = My.Resources.TensioneCompensata
            Label_MisuraScalata3.Text = My.Resources.TensioneNonCompensata
            Label_MisuraScalata4.Text = My.Resources.TensioneGiuntoFreddo
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = True
            DratefenGroupBox_TC_CJ.Enabled = True
            ' Example from TC K with start -200: -50 is above both the old low limit and the
            ' start, so the start becomes -50 within -50..1768.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -50, 1768)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -50, 1768)
        ElseIf (type_inp = TipoIngresso.TC_S) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(TC S)"
            Label_MisuraScalata2.Text = My.Resources.TensioneCompensata
            Label_MisuraScalata3.Text = My.Resources.TensioneNonCompensata
            Label_MisuraScalata4.Text = My.Resources.TensioneGiuntoFreddo
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = True
            DratefenGroupBox_TC_CJ.Enabled = True
            ' S is given the same -50 to 1768 range as R; only the label suffix differs.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -50, 1768)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -50, 1768)
        ElseIf (type_inp = TipoIngresso.TC_T) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(TC T)"
            Label_MisuraScalata2.Text = My.Resources.TensioneCompensata
            Label_MisuraScalata3.Text = My.Resources.TensioneNonCompensata
            Label_MisuraScalata4.Text = My.Resources.TensioneGiuntoFreddo
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = True
            DratefenGroupBox_TC_CJ.Enabled = True
            ' A start of 500 from a wider thermocouple range drops to 400 here, because the high
            ' step clamps the value before the low limit is applied.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 400)


            ' An end of 1372 from TC K becomes 400 the same way, with the low limit at -200.
            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 400)
        ElseIf (type_inp = TipoIngresso.TC_B) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(TC B)"
            Label_MisuraScalata2.Text = My.Resources.TensioneCompensata
            Label_MisuraScalata3.Text = My.Resources.TensioneNonCompensata
            Label_MisuraScalata4.Text = My.Resources.TensioneGiuntoFreddo
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = True
            DratefenGroupBox_TC_CJ.Enabled = True
            ' B is the only thermocouple whose range starts at 0 instead of below zero.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, 0, 1820)


            ' Example from TC J with start -210: the low step raises both the limit and the start
            ' to 0.
            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, 0, 1820)
        ElseIf (type_inp = TipoIngresso.TC_E) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(TC E)"
            Label_MisuraScalata2.Text = My.Resources.TensioneCompensata
            Label_MisuraScalata3.Text = My.Resources.TensioneNonCompensata
            Label_MisuraScalata4.Text = My.Resources.TensioneGiuntoFreddo
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = True
            DratefenGroupBox_TC_CJ.Enabled = True
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 1000)


            ' Example from TC B (0..1820): an end of 1820 drops to 1000, and the low limit widens
            ' from 0 to -200.
            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 1000)
        ElseIf (type_inp = TipoIngresso.TC_N) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(TC N)"
            Label_MisuraScalata2.Text = My.Resources.TensioneCompensata
            Label_MisuraScalata3.Text = My.Resources.TensioneNonCompensata
            Label_MisuraScalata4.Text = My.Resources.TensioneGiuntoFreddo
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = True
            DratefenGroupBox_TC_CJ.Enabled = True
            ' Example from TC E (-200..1000): the high limit rises to 1300 and the low limit stays
            ' -200, so both values are kept.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 1300)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 1300)
        ElseIf (type_inp = TipoIngresso.PT100_2) Then
            ' Each resistance sensor has three consecutive codes that differ only in how many
            ' resistance fields are shown. Here 11 shows the resistance alone, 12 adds
            ' ResistenzaFilo1 and 13 adds ResistenzaFilo2 as well. The same pattern repeats for NI
            ' 100 (14 to 16), PT 500 (17 to 19) and PT 1000 (20 to 22).
            UnitaMisura_Ingresso = "°C"
            ' Every resistance branch shows field 2 for the measured resistance, which
            ' AggiornaCampiExtra_TestCfg fills from the rx_rtd reading.
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(PT 100)"
            Label_MisuraScalata2.Text = My.Resources.Resistenza
            Label_MisuraScalata3.Text = ""
            Label_MisuraScalata4.Text = ""
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = False
            tbMisuraScalata4.Visible = False
            DratefenGroupBox_TC_CJ.Enabled = False
            ' Every PT sensor here uses -200 to 650, while NI 100 uses the narrower -60 to 250.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 650)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 650)
        ElseIf (type_inp = TipoIngresso.PT100_3) Then
            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(PT 100)"
            Label_MisuraScalata2.Text = My.Resources.Resistenza
            ' Field 3 shows the first wire's resistance, which AggiornaCampiExtra_TestCfg reads
            ' for the three-wire and four-wire codes.
            Label_MisuraScalata3.Text = My.Resources.ResistenzaFilo1
            Label_MisuraScalata4.Text = ""


            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = False
            DratefenGroupBox_TC_CJ.Enabled = False
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 650)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 650)
        ElseIf (type_inp = TipoIngresso.PT100_4) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(PT 100)"
            Label_MisuraScalata2.Text = My.Resources.Resistenza
            Label_MisuraScalata3.Text = My.Resources.ResistenzaFilo1
            ' Only the four-wire codes show field 4, filled from the rx_filo2 reading.
            Label_MisuraScalata4.Text = My.Resources.ResistenzaFilo2
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = True
            DratefenGroupBox_TC_CJ.Enabled = False
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 650)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 650)
        ElseIf (type_inp = TipoIngresso.NI100_2) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(NI 100)"
            Label_MisuraScalata2.Text = My.Resources.Resistenza
            Label_MisuraScalata3.Text = ""
            Label_MisuraScalata4.Text = ""
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = False
            tbMisuraScalata4.Visible = False
            DratefenGroupBox_TC_CJ.Enabled = False
            ' A start of -200 from PT 100 is raised to -60 by the low step, within -60..250.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -60, 250)


            ' Example from PT 100 with end 650: the high step drops the end to 250, then the low
            ' step raises the limit from -200 to -60.
            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -60, 250)
        ElseIf (type_inp = TipoIngresso.NI100_3) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(NI 100)"
            Label_MisuraScalata2.Text = My.Resources.Resistenza
            Label_MisuraScalata3.Text = My.Resources.ResistenzaFilo1
            Label_MisuraScalata4.Text = ""
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = False
            DratefenGroupBox_TC_CJ.Enabled = False
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -60, 250)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -60, 250)
        ElseIf (type_inp = TipoIngresso.NI100_4) Then


            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(NI 100)"
            Label_MisuraScalata2.Text = My.Resources.Resistenza
            Label_MisuraScalata3.Text = My.Resources.ResistenzaFilo1
            Label_MisuraScalata4.Text = My.Resources.ResistenzaFilo2
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = True
            DratefenGroupBox_TC_CJ.Enabled = False
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -60, 250)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -60, 250)
        ElseIf (type_inp = TipoIngresso.PT500_2) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(PT 500)"
            Label_MisuraScalata2.Text = My.Resources.Resistenza
            Label_MisuraScalata3.Text = ""
            Label_MisuraScalata4.Text = ""
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = False
            tbMisuraScalata4.Visible = False
            DratefenGroupBox_TC_CJ.Enabled = False
            ' PT 100, PT 500 and PT 1000 share the same range, so switching among them leaves
            ' limits and values unchanged: 650 >= 650 and -200 <= -200 take the plain assignment
            ' paths.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 650)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 650)
        ElseIf (type_inp = TipoIngresso.PT500_3) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(PT 500)"
            Label_MisuraScalata2.Text = My.Resources.Resistenza
            Label_MisuraScalata3.Text = My.Resources.ResistenzaFilo1
            Label_MisuraScalata4.Text = ""
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = False
            DratefenGroupBox_TC_CJ.Enabled = False
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 650)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 650)
        ElseIf (type_inp = TipoIngresso.PT500_4) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(PT 500)"
            Label_MisuraScalata2.Text = My.Resources.Resistenza
            Label_MisuraScalata3.Text = My.Resources.ResistenzaFilo1
            Label_MisuraScalata4.Text = My.Resources.ResistenzaFilo2
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = True
            DratefenGroupBox_TC_CJ.Enabled = False
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 650)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 650)
        ElseIf (type_inp = TipoIngresso.PT1000_2) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(PT 1000)"
            Label_MisuraScalata2.Text = My.Resources.Resistenza
            Label_MisuraScalata3.Text = ""
            Label_MisuraScalata4.Text = ""
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = False
            tbMisuraScalata4.Visible = False
            DratefenGroupBox_TC_CJ.Enabled = False
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 650)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 650)
        ElseIf (type_inp = TipoIngresso.PT1000_3) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(PT 1000)"
            Label_MisuraScalata2.Text = My.Resources.Resistenza
            Label_MisuraScalata3.Text = My.Resources.ResistenzaFilo1
            Label_MisuraScalata4.Text = ""
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = False
            DratefenGroupBox_TC_CJ.Enabled = False
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 650)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 650)
        ElseIf (type_inp = TipoIngresso.PT1000_4) Then

            UnitaMisura_Ingresso = "°C"
            Label_MisuraScalata1.Text = My.Resources.Temperatura + "(PT 1000)"
            Label_MisuraScalata2.Text = My.Resources.Resistenza
            Label_MisuraScalata3.Text = My.Resources.ResistenzaFilo1
            Label_MisuraScalata4.Text = My.Resources.ResistenzaFilo2
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = True
            tbMisuraScalata3.Visible = True
            tbMisuraScalata4.Visible = True
            DratefenGroupBox_TC_CJ.Enabled = False
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -200, 650)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -200, 650)
        ElseIf (type_inp = TipoIngresso.MILLIVOLTMETRO) Then

            ' The millivolt range is the only linear one that starts below zero, -10 to 80.
            UnitaMisura_Ingresso = "mV"
            ' The caption is joined with & here rather than +; for two strings both give the same
            ' concatenation.
            Label_MisuraScalata1.Text = My.Resources.Tensione & "(mV)"
            Label_MisuraScalata2.Text = ""
            Label_MisuraScalata3.Text = ""
            Label_MisuraScalata4.Text = ""
            tbMisuraScalata1.Visible = True
            tbMisuraScalata2.Visible = False
            tbMisuraScalata3.Visible = False
            tbMisuraScalata4.Visible = False
            DratefenGroupBox_TC_CJ.Enabled = False
            ' Example from TC B (0..1820) with start 0: the high limit drops to 80 and the low
            ' limit widens to -10, so the start stays 0.
            Call ImponiLimiti(nudInizioScala1.Value, nudInizioScala1.Minimum, nudInizioScala1.Maximum, -10, 80)


            Call ImponiLimiti(nudFineScala1.Value, nudFineScala1.Minimum, nudFineScala1.Maximum, -10, 80)


        End If



        ' In PID mode the converted-range labels and their captions are hidden and the PID
        ' variants shown instead. The PID labels' text is not set in this method.
        If (retStatoPID() = True) Then

            ' The label visibility set here reflects retStatoPID only at the moment of this call.
            LabelInizioScalaIngresso.Visible = False
            LabelFineScalaIngresso.Visible = False
            LabelInizioScalaIngressoPID.Visible = True
            LabelFineScalaIngressoPID.Visible = True
            LabelDiIngressoVengonoConvertitiIn_1.Visible = False
            LabelDiIngressoVengonoConvertitiIn_2.Visible = False

        Else

            LabelInizioScalaIngressoPID.Visible = False
            LabelFineScalaIngressoPID.Visible = False
            ' Outside PID mode, the converted-range labels and both caption labels are shown
            ' together.
            LabelInizioScalaIngresso.Visible = True
            LabelFineScalaIngresso.Visible = True
            LabelDiIngressoVengonoConvertitiIn_1.Visible = True
            LabelDiIngressoVengonoConvertitiIn_2.Visible = True

            ' Read after the ImponiLimiti calls, so the text shows whatever the controls hold once
            ' those calls return. For example, a start value of 4 with type 0 gives "4 mA".
            LabelInizioScalaIngresso.Text = nudInizioScala1.Value.ToString & " " & UnitaMisura_Ingresso
            ' Only the end label gets a trailing line break.
            LabelFineScalaIngresso.Text = nudFineScala1.Value.ToString & " " & UnitaMisura_Ingresso & vbNewLine

        End If

        ' Set in both modes, so these unit captions follow the type even while the PID labels are
        ' shown.
        Label_InizioScalaIngresso.Text = UnitaMisura_Ingresso
        ' Example: any resistance or thermocouple code sets both captions to °C.
        Label_FineScalaIngresso.Text = UnitaMisura_Ingresso

        ' Parametri(Par.input_start_scale) and (Par.input_stop_scale) are reloaded from the scale controls only when the type actually
        ' changes. Calling again with the same code keeps whatever set values they already hold.
        ' CSng narrows the Decimal control value to Single.
        If (type_inp <> Last_type_inp) Then
            ' Last_type_inp starts at 100, which matches no branch, so the first call always
            ' copies the scale controls into the set values. Example: switching from type 0 with
            ' start 4 and end 20 to type 11 keeps both values, since -200..650 is wider, so the
            ' set values become 4 and 20.
            Parametri(Par.input_start_scale).ValoreSet = CSng(nudInizioScala1.Value)
            ' The end value is read after its own ImponiLimiti call, so the set value already lies
            ' within the new type's range.
            Parametri(Par.input_stop_scale).ValoreSet = CSng(nudFineScala1.Value)
        End If
        ' This must stay after the comparison. Updating it first would make the check above always
        ' false, and the parameters would never be reloaded.
        Last_type_inp = type_inp
    End Sub


End Class
