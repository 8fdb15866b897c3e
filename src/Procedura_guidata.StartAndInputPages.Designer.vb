Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.NumericUpDown19.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Name = "Label52"
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Name = "Label14"
        Me.NumericUpDown23.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown23, "NumericUpDown23")
        Me.NumericUpDown23.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown23.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ComboBox1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1")})
        Me.ComboBox1.Name = "ComboBox1"
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Name = "Label41"
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Name = "Label43"
        Me.ComboBox2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {resources.GetString("ComboBox2.Items"), resources.GetString("ComboBox2.Items1"), resources.GetString("ComboBox2.Items2"), resources.GetString("ComboBox2.Items3")})
        Me.ComboBox2.Name = "ComboBox2"
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Name = "Label55"
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Name = "Label57"
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Name = "Label58"
        resources.ApplyResources(Me.TextBox18, "TextBox18")
        Me.TextBox18.Name = "TextBox18"
        Me.NumericUpDown24.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown24, "NumericUpDown24")
        Me.NumericUpDown24.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown24.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Name = "Label60"
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Name = "Label87"
        resources.ApplyResources(Me.TextBox19, "TextBox19")
        Me.TextBox19.Name = "TextBox19"
        Me.NumericUpDown25.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown25, "NumericUpDown25")
        Me.NumericUpDown25.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown25.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.ForeColor = System.Drawing.Color.White
        Me.Label130.Name = "Label130"
        resources.ApplyResources(Me.TextBox20, "TextBox20")
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.NumericUpDown26.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown26, "NumericUpDown26")
        Me.NumericUpDown26.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown26.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        resources.ApplyResources(Me.TextBox21, "TextBox21")
        Me.TextBox21.Name = "TextBox21"
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.ForeColor = System.Drawing.Color.White
        Me.Label131.Name = "Label131"
        Me.NumericUpDown27.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown27, "NumericUpDown27")
        Me.NumericUpDown27.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown27.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Value = New Decimal(New Integer() {4000, 0, 0, 0})
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.ForeColor = System.Drawing.Color.White
        Me.Label147.Name = "Label147"
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.ForeColor = System.Drawing.Color.White
        Me.Label149.Name = "Label149"
        Me.NumericUpDown28.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown28, "NumericUpDown28")
        Me.NumericUpDown28.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown28.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown28.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ComboBox3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {resources.GetString("ComboBox3.Items"), resources.GetString("ComboBox3.Items1")})
        Me.ComboBox3.Name = "ComboBox3"
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.ForeColor = System.Drawing.Color.White
        Me.Label150.Name = "Label150"
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.ForeColor = System.Drawing.Color.White
        Me.Label200.Name = "Label200"
        Me.ComboBox4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.ForeColor = System.Drawing.Color.Black
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {resources.GetString("ComboBox4.Items"), resources.GetString("ComboBox4.Items1"), resources.GetString("ComboBox4.Items2"), resources.GetString("ComboBox4.Items3")})
        Me.ComboBox4.Name = "ComboBox4"
        resources.ApplyResources(Me.Label201, "Label201")
        Me.Label201.ForeColor = System.Drawing.Color.White
        Me.Label201.Name = "Label201"
        resources.ApplyResources(Me.Label202, "Label202")
        Me.Label202.ForeColor = System.Drawing.Color.White
        Me.Label202.Name = "Label202"
        resources.ApplyResources(Me.Label203, "Label203")
        Me.Label203.ForeColor = System.Drawing.Color.White
        Me.Label203.Name = "Label203"
        resources.ApplyResources(Me.TextBox22, "TextBox22")
        Me.TextBox22.Name = "TextBox22"
        Me.NumericUpDown29.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown29, "NumericUpDown29")
        Me.NumericUpDown29.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown29.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown29.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.ForeColor = System.Drawing.Color.White
        Me.Label204.Name = "Label204"
        resources.ApplyResources(Me.Label205, "Label205")
        Me.Label205.ForeColor = System.Drawing.Color.White
        Me.Label205.Name = "Label205"
        resources.ApplyResources(Me.TextBox23, "TextBox23")
        Me.TextBox23.Name = "TextBox23"
        Me.NumericUpDown30.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown30, "NumericUpDown30")
        Me.NumericUpDown30.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown30.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown30.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.ForeColor = System.Drawing.Color.White
        Me.Label206.Name = "Label206"
        resources.ApplyResources(Me.TextBox24, "TextBox24")
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.NumericUpDown31.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown31, "NumericUpDown31")
        Me.NumericUpDown31.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown31.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        resources.ApplyResources(Me.TextBox25, "TextBox25")
        Me.TextBox25.Name = "TextBox25"
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.ForeColor = System.Drawing.Color.White
        Me.Label207.Name = "Label207"
        Me.NumericUpDown32.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown32, "NumericUpDown32")
        Me.NumericUpDown32.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown32.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.Value = New Decimal(New Integer() {4000, 0, 0, 0})
        resources.ApplyResources(Me.Label208, "Label208")
        Me.Label208.ForeColor = System.Drawing.Color.White
        Me.Label208.Name = "Label208"
        Me.ComboBox5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.ForeColor = System.Drawing.Color.Black
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {resources.GetString("ComboBox5.Items"), resources.GetString("ComboBox5.Items1"), resources.GetString("ComboBox5.Items2"), resources.GetString("ComboBox5.Items3")})
        Me.ComboBox5.Name = "ComboBox5"
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Name = "Label68"
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Name = "Label81"
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Name = "Label92"
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Name = "Label98"
        Me.NumericUpDown1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.ForeColor = System.Drawing.Color.White
        Me.Label108.Name = "Label108"
        Me.NumericUpDown2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.NumericUpDown3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.Color.White
        Me.Label114.Name = "Label114"
        Me.NumericUpDown4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.ForeColor = System.Drawing.Color.White
        Me.Label117.Name = "Label117"
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Name = "Label66"
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Name = "Label70"
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Name = "Label75"
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Name = "Label76"
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Name = "Label80"
        Me.NumericUpDown15.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown15.DecimalPlaces = 3
        resources.ApplyResources(Me.NumericUpDown15, "NumericUpDown15")
        Me.NumericUpDown15.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown15.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown20.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown20.DecimalPlaces = 3
        resources.ApplyResources(Me.NumericUpDown20, "NumericUpDown20")
        Me.NumericUpDown20.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown20.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Value = New Decimal(New Integer() {20, 0, 0, 0})
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Name = "Label82"
        Me.PictureBoxInputUnderflow.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.PictureBoxInputUnderflow, "PictureBoxInputUnderflow")
        Me.PictureBoxInputUnderflow.Name = "PictureBoxInputUnderflow"
        Me.PictureBoxInputUnderflow.TabStop = False
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.ForeColor = System.Drawing.Color.White
        Me.Label121.Name = "Label121"
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.ForeColor = System.Drawing.Color.White
        Me.Label122.Name = "Label122"
        resources.ApplyResources(Me.TextBoxOutput, "TextBoxOutput")
        Me.TextBoxOutput.Name = "TextBoxOutput"
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.ForeColor = System.Drawing.Color.White
        Me.Label126.Name = "Label126"
        resources.ApplyResources(Me.TextBoxVallin, "TextBoxVallin")
        Me.TextBoxVallin.Name = "TextBoxVallin"
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.ForeColor = System.Drawing.Color.White
        Me.Label127.Name = "Label127"
        resources.ApplyResources(Me.TextBoxValut, "TextBoxValut")
        Me.TextBoxValut.Name = "TextBoxValut"
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.ForeColor = System.Drawing.Color.White
        Me.Label166.Name = "Label166"
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.ForeColor = System.Drawing.Color.White
        Me.Label141.Name = "Label141"
        Me.PictureBoxInputOverflow.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.PictureBoxInputOverflow, "PictureBoxInputOverflow")
        Me.PictureBoxInputOverflow.Name = "PictureBoxInputOverflow"
        Me.PictureBoxInputOverflow.TabStop = False
        Me.ProgressBar1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Value = 35
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.ForeColor = System.Drawing.Color.White
        Me.Label142.Name = "Label142"
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.ForeColor = System.Drawing.Color.White
        Me.Label143.Name = "Label143"
        Me.PictureBoxBurnoutSensore.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.PictureBoxBurnoutSensore, "PictureBoxBurnoutSensore")
        Me.PictureBoxBurnoutSensore.Name = "PictureBoxBurnoutSensore"
        Me.PictureBoxBurnoutSensore.TabStop = False
        Me.btn_sendClone.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btn_sendClone, "btn_sendClone")
        Me.btn_sendClone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_sendClone.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.btn_sendClone.Name = "btn_sendClone"
        Me.btn_sendClone.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.ForeColor = System.Drawing.Color.White
        Me.Label180.Name = "Label180"
        resources.ApplyResources(Me.Label181, "Label181")
        Me.Label181.ForeColor = System.Drawing.Color.White
        Me.Label181.Name = "Label181"
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.ForeColor = System.Drawing.Color.White
        Me.Label182.Name = "Label182"
        resources.ApplyResources(Me.Label183, "Label183")
        Me.Label183.ForeColor = System.Drawing.Color.White
        Me.Label183.Name = "Label183"
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.ForeColor = System.Drawing.Color.White
        Me.Label184.Name = "Label184"
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.ForeColor = System.Drawing.Color.White
        Me.Label185.Name = "Label185"
        resources.ApplyResources(Me.Label186, "Label186")
        Me.Label186.ForeColor = System.Drawing.Color.White
        Me.Label186.Name = "Label186"
        Me.pBarMult.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBarMult, "pBarMult")
        Me.pBarMult.Name = "pBarMult"
        Me.pBarMult.Value = 35
        resources.ApplyResources(Me.Label187, "Label187")
        Me.Label187.ForeColor = System.Drawing.Color.White
        Me.Label187.Name = "Label187"
        resources.ApplyResources(Me.Label188, "Label188")
        Me.Label188.ForeColor = System.Drawing.Color.White
        Me.Label188.Name = "Label188"
        resources.ApplyResources(Me.Label189, "Label189")
        Me.Label189.ForeColor = System.Drawing.Color.White
        Me.Label189.Name = "Label189"
        Me.numAddrSendMult.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAddrSendMult, "numAddrSendMult")
        Me.numAddrSendMult.ForeColor = System.Drawing.Color.Black
        Me.numAddrSendMult.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.numAddrSendMult.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAddrSendMult.Name = "numAddrSendMult"
        Me.numAddrSendMult.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Button2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label218, "Label218")
        Me.Label218.ForeColor = System.Drawing.Color.White
        Me.Label218.Name = "Label218"
        resources.ApplyResources(Me.Label219, "Label219")
        Me.Label219.ForeColor = System.Drawing.Color.White
        Me.Label219.Name = "Label219"
        resources.ApplyResources(Me.Label220, "Label220")
        Me.Label220.ForeColor = System.Drawing.Color.White
        Me.Label220.Name = "Label220"
        resources.ApplyResources(Me.Label221, "Label221")
        Me.Label221.ForeColor = System.Drawing.Color.White
        Me.Label221.Name = "Label221"
        resources.ApplyResources(Me.Label222, "Label222")
        Me.Label222.ForeColor = System.Drawing.Color.White
        Me.Label222.Name = "Label222"
        resources.ApplyResources(Me.Label223, "Label223")
        Me.Label223.ForeColor = System.Drawing.Color.White
        Me.Label223.Name = "Label223"
        resources.ApplyResources(Me.Label224, "Label224")
        Me.Label224.ForeColor = System.Drawing.Color.White
        Me.Label224.Name = "Label224"
        Me.ProgressBar2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ProgressBar2, "ProgressBar2")
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Value = 35
        resources.ApplyResources(Me.Label225, "Label225")
        Me.Label225.ForeColor = System.Drawing.Color.White
        Me.Label225.Name = "Label225"
        resources.ApplyResources(Me.Label226, "Label226")
        Me.Label226.ForeColor = System.Drawing.Color.White
        Me.Label226.Name = "Label226"
        resources.ApplyResources(Me.Label227, "Label227")
        Me.Label227.ForeColor = System.Drawing.Color.White
        Me.Label227.Name = "Label227"
        Me.NumericUpDown21.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown21, "NumericUpDown21")
        Me.NumericUpDown21.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown21.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TimerAggiornamentiLentiTestCfg.Interval = 10000
        Me.Tab.Controls.Add(Me.TabPage35)
        Me.Tab.Controls.Add(Me.TabPage30)
        Me.Tab.Controls.Add(Me.TabPage31)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.TabPage3)
        Me.Tab.Controls.Add(Me.TabPage4)
        Me.Tab.Controls.Add(Me.TabPage26)
        Me.Tab.Controls.Add(Me.TabPage27)
        Me.Tab.Controls.Add(Me.TabPage28)
        Me.Tab.Controls.Add(Me.TabPage29)
        Me.Tab.Controls.Add(Me.TabPage33)
        Me.Tab.Controls.Add(Me.TabPage1)
        Me.Tab.Controls.Add(Me.TabPage7)
        Me.Tab.Controls.Add(Me.TabPage5)
        Me.Tab.Controls.Add(Me.TabPage6)
        Me.Tab.Controls.Add(Me.TabPage8)
        Me.Tab.Controls.Add(Me.TabPage9)
        Me.Tab.Controls.Add(Me.TabPage10)
        Me.Tab.Controls.Add(Me.TabPage11)
        Me.Tab.Controls.Add(Me.TabPage12)
        Me.Tab.Controls.Add(Me.TabPage24)
        resources.ApplyResources(Me.Tab, "Tab")
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.TabPage35.BackColor = System.Drawing.Color.Transparent
        Me.TabPage35.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage35.Controls.Add(Me.DratefenDipswitch1)
        Me.TabPage35.Controls.Add(Me.Label45)
        Me.TabPage35.Controls.Add(Me.Label152)
        Me.TabPage35.Controls.Add(Me.Label124)
        Me.TabPage35.Controls.Add(Me.Label_version)
        Me.TabPage35.Controls.Add(Me.Label123)
        resources.ApplyResources(Me.TabPage35, "TabPage35")
        Me.TabPage35.Name = "TabPage35"
        Me.DratefenDipswitch1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.DratefenDipswitch1, "DratefenDipswitch1")
        Me.DratefenDipswitch1.Name = "DratefenDipswitch1"
        Me.DratefenDipswitch1.NumSwitch = 8
        Me.DratefenDipswitch1.Value = CType(129, Byte)
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Name = "Label45"
        resources.ApplyResources(Me.Label152, "Label152")
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Label152.ForeColor = System.Drawing.Color.White
        Me.Label152.Name = "Label152"
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.ForeColor = System.Drawing.Color.White
        Me.Label124.Name = "Label124"
        resources.ApplyResources(Me.Label_version, "Label_version")
        Me.Label_version.ForeColor = System.Drawing.Color.Red
        Me.Label_version.Name = "Label_version"
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.ForeColor = System.Drawing.Color.White
        Me.Label123.Name = "Label123"
        Me.TabPage30.BackColor = System.Drawing.Color.Transparent
        Me.TabPage30.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage30.Controls.Add(Me.Label74)
        Me.TabPage30.Controls.Add(Me.Label260)
        Me.TabPage30.Controls.Add(Me.btnRicercaMan)
        Me.TabPage30.Controls.Add(Me.Label2)
        Me.TabPage30.Controls.Add(Me.Label99)
        Me.TabPage30.Controls.Add(Me.Label1)
        Me.TabPage30.Controls.Add(Me.Label103)
        Me.TabPage30.Controls.Add(Me.Label85)
        Me.TabPage30.Controls.Add(Me.Label137)
        Me.TabPage30.Controls.Add(Me.Label104)
        Me.TabPage30.Controls.Add(Me.Label102)
        Me.TabPage30.Controls.Add(Me.Label33)
        Me.TabPage30.Controls.Add(Me.Label13)
        Me.TabPage30.Controls.Add(Me.btnOffline)
        Me.TabPage30.Controls.Add(Me.btnRicercaAut)
        Me.TabPage30.Controls.Add(Me.PictureBox3)
        Me.TabPage30.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage30, "TabPage30")
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.UseVisualStyleBackColor = True
        Me.Label74.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        resources.ApplyResources(Me.Label260, "Label260")
        Me.Label260.BackColor = System.Drawing.Color.Transparent
        Me.Label260.ForeColor = System.Drawing.Color.White
        Me.Label260.Name = "Label260"
        Me.btnRicercaMan.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRicercaMan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicercaMan.Image = My.Resources.Resources.ricerca_trasp
        resources.ApplyResources(Me.btnRicercaMan, "btnRicercaMan")
        Me.btnRicercaMan.Name = "btnRicercaMan"
        Me.btnRicercaMan.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.ForeColor = System.Drawing.Color.White
        Me.Label99.Name = "Label99"
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.ForeColor = System.Drawing.Color.White
        Me.Label103.Name = "Label103"
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Name = "Label85"
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.ForeColor = System.Drawing.Color.White
        Me.Label137.Name = "Label137"
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Name = "Label104"
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.ForeColor = System.Drawing.Color.White
        Me.Label102.Name = "Label102"
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Name = "Label33"
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Name = "Label13"
        Me.btnOffline.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnOffline.BackgroundImage = My.Resources.Resources.offline_trasp_Z
        resources.ApplyResources(Me.btnOffline, "btnOffline")
        Me.btnOffline.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOffline.Name = "btnOffline"
        Me.btnOffline.UseVisualStyleBackColor = False
        Me.btnRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRicercaAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicercaAut.Image = My.Resources.Resources.ricerca_auto_trasp_ok
        resources.ApplyResources(Me.btnRicercaAut, "btnRicercaAut")
        Me.btnRicercaAut.Name = "btnRicercaAut"
        Me.btnRicercaAut.UseVisualStyleBackColor = False
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.collegamento_Z_new
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        Me.TabPage31.BackColor = System.Drawing.Color.Transparent
        Me.TabPage31.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage31.Controls.Add(Me.Label107)
        Me.TabPage31.Controls.Add(Me.Label106)
        Me.TabPage31.Controls.Add(Me.btnStopRicAut)
        Me.TabPage31.Controls.Add(Me.pBarRicercaAut)
        Me.TabPage31.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage31, "TabPage31")
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.ForeColor = System.Drawing.Color.White
        Me.Label107.Name = "Label107"
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = System.Drawing.Color.White
        Me.Label106.Name = "Label106"
        Me.btnStopRicAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnStopRicAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStopRicAut.Image = My.Resources.Resources.stop_trasp
        resources.ApplyResources(Me.btnStopRicAut, "btnStopRicAut")
        Me.btnStopRicAut.Name = "btnStopRicAut"
        Me.btnStopRicAut.UseVisualStyleBackColor = False
        Me.pBarRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBarRicercaAut, "pBarRicercaAut")
        Me.pBarRicercaAut.Name = "pBarRicercaAut"
        Me.pBarRicercaAut.Value = 50
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage2.Controls.Add(Me.GroupBoxIngresso1)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.GroupBoxIngresso1.Controls.Add(Me.ComboBox_REIEZIONE_REALE)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label89)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label_Filtraggio)
        Me.GroupBoxIngresso1.Controls.Add(Me.DratefenGroupBox_TC_CJ)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label_FineScalaIngresso)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label_InizioScalaIngresso)
        Me.GroupBoxIngresso1.Controls.Add(Me.LabelReiezione)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label53)
        Me.GroupBoxIngresso1.Controls.Add(Me.TrackBar_Filtraggio)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label198)
        Me.GroupBoxIngresso1.Controls.Add(Me.CmbBoxInputType)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label8)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label63)
        Me.GroupBoxIngresso1.Controls.Add(Me.nudFineScala1)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label12)
        Me.GroupBoxIngresso1.Controls.Add(Me.nudInizioScala1)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label9)
        Me.GroupBoxIngresso1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBoxIngresso1, "GroupBoxIngresso1")
        Me.GroupBoxIngresso1.Name = "GroupBoxIngresso1"
        Me.GroupBoxIngresso1.TabStop = False
        Me.ComboBox_REIEZIONE_REALE.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_REIEZIONE_REALE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox_REIEZIONE_REALE, "ComboBox_REIEZIONE_REALE")
        Me.ComboBox_REIEZIONE_REALE.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_REIEZIONE_REALE.FormattingEnabled = True
        Me.ComboBox_REIEZIONE_REALE.Items.AddRange(New Object() {resources.GetString("ComboBox_REIEZIONE_REALE.Items"), resources.GetString("ComboBox_REIEZIONE_REALE.Items1")})
        Me.ComboBox_REIEZIONE_REALE.Name = "ComboBox_REIEZIONE_REALE"
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Name = "Label89"
        resources.ApplyResources(Me.Label_Filtraggio, "Label_Filtraggio")
        Me.Label_Filtraggio.ForeColor = System.Drawing.Color.White
        Me.Label_Filtraggio.Name = "Label_Filtraggio"
        Me.DratefenGroupBox_TC_CJ.Controls.Add(Me.ComboBox_ColdJunction)
        Me.DratefenGroupBox_TC_CJ.Controls.Add(Me.Label_GiuntoFreddo_CorrenteAttiva)
        Me.DratefenGroupBox_TC_CJ.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox_TC_CJ, "DratefenGroupBox_TC_CJ")
        Me.DratefenGroupBox_TC_CJ.Name = "DratefenGroupBox_TC_CJ"
        Me.DratefenGroupBox_TC_CJ.TabStop = False
        Me.ComboBox_ColdJunction.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_ColdJunction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox_ColdJunction, "ComboBox_ColdJunction")
        Me.ComboBox_ColdJunction.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_ColdJunction.FormattingEnabled = True
        Me.ComboBox_ColdJunction.Items.AddRange(New Object() {resources.GetString("ComboBox_ColdJunction.Items"), resources.GetString("ComboBox_ColdJunction.Items1")})
        Me.ComboBox_ColdJunction.Name = "ComboBox_ColdJunction"
        resources.ApplyResources(Me.Label_GiuntoFreddo_CorrenteAttiva, "Label_GiuntoFreddo_CorrenteAttiva")
        Me.Label_GiuntoFreddo_CorrenteAttiva.ForeColor = System.Drawing.Color.White
        Me.Label_GiuntoFreddo_CorrenteAttiva.Name = "Label_GiuntoFreddo_CorrenteAttiva"
        resources.ApplyResources(Me.Label_FineScalaIngresso, "Label_FineScalaIngresso")
        Me.Label_FineScalaIngresso.ForeColor = System.Drawing.Color.White
        Me.Label_FineScalaIngresso.Name = "Label_FineScalaIngresso"
        resources.ApplyResources(Me.Label_InizioScalaIngresso, "Label_InizioScalaIngresso")
        Me.Label_InizioScalaIngresso.ForeColor = System.Drawing.Color.White
        Me.Label_InizioScalaIngresso.Name = "Label_InizioScalaIngresso"
        resources.ApplyResources(Me.LabelReiezione, "LabelReiezione")
        Me.LabelReiezione.ForeColor = System.Drawing.Color.White
        Me.LabelReiezione.Name = "LabelReiezione"
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Name = "Label53"
        Me.TrackBar_Filtraggio.BackColor = System.Drawing.Color.RoyalBlue
        resources.ApplyResources(Me.TrackBar_Filtraggio, "TrackBar_Filtraggio")
        Me.TrackBar_Filtraggio.LargeChange = 1
        Me.TrackBar_Filtraggio.Maximum = 19
        Me.TrackBar_Filtraggio.Name = "TrackBar_Filtraggio"
        resources.ApplyResources(Me.Label198, "Label198")
        Me.Label198.ForeColor = System.Drawing.Color.White
        Me.Label198.Name = "Label198"
        Me.CmbBoxInputType.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CmbBoxInputType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbBoxInputType, "CmbBoxInputType")
        Me.CmbBoxInputType.ForeColor = System.Drawing.Color.Black
        Me.CmbBoxInputType.FormattingEnabled = True
        Me.CmbBoxInputType.Items.AddRange(New Object() {resources.GetString("CmbBoxInputType.Items"), resources.GetString("CmbBoxInputType.Items1"), resources.GetString("CmbBoxInputType.Items2"), resources.GetString("CmbBoxInputType.Items3"), resources.GetString("CmbBoxInputType.Items4"), resources.GetString("CmbBoxInputType.Items5"), resources.GetString("CmbBoxInputType.Items6"), resources.GetString("CmbBoxInputType.Items7"), resources.GetString("CmbBoxInputType.Items8"), resources.GetString("CmbBoxInputType.Items9"), resources.GetString("CmbBoxInputType.Items10"), resources.GetString("CmbBoxInputType.Items11"), resources.GetString("CmbBoxInputType.Items12"), resources.GetString("CmbBoxInputType.Items13"), resources.GetString("CmbBoxInputType.Items14"), resources.GetString("CmbBoxInputType.Items15"), resources.GetString("CmbBoxInputType.Items16"), resources.GetString("CmbBoxInputType.Items17"), resources.GetString("CmbBoxInputType.Items18"), resources.GetString("CmbBoxInputType.Items19"), resources.GetString("CmbBoxInputType.Items20"), resources.GetString("CmbBoxInputType.Items21"), resources.GetString("CmbBoxInputType.Items22"), resources.GetString("CmbBoxInputType.Items23")})
        Me.CmbBoxInputType.Name = "CmbBoxInputType"
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Name = "Label63"
        Me.nudFineScala1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScala1.DecimalPlaces = 3
        resources.ApplyResources(Me.nudFineScala1, "nudFineScala1")
        Me.nudFineScala1.ForeColor = System.Drawing.Color.Black
        Me.nudFineScala1.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudFineScala1.Name = "nudFineScala1"
        Me.nudFineScala1.Value = New Decimal(New Integer() {20, 0, 0, 0})
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Name = "Label12"
        Me.nudInizioScala1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScala1.DecimalPlaces = 3
        resources.ApplyResources(Me.nudInizioScala1, "nudInizioScala1")
        Me.nudInizioScala1.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScala1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudInizioScala1.Name = "nudInizioScala1"
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.GroupBoxIngresso2)
        Me.TabPage3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Name = "Label7"
        Me.GroupBoxIngresso2.Controls.Add(Me.DratefenGroupBox_Burn)
        Me.GroupBoxIngresso2.Controls.Add(Me.ComboBox_BurnAttivo)
        Me.GroupBoxIngresso2.Controls.Add(Me.Label154)
        Me.GroupBoxIngresso2.Controls.Add(Me.Label233)
        Me.GroupBoxIngresso2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBoxIngresso2, "GroupBoxIngresso2")
        Me.GroupBoxIngresso2.Name = "GroupBoxIngresso2"
        Me.GroupBoxIngresso2.TabStop = False
        Me.DratefenGroupBox_Burn.Controls.Add(Me.LabelFault1)
        Me.DratefenGroupBox_Burn.Controls.Add(Me.NumericUpDown_Fault1)
        Me.DratefenGroupBox_Burn.Controls.Add(Me.Label47)
        Me.DratefenGroupBox_Burn.Controls.Add(Me.Label_VienePortatoA)
        Me.DratefenGroupBox_Burn.Controls.Add(Me.Label65)
        Me.DratefenGroupBox_Burn.Controls.Add(Me.ComboBox6)
        Me.DratefenGroupBox_Burn.Controls.Add(Me.Label153)
        Me.DratefenGroupBox_Burn.Controls.Add(Me.ComboBoxFaultDigitale)
        Me.DratefenGroupBox_Burn.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox_Burn, "DratefenGroupBox_Burn")
        Me.DratefenGroupBox_Burn.Name = "DratefenGroupBox_Burn"
        Me.DratefenGroupBox_Burn.TabStop = False
        resources.ApplyResources(Me.LabelFault1, "LabelFault1")
        Me.LabelFault1.ForeColor = System.Drawing.Color.White
        Me.LabelFault1.Name = "LabelFault1"
        Me.NumericUpDown_Fault1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_Fault1.DecimalPlaces = 3
        resources.ApplyResources(Me.NumericUpDown_Fault1, "NumericUpDown_Fault1")
        Me.NumericUpDown_Fault1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_Fault1.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown_Fault1.Maximum = New Decimal(New Integer() {22000, 0, 0, 0})
        Me.NumericUpDown_Fault1.Name = "NumericUpDown_Fault1"
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Name = "Label47"
        resources.ApplyResources(Me.Label_VienePortatoA, "Label_VienePortatoA")
        Me.Label_VienePortatoA.ForeColor = System.Drawing.Color.White
        Me.Label_VienePortatoA.Name = "Label_VienePortatoA"
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Name = "Label65"
        Me.ComboBox6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.ForeColor = System.Drawing.Color.Black
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {resources.GetString("ComboBox6.Items"), resources.GetString("ComboBox6.Items1")})
        Me.ComboBox6.Name = "ComboBox6"
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.ForeColor = System.Drawing.Color.White
        Me.Label153.Name = "Label153"
        Me.ComboBoxFaultDigitale.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFaultDigitale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFaultDigitale, "ComboBoxFaultDigitale")
        Me.ComboBoxFaultDigitale.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFaultDigitale.FormattingEnabled = True
        Me.ComboBoxFaultDigitale.Items.AddRange(New Object() {resources.GetString("ComboBoxFaultDigitale.Items"), resources.GetString("ComboBoxFaultDigitale.Items1")})
        Me.ComboBoxFaultDigitale.Name = "ComboBoxFaultDigitale"
        Me.ComboBox_BurnAttivo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_BurnAttivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox_BurnAttivo, "ComboBox_BurnAttivo")
        Me.ComboBox_BurnAttivo.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_BurnAttivo.FormattingEnabled = True
        Me.ComboBox_BurnAttivo.Items.AddRange(New Object() {resources.GetString("ComboBox_BurnAttivo.Items"), resources.GetString("ComboBox_BurnAttivo.Items1")})
        Me.ComboBox_BurnAttivo.Name = "ComboBox_BurnAttivo"
        resources.ApplyResources(Me.Label154, "Label154")
        Me.Label154.ForeColor = System.Drawing.Color.White
        Me.Label154.Name = "Label154"
        resources.ApplyResources(Me.Label233, "Label233")
        Me.Label233.ForeColor = System.Drawing.Color.White
        Me.Label233.Name = "Label233"
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackColor = System.Drawing.Color.Transparent
        Me.TabPage4.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.GroupBox_ConfigurazioneUscita)
        Me.TabPage4.Controls.Add(Me.Label78)
        Me.TabPage4.Controls.Add(Me.ComboBoxTipoUscita1)
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Name = "Label64"
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.LabelDiIngressoVengonoConvertitiIn_2)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.LabelDiIngressoVengonoConvertitiIn_1)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.LabelFineScalaIngressoPID)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.LabelInizioScalaIngressoPID)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.LabelLimitiUscita1)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.DratefenGroupBox_TipoTosatura1)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.ComboBox_AbilitazioneTosatura1)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.Label59)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.Label_UnitaMisuraUscita1_2)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.LabelFineScalaIngresso)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.Label73)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.NumericUpDown_FineScalaUscita1)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.Label_UnitaMisuraUscita1_1)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.LabelInizioScalaIngresso)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.Label71)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.Label72)
        Me.GroupBox_ConfigurazioneUscita.Controls.Add(Me.NumericUpDown_InizioScalaUscita1)
        Me.GroupBox_ConfigurazioneUscita.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox_ConfigurazioneUscita, "GroupBox_ConfigurazioneUscita")
        Me.GroupBox_ConfigurazioneUscita.Name = "GroupBox_ConfigurazioneUscita"
        Me.GroupBox_ConfigurazioneUscita.TabStop = False
        resources.ApplyResources(Me.LabelDiIngressoVengonoConvertitiIn_2, "LabelDiIngressoVengonoConvertitiIn_2")
        Me.LabelDiIngressoVengonoConvertitiIn_2.ForeColor = System.Drawing.Color.White
        Me.LabelDiIngressoVengonoConvertitiIn_2.Name = "LabelDiIngressoVengonoConvertitiIn_2"
        resources.ApplyResources(Me.LabelDiIngressoVengonoConvertitiIn_1, "LabelDiIngressoVengonoConvertitiIn_1")
        Me.LabelDiIngressoVengonoConvertitiIn_1.ForeColor = System.Drawing.Color.White
        Me.LabelDiIngressoVengonoConvertitiIn_1.Name = "LabelDiIngressoVengonoConvertitiIn_1"
        resources.ApplyResources(Me.LabelFineScalaIngressoPID, "LabelFineScalaIngressoPID")
        Me.LabelFineScalaIngressoPID.ForeColor = System.Drawing.Color.White
        Me.LabelFineScalaIngressoPID.Name = "LabelFineScalaIngressoPID"
        resources.ApplyResources(Me.LabelInizioScalaIngressoPID, "LabelInizioScalaIngressoPID")
        Me.LabelInizioScalaIngressoPID.ForeColor = System.Drawing.Color.White
        Me.LabelInizioScalaIngressoPID.Name = "LabelInizioScalaIngressoPID"
        resources.ApplyResources(Me.LabelLimitiUscita1, "LabelLimitiUscita1")
        Me.LabelLimitiUscita1.ForeColor = System.Drawing.Color.White
        Me.LabelLimitiUscita1.Name = "LabelLimitiUscita1"
        Me.DratefenGroupBox_TipoTosatura1.Controls.Add(Me.Label83)
        Me.DratefenGroupBox_TipoTosatura1.Controls.Add(Me.Label_UnitaMisuraUscita1_4)
        Me.DratefenGroupBox_TipoTosatura1.Controls.Add(Me.Label84)
        Me.DratefenGroupBox_TipoTosatura1.Controls.Add(Me.Label_Tosatura1Inf)
        Me.DratefenGroupBox_TipoTosatura1.Controls.Add(Me.NumericUpDown_Tosatura1Sup)
        Me.DratefenGroupBox_TipoTosatura1.Controls.Add(Me.NumericUpDown_Tosatura1Inf)
        Me.DratefenGroupBox_TipoTosatura1.Controls.Add(Me.Label_Tosatura1Sup)
        Me.DratefenGroupBox_TipoTosatura1.Controls.Add(Me.Label_UnitaMisuraUscita1_3)
        Me.DratefenGroupBox_TipoTosatura1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox_TipoTosatura1, "DratefenGroupBox_TipoTosatura1")
        Me.DratefenGroupBox_TipoTosatura1.Name = "DratefenGroupBox_TipoTosatura1"
        Me.DratefenGroupBox_TipoTosatura1.TabStop = False
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Name = "Label83"
        resources.ApplyResources(Me.Label_UnitaMisuraUscita1_4, "Label_UnitaMisuraUscita1_4")
        Me.Label_UnitaMisuraUscita1_4.ForeColor = System.Drawing.Color.White
        Me.Label_UnitaMisuraUscita1_4.Name = "Label_UnitaMisuraUscita1_4"
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Name = "Label84"
        resources.ApplyResources(Me.Label_Tosatura1Inf, "Label_Tosatura1Inf")
        Me.Label_Tosatura1Inf.ForeColor = System.Drawing.Color.White
        Me.Label_Tosatura1Inf.Name = "Label_Tosatura1Inf"
        Me.NumericUpDown_Tosatura1Sup.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_Tosatura1Sup.DecimalPlaces = 3
        resources.ApplyResources(Me.NumericUpDown_Tosatura1Sup, "NumericUpDown_Tosatura1Sup")
        Me.NumericUpDown_Tosatura1Sup.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_Tosatura1Sup.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown_Tosatura1Sup.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown_Tosatura1Sup.Name = "NumericUpDown_Tosatura1Sup"
        Me.NumericUpDown_Tosatura1Sup.Value = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown_Tosatura1Inf.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_Tosatura1Inf.DecimalPlaces = 3
        resources.ApplyResources(Me.NumericUpDown_Tosatura1Inf, "NumericUpDown_Tosatura1Inf")
        Me.NumericUpDown_Tosatura1Inf.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_Tosatura1Inf.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown_Tosatura1Inf.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown_Tosatura1Inf.Name = "NumericUpDown_Tosatura1Inf"
        resources.ApplyResources(Me.Label_Tosatura1Sup, "Label_Tosatura1Sup")
        Me.Label_Tosatura1Sup.ForeColor = System.Drawing.Color.White
        Me.Label_Tosatura1Sup.Name = "Label_Tosatura1Sup"
        resources.ApplyResources(Me.Label_UnitaMisuraUscita1_3, "Label_UnitaMisuraUscita1_3")
        Me.Label_UnitaMisuraUscita1_3.ForeColor = System.Drawing.Color.White
        Me.Label_UnitaMisuraUscita1_3.Name = "Label_UnitaMisuraUscita1_3"
        Me.ComboBox_AbilitazioneTosatura1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_AbilitazioneTosatura1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox_AbilitazioneTosatura1, "ComboBox_AbilitazioneTosatura1")
        Me.ComboBox_AbilitazioneTosatura1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_AbilitazioneTosatura1.FormattingEnabled = True
        Me.ComboBox_AbilitazioneTosatura1.Items.AddRange(New Object() {resources.GetString("ComboBox_AbilitazioneTosatura1.Items"), resources.GetString("ComboBox_AbilitazioneTosatura1.Items1")})
        Me.ComboBox_AbilitazioneTosatura1.Name = "ComboBox_AbilitazioneTosatura1"
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Name = "Label59"
        resources.ApplyResources(Me.Label_UnitaMisuraUscita1_2, "Label_UnitaMisuraUscita1_2")
        Me.Label_UnitaMisuraUscita1_2.ForeColor = System.Drawing.Color.White
        Me.Label_UnitaMisuraUscita1_2.Name = "Label_UnitaMisuraUscita1_2"
        resources.ApplyResources(Me.LabelFineScalaIngresso, "LabelFineScalaIngresso")
        Me.LabelFineScalaIngresso.ForeColor = System.Drawing.Color.White
        Me.LabelFineScalaIngresso.Name = "LabelFineScalaIngresso"
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Name = "Label73"
        Me.NumericUpDown_FineScalaUscita1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_FineScalaUscita1.DecimalPlaces = 3
        resources.ApplyResources(Me.NumericUpDown_FineScalaUscita1, "NumericUpDown_FineScalaUscita1")
        Me.NumericUpDown_FineScalaUscita1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_FineScalaUscita1.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown_FineScalaUscita1.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown_FineScalaUscita1.Name = "NumericUpDown_FineScalaUscita1"
        Me.NumericUpDown_FineScalaUscita1.Value = New Decimal(New Integer() {20, 0, 0, 0})
        resources.ApplyResources(Me.Label_UnitaMisuraUscita1_1, "Label_UnitaMisuraUscita1_1")
        Me.Label_UnitaMisuraUscita1_1.ForeColor = System.Drawing.Color.White
        Me.Label_UnitaMisuraUscita1_1.Name = "Label_UnitaMisuraUscita1_1"
        resources.ApplyResources(Me.LabelInizioScalaIngresso, "LabelInizioScalaIngresso")
        Me.LabelInizioScalaIngresso.ForeColor = System.Drawing.Color.White
        Me.LabelInizioScalaIngresso.Name = "LabelInizioScalaIngresso"
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Name = "Label71"
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Name = "Label72"
        Me.NumericUpDown_InizioScalaUscita1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown_InizioScalaUscita1.DecimalPlaces = 3
        resources.ApplyResources(Me.NumericUpDown_InizioScalaUscita1, "NumericUpDown_InizioScalaUscita1")
        Me.NumericUpDown_InizioScalaUscita1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_InizioScalaUscita1.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown_InizioScalaUscita1.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown_InizioScalaUscita1.Name = "NumericUpDown_InizioScalaUscita1"
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Name = "Label78"
        Me.ComboBoxTipoUscita1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxTipoUscita1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxTipoUscita1, "ComboBoxTipoUscita1")
        Me.ComboBoxTipoUscita1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxTipoUscita1.FormattingEnabled = True

    End Sub

End Class
