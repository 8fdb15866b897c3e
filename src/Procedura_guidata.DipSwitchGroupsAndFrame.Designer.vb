Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificare nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        Me.PictureBox10.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        resources.ApplyResources(Me.Label190, "Label190")
        Me.Label190.BackColor = System.Drawing.Color.Transparent
        Me.Label190.ForeColor = System.Drawing.Color.White
        Me.Label190.Name = "Label190"
        Me.PictureBox11.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox11, "PictureBox11")
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabStop = False
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.BackColor = System.Drawing.Color.Transparent
        Me.Label191.ForeColor = System.Drawing.Color.White
        Me.Label191.Name = "Label191"
        Me.PictureBox12.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox12, "PictureBox12")
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.TabStop = False
        resources.ApplyResources(Me.Label192, "Label192")
        Me.Label192.BackColor = System.Drawing.Color.Transparent
        Me.Label192.ForeColor = System.Drawing.Color.White
        Me.Label192.Name = "Label192"
        resources.ApplyResources(Me.Label193, "Label193")
        Me.Label193.BackColor = System.Drawing.Color.Transparent
        Me.Label193.ForeColor = System.Drawing.Color.White
        Me.Label193.Name = "Label193"
        Me.PictureBox13.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox13, "PictureBox13")
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.TabStop = False
        resources.ApplyResources(Me.Label194, "Label194")
        Me.Label194.BackColor = System.Drawing.Color.Transparent
        Me.Label194.ForeColor = System.Drawing.Color.White
        Me.Label194.Name = "Label194"
        Me.PictureBox14.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox14, "PictureBox14")
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = False
        resources.ApplyResources(Me.Label195, "Label195")
        Me.Label195.BackColor = System.Drawing.Color.Transparent
        Me.Label195.ForeColor = System.Drawing.Color.White
        Me.Label195.Name = "Label195"
        resources.ApplyResources(Me.Label196, "Label196")
        Me.Label196.BackColor = System.Drawing.Color.Transparent
        Me.Label196.ForeColor = System.Drawing.Color.White
        Me.Label196.Name = "Label196"
        resources.ApplyResources(Me.Label197, "Label197")
        Me.Label197.BackColor = System.Drawing.Color.Transparent
        Me.Label197.ForeColor = System.Drawing.Color.White
        Me.Label197.Name = "Label197"
        Me.PictureBox25.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox25, "PictureBox25")
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.TabStop = False
        Me.DratefenGroupBox10.Controls.Add(Me.PictureBox26)
        Me.DratefenGroupBox10.Controls.Add(Me.Label199)
        Me.DratefenGroupBox10.Controls.Add(Me.PictureBox27)
        Me.DratefenGroupBox10.Controls.Add(Me.PictureBox28)
        Me.DratefenGroupBox10.Controls.Add(Me.PictureBox29)
        Me.DratefenGroupBox10.Controls.Add(Me.Label209)
        Me.DratefenGroupBox10.Controls.Add(Me.PictureBox30)
        Me.DratefenGroupBox10.Controls.Add(Me.PictureBox31)
        Me.DratefenGroupBox10.Controls.Add(Me.Label210)
        Me.DratefenGroupBox10.Controls.Add(Me.PictureBox32)
        Me.DratefenGroupBox10.Controls.Add(Me.Label211)
        Me.DratefenGroupBox10.Controls.Add(Me.Label212)
        Me.DratefenGroupBox10.Controls.Add(Me.PictureBox33)
        Me.DratefenGroupBox10.Controls.Add(Me.Label213)
        Me.DratefenGroupBox10.Controls.Add(Me.PictureBox34)
        Me.DratefenGroupBox10.Controls.Add(Me.Label214)
        Me.DratefenGroupBox10.Controls.Add(Me.Label215)
        Me.DratefenGroupBox10.Controls.Add(Me.Label216)
        Me.DratefenGroupBox10.Controls.Add(Me.Label217)
        Me.DratefenGroupBox10.Controls.Add(Me.PictureBox35)
        Me.DratefenGroupBox10.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox10, "DratefenGroupBox10")
        Me.DratefenGroupBox10.Name = "DratefenGroupBox10"
        Me.DratefenGroupBox10.TabStop = False
        Me.PictureBox26.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox26, "PictureBox26")
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.TabStop = False
        resources.ApplyResources(Me.Label199, "Label199")
        Me.Label199.BackColor = System.Drawing.Color.Transparent
        Me.Label199.ForeColor = System.Drawing.Color.White
        Me.Label199.Name = "Label199"
        Me.PictureBox27.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox27, "PictureBox27")
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.TabStop = False
        Me.PictureBox28.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox28, "PictureBox28")
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.TabStop = False
        Me.PictureBox29.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox29, "PictureBox29")
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.TabStop = False
        resources.ApplyResources(Me.Label209, "Label209")
        Me.Label209.BackColor = System.Drawing.Color.Transparent
        Me.Label209.ForeColor = System.Drawing.Color.White
        Me.Label209.Name = "Label209"
        Me.PictureBox30.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox30, "PictureBox30")
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.TabStop = False
        Me.PictureBox31.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox31, "PictureBox31")
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.TabStop = False
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.BackColor = System.Drawing.Color.Transparent
        Me.Label210.ForeColor = System.Drawing.Color.White
        Me.Label210.Name = "Label210"
        Me.PictureBox32.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox32, "PictureBox32")
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.TabStop = False
        resources.ApplyResources(Me.Label211, "Label211")
        Me.Label211.BackColor = System.Drawing.Color.Transparent
        Me.Label211.ForeColor = System.Drawing.Color.White
        Me.Label211.Name = "Label211"
        resources.ApplyResources(Me.Label212, "Label212")
        Me.Label212.BackColor = System.Drawing.Color.Transparent
        Me.Label212.ForeColor = System.Drawing.Color.White
        Me.Label212.Name = "Label212"
        Me.PictureBox33.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox33, "PictureBox33")
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.TabStop = False
        resources.ApplyResources(Me.Label213, "Label213")
        Me.Label213.BackColor = System.Drawing.Color.Transparent
        Me.Label213.ForeColor = System.Drawing.Color.White
        Me.Label213.Name = "Label213"
        Me.PictureBox34.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox34, "PictureBox34")
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.TabStop = False
        resources.ApplyResources(Me.Label214, "Label214")
        Me.Label214.BackColor = System.Drawing.Color.Transparent
        Me.Label214.ForeColor = System.Drawing.Color.White
        Me.Label214.Name = "Label214"
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.BackColor = System.Drawing.Color.Transparent
        Me.Label215.ForeColor = System.Drawing.Color.White
        Me.Label215.Name = "Label215"
        resources.ApplyResources(Me.Label216, "Label216")
        Me.Label216.BackColor = System.Drawing.Color.Transparent
        Me.Label216.ForeColor = System.Drawing.Color.White
        Me.Label216.Name = "Label216"
        resources.ApplyResources(Me.Label217, "Label217")
        Me.Label217.BackColor = System.Drawing.Color.Transparent
        Me.Label217.ForeColor = System.Drawing.Color.White
        Me.Label217.Name = "Label217"
        Me.PictureBox35.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox35, "PictureBox35")
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.TabStop = False
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Controls.Add(Me.ButtonHome)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.btnIndietro)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.txtStato)
        Me.Controls.Add(Me.Tab)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Procedura_guidata"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxInputUnderflow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxInputOverflow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBurnoutSensore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAddrSendMult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab.ResumeLayout(False)
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage35.PerformLayout()
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage30.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBoxIngresso1.ResumeLayout(False)
        Me.GroupBoxIngresso1.PerformLayout()
        Me.DratefenGroupBox_TC_CJ.ResumeLayout(False)
        Me.DratefenGroupBox_TC_CJ.PerformLayout()
        CType(Me.TrackBar_Filtraggio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFineScala1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudInizioScala1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBoxIngresso2.ResumeLayout(False)
        Me.GroupBoxIngresso2.PerformLayout()
        Me.DratefenGroupBox_Burn.ResumeLayout(False)
        Me.DratefenGroupBox_Burn.PerformLayout()
        CType(Me.NumericUpDown_Fault1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox_ConfigurazioneUscita.ResumeLayout(False)
        Me.GroupBox_ConfigurazioneUscita.PerformLayout()
        Me.DratefenGroupBox_TipoTosatura1.ResumeLayout(False)
        Me.DratefenGroupBox_TipoTosatura1.PerformLayout()
        CType(Me.NumericUpDown_Tosatura1Sup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Tosatura1Inf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_FineScalaUscita1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_InizioScalaUscita1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        Me.DratefenGroupBox1.ResumeLayout(False)
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage28.PerformLayout()
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage29.PerformLayout()
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage33.PerformLayout()
        Me.DratefenGroupBox13.ResumeLayout(False)
        Me.DratefenGroupBox13.PerformLayout()
        CType(Me.NumericUpDownSlowrateTestCfg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxErroreSensore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxManuale.ResumeLayout(False)
        Me.DratefenGroupBoxManuale.PerformLayout()
        CType(Me.NumericUpDown_Manuale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxErroreNTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxErroreEeeprom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox_PID.ResumeLayout(False)
        Me.DratefenGroupBox_PID.PerformLayout()
        CType(Me.NumericUpDown_Setpoint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Derivata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Proporzionale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Integrale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxErroreBurn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedErroreOverflow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.DratefenGroupBox3.ResumeLayout(False)
        Me.DratefenGroupBox_PIDSettings.ResumeLayout(False)
        Me.DratefenGroupBox_PIDSettings.PerformLayout()
        Me.DratefenGroupBox11.ResumeLayout(False)
        Me.DratefenGroupBox11.PerformLayout()
        CType(Me.NumericUpDown_SetDerivata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox2.ResumeLayout(False)
        Me.DratefenGroupBox2.PerformLayout()
        CType(Me.NumericUpDown_SetIntegrale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_SetProporzionale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_SetSetpoint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_ResetManuale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox_PeriodoPWMOut.ResumeLayout(False)
        Me.DratefenGroupBox_PeriodoPWMOut.PerformLayout()
        CType(Me.NumericUpDownDurataMinimoON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDurataMinimoOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_PeriodoPWMOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxSlowRate.ResumeLayout(False)
        Me.DratefenGroupBoxSlowRate.PerformLayout()
        CType(Me.NumericUpDownSlowrate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.DratefenGroupBox12.ResumeLayout(False)
        CType(Me.NumericUpDown_AddressClone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.DratefenGroupBoxProtocol.ResumeLayout(False)
        Me.DratefenGroupBoxProtocol.PerformLayout()
        CType(Me.NumericUpDownDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownModbusNewAddr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.DratefenGroupBox18.ResumeLayout(False)
        Me.DratefenGroupBox18.PerformLayout()
        CType(Me.numModbusAddr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage18.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage19.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.TabPage20.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage21.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage23.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox31.ResumeLayout(False)
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        Me.DratefenGroupBox6.ResumeLayout(False)
        Me.DratefenGroupBox6.PerformLayout()
        CType(Me.NumericUpDownManualOutputTest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox7.ResumeLayout(False)
        Me.DratefenGroupBox7.PerformLayout()
        CType(Me.NumericUpDownSetpointTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDerivativoTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownIntegraleTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownProporzionaleTest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox4.ResumeLayout(False)
        Me.DratefenGroupBox4.PerformLayout()
        CType(Me.picSwitchAnalogSuccessivi4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSwitchAnalogSuccessivi5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSwitchAnalogSuccessivi1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSwitchAnalogSuccessivi2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSwitchAnalogSuccessivi3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSwitchAnalogSuccessivi6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSwitchAnalogSuccessivi7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSwitchAnalogSuccessivi8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox5.ResumeLayout(False)
        Me.DratefenGroupBox5.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox9.ResumeLayout(False)
        Me.DratefenGroupBox9.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox10.ResumeLayout(False)
        Me.DratefenGroupBox10.PerformLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
