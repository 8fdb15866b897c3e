Imports Xunit

Public Class ProceduraGuidataTests

    ''' <summary>The wizard as the start makes it: the main form from My.Forms, shown.</summary>
    Private Shared Function OpenWizard() As Procedura_guidata
        Dim wizard As Procedura_guidata = Global.EasyZDAQPID.My.MyProject.Forms.Procedura_guidata
        wizard.Show()
        Return wizard
    End Function

    ''' <summary>Answers with OK every message box the wizard opens while the test runs.</summary>
    Private Shared Function AnswerMessages() As Timer
        Dim answering As New Timer With {.Interval = 50}
        AddHandler answering.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    Dim message = TryCast(f, frmVisualizzaMessaggio)
                    If message IsNot Nothing AndAlso message.Visible Then
                        message.ButtonOk.PerformClick()
                        Exit For
                    End If
                Next
            End Sub
        answering.Start()
        Return answering
    End Function

    ''' <summary>Welcome page, Next, Work offline, New configuration: the first configuration page.</summary>
    Private Shared Function OpenNewOfflineConfiguration() As Procedura_guidata
        Dim wizard = OpenWizard()
        wizard.btnAvanti.PerformClick()
        wizard.btnOffline.PerformClick()
        Using answering = AnswerMessages()
            wizard.btnNuovaCfg.PerformClick()
        End Using
        Assert.Same(wizard.TabPage2, wizard.Tab.TabPages(0))
        Return wizard
    End Function

    <Fact>
    Public Sub OpensOnTheWelcomePageAndMovesWithNextAndBack()
        Dim wizard = OpenWizard()
        Try
            Assert.Same(wizard.TabPage35, wizard.Tab.TabPages(0))
            Assert.StartsWith("VER ", wizard.Label_version.Text)
            Assert.Equal("Not connected", wizard.txtStato.Text)
            Assert.False(wizard.btnIndietro.Enabled)

            wizard.btnAvanti.PerformClick()
            Assert.Same(wizard.TabPage30, wizard.Tab.TabPages(0))

            wizard.btnIndietro.PerformClick()
            Assert.Same(wizard.TabPage35, wizard.Tab.TabPages(0))
        Finally
            wizard.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WorkOfflineOpensTheMenuWithTheDeviceButtonsDisabled()
        Dim wizard = OpenWizard()
        Try
            wizard.btnAvanti.PerformClick()
            wizard.btnOffline.PerformClick()

            Assert.Same(wizard.TabPage27, wizard.Tab.TabPages(0))
            Assert.True(wizard.btnNuovaCfg.Enabled)
            Assert.True(wizard.btnModCfg.Enabled)
            Assert.False(wizard.btnTestCfg.Enabled)
            Assert.False(wizard.btnLoadStrum.Enabled)
            Assert.False(wizard.Btn_InviaCfg.Enabled)
        Finally
            wizard.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub InputTypeSetsTheScaleLimitsTheUnitAndTheColdJunction()
        Dim wizard = OpenNewOfflineConfiguration()
        Try
            wizard.CmbBoxInputType.SelectedIndex = 3    ' thermocouple J
            Assert.Equal(-210D, wizard.nudInizioScala1.Minimum)
            Assert.Equal(1200D, wizard.nudFineScala1.Maximum)
            Assert.Equal("°C", wizard.Label_FineScalaIngresso.Text)
            Assert.True(wizard.DratefenGroupBox_TC_CJ.Enabled)

            wizard.nudFineScala1.Value = 800
            wizard.CmbBoxInputType.SelectedIndex = 0    ' current 0-20 mA
            Assert.Equal(0D, wizard.nudInizioScala1.Minimum)
            Assert.Equal(20D, wizard.nudFineScala1.Maximum)
            Assert.Equal(20D, wizard.nudFineScala1.Value)
            Assert.Equal("mA", wizard.Label_InizioScalaIngresso.Text)
            Assert.False(wizard.DratefenGroupBox_TC_CJ.Enabled)
        Finally
            wizard.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OperatingModeSetsTheOutputScaleAndThePidSettings()
        Dim wizard = OpenNewOfflineConfiguration()
        Try
            wizard.btnAvanti.PerformClick()
            Assert.Same(wizard.TabPage1, wizard.Tab.TabPages(0))

            wizard.ComboBox_ModFunz.SelectedIndex = 2   ' PID, pulse output
            Assert.Equal(0D, wizard.NumericUpDown_InizioScalaUscita1.Value)
            Assert.Equal(100D, wizard.NumericUpDown_FineScalaUscita1.Value)
            Assert.False(wizard.NumericUpDown_FineScalaUscita1.Enabled)
            Assert.Equal("%", wizard.Label_UnitaMisuraUscita1_2.Text)
            Assert.True(wizard.DratefenGroupBox_PeriodoPWMOut.Enabled)
            Assert.True(wizard.DratefenGroupBox_PIDSettings.Enabled)

            wizard.ComboBoxTipoUscita1.SelectedIndex = 0    ' voltage 0-10 V
            wizard.ComboBox_ModFunz.SelectedIndex = 1   ' rescaling, analog output
            Assert.Equal(10D, wizard.NumericUpDown_FineScalaUscita1.Value)
            Assert.True(wizard.NumericUpDown_FineScalaUscita1.Enabled)
            Assert.Equal("V", wizard.Label_UnitaMisuraUscita1_2.Text)
            Assert.False(wizard.DratefenGroupBox_PeriodoPWMOut.Enabled)
            Assert.False(wizard.DratefenGroupBox_PIDSettings.Enabled)

            wizard.CheckBox1.Checked = False    ' no integral action
            Assert.False(wizard.NumericUpDown_SetIntegrale.Enabled)
            Assert.Equal(0D, wizard.NumericUpDown_SetIntegrale.Value)
        Finally
            wizard.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OutputTypeAndClippingSetTheUnitAndTheLimits()
        Dim wizard = OpenNewOfflineConfiguration()
        Try
            wizard.btnAvanti.PerformClick()
            wizard.ComboBox_ModFunz.SelectedIndex = 0   ' PID, analog output
            wizard.btnAvanti.PerformClick()
            Assert.Same(wizard.TabPage4, wizard.Tab.TabPages(0))

            wizard.ComboBoxTipoUscita1.SelectedIndex = 2    ' current 4-20 mA
            Assert.Equal("mA", wizard.Label_UnitaMisuraUscita1_1.Text)
            Assert.Equal(21D, wizard.NumericUpDown_FineScalaUscita1.Maximum)

            wizard.ComboBox_AbilitazioneTosatura1.SelectedIndex = 0
            Assert.False(wizard.DratefenGroupBox_TipoTosatura1.Enabled)
            Assert.Equal("Output limited between 0.000 mA and 21.000 mA ", wizard.LabelLimitiUscita1.Text)

            wizard.ComboBox_AbilitazioneTosatura1.SelectedIndex = 1
            Assert.True(wizard.DratefenGroupBox_TipoTosatura1.Enabled)
            wizard.NumericUpDown_Tosatura1Inf.Value = 4
            wizard.NumericUpDown_Tosatura1Sup.Value = 18
            Assert.Equal("Output limited between 4.000 mA and 18.000 mA ", wizard.LabelLimitiUscita1.Text)
        Finally
            wizard.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BurnOutSettingsFollowDetectionAndOutputKind()
        Dim wizard = OpenNewOfflineConfiguration()
        Try
            wizard.btnAvanti.PerformClick()
            wizard.ComboBox_ModFunz.SelectedIndex = 3   ' rescaling, pulse output
            wizard.btnAvanti.PerformClick()
            wizard.btnAvanti.PerformClick()
            Assert.Same(wizard.TabPage3, wizard.Tab.TabPages(0))

            wizard.ComboBox_BurnAttivo.SelectedIndex = 1
            Assert.True(wizard.DratefenGroupBox_Burn.Enabled)
            ' A pulse output goes off or on; an analog one to a value.
            Assert.True(wizard.ComboBoxFaultDigitale.Visible)
            Assert.False(wizard.NumericUpDown_Fault1.Visible)
            wizard.ComboBox_ModFunz.SelectedIndex = 4   ' manual, analog output
            Assert.False(wizard.ComboBoxFaultDigitale.Visible)
            Assert.True(wizard.NumericUpDown_Fault1.Visible)

            wizard.ComboBox_BurnAttivo.SelectedIndex = 0
            Assert.False(wizard.DratefenGroupBox_Burn.Enabled)
        Finally
            wizard.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ModbusAddressAndDipBaudSetTheDipSwitches()
        Dim wizard = OpenNewOfflineConfiguration()
        Try
            For i = 1 To 4
                wizard.btnAvanti.PerformClick()
            Next
            Assert.Same(wizard.TabPage5, wizard.Tab.TabPages(0))

            wizard.cmbMBon.SelectedIndex = 1    ' software settings
            wizard.NumericUpDownModbusNewAddr.Value = 100
            wizard.cmbMBon.SelectedIndex = 0    ' DIP switches
            Assert.Equal(63D, wizard.NumericUpDownModbusNewAddr.Value)
            Assert.Equal(63D, wizard.NumericUpDownModbusNewAddr.Maximum)
            Assert.False(wizard.ComboBoxNewParity.Enabled)
            Assert.False(wizard.NumericUpDownDelay.Enabled)
            Assert.True(wizard.ComboBoxNewBaudDip.Visible)

            wizard.NumericUpDownModbusNewAddr.Value = 10
            wizard.ComboBoxNewBaudDip.SelectedIndex = 2     ' 38400 baud
            Assert.Equal(128 Or 10, wizard.DratefenDipswitchCom.Value)
            Assert.Equal(5, wizard.ComboBoxNewBaud.SelectedIndex)

            wizard.btnAvanti.PerformClick()
            Assert.Same(wizard.TabPage26, wizard.Tab.TabPages(0))
            Assert.Equal(128 Or 10, wizard.DratefenDipswitchCom.Value)
        Finally
            wizard.Dispose()
        End Try
    End Sub
End Class
