Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.ComboBoxTipoUscita1.Items.AddRange(New Object() {resources.GetString("ComboBoxTipoUscita1.Items"), resources.GetString("ComboBoxTipoUscita1.Items1"), resources.GetString("ComboBoxTipoUscita1.Items2")})
        Me.ComboBoxTipoUscita1.Name = "ComboBoxTipoUscita1"
        '
        'TabPage26
        '
        Me.TabPage26.BackColor = System.Drawing.Color.Transparent
        Me.TabPage26.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage26.Controls.Add(Me.pBar1)
        Me.TabPage26.Controls.Add(Me.DratefenGroupBox1)
        Me.TabPage26.Controls.Add(Me.Btn_InviaCfg)
        Me.TabPage26.Controls.Add(Me.Label46)
        Me.TabPage26.Controls.Add(Me.Label162)
        Me.TabPage26.Controls.Add(Me.Label94)
        Me.TabPage26.Controls.Add(Me.ButtonTornaMenuCfg)
        Me.TabPage26.Controls.Add(Me.Label44)
        Me.TabPage26.Controls.Add(Me.Label42)
        Me.TabPage26.Controls.Add(Me.btnSaveCfgFile)
        Me.TabPage26.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage26, "TabPage26")
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'pBar1
        '
        Me.pBar1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar1, "pBar1")
        Me.pBar1.Name = "pBar1"
        Me.pBar1.Value = 35
        '
        'DratefenGroupBox1
        '
        Me.DratefenGroupBox1.Controls.Add(Me.DratefenDipswitchCom)
        Me.DratefenGroupBox1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox1, "DratefenGroupBox1")
        Me.DratefenGroupBox1.Name = "DratefenGroupBox1"
        Me.DratefenGroupBox1.TabStop = False
        '
        'DratefenDipswitchCom
        '
        Me.DratefenDipswitchCom.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.DratefenDipswitchCom, "DratefenDipswitchCom")
        Me.DratefenDipswitchCom.Name = "DratefenDipswitchCom"
        Me.DratefenDipswitchCom.NumSwitch = 8
        Me.DratefenDipswitchCom.Value = 0
        '
        'Btn_InviaCfg
        '
        Me.Btn_InviaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.Btn_InviaCfg, "Btn_InviaCfg")
        Me.Btn_InviaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_InviaCfg.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.Btn_InviaCfg.Name = "Btn_InviaCfg"
        Me.Btn_InviaCfg.UseVisualStyleBackColor = False
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Name = "Label46"
        '
        'Label162
        '
        resources.ApplyResources(Me.Label162, "Label162")
        Me.Label162.ForeColor = System.Drawing.Color.White
        Me.Label162.Name = "Label162"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Name = "Label94"
        '
        'ButtonTornaMenuCfg
        '
        Me.ButtonTornaMenuCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonTornaMenuCfg.BackgroundImage = My.Resources.Resources.torna_menu
        resources.ApplyResources(Me.ButtonTornaMenuCfg, "ButtonTornaMenuCfg")
        Me.ButtonTornaMenuCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTornaMenuCfg.Name = "ButtonTornaMenuCfg"
        Me.ButtonTornaMenuCfg.UseVisualStyleBackColor = False
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Name = "Label44"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Name = "Label42"
        '
        'btnSaveCfgFile
        '
        Me.btnSaveCfgFile.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSaveCfgFile, "btnSaveCfgFile")
        Me.btnSaveCfgFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveCfgFile.Image = My.Resources.Resources.salva_su_file_trasp
        Me.btnSaveCfgFile.Name = "btnSaveCfgFile"
        Me.btnSaveCfgFile.UseVisualStyleBackColor = False
        '
        'TabPage27
        '
        Me.TabPage27.BackColor = System.Drawing.Color.Transparent
        Me.TabPage27.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage27.Controls.Add(Me.Label125)
        Me.TabPage27.Controls.Add(Me.Label36)
        Me.TabPage27.Controls.Add(Me.Label10)
        Me.TabPage27.Controls.Add(Me.Label6)
        Me.TabPage27.Controls.Add(Me.btnTestCfg)
        Me.TabPage27.Controls.Add(Me.btnModCfg)
        Me.TabPage27.Controls.Add(Me.btnNuovaCfg)
        Me.TabPage27.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage27, "TabPage27")
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.ForeColor = System.Drawing.Color.White
        Me.Label125.Name = "Label125"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Name = "Label36"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Name = "Label10"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Name = "Label6"
        '
        'btnTestCfg
        '
        Me.btnTestCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnTestCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestCfg.Image = My.Resources.Resources.prova_conf_trasp
        resources.ApplyResources(Me.btnTestCfg, "btnTestCfg")
        Me.btnTestCfg.Name = "btnTestCfg"
        Me.btnTestCfg.UseVisualStyleBackColor = False
        '
        'btnModCfg
        '
        Me.btnModCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnModCfg, "btnModCfg")
        Me.btnModCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModCfg.Image = My.Resources.Resources.apri_conf_trasp_z
        Me.btnModCfg.Name = "btnModCfg"
        Me.btnModCfg.UseVisualStyleBackColor = False
        '
        'btnNuovaCfg
        '
        Me.btnNuovaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnNuovaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovaCfg.Image = My.Resources.Resources.new_conf_trasp
        resources.ApplyResources(Me.btnNuovaCfg, "btnNuovaCfg")
        Me.btnNuovaCfg.Name = "btnNuovaCfg"
        Me.btnNuovaCfg.UseVisualStyleBackColor = False
        '
        'TabPage28
        '
        Me.TabPage28.BackColor = System.Drawing.Color.Transparent
        Me.TabPage28.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage28.Controls.Add(Me.Label100)
        Me.TabPage28.Controls.Add(Me.Label35)
        Me.TabPage28.Controls.Add(Me.Label34)
        Me.TabPage28.Controls.Add(Me.pBar2)
        Me.TabPage28.Controls.Add(Me.btnLoadStrum)
        Me.TabPage28.Controls.Add(Me.btnLoadFile)
        Me.TabPage28.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage28, "TabPage28")
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.Color.White
        Me.Label100.Name = "Label100"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Name = "Label35"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Name = "Label34"
        '
        'pBar2
        '
        Me.pBar2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar2, "pBar2")
        Me.pBar2.Name = "pBar2"
        Me.pBar2.Value = 35
        '
        'btnLoadStrum
        '
        Me.btnLoadStrum.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadStrum.Image = My.Resources.Resources.apri_da_z_trasp
        resources.ApplyResources(Me.btnLoadStrum, "btnLoadStrum")
        Me.btnLoadStrum.Name = "btnLoadStrum"
        Me.btnLoadStrum.UseVisualStyleBackColor = False
        '
        'btnLoadFile
        '
        Me.btnLoadFile.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadFile.Image = My.Resources.Resources.apri_da_file_trasp
        resources.ApplyResources(Me.btnLoadFile, "btnLoadFile")
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.UseVisualStyleBackColor = False
        '
        'TabPage29
        '
        Me.TabPage29.BackColor = System.Drawing.Color.Transparent
        Me.TabPage29.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage29.Controls.Add(Me.Label61)
        Me.TabPage29.Controls.Add(Me.btnSendMultipleStrum)
        Me.TabPage29.Controls.Add(Me.Label101)
        Me.TabPage29.Controls.Add(Me.Label37)
        Me.TabPage29.Controls.Add(Me.Label5)
        Me.TabPage29.Controls.Add(Me.pBar3)
        Me.TabPage29.Controls.Add(Me.btnSendStrum)
        Me.TabPage29.Controls.Add(Me.btnChangeCfg)
        Me.TabPage29.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage29, "TabPage29")
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Name = "Label61"
        '
        'btnSendMultipleStrum
        '
        Me.btnSendMultipleStrum.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSendMultipleStrum, "btnSendMultipleStrum")
        Me.btnSendMultipleStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendMultipleStrum.Image = My.Resources.Resources.invia_a_z_multipli_trasp
        Me.btnSendMultipleStrum.Name = "btnSendMultipleStrum"
        Me.btnSendMultipleStrum.UseVisualStyleBackColor = False
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Name = "Label101"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Name = "Label37"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        '
        'pBar3
        '
        Me.pBar3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar3, "pBar3")
        Me.pBar3.Name = "pBar3"
        Me.pBar3.Value = 35
        '
        'btnSendStrum
        '
        Me.btnSendStrum.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSendStrum, "btnSendStrum")
        Me.btnSendStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendStrum.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.btnSendStrum.Name = "btnSendStrum"
        Me.btnSendStrum.UseVisualStyleBackColor = False
        '
        'btnChangeCfg
        '
        Me.btnChangeCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnChangeCfg, "btnChangeCfg")
        Me.btnChangeCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeCfg.Image = My.Resources.Resources.modifica_trasp
        Me.btnChangeCfg.Name = "btnChangeCfg"
        Me.btnChangeCfg.UseVisualStyleBackColor = False
        '
        'TabPage33
        '
        Me.TabPage33.BackColor = System.Drawing.Color.Transparent
        Me.TabPage33.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage33.Controls.Add(Me.Label270)
        Me.TabPage33.Controls.Add(Me.ButtonGrafico)
        Me.TabPage33.Controls.Add(Me.DratefenGroupBox13)
        Me.TabPage33.Controls.Add(Me.Label11)
        Me.TabPage33.Controls.Add(Me.PictureBoxErroreSensore)
        Me.TabPage33.Controls.Add(Me.ComboBox_ModalitaPIDDigitale)
        Me.TabPage33.Controls.Add(Me.ComboBox_ModalitaPIDAnalogico)
        Me.TabPage33.Controls.Add(Me.LabelPWMOut)
        Me.TabPage33.Controls.Add(Me.TextBox_LimitiUscita)
        Me.TabPage33.Controls.Add(Me.Label40)
        Me.TabPage33.Controls.Add(Me.Button_TestCfgInviaParametri)
        Me.TabPage33.Controls.Add(Me.Label48)
        Me.TabPage33.Controls.Add(Me.Label3)
        Me.TabPage33.Controls.Add(Me.tbMisuraScalata4)
        Me.TabPage33.Controls.Add(Me.Label_MisuraScalata4)
        Me.TabPage33.Controls.Add(Me.tbMisuraScalata3)
        Me.TabPage33.Controls.Add(Me.Label_MisuraScalata3)
        Me.TabPage33.Controls.Add(Me.tbMisuraScalata2)
        Me.TabPage33.Controls.Add(Me.Label_MisuraScalata2)
        Me.TabPage33.Controls.Add(Me.Label145)
        Me.TabPage33.Controls.Add(Me.TextBoxInizioFondoScalaUscita1)
        Me.TabPage33.Controls.Add(Me.Label93)
        Me.TabPage33.Controls.Add(Me.DratefenGroupBoxManuale)
        Me.TabPage33.Controls.Add(Me.tbValoreUscita1)
        Me.TabPage33.Controls.Add(Me.TextBoxInizioFondoScalaIngresso)
        Me.TabPage33.Controls.Add(Me.PictureBoxErroreNTC)
        Me.TabPage33.Controls.Add(Me.Label155)
        Me.TabPage33.Controls.Add(Me.Label86)
        Me.TabPage33.Controls.Add(Me.Label_MisuraScalata1)
        Me.TabPage33.Controls.Add(Me.PictureBoxErroreEeeprom)
        Me.TabPage33.Controls.Add(Me.DratefenGroupBox_PID)
        Me.TabPage33.Controls.Add(Me.Label62)
        Me.TabPage33.Controls.Add(Me.Label16)
        Me.TabPage33.Controls.Add(Me.PictureBoxErroreBurn)
        Me.TabPage33.Controls.Add(Me.tbMisuraScalata1)
        Me.TabPage33.Controls.Add(Me.picLedErroreOverflow)
        Me.TabPage33.Controls.Add(Me.Label113)
        Me.TabPage33.Controls.Add(Me.pBarReading)
        Me.TabPage33.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage33, "TabPage33")
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'Label270
        '
        resources.ApplyResources(Me.Label270, "Label270")
        Me.Label270.ForeColor = System.Drawing.Color.White
        Me.Label270.Name = "Label270"
        '
        'ButtonGrafico
        '
        Me.ButtonGrafico.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonGrafico, "ButtonGrafico")
        Me.ButtonGrafico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGrafico.Image = My.Resources.Resources.grafico21
        Me.ButtonGrafico.Name = "ButtonGrafico"
        Me.ButtonGrafico.UseVisualStyleBackColor = False
        '
        'DratefenGroupBox13
        '
        Me.DratefenGroupBox13.Controls.Add(Me.CheckBoxAbilitazioneSlowrateTestCfg)
        Me.DratefenGroupBox13.Controls.Add(Me.Label256)
        Me.DratefenGroupBox13.Controls.Add(Me.NumericUpDownSlowrateTestCfg)
        Me.DratefenGroupBox13.Controls.Add(Me.Label259)
        Me.DratefenGroupBox13.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox13, "DratefenGroupBox13")
        Me.DratefenGroupBox13.Name = "DratefenGroupBox13"
        Me.DratefenGroupBox13.TabStop = False
        '
        'CheckBoxAbilitazioneSlowrateTestCfg
        '
        resources.ApplyResources(Me.CheckBoxAbilitazioneSlowrateTestCfg, "CheckBoxAbilitazioneSlowrateTestCfg")
        Me.CheckBoxAbilitazioneSlowrateTestCfg.Checked = True
        Me.CheckBoxAbilitazioneSlowrateTestCfg.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAbilitazioneSlowrateTestCfg.Name = "CheckBoxAbilitazioneSlowrateTestCfg"
        Me.CheckBoxAbilitazioneSlowrateTestCfg.UseVisualStyleBackColor = True
        '
        'Label256
        '
        resources.ApplyResources(Me.Label256, "Label256")
        Me.Label256.ForeColor = System.Drawing.Color.White
        Me.Label256.Name = "Label256"
        '
        'NumericUpDownSlowrateTestCfg
        '
        Me.NumericUpDownSlowrateTestCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownSlowrateTestCfg, "NumericUpDownSlowrateTestCfg")
        Me.NumericUpDownSlowrateTestCfg.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownSlowrateTestCfg.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSlowrateTestCfg.Name = "NumericUpDownSlowrateTestCfg"
        Me.NumericUpDownSlowrateTestCfg.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label259
        '
        resources.ApplyResources(Me.Label259, "Label259")
        Me.Label259.ForeColor = System.Drawing.Color.White
        Me.Label259.Name = "Label259"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Name = "Label11"
        '
        'PictureBoxErroreSensore
        '
        Me.PictureBoxErroreSensore.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.PictureBoxErroreSensore, "PictureBoxErroreSensore")
        Me.PictureBoxErroreSensore.Name = "PictureBoxErroreSensore"
        Me.PictureBoxErroreSensore.TabStop = False
        '
        'ComboBox_ModalitaPIDDigitale
        '
        Me.ComboBox_ModalitaPIDDigitale.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_ModalitaPIDDigitale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox_ModalitaPIDDigitale, "ComboBox_ModalitaPIDDigitale")
        Me.ComboBox_ModalitaPIDDigitale.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_ModalitaPIDDigitale.FormattingEnabled = True
        Me.ComboBox_ModalitaPIDDigitale.Items.AddRange(New Object() {resources.GetString("ComboBox_ModalitaPIDDigitale.Items"), resources.GetString("ComboBox_ModalitaPIDDigitale.Items1"), resources.GetString("ComboBox_ModalitaPIDDigitale.Items2")})
        Me.ComboBox_ModalitaPIDDigitale.Name = "ComboBox_ModalitaPIDDigitale"
        '
        'ComboBox_ModalitaPIDAnalogico
        '
        Me.ComboBox_ModalitaPIDAnalogico.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_ModalitaPIDAnalogico.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox_ModalitaPIDAnalogico, "ComboBox_ModalitaPIDAnalogico")
        Me.ComboBox_ModalitaPIDAnalogico.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_ModalitaPIDAnalogico.FormattingEnabled = True
        Me.ComboBox_ModalitaPIDAnalogico.Items.AddRange(New Object() {resources.GetString("ComboBox_ModalitaPIDAnalogico.Items"), resources.GetString("ComboBox_ModalitaPIDAnalogico.Items1"), resources.GetString("ComboBox_ModalitaPIDAnalogico.Items2")})
        Me.ComboBox_ModalitaPIDAnalogico.Name = "ComboBox_ModalitaPIDAnalogico"
        '
        'LabelPWMOut
        '
        resources.ApplyResources(Me.LabelPWMOut, "LabelPWMOut")
        Me.LabelPWMOut.ForeColor = System.Drawing.Color.White
        Me.LabelPWMOut.Name = "LabelPWMOut"
        '
        'TextBox_LimitiUscita
        '
        resources.ApplyResources(Me.TextBox_LimitiUscita, "TextBox_LimitiUscita")
        Me.TextBox_LimitiUscita.Name = "TextBox_LimitiUscita"
        Me.TextBox_LimitiUscita.ReadOnly = True
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Name = "Label40"
        '
        'Button_TestCfgInviaParametri
        '
        Me.Button_TestCfgInviaParametri.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.Button_TestCfgInviaParametri, "Button_TestCfgInviaParametri")
        Me.Button_TestCfgInviaParametri.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_TestCfgInviaParametri.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.Button_TestCfgInviaParametri.Name = "Button_TestCfgInviaParametri"
        Me.Button_TestCfgInviaParametri.UseVisualStyleBackColor = False
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Name = "Label48"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        '
        'tbMisuraScalata4
        '
        resources.ApplyResources(Me.tbMisuraScalata4, "tbMisuraScalata4")
        Me.tbMisuraScalata4.Name = "tbMisuraScalata4"
        Me.tbMisuraScalata4.ReadOnly = True
        '
        'Label_MisuraScalata4
        '
        resources.ApplyResources(Me.Label_MisuraScalata4, "Label_MisuraScalata4")
        Me.Label_MisuraScalata4.ForeColor = System.Drawing.Color.White
        Me.Label_MisuraScalata4.Name = "Label_MisuraScalata4"
        '
        'tbMisuraScalata3
        '
        resources.ApplyResources(Me.tbMisuraScalata3, "tbMisuraScalata3")
        Me.tbMisuraScalata3.Name = "tbMisuraScalata3"
        Me.tbMisuraScalata3.ReadOnly = True
        '
        'Label_MisuraScalata3
        '
        resources.ApplyResources(Me.Label_MisuraScalata3, "Label_MisuraScalata3")
        Me.Label_MisuraScalata3.ForeColor = System.Drawing.Color.White
        Me.Label_MisuraScalata3.Name = "Label_MisuraScalata3"
        '
        'tbMisuraScalata2
        '
        resources.ApplyResources(Me.tbMisuraScalata2, "tbMisuraScalata2")
        Me.tbMisuraScalata2.Name = "tbMisuraScalata2"
        Me.tbMisuraScalata2.ReadOnly = True
        '
        'Label_MisuraScalata2
        '
        resources.ApplyResources(Me.Label_MisuraScalata2, "Label_MisuraScalata2")
        Me.Label_MisuraScalata2.ForeColor = System.Drawing.Color.White
        Me.Label_MisuraScalata2.Name = "Label_MisuraScalata2"
        '
        'Label145
        '
        resources.ApplyResources(Me.Label145, "Label145")
        Me.Label145.ForeColor = System.Drawing.Color.White
        Me.Label145.Name = "Label145"
        '
        'TextBoxInizioFondoScalaUscita1
        '
        resources.ApplyResources(Me.TextBoxInizioFondoScalaUscita1, "TextBoxInizioFondoScalaUscita1")
        Me.TextBoxInizioFondoScalaUscita1.Name = "TextBoxInizioFondoScalaUscita1"
        Me.TextBoxInizioFondoScalaUscita1.ReadOnly = True
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.ForeColor = System.Drawing.Color.White
        Me.Label93.Name = "Label93"
        '
        'DratefenGroupBoxManuale
        '
        Me.DratefenGroupBoxManuale.Controls.Add(Me.Label146)
        Me.DratefenGroupBoxManuale.Controls.Add(Me.NumericUpDown_Manuale)
        Me.DratefenGroupBoxManuale.Controls.Add(Me.Label148)
        Me.DratefenGroupBoxManuale.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxManuale, "DratefenGroupBoxManuale")
        Me.DratefenGroupBoxManuale.Name = "DratefenGroupBoxManuale"
        Me.DratefenGroupBoxManuale.TabStop = False
        '
        'Label146
        '
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.ForeColor = System.Drawing.Color.White
        Me.Label146.Name = "Label146"
        '
        'NumericUpDown_Manuale
        '
        Me.NumericUpDown_Manuale.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_Manuale.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDown_Manuale, "NumericUpDown_Manuale")
        Me.NumericUpDown_Manuale.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_Manuale.Name = "NumericUpDown_Manuale"
        Me.NumericUpDown_Manuale.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label148
        '
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.ForeColor = System.Drawing.Color.White
        Me.Label148.Name = "Label148"
        '
        'tbValoreUscita1
        '
        resources.ApplyResources(Me.tbValoreUscita1, "tbValoreUscita1")
        Me.tbValoreUscita1.Name = "tbValoreUscita1"
        Me.tbValoreUscita1.ReadOnly = True
        '
        'TextBoxInizioFondoScalaIngresso
        '
        resources.ApplyResources(Me.TextBoxInizioFondoScalaIngresso, "TextBoxInizioFondoScalaIngresso")
        Me.TextBoxInizioFondoScalaIngresso.Name = "TextBoxInizioFondoScalaIngresso"
        Me.TextBoxInizioFondoScalaIngresso.ReadOnly = True
        '
        'PictureBoxErroreNTC
        '
        Me.PictureBoxErroreNTC.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.PictureBoxErroreNTC, "PictureBoxErroreNTC")
        Me.PictureBoxErroreNTC.Name = "PictureBoxErroreNTC"
        Me.PictureBoxErroreNTC.TabStop = False
        '
        'Label155
        '
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.ForeColor = System.Drawing.Color.White
        Me.Label155.Name = "Label155"
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Name = "Label86"
        '
        'Label_MisuraScalata1
        '
        resources.ApplyResources(Me.Label_MisuraScalata1, "Label_MisuraScalata1")
        Me.Label_MisuraScalata1.ForeColor = System.Drawing.Color.White
        Me.Label_MisuraScalata1.Name = "Label_MisuraScalata1"
        '
        'PictureBoxErroreEeeprom
        '
        Me.PictureBoxErroreEeeprom.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.PictureBoxErroreEeeprom, "PictureBoxErroreEeeprom")
        Me.PictureBoxErroreEeeprom.Name = "PictureBoxErroreEeeprom"
        Me.PictureBoxErroreEeeprom.TabStop = False
        '
        'DratefenGroupBox_PID
        '
        Me.DratefenGroupBox_PID.Controls.Add(Me.ComboBox_TestCFG_AzionePID)
        Me.DratefenGroupBox_PID.Controls.Add(Me.Label158)
        Me.DratefenGroupBox_PID.Controls.Add(Me.NumericUpDown_Setpoint)
        Me.DratefenGroupBox_PID.Controls.Add(Me.Label159)
        Me.DratefenGroupBox_PID.Controls.Add(Me.Label160)
        Me.DratefenGroupBox_PID.Controls.Add(Me.Label161)
        Me.DratefenGroupBox_PID.Controls.Add(Me.Label163)
        Me.DratefenGroupBox_PID.Controls.Add(Me.NumericUpDown_Derivata)
        Me.DratefenGroupBox_PID.Controls.Add(Me.Label168)
        Me.DratefenGroupBox_PID.Controls.Add(Me.NumericUpDown_Proporzionale)
        Me.DratefenGroupBox_PID.Controls.Add(Me.Label170)
        Me.DratefenGroupBox_PID.Controls.Add(Me.NumericUpDown_Integrale)
        Me.DratefenGroupBox_PID.Controls.Add(Me.Label169)
        Me.DratefenGroupBox_PID.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox_PID, "DratefenGroupBox_PID")
        Me.DratefenGroupBox_PID.Name = "DratefenGroupBox_PID"
        Me.DratefenGroupBox_PID.TabStop = False
        '
        'ComboBox_TestCFG_AzionePID
        '
        Me.ComboBox_TestCFG_AzionePID.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_TestCFG_AzionePID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox_TestCFG_AzionePID, "ComboBox_TestCFG_AzionePID")
        Me.ComboBox_TestCFG_AzionePID.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_TestCFG_AzionePID.FormattingEnabled = True
        Me.ComboBox_TestCFG_AzionePID.Items.AddRange(New Object() {resources.GetString("ComboBox_TestCFG_AzionePID.Items"), resources.GetString("ComboBox_TestCFG_AzionePID.Items1")})
        Me.ComboBox_TestCFG_AzionePID.Name = "ComboBox_TestCFG_AzionePID"
        '
        'Label158
        '
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.ForeColor = System.Drawing.Color.White
        Me.Label158.Name = "Label158"
        '
        'NumericUpDown_Setpoint
        '
        Me.NumericUpDown_Setpoint.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_Setpoint.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDown_Setpoint, "NumericUpDown_Setpoint")
        Me.NumericUpDown_Setpoint.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_Setpoint.Name = "NumericUpDown_Setpoint"
        '
        'Label159
        '
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.ForeColor = System.Drawing.Color.White
        Me.Label159.Name = "Label159"
        '
        'Label160
        '
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.ForeColor = System.Drawing.Color.White
        Me.Label160.Name = "Label160"
        '
        'Label161
        '
        resources.ApplyResources(Me.Label161, "Label161")
        Me.Label161.ForeColor = System.Drawing.Color.White
        Me.Label161.Name = "Label161"
        '
        'Label163
        '
        resources.ApplyResources(Me.Label163, "Label163")
        Me.Label163.ForeColor = System.Drawing.Color.White
        Me.Label163.Name = "Label163"
        '
        'NumericUpDown_Derivata
        '
        Me.NumericUpDown_Derivata.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_Derivata.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown_Derivata, "NumericUpDown_Derivata")
        Me.NumericUpDown_Derivata.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_Derivata.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDown_Derivata.Name = "NumericUpDown_Derivata"
        '
        'Label168
        '
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.ForeColor = System.Drawing.Color.White
        Me.Label168.Name = "Label168"
        '
        'NumericUpDown_Proporzionale
        '
        Me.NumericUpDown_Proporzionale.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown_Proporzionale, "NumericUpDown_Proporzionale")
        Me.NumericUpDown_Proporzionale.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_Proporzionale.Name = "NumericUpDown_Proporzionale"
        '
        'Label170
        '
        resources.ApplyResources(Me.Label170, "Label170")
        Me.Label170.ForeColor = System.Drawing.Color.White
        Me.Label170.Name = "Label170"
        '
        'NumericUpDown_Integrale
        '
        Me.NumericUpDown_Integrale.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_Integrale.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown_Integrale, "NumericUpDown_Integrale")
        Me.NumericUpDown_Integrale.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_Integrale.Maximum = New Decimal(New Integer() {6000, 0, 0, 0})
        Me.NumericUpDown_Integrale.Name = "NumericUpDown_Integrale"
        '
        'Label169
        '
        resources.ApplyResources(Me.Label169, "Label169")
        Me.Label169.ForeColor = System.Drawing.Color.White
        Me.Label169.Name = "Label169"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Name = "Label62"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Name = "Label16"
        '
        'PictureBoxErroreBurn
        '
        Me.PictureBoxErroreBurn.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.PictureBoxErroreBurn, "PictureBoxErroreBurn")
        Me.PictureBoxErroreBurn.Name = "PictureBoxErroreBurn"
        Me.PictureBoxErroreBurn.TabStop = False
        '
        'tbMisuraScalata1
        '
        resources.ApplyResources(Me.tbMisuraScalata1, "tbMisuraScalata1")
        Me.tbMisuraScalata1.Name = "tbMisuraScalata1"
        Me.tbMisuraScalata1.ReadOnly = True
        '
        'picLedErroreOverflow
        '
        Me.picLedErroreOverflow.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.picLedErroreOverflow, "picLedErroreOverflow")
        Me.picLedErroreOverflow.Name = "picLedErroreOverflow"
        Me.picLedErroreOverflow.TabStop = False
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.Color.White
        Me.Label113.Name = "Label113"
        '
        'pBarReading
        '
        Me.pBarReading.ForeColor = System.Drawing.SystemColors.HotTrack
        resources.ApplyResources(Me.pBarReading, "pBarReading")
        Me.pBarReading.Name = "pBarReading"
        Me.pBarReading.Value = 50
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage1.Controls.Add(Me.Label91)
        Me.TabPage1.Controls.Add(Me.DratefenGroupBox3)
        Me.TabPage1.Controls.Add(Me.ComboBox_ModFunz)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Name = "Label91"
        '
        'DratefenGroupBox3
        '
        Me.DratefenGroupBox3.Controls.Add(Me.DratefenGroupBox_PIDSettings)
        Me.DratefenGroupBox3.Controls.Add(Me.DratefenGroupBox_PeriodoPWMOut)
        Me.DratefenGroupBox3.Controls.Add(Me.DratefenGroupBoxSlowRate)
        Me.DratefenGroupBox3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox3, "DratefenGroupBox3")
        Me.DratefenGroupBox3.Name = "DratefenGroupBox3"
        Me.DratefenGroupBox3.TabStop = False
        '
        'DratefenGroupBox_PIDSettings
        '
        Me.DratefenGroupBox_PIDSettings.Controls.Add(Me.ComboBox_AzionePID)
        Me.DratefenGroupBox_PIDSettings.Controls.Add(Me.Label151)
        Me.DratefenGroupBox_PIDSettings.Controls.Add(Me.Label116)
        Me.DratefenGroupBox_PIDSettings.Controls.Add(Me.DratefenGroupBox11)
        Me.DratefenGroupBox_PIDSettings.Controls.Add(Me.Label54)
        Me.DratefenGroupBox_PIDSettings.Controls.Add(Me.DratefenGroupBox2)
        Me.DratefenGroupBox_PIDSettings.Controls.Add(Me.NumericUpDown_SetProporzionale)
        Me.DratefenGroupBox_PIDSettings.Controls.Add(Me.NumericUpDown_SetSetpoint)
        Me.DratefenGroupBox_PIDSettings.Controls.Add(Me.Label118)
        Me.DratefenGroupBox_PIDSettings.Controls.Add(Me.Label119)
        Me.DratefenGroupBox_PIDSettings.Controls.Add(Me.Label156)
        Me.DratefenGroupBox_PIDSettings.Controls.Add(Me.NumericUpDown_ResetManuale)
        Me.DratefenGroupBox_PIDSettings.Controls.Add(Me.Label157)
        Me.DratefenGroupBox_PIDSettings.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox_PIDSettings, "DratefenGroupBox_PIDSettings")
        Me.DratefenGroupBox_PIDSettings.Name = "DratefenGroupBox_PIDSettings"
        Me.DratefenGroupBox_PIDSettings.TabStop = False
        '
        'ComboBox_AzionePID
        '
        Me.ComboBox_AzionePID.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_AzionePID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox_AzionePID, "ComboBox_AzionePID")
        Me.ComboBox_AzionePID.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_AzionePID.FormattingEnabled = True
        Me.ComboBox_AzionePID.Items.AddRange(New Object() {resources.GetString("ComboBox_AzionePID.Items"), resources.GetString("ComboBox_AzionePID.Items1")})
        Me.ComboBox_AzionePID.Name = "ComboBox_AzionePID"
        '
        'Label151
        '
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.ForeColor = System.Drawing.Color.White
        Me.Label151.Name = "Label151"
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.Color.White
        Me.Label116.Name = "Label116"
        '
        'DratefenGroupBox11
        '
        Me.DratefenGroupBox11.Controls.Add(Me.CheckBoxDerivata)
        Me.DratefenGroupBox11.Controls.Add(Me.Label15)
        Me.DratefenGroupBox11.Controls.Add(Me.Label228)
        Me.DratefenGroupBox11.Controls.Add(Me.NumericUpDown_SetDerivata)
        Me.DratefenGroupBox11.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox11, "DratefenGroupBox11")
        Me.DratefenGroupBox11.Name = "DratefenGroupBox11"
        Me.DratefenGroupBox11.TabStop = False
        '
        'CheckBoxDerivata
        '
        resources.ApplyResources(Me.CheckBoxDerivata, "CheckBoxDerivata")
        Me.CheckBoxDerivata.Checked = True
        Me.CheckBoxDerivata.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDerivata.Name = "CheckBoxDerivata"
        Me.CheckBoxDerivata.UseVisualStyleBackColor = True
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Name = "Label15"
        '
        'Label228
        '
        resources.ApplyResources(Me.Label228, "Label228")
        Me.Label228.ForeColor = System.Drawing.Color.White
        Me.Label228.Name = "Label228"
        '
        'NumericUpDown_SetDerivata
        '
        Me.NumericUpDown_SetDerivata.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_SetDerivata.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown_SetDerivata, "NumericUpDown_SetDerivata")
        Me.NumericUpDown_SetDerivata.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_SetDerivata.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.NumericUpDown_SetDerivata.Name = "NumericUpDown_SetDerivata"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Name = "Label54"
        '
        'DratefenGroupBox2
        '
        Me.DratefenGroupBox2.Controls.Add(Me.CheckBox1)
        Me.DratefenGroupBox2.Controls.Add(Me.Label95)
        Me.DratefenGroupBox2.Controls.Add(Me.NumericUpDown_SetIntegrale)
        Me.DratefenGroupBox2.Controls.Add(Me.Label111)
        Me.DratefenGroupBox2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox2, "DratefenGroupBox2")
        Me.DratefenGroupBox2.Name = "DratefenGroupBox2"
        Me.DratefenGroupBox2.TabStop = False
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Name = "Label95"
        '
        'NumericUpDown_SetIntegrale
        '
        Me.NumericUpDown_SetIntegrale.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_SetIntegrale.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown_SetIntegrale, "NumericUpDown_SetIntegrale")
        Me.NumericUpDown_SetIntegrale.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_SetIntegrale.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.NumericUpDown_SetIntegrale.Name = "NumericUpDown_SetIntegrale"
        Me.NumericUpDown_SetIntegrale.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Name = "Label111"
        '
        'NumericUpDown_SetProporzionale
        '
        Me.NumericUpDown_SetProporzionale.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown_SetProporzionale, "NumericUpDown_SetProporzionale")
        Me.NumericUpDown_SetProporzionale.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_SetProporzionale.Name = "NumericUpDown_SetProporzionale"
        Me.NumericUpDown_SetProporzionale.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumericUpDown_SetSetpoint
        '
        Me.NumericUpDown_SetSetpoint.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_SetSetpoint.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDown_SetSetpoint, "NumericUpDown_SetSetpoint")
        Me.NumericUpDown_SetSetpoint.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_SetSetpoint.Name = "NumericUpDown_SetSetpoint"
        Me.NumericUpDown_SetSetpoint.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.ForeColor = System.Drawing.Color.White
        Me.Label118.Name = "Label118"
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.ForeColor = System.Drawing.Color.White
        Me.Label119.Name = "Label119"
        '
        'Label156
        '
        resources.ApplyResources(Me.Label156, "Label156")
        Me.Label156.ForeColor = System.Drawing.Color.White
        Me.Label156.Name = "Label156"
        '
        'NumericUpDown_ResetManuale
        '
        Me.NumericUpDown_ResetManuale.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_ResetManuale.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDown_ResetManuale, "NumericUpDown_ResetManuale")
        Me.NumericUpDown_ResetManuale.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_ResetManuale.Name = "NumericUpDown_ResetManuale"
        Me.NumericUpDown_ResetManuale.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label157
        '
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.ForeColor = System.Drawing.Color.White
        Me.Label157.Name = "Label157"
        '
        'DratefenGroupBox_PeriodoPWMOut
        '
        Me.DratefenGroupBox_PeriodoPWMOut.Controls.Add(Me.NumericUpDownDurataMinimoON)
        Me.DratefenGroupBox_PeriodoPWMOut.Controls.Add(Me.Label269)
        Me.DratefenGroupBox_PeriodoPWMOut.Controls.Add(Me.Label268)
        Me.DratefenGroupBox_PeriodoPWMOut.Controls.Add(Me.Label266)
        Me.DratefenGroupBox_PeriodoPWMOut.Controls.Add(Me.NumericUpDownDurataMinimoOFF)
        Me.DratefenGroupBox_PeriodoPWMOut.Controls.Add(Me.Label267)
        Me.DratefenGroupBox_PeriodoPWMOut.Controls.Add(Me.Label257)
        Me.DratefenGroupBox_PeriodoPWMOut.Controls.Add(Me.NumericUpDown_PeriodoPWMOut)
        Me.DratefenGroupBox_PeriodoPWMOut.Controls.Add(Me.Label258)
        Me.DratefenGroupBox_PeriodoPWMOut.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox_PeriodoPWMOut, "DratefenGroupBox_PeriodoPWMOut")
        Me.DratefenGroupBox_PeriodoPWMOut.Name = "DratefenGroupBox_PeriodoPWMOut"
        Me.DratefenGroupBox_PeriodoPWMOut.TabStop = False
        '
        'NumericUpDownDurataMinimoON
        '
        Me.NumericUpDownDurataMinimoON.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownDurataMinimoON.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownDurataMinimoON, "NumericUpDownDurataMinimoON")
        Me.NumericUpDownDurataMinimoON.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownDurataMinimoON.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownDurataMinimoON.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.NumericUpDownDurataMinimoON.Name = "NumericUpDownDurataMinimoON"
        '
        'Label269
        '
        resources.ApplyResources(Me.Label269, "Label269")
        Me.Label269.ForeColor = System.Drawing.Color.White
        Me.Label269.Name = "Label269"
        '
        'Label268
        '
        resources.ApplyResources(Me.Label268, "Label268")
        Me.Label268.ForeColor = System.Drawing.Color.White
        Me.Label268.Name = "Label268"
        '
        'Label266
        '
        resources.ApplyResources(Me.Label266, "Label266")
        Me.Label266.ForeColor = System.Drawing.Color.White
        Me.Label266.Name = "Label266"
        '
        'NumericUpDownDurataMinimoOFF
        '
        Me.NumericUpDownDurataMinimoOFF.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownDurataMinimoOFF.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownDurataMinimoOFF, "NumericUpDownDurataMinimoOFF")
        Me.NumericUpDownDurataMinimoOFF.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownDurataMinimoOFF.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownDurataMinimoOFF.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.NumericUpDownDurataMinimoOFF.Name = "NumericUpDownDurataMinimoOFF"
        '
        'Label267
        '
        resources.ApplyResources(Me.Label267, "Label267")
        Me.Label267.ForeColor = System.Drawing.Color.White
        Me.Label267.Name = "Label267"
        '
        'Label257
        '
        resources.ApplyResources(Me.Label257, "Label257")
        Me.Label257.ForeColor = System.Drawing.Color.White
        Me.Label257.Name = "Label257"
        '
        'NumericUpDown_PeriodoPWMOut
        '
        Me.NumericUpDown_PeriodoPWMOut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_PeriodoPWMOut.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDown_PeriodoPWMOut, "NumericUpDown_PeriodoPWMOut")
        Me.NumericUpDown_PeriodoPWMOut.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_PeriodoPWMOut.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown_PeriodoPWMOut.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.NumericUpDown_PeriodoPWMOut.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_PeriodoPWMOut.Name = "NumericUpDown_PeriodoPWMOut"
        Me.NumericUpDown_PeriodoPWMOut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label258
        '
        resources.ApplyResources(Me.Label258, "Label258")
        Me.Label258.ForeColor = System.Drawing.Color.White
        Me.Label258.Name = "Label258"
        '
        'DratefenGroupBoxSlowRate
        '
        Me.DratefenGroupBoxSlowRate.Controls.Add(Me.Label56)
        Me.DratefenGroupBoxSlowRate.Controls.Add(Me.CheckBoxSlowrateEnable)
        Me.DratefenGroupBoxSlowRate.Controls.Add(Me.Label234)
        Me.DratefenGroupBoxSlowRate.Controls.Add(Me.NumericUpDownSlowrate)
        Me.DratefenGroupBoxSlowRate.Controls.Add(Me.Label235)
        Me.DratefenGroupBoxSlowRate.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxSlowRate, "DratefenGroupBoxSlowRate")
        Me.DratefenGroupBoxSlowRate.Name = "DratefenGroupBoxSlowRate"
        Me.DratefenGroupBoxSlowRate.TabStop = False
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Name = "Label56"
        '
        'CheckBoxSlowrateEnable
        '
        resources.ApplyResources(Me.CheckBoxSlowrateEnable, "CheckBoxSlowrateEnable")
        Me.CheckBoxSlowrateEnable.Checked = True
        Me.CheckBoxSlowrateEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSlowrateEnable.Name = "CheckBoxSlowrateEnable"
        Me.CheckBoxSlowrateEnable.UseVisualStyleBackColor = True
        '
        'Label234
        '
        resources.ApplyResources(Me.Label234, "Label234")
        Me.Label234.ForeColor = System.Drawing.Color.White
        Me.Label234.Name = "Label234"
        '
        'NumericUpDownSlowrate
        '
        Me.NumericUpDownSlowrate.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownSlowrate, "NumericUpDownSlowrate")
        Me.NumericUpDownSlowrate.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownSlowrate.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSlowrate.Name = "NumericUpDownSlowrate"
        Me.NumericUpDownSlowrate.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label235
        '
        resources.ApplyResources(Me.Label235, "Label235")
        Me.Label235.ForeColor = System.Drawing.Color.White
        Me.Label235.Name = "Label235"
        '
        'ComboBox_ModFunz
        '
        Me.ComboBox_ModFunz.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_ModFunz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox_ModFunz, "ComboBox_ModFunz")
        Me.ComboBox_ModFunz.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_ModFunz.FormattingEnabled = True
        Me.ComboBox_ModFunz.Items.AddRange(New Object() {resources.GetString("ComboBox_ModFunz.Items"), resources.GetString("ComboBox_ModFunz.Items1"), resources.GetString("ComboBox_ModFunz.Items2"), resources.GetString("ComboBox_ModFunz.Items3"), resources.GetString("ComboBox_ModFunz.Items4"), resources.GetString("ComboBox_ModFunz.Items5")})
        Me.ComboBox_ModFunz.Name = "ComboBox_ModFunz"
        '
        'TabPage7
        '
        Me.TabPage7.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage7.Controls.Add(Me.DratefenGroupBox12)
        Me.TabPage7.Controls.Add(Me.Button_InviaClone)
        Me.TabPage7.Controls.Add(Me.Label246)
        Me.TabPage7.Controls.Add(Me.Label247)
        Me.TabPage7.Controls.Add(Me.Label248)
        Me.TabPage7.Controls.Add(Me.Label249)
        Me.TabPage7.Controls.Add(Me.Label250)
        Me.TabPage7.Controls.Add(Me.Label251)
        Me.TabPage7.Controls.Add(Me.Label252)
        Me.TabPage7.Controls.Add(Me.ProgressBar_SendClone)
        Me.TabPage7.Controls.Add(Me.Label253)
        Me.TabPage7.Controls.Add(Me.Label254)
        Me.TabPage7.Controls.Add(Me.Label255)
        Me.TabPage7.Controls.Add(Me.NumericUpDown_AddressClone)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'DratefenGroupBox12
        '
        Me.DratefenGroupBox12.Controls.Add(Me.DratefenDipswitch2)
        Me.DratefenGroupBox12.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox12, "DratefenGroupBox12")
        Me.DratefenGroupBox12.Name = "DratefenGroupBox12"
        Me.DratefenGroupBox12.TabStop = False
        '
        'DratefenDipswitch2
        '
        Me.DratefenDipswitch2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.DratefenDipswitch2, "DratefenDipswitch2")
        Me.DratefenDipswitch2.Name = "DratefenDipswitch2"
        Me.DratefenDipswitch2.NumSwitch = 8
        Me.DratefenDipswitch2.Value = 0
        '
        'Button_InviaClone
        '
        Me.Button_InviaClone.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.Button_InviaClone, "Button_InviaClone")
        Me.Button_InviaClone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_InviaClone.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.Button_InviaClone.Name = "Button_InviaClone"
        Me.Button_InviaClone.UseVisualStyleBackColor = False
        '
        'Label246
        '
        resources.ApplyResources(Me.Label246, "Label246")
        Me.Label246.ForeColor = System.Drawing.Color.White
        Me.Label246.Name = "Label246"
        '
        'Label247
        '
        resources.ApplyResources(Me.Label247, "Label247")
        Me.Label247.ForeColor = System.Drawing.Color.White
        Me.Label247.Name = "Label247"
        '
        'Label248
        '
        resources.ApplyResources(Me.Label248, "Label248")
        Me.Label248.ForeColor = System.Drawing.Color.White
        Me.Label248.Name = "Label248"
        '
        'Label249
        '
        resources.ApplyResources(Me.Label249, "Label249")
        Me.Label249.ForeColor = System.Drawing.Color.White
        Me.Label249.Name = "Label249"
        '
        'Label250
        '
        resources.ApplyResources(Me.Label250, "Label250")
        Me.Label250.ForeColor = System.Drawing.Color.White
        Me.Label250.Name = "Label250"
        '
        'Label251
        '
        resources.ApplyResources(Me.Label251, "Label251")
        Me.Label251.ForeColor = System.Drawing.Color.White
        Me.Label251.Name = "Label251"
        '
        'Label252
        '
        resources.ApplyResources(Me.Label252, "Label252")
        Me.Label252.ForeColor = System.Drawing.Color.White
        Me.Label252.Name = "Label252"
        '
        'ProgressBar_SendClone
        '
        Me.ProgressBar_SendClone.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ProgressBar_SendClone, "ProgressBar_SendClone")
        Me.ProgressBar_SendClone.Name = "ProgressBar_SendClone"
        Me.ProgressBar_SendClone.Value = 35
        '
        'Label253
        '
        resources.ApplyResources(Me.Label253, "Label253")
        Me.Label253.ForeColor = System.Drawing.Color.White
        Me.Label253.Name = "Label253"
        '
        'Label254
        '
        resources.ApplyResources(Me.Label254, "Label254")
        Me.Label254.ForeColor = System.Drawing.Color.White
        Me.Label254.Name = "Label254"
        '
        'Label255
        '
        resources.ApplyResources(Me.Label255, "Label255")
        Me.Label255.ForeColor = System.Drawing.Color.White
        Me.Label255.Name = "Label255"
        '
        'NumericUpDown_AddressClone
        '
        Me.NumericUpDown_AddressClone.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown_AddressClone, "NumericUpDown_AddressClone")
        Me.NumericUpDown_AddressClone.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_AddressClone.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown_AddressClone.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_AddressClone.Name = "NumericUpDown_AddressClone"
        Me.NumericUpDown_AddressClone.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabPage5
        '
        Me.TabPage5.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage5.Controls.Add(Me.GroupBox43)
        Me.TabPage5.Controls.Add(Me.DratefenGroupBoxProtocol)
        Me.TabPage5.Controls.Add(Me.Label232)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.cmbMBon)
        Me.GroupBox43.Controls.Add(Me.Label4)
        Me.GroupBox43.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox43, "GroupBox43")
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.TabStop = False
        '
        'cmbMBon
        '
        Me.cmbMBon.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbMBon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbMBon, "cmbMBon")
        Me.cmbMBon.ForeColor = System.Drawing.Color.Black
        Me.cmbMBon.FormattingEnabled = True
        Me.cmbMBon.Items.AddRange(New Object() {resources.GetString("cmbMBon.Items"), resources.GetString("cmbMBon.Items1")})
        Me.cmbMBon.Name = "cmbMBon"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'DratefenGroupBoxProtocol
        '
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxNewBaudDip)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.NumericUpDownDelay)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label112)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label229)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxNewParity)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.NumericUpDownModbusNewAddr)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label230)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label231)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxNewBaud)
        Me.DratefenGroupBoxProtocol.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxProtocol, "DratefenGroupBoxProtocol")
        Me.DratefenGroupBoxProtocol.Name = "DratefenGroupBoxProtocol"
        Me.DratefenGroupBoxProtocol.TabStop = False
        '
        'ComboBoxNewBaudDip
        '
        Me.ComboBoxNewBaudDip.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxNewBaudDip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxNewBaudDip, "ComboBoxNewBaudDip")
        Me.ComboBoxNewBaudDip.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxNewBaudDip.FormattingEnabled = True
        Me.ComboBoxNewBaudDip.Items.AddRange(New Object() {resources.GetString("ComboBoxNewBaudDip.Items"), resources.GetString("ComboBoxNewBaudDip.Items1"), resources.GetString("ComboBoxNewBaudDip.Items2"), resources.GetString("ComboBoxNewBaudDip.Items3")})
        Me.ComboBoxNewBaudDip.Name = "ComboBoxNewBaudDip"
        '
        'NumericUpDownDelay
        '
        Me.NumericUpDownDelay.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownDelay, "NumericUpDownDelay")
        Me.NumericUpDownDelay.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownDelay.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownDelay.Name = "NumericUpDownDelay"
        Me.NumericUpDownDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Name = "Label112"
        '
        'Label229
        '
        resources.ApplyResources(Me.Label229, "Label229")
        Me.Label229.ForeColor = System.Drawing.Color.White
        Me.Label229.Name = "Label229"
        '
        'ComboBoxNewParity
        '
        Me.ComboBoxNewParity.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxNewParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxNewParity, "ComboBoxNewParity")
        Me.ComboBoxNewParity.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxNewParity.FormattingEnabled = True
        Me.ComboBoxNewParity.Items.AddRange(New Object() {resources.GetString("ComboBoxNewParity.Items"), resources.GetString("ComboBoxNewParity.Items1"), resources.GetString("ComboBoxNewParity.Items2")})
        Me.ComboBoxNewParity.Name = "ComboBoxNewParity"
        '
        'NumericUpDownModbusNewAddr
        '
        Me.NumericUpDownModbusNewAddr.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownModbusNewAddr, "NumericUpDownModbusNewAddr")
        Me.NumericUpDownModbusNewAddr.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownModbusNewAddr.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDownModbusNewAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownModbusNewAddr.Name = "NumericUpDownModbusNewAddr"
        Me.NumericUpDownModbusNewAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label230
        '
        resources.ApplyResources(Me.Label230, "Label230")
        Me.Label230.ForeColor = System.Drawing.Color.White
        Me.Label230.Name = "Label230"
        '
        'Label231
        '
        resources.ApplyResources(Me.Label231, "Label231")
        Me.Label231.ForeColor = System.Drawing.Color.White
        Me.Label231.Name = "Label231"
        '
        'ComboBoxNewBaud
        '
        Me.ComboBoxNewBaud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxNewBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxNewBaud, "ComboBoxNewBaud")
        Me.ComboBoxNewBaud.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxNewBaud.FormattingEnabled = True
        Me.ComboBoxNewBaud.Items.AddRange(New Object() {resources.GetString("ComboBoxNewBaud.Items"), resources.GetString("ComboBoxNewBaud.Items1"), resources.GetString("ComboBoxNewBaud.Items2"), resources.GetString("ComboBoxNewBaud.Items3"), resources.GetString("ComboBoxNewBaud.Items4"), resources.GetString("ComboBoxNewBaud.Items5"), resources.GetString("ComboBoxNewBaud.Items6"), resources.GetString("ComboBoxNewBaud.Items7")})
        Me.ComboBoxNewBaud.Name = "ComboBoxNewBaud"
        '
        'Label232
        '
        resources.ApplyResources(Me.Label232, "Label232")
        Me.Label232.ForeColor = System.Drawing.Color.White
        Me.Label232.Name = "Label232"
        '
        'TabPage6
        '
        Me.TabPage6.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage6.Controls.Add(Me.Label261)
        Me.TabPage6.Controls.Add(Me.DratefenGroupBox18)
        Me.TabPage6.Controls.Add(Me.cmbModbusCom)
        Me.TabPage6.Controls.Add(Me.Label265)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label261
        '
        resources.ApplyResources(Me.Label261, "Label261")
        Me.Label261.ForeColor = System.Drawing.Color.White
        Me.Label261.Name = "Label261"
        '
        'DratefenGroupBox18
        '
        Me.DratefenGroupBox18.Controls.Add(Me.Label262)
        Me.DratefenGroupBox18.Controls.Add(Me.Label263)
        Me.DratefenGroupBox18.Controls.Add(Me.Label264)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusParity)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusBaud)
        Me.DratefenGroupBox18.Controls.Add(Me.numModbusAddr)
        Me.DratefenGroupBox18.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox18, "DratefenGroupBox18")
        Me.DratefenGroupBox18.Name = "DratefenGroupBox18"
        Me.DratefenGroupBox18.TabStop = False
        '
        'Label262
        '
        resources.ApplyResources(Me.Label262, "Label262")
        Me.Label262.ForeColor = System.Drawing.Color.White
        Me.Label262.Name = "Label262"
        '
        'Label263
        '
        resources.ApplyResources(Me.Label263, "Label263")
        Me.Label263.ForeColor = System.Drawing.Color.White
        Me.Label263.Name = "Label263"
        '
        'Label264
        '
        resources.ApplyResources(Me.Label264, "Label264")
        Me.Label264.ForeColor = System.Drawing.Color.White
        Me.Label264.Name = "Label264"
    End Sub

End Class
