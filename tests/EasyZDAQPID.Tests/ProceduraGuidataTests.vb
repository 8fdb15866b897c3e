Imports Xunit

''' <summary>
''' Drives the Procedura_guidata wizard by clicking its buttons in code and reading its controls.
''' Message boxes, file dialogs and the language chooser open modally during a click, and WinForms
''' timers answer them while that click is still running. Device tests talk to the Modbus slave at
''' address 3 on InstrumentPort. Between wizard steps they read or write its registers through their
''' own clsSeriale and clsModbus. Tests that change registers save all 126 first and write them back
''' in Finally. WaitUntil pumps messages through a hidden modal form until its condition holds or 20
''' s pass.
''' </summary>
Public Class ProceduraGuidataTests

    ' Where stubs/instrument.sh puts the stand-in controller.
    Private Const InstrumentPort As String = "/dev/ttyUSB90"
    ''' <summary>
    ''' Address 4 has no slave on this port, which
    ''' ManualConnectionConnectsOnlyAtTheInstrumentsAddress relies on for its failing try.
    ''' </summary>
    Private Const InstrumentAddress As Integer = 3

    ''' <summary>
    ''' The shared constructor runs before the first test of the class, so every wizard reads these
    ''' defaults. CodeBase is a file URI, and Uri.LocalPath turns it into a path that Path can
    ''' split.
    ''' </summary>
    Shared Sub New()
        ' The program looks for default.zdaqpid beside its executable, here the test host; the
        ' build copied it beside EasyZDAQPID.exe in the tests' output.
        Procedura_guidata.default_ini = IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(Procedura_guidata).Assembly.CodeBase).LocalPath), "default.zdaqpid")
    End Sub

    ''' <summary>The wizard as the start makes it: the main form from My.Forms, shown.</summary>
    Private Shared Function OpenWizard() As Procedura_guidata
        ' My.Forms keeps one instance per form and creates a new one once the last was disposed.
        ' Each test that disposes its wizard in Finally therefore starts the next one from a fresh
        ' form.
        Dim wizard As Procedura_guidata = Global.EasyZDAQPID.My.MyProject.Forms.Procedura_guidata
        ' Show, not ShowDialog, so the call returns and the test goes on clicking on the same
        ' thread.
        wizard.Show()
        Return wizard
    End Function

    ''' <summary>
    ''' Every 50 ms while the test runs, offers each window the wizard has open to answers, which
    ''' tells whether it answered it; one window is answered a round.
    ''' </summary>
    Private Shared Function Answer(answers As Func(Of Form, Boolean)) As Timer
        ' A WinForms timer ticks only while the UI thread pumps messages. That happens in the
        ' modal box or dialog a click opens, or in WaitUntil's hidden form, and that is how a
        ' PerformClick that is blocked gets answered.
        Dim answering As New Timer With {.Interval = 50}
        AddHandler answering.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    ' Only visible forms are offered. Exit For stops after one answer because
                    ' answering closes a window, which changes the OpenForms collection the loop
                    ' is walking.
                    If f.Visible AndAlso answers(f) Then Exit For
                Next
            End Sub
        answering.Start()
        ' Callers hold the timer in Using, and disposing it stops it, so an answer handler never
        ' outlives the step it was made for.
        Return answering
    End Function

    ''' <summary>
    ''' Answers every message box the wizard opens while the test runs, with OK (or with Cancel where
    ''' it has one, when cancel is set), and adds its text to shown.
    ''' </summary>
    Private Shared Function AnswerMessages(Optional shown As List(Of String) = Nothing, Optional cancel As Boolean = False) As Timer
        Return Answer(
            Function(f)
                ' Every other form gives Nothing here, so file dialogs and the language chooser
                ' are left to the other timers running beside this one.
                Dim message = TryCast(f, frmVisualizzaMessaggio)
                If message Is Nothing Then Return False
                ' The text is taken before the click, since the click closes the box.
                If shown IsNot Nothing Then shown.Add(message.TextBoxMessaggio.Text)
                ' Cancel is used only where the box shows it. A box with one button gets OK even
                ' with cancel set, so callers need not know which boxes ask a question.
                If cancel AndAlso message.ButtonAnnulla.Visible Then message.ButtonAnnulla.PerformClick() Else message.ButtonOk.PerformClick()
                Return True
            End Function)
    End Function

    ''' <summary>Welcome page, Next, Work offline, New configuration: the first configuration page.</summary>
    Private Shared Function OpenNewOfflineConfiguration() As Procedura_guidata
        Dim wizard = OpenWizard()
        wizard.btnAvanti.PerformClick()
        ' From the connection choice, working offline leads to the menu page, TabPage27.
        wizard.btnOffline.PerformClick()
        Dim shown As New List(Of String)
        Using answering = AnswerMessages(shown)
            wizard.btnNuovaCfg.PerformClick()
        End Using
        ' An empty list is compared rather than a count, so if a box does appear, the failure
        ' shows its text.
        Assert.Equal(New String() {}, shown)
        ' The wizard keeps the page being shown at TabPages(0), so every page check compares that
        ' slot.
        Assert.Same(wizard.TabPage2, wizard.Tab.TabPages(0))
        Return wizard
    End Function

    ''' <summary>
    ''' Lets the wizard's timers run until the condition holds, for 20 s at most. A hidden modal
    ''' window runs the message loop: the live test's 1 ms timer keeps DoEvents from returning.
    ''' </summary>
    Private Shared Sub WaitUntil(condition As Func(Of Boolean))
        Dim limit = Now.AddSeconds(20)
        ' Opacity 0 and a spot off screen keep the form unseen. ShowDialog still runs a full modal
        ' message loop that delivers the wizard's timers and the checking timer, and closing the
        ' form ends that loop.
        Using waiting As New Form With {.ShowInTaskbar = False, .Opacity = 0, .StartPosition = FormStartPosition.Manual, .Location = New Drawing.Point(-1000, -1000)},
              checking As New Timer With {.Interval = 20}
            ' Closing on the deadline as well keeps a condition that never holds from hanging the
            ' test. The Assert below then fails it.
            AddHandler checking.Tick, Sub() If condition() OrElse Now > limit Then waiting.Close()
            checking.Start()
            ' When the condition already holds, the modal loop is skipped and no tick is waited
            ' for.
            If Not condition() Then waiting.ShowDialog()
        End Using
        ' The condition is checked again, since the loop may have ended on the 20 s limit instead.
        Assert.True(condition())
    End Sub

    ''' <summary>Next, Manual connection, the stand-in's port at 9600 baud without parity, the address, Next.</summary>
    Private Shared Sub ConnectManually(wizard As Procedura_guidata, address As Integer, Optional shown As List(Of String) = Nothing, Optional port As String = InstrumentPort)
        wizard.btnAvanti.PerformClick()
        wizard.btnRicercaMan.PerformClick()
        Assert.Same(wizard.TabPage6, wizard.Tab.TabPages(0))
        wizard.cmbModbusCom.SelectedItem = port
        ' Index 3 is 9600 baud, the rate InstrumentRegisters also opens the port with.
        wizard.cmbModbusBaud.SelectedIndex = 3
        wizard.numModbusAddr.Value = address
        ' This Next click makes the connection. A failure box is answered here and, when shown is
        ' given, handed back to the caller, while the wizard stays on TabPage6.
        Using answering = AnswerMessages(shown)
            wizard.btnAvanti.PerformClick()
        End Using
    End Sub

    ''' <summary>Connected to the stand-in, Modify configuration, Load from the instrument: page 9.</summary>
    Private Shared Function OpenConfigurationFromTheInstrument(Optional port As String = InstrumentPort, Optional address As Integer = InstrumentAddress) As Procedura_guidata
        Dim wizard = OpenWizard()
        ConnectManually(wizard, address, port:=port)
        wizard.btnModCfg.PerformClick()
        Using answering = AnswerMessages()
            ' Loading reads the parameters over Modbus during the click. Boxes are answered but
            ' not checked, so success is judged only by reaching TabPage29.
            wizard.btnLoadStrum.PerformClick()
        End Using
        Assert.Same(wizard.TabPage29, wizard.Tab.TabPages(0))
        Return wizard
    End Function

    ''' <summary>Connected to the stand-in, Test configuration: page 10 once the first reading is shown.</summary>
    Private Shared Function OpenLiveTest() As Procedura_guidata
        Dim wizard = OpenWizard()
        ConnectManually(wizard, InstrumentAddress)
        Dim shown As New List(Of String)
        Using answering = AnswerMessages(shown)
            wizard.btnTestCfg.PerformClick()
            Assert.Same(wizard.TabPage33, wizard.Tab.TabPages(0))
            ' The first reading comes from a timer after the page opens. Any message box also ends
            ' the wait, so an error fails at the next assert instead of after 20 s.
            WaitUntil(Function() wizard.tbMisuraScalata1.Text <> "" Or shown.Count > 0)
        End Using
        Assert.Equal(New String() {}, shown)
        Return wizard
    End Function

    ''' <summary>
    ''' Registers of the stand-in controller from first on, written (when values are given) and
    ''' read through a Modbus master of the test's own, while the wizard's port is closed.
    ''' </summary>
    Private Shared Function InstrumentRegisters(first As Integer, count As Integer, Optional values As Integer() = Nothing, Optional portName As String = InstrumentPort, Optional address As Integer = InstrumentAddress) As Integer()
        Dim port As New Controlli.clsSeriale
        ' 800 ms is both the port's timeout and, through clsModbus.Timeout, the wait for each byte
        ' of a reply.
        port.Serial_Open(portName, 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 800, IO.Ports.Handshake.None)
        Try
            ' Three tries, because a slave that is still starting or busy may miss one request.
            ' clsModbus discards stale input before each try.
            Dim master As New Controlli.clsModbus With {.Address = address, .nRetry = 3, .Timeout = 800}
            master.Modbus_setSerial(port)
            ' clsModbus takes zero-based offsets with 40001 as 0, so 40033 becomes offset 32. A
            ' write that gets no answer or gets an exception reply throws.
            If values IsNot Nothing Then master.Write_Multiple_Register(first - 40001, count, values)
            ' A read with no valid reply gives an empty array instead of throwing. StartController
            ' uses that to poll until a new slave answers.
            Return master.Read_Holding_Registers(first - 40001, count)
        Finally
            ' The port is closed even when a call throws, so a later Serial_Open by a test or by
            ' the wizard can take it.
            port.Serial_Close()
        End Try
    End Function

    ''' <summary>All 126 registers, so that a test that writes can put them back.</summary>
    Private Shared Function SaveInstrument() As Integer()
        ' One request may carry at most 125 registers, and the slave answers a larger count with
        ' exception 03. The 126 are therefore read in two halves: 40001-40063 and 40064-40126.
        Return InstrumentRegisters(40001, 63).Concat(InstrumentRegisters(40064, 63)).ToArray()
    End Function

    Private Shared Sub RestoreInstrument(saved As Integer())
        ' Written back in the same halves. Take and Skip split the saved array at 63, and index i
        ' of it is register 40001 + i.
        InstrumentRegisters(40001, 63, saved.Take(63).ToArray())
        InstrumentRegisters(40064, 63, saved.Skip(63).ToArray())
    End Sub

    ''' <summary>A second stand-in controller of the test's own, on another pty link, once it answers.</summary>
    Private Shared Function StartController(port As String, address As Integer) As Process
        ' Goes from the test output folder up five levels to the folder holding stubs. This relies
        ' on the test assembly being built under
        ' tests/EasyZDAQPID.Tests/bin/<configuration>/<framework>.
        Dim stubs = IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(ProceduraGuidataTests).Assembly.CodeBase).LocalPath), "../../../../../stubs/Strumento"))
        ' socat creates a pseudo-terminal linked under the given name and joins it to Strumento's
        ' standard input and output under mono. Strumento loads registri.txt and answers only at
        ' the given address.
        Dim controller = Process.Start("socat", "pty,raw,echo=0,link=" & port & " EXEC:""mono " & stubs & "/bin/Debug/net48/Strumento.exe " & address & " " & stubs & "/registri.txt""")
        ' The link appears only once socat is up, and the slave needs time to start. The wait
        ' therefore polls until the link exists and a one-register read gets a reply, and AndAlso
        ' keeps the read from opening a port that isn't there yet.
        WaitUntil(Function() IO.File.Exists(port) AndAlso InstrumentRegisters(40001, 1, portName:=port, address:=address).Length = 1)
        Return controller
    End Function

    Private Shared Sub StopController(controller As Process)
        ' StopController is called from the unplug thread and again from Finally. The second call
        ' returns at once because the process has already exited.
        If controller.HasExited Then Return
        Process.Start("kill", controller.Id.ToString()).WaitForExit()   ' SIGTERM, so that socat removes its link
        ' Waiting for socat to exit means its link is gone before a later test starts another
        ' controller under the same name.
        controller.WaitForExit()
    End Sub

    ''' <summary>
    ''' Answers the file dialog the wizard opens while the test runs: Mono's dialog window, with the
    ''' file name typed into its name box and its Save or Open button pressed.
    ''' </summary>
    Private Shared Function AnswerFileDialog(fileName As String) As Timer
        Return Answer(
            Function(f)
                ' Matched by type name, so the test needs no reference to the dialog's class.
                If f.GetType().Name <> "DialogForm" Then Return False
                ' The one combo the user can type into holds the file name. A full path typed
                ' there chooses that file wherever the dialog is pointing.
                f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                ' AcceptButton is Save or Open, whichever this dialog has, so one handler serves
                ' both btnSaveCfgFile and btnLoadFile.
                CType(f.AcceptButton, Button).PerformClick()
                Return True
            End Function)
    End Function

    ''' <summary>
    ''' Runs the test with the program's settings INI (in the user's personal folder) holding the
    ''' given lines, then puts back the file as it was.
    ''' </summary>
    Private Shared Sub WithSettings(wizard As Procedura_guidata, lines As String(), test As Action)
        Dim existed = IO.File.Exists(wizard.inifile)
        ' The bytes are kept as they are, so encoding and line endings come back unchanged.
        Dim saved = If(existed, IO.File.ReadAllBytes(wizard.inifile), Nothing)
        ' The settings folder may not exist yet on a machine where the program never ran.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(wizard.inifile))
        IO.File.WriteAllLines(wizard.inifile, lines)
        Try
            test()
        Finally
            ' A file that wasn't there before is deleted, so the test's lines never stay behind as
            ' real settings.
            If existed Then IO.File.WriteAllBytes(wizard.inifile, saved) Else IO.File.Delete(wizard.inifile)
        End Try
    End Sub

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
            ' Testing, loading from the instrument and sending all need a connection, so they are
            ' off when working offline.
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

            ' Setting 800 before switching to 0-20 mA shows that the switch clamps the value to
            ' the new maximum of 20, not only the limit.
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

            ' The output type is chosen first, so switching to rescaling takes the 0-10 V end of
            ' scale: 10, with V as unit.
            wizard.ComboBoxTipoUscita1.SelectedIndex = 0    ' voltage 0-10 V
            wizard.ComboBox_ModFunz.SelectedIndex = 1   ' rescaling, analog output
            Assert.Equal(10D, wizard.NumericUpDown_FineScalaUscita1.Value)
            Assert.True(wizard.NumericUpDown_FineScalaUscita1.Enabled)
            Assert.Equal("V", wizard.Label_UnitaMisuraUscita1_2.Text)
            Assert.False(wizard.DratefenGroupBox_PeriodoPWMOut.Enabled)
            Assert.False(wizard.DratefenGroupBox_PIDSettings.Enabled)

            ' Unchecking both disables the integral and zeroes it, instead of keeping the last
            ' value.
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
            ' With clipping off, the limits are the whole range of the 4-20 mA type, 0 to the 21
            ' checked above, written with three decimals and a trailing space.
            Assert.Equal("Output limited between 0.000 mA and 21.000 mA ", wizard.LabelLimitiUscita1.Text)

            wizard.ComboBox_AbilitazioneTosatura1.SelectedIndex = 1
            Assert.True(wizard.DratefenGroupBox_TipoTosatura1.Enabled)
            wizard.NumericUpDown_Tosatura1Inf.Value = 4
            wizard.NumericUpDown_Tosatura1Sup.Value = 18
            ' Both new limits appear in the label as soon as they are set.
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
            ' Two Next clicks lead from the mode page past the output page to the burn-out page.
            wizard.btnAvanti.PerformClick()
            Assert.Same(wizard.TabPage3, wizard.Tab.TabPages(0))

            wizard.ComboBox_BurnAttivo.SelectedIndex = 1
            Assert.True(wizard.DratefenGroupBox_Burn.Enabled)
            ' A pulse output goes off or on; an analog one to a value.
            Assert.True(wizard.ComboBoxFaultDigitale.Visible)
            Assert.False(wizard.NumericUpDown_Fault1.Visible)
            ' The mode is changed on a later page and the burn-out controls still follow it, so
            ' they depend on the mode and not on which pages were visited.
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
            ' Leaving software settings for DIP switches clamps the address 100 set before to 63,
            ' which also becomes the maximum.
            wizard.cmbMBon.SelectedIndex = 0    ' DIP switches
            Assert.Equal(63D, wizard.NumericUpDownModbusNewAddr.Value)
            Assert.Equal(63D, wizard.NumericUpDownModbusNewAddr.Maximum)
            Assert.False(wizard.ComboBoxNewParity.Enabled)
            Assert.False(wizard.NumericUpDownDelay.Enabled)
            Assert.True(wizard.ComboBoxNewBaudDip.Visible)

            wizard.NumericUpDownModbusNewAddr.Value = 10
            wizard.ComboBoxNewBaudDip.SelectedIndex = 2     ' 38400 baud
            ' The expected value joins 128, set for DIP baud index 2, with the address 10 in the
            ' low bits: 128 Or 10 = 138.
            Assert.Equal(128 Or 10, wizard.DratefenDipswitchCom.Value)
            ' The DIP baud choice also moves the software baud list to its matching entry, index
            ' 5.
            Assert.Equal(5, wizard.ComboBoxNewBaud.SelectedIndex)

            wizard.btnAvanti.PerformClick()
            Assert.Same(wizard.TabPage26, wizard.Tab.TabPages(0))
            ' The summary page shows the same switch value, so the choice outlives the page it was
            ' made on.
            Assert.Equal(128 Or 10, wizard.DratefenDipswitchCom.Value)
        Finally
            wizard.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub NewConfigurationLoadsTheShippedDefaults()
        ' These values come from default.zdaqpid, at the path the shared constructor set.
        Dim wizard = OpenNewOfflineConfiguration()
        Try
            Assert.Equal(4, wizard.CmbBoxInputType.SelectedIndex)     ' thermocouple K
            Assert.Equal(400D, wizard.nudFineScala1.Value)
            Assert.Equal(5, wizard.TrackBar_Filtraggio.Value)
            Assert.Equal(0, wizard.ComboBox_ModFunz.SelectedIndex)     ' PID, analog output
            Assert.Equal(2, wizard.ComboBoxTipoUscita1.SelectedIndex)  ' 4-20 mA
            Assert.Equal(4D, wizard.NumericUpDown_InizioScalaUscita1.Value)
            Assert.Equal(20D, wizard.NumericUpDown_SetProporzionale.Value)
            Assert.Equal(30D, wizard.NumericUpDown_SetIntegrale.Value)
            Assert.Equal(3, wizard.ComboBoxNewBaud.SelectedIndex)      ' 9600 baud
        Finally
            wizard.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SavedConfigurationLoadsBackTheEditedValues()
        ' A fixed name in the temp folder, deleted in Finally. Because the dialog gets the full
        ' path, the same file is saved and loaded.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "EasyZDAQPID.Tests.zdaqpid")
        Dim wizard = OpenNewOfflineConfiguration()
        Dim shown As New List(Of String)
        Try
            wizard.TrackBar_Filtraggio.Value = 9
            wizard.btnAvanti.PerformClick()
            wizard.ComboBox_ModFunz.SelectedIndex = 2   ' PID, pulse output
            wizard.NumericUpDown_SetProporzionale.Value = 35
            For i = 1 To 4
                wizard.btnAvanti.PerformClick()
            Next
            Assert.Same(wizard.TabPage26, wizard.Tab.TabPages(0))
            ' Two timers run together, one for the message boxes and one for the save dialog. Each
            ' handler declines the other's windows.
            Using answering = AnswerMessages(shown), dialog = AnswerFileDialog(file)
                wizard.btnSaveCfgFile.PerformClick()
            End Using

            ' The values change after the save, so the load only passes if it brings back 9, mode
            ' 2 and 35.
            wizard.TrackBar_Filtraggio.Value = 2
            wizard.ComboBox_ModFunz.SelectedIndex = 1
            wizard.NumericUpDown_SetProporzionale.Value = 50
            ' The test goes back to the menu and chooses Modify configuration, the way a user
            ' reaches Load from file.
            wizard.ButtonTornaMenuCfg.PerformClick()
            wizard.btnModCfg.PerformClick()
            Using answering = AnswerMessages(shown), dialog = AnswerFileDialog(file)
                wizard.btnLoadFile.PerformClick()
            End Using
            Assert.Equal(New String() {}, shown)
            Assert.Same(wizard.TabPage29, wizard.Tab.TabPages(0))
            Assert.Equal(9, wizard.TrackBar_Filtraggio.Value)
            Assert.Equal(2, wizard.ComboBox_ModFunz.SelectedIndex)
            Assert.Equal(35D, wizard.NumericUpDown_SetProporzionale.Value)
        Finally
            wizard.Dispose()
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub AutomaticSearchFindsTheInstrumentAboveAddressOneWithItsFirmware()
        Dim wizard = OpenWizard()
        Dim shown As New List(Of String)
        Try
            wizard.btnAvanti.PerformClick()
            Using answering = AnswerMessages(shown)
                ' The search runs on timers after the click returns. The search page shows at
                ' once, and the test then waits for the menu page that a found instrument leads
                ' to.
                wizard.btnRicercaAut.PerformClick()
                Assert.Same(wizard.TabPage31, wizard.Tab.TabPages(0))
                WaitUntil(Function() wizard.Tab.TabPages(0) Is wizard.TabPage27)
            End Using
            Assert.Equal("Connected - firmware 2175", wizard.txtStato.Text)
            ' The reply at address 3 is what ends the search, and its report names the port, the
            ' address and the settings it used.
            Assert.Equal({"Connected to the instrument : " & InstrumentPort & " Addr : 3 Baud : 2400 Parity : None"}, shown)
            Assert.True(wizard.btnLoadStrum.Enabled)
        Finally
            wizard.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub StopEndsTheAutomaticSearch()
        Dim wizard = OpenWizard()
        Try
            wizard.btnAvanti.PerformClick()
            wizard.btnRicercaAut.PerformClick()
            ' The search goes on by timers, so the test pumps messages for 4 s with DoEvents to
            ' give any pending search step a chance. WaitUntil doesn't fit here, since the test
            ' checks that nothing happens.
            wizard.btnStopRicAut.PerformClick()
            Dim limit = Now.AddSeconds(4)
            While Now < limit
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
            Assert.Same(wizard.TabPage30, wizard.Tab.TabPages(0))
            Assert.Equal("Not connected", wizard.txtStato.Text)
        Finally
            wizard.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ManualConnectionConnectsOnlyAtTheInstrumentsAddress()
        Dim wizard = OpenWizard()
        Dim shown As New List(Of String)
        Try
            ' No slave answers at address 4, so the connection fails and the wizard stays on the
            ' manual page.
            ConnectManually(wizard, 4, shown)
            Assert.Equal({"Not connected to the instrument."}, shown)
            Assert.Same(wizard.TabPage6, wizard.Tab.TabPages(0))
            Assert.Equal("Not connected", wizard.txtStato.Text)

            ' The port and baud set before stay selected, so only the address changes for the
            ' second try.
            wizard.numModbusAddr.Value = InstrumentAddress
            Using answering = AnswerMessages()
                wizard.btnAvanti.PerformClick()
            End Using
            Assert.Same(wizard.TabPage27, wizard.Tab.TabPages(0))
            Assert.Equal("Connected - firmware 2175", wizard.txtStato.Text)
        Finally
            wizard.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FirmwareBelow2172IsRefused()
        ' Saved before the firmware is changed and written back in Finally, so later tests see the
        ' controller as it was.
        Dim saved = SaveInstrument()
        Dim wizard = OpenWizard()
        Dim shown As New List(Of String)
        Try
            ' Register 40002 is set to 2171, one below the oldest release the wizard accepts,
            ' 2172, and the wizard refuses it on connecting.
            InstrumentRegisters(40002, 1, {2171})
            ConnectManually(wizard, InstrumentAddress, shown)
            Assert.Equal({"The firmware release of the instrument is too old for this program."}, shown)
            Assert.Same(wizard.TabPage6, wizard.Tab.TabPages(0))
            Assert.Equal("Not connected", wizard.txtStato.Text)
        Finally
            wizard.Dispose()
            RestoreInstrument(saved)
        End Try
    End Sub

    <Fact>
    Public Sub ReadingFromTheInstrumentFillsThePages()
        Dim wizard = OpenConfigurationFromTheInstrument()
        Try
            Assert.Equal(4, wizard.CmbBoxInputType.SelectedIndex)     ' thermocouple K
            Assert.Equal(400D, wizard.nudFineScala1.Value)
            Assert.Equal(1, wizard.ComboBox_ColdJunction.SelectedIndex)
            Assert.Equal(5, wizard.TrackBar_Filtraggio.Value)
            Assert.Equal(2, wizard.ComboBoxTipoUscita1.SelectedIndex)  ' 4-20 mA
            Assert.Equal(4D, wizard.NumericUpDown_InizioScalaUscita1.Value)
            Assert.Equal(20D, wizard.NumericUpDown_FineScalaUscita1.Value)
            Assert.Equal(18D, wizard.NumericUpDown_Tosatura1Sup.Value)
            Assert.Equal(3.5D, wizard.NumericUpDown_Fault1.Value)
            Assert.Equal(50D, wizard.NumericUpDown_SetSetpoint.Value)
            Assert.Equal(20D, wizard.NumericUpDown_SetProporzionale.Value)
            Assert.Equal(30D, wizard.NumericUpDown_SetIntegrale.Value)
            Assert.Equal(25D, wizard.NumericUpDown_ResetManuale.Value)
            Assert.Equal(10D, wizard.NumericUpDownSlowrate.Value)
            Assert.Equal(3D, wizard.NumericUpDownModbusNewAddr.Value)
            Assert.Equal(3, wizard.ComboBoxNewBaud.SelectedIndex)      ' 9600 baud
            Assert.Equal(5D, wizard.NumericUpDownDelay.Value)
        Finally
            wizard.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ReadingThatStopsPartwayIsReportedAsAnError()
        Const port As String = "/dev/ttyUSB91"
        ' A controller of the test's own at address 1, so killing it partway doesn't take the
        ' shared one on InstrumentPort from other tests.
        Dim controller = StartController(port, 1)
        Dim wizard As Procedura_guidata = Nothing
        Try
            wizard = OpenConfigurationFromTheInstrument(port, 1)
            ' Back from page 9, so that btnLoadStrum can read again from the start.
            wizard.btnIndietro.PerformClick()
            ' Read again; the controller goes away once some of the parameters are read.
            Dim unplug As New Threading.Thread(Sub()
                                                   ' Polled on another thread, because the UI thread is
                                                   ' blocked inside the click while the read advances
                                                   ' pBar2. Stopping at 30 cuts the read partway
                                                   ' through.
                                                   While wizard.pBar2.Value < 30
                                                       Threading.Thread.Sleep(1)
                                                   End While
                                                   ' Killing socat removes the link, so the wizard's
                                                   ' remaining Modbus requests get no answer.
                                                   StopController(controller)
                                               End Sub)
            unplug.Start()
            Dim shown As New List(Of String)
            Using answering = AnswerMessages(shown)
                wizard.btnLoadStrum.PerformClick()
            End Using
            ' Joined so the controller is surely gone and the thread has ended before the asserts.
            unplug.Join()
            Assert.Equal({"Error while reading from the instrument."}, shown)
            Assert.Same(wizard.TabPage30, wizard.Tab.TabPages(0))
        Finally
            If wizard IsNot Nothing Then wizard.Dispose()
            ' Also covers a failure before the unplug thread stopped the controller. After the
            ' unplug, the call returns at once.
            StopController(controller)
        End Try
    End Sub

    <Fact>
    Public Sub SendingPutsTheEditedValuesIntoTheInstrument()
        Dim saved = SaveInstrument()
        Dim wizard = OpenConfigurationFromTheInstrument()
        Try
            wizard.btnChangeCfg.PerformClick()
            wizard.nudFineScala1.Value = 600
            wizard.ComboBox_BurnAttivo.SelectedIndex = 0
            wizard.btnAvanti.PerformClick()
            wizard.NumericUpDown_SetProporzionale.Value = 35
            For i = 1 To 4
                wizard.btnAvanti.PerformClick()
            Next
            Assert.Same(wizard.TabPage26, wizard.Tab.TabPages(0))
            Dim shown As New List(Of String)
            Using answering = AnswerMessages(shown)
                wizard.Btn_InviaCfg.PerformClick()
            End Using
            Assert.Equal({"Configuration sent to the instrument."}, shown)

            ' 40010 and 40011 hold the end of scale as one float over two registers, decoded with
            ' the wizard's own getFloat.
            Assert.Equal(600.0F, wizard.getFloat(InstrumentRegisters(40010, 2), 0))
            Assert.Equal({35}, InstrumentRegisters(40025, 1))
            ' The whole register is expected to be 0, so both settings it holds are checked
            ' together.
            Assert.Equal({0}, InstrumentRegisters(40006, 1))    ' 50 Hz rejection, burn-out detection off
            ' saved is zero-based, so saved(2) is register 40003, which the edits must leave as it
            ' was.
            Assert.Equal(saved(2), InstrumentRegisters(40003, 1)(0))
        Finally
            wizard.Dispose()
            RestoreInstrument(saved)
        End Try
    End Sub

    <Fact>
    Public Sub SendingToSeveralInstrumentsWritesTheChosenAddress()
        Dim saved = SaveInstrument()
        Dim wizard = OpenConfigurationFromTheInstrument()
        Try
            wizard.btnSendMultipleStrum.PerformClick()
            Assert.Same(wizard.TabPage7, wizard.Tab.TabPages(0))
            wizard.NumericUpDown_AddressClone.Value = 7
            Using answering = AnswerMessages()
                wizard.Button_InviaClone.PerformClick()
            End Using
            ' The address is the high byte of 40033; the low byte keeps the parity.
            Assert.Equal({7 * 256 + (saved(32) And 255)}, InstrumentRegisters(40033, 1))

            ' With the address on the DIP switches, a typed 100 stops at 63.
            wizard.cmbMBon.SelectedIndex = 0
            ' Text, not Value: setting Value above the maximum throws, while typed text goes
            ' through the control's own handling, which is what the clamp to 63 is meant to test.
            wizard.NumericUpDown_AddressClone.Text = "100"
            Using answering = AnswerMessages()
                wizard.Button_InviaClone.PerformClick()
            End Using
            ' Shifting right by 8 keeps only the high byte, the address.
            Assert.Equal(63, InstrumentRegisters(40033, 1)(0) >> 8)
        Finally
            wizard.Dispose()
            RestoreInstrument(saved)
        End Try
    End Sub

    <Fact>
    Public Sub OfflineSendingReachesAnInstrumentAtAddressOne()
        Const port As String = "/dev/ttyUSB91"
        ' A controller at address 1 on its own port, which the offline send must reach without any
        ' connection step.
        Dim controller = StartController(port, 1)
        Dim wizard As Procedura_guidata = Nothing
        Try
            wizard = OpenWizard()
            wizard.btnAvanti.PerformClick()
            wizard.btnOffline.PerformClick()
            wizard.btnModCfg.PerformClick()
            Dim shown As New List(Of String)
            ' The dialog gets the shipped defaults file, so the sent registers must match those
            ' defaults.
            Using answering = AnswerMessages(shown), dialog = AnswerFileDialog(Procedura_guidata.default_ini)
                wizard.btnLoadFile.PerformClick()
                Assert.Same(wizard.TabPage29, wizard.Tab.TabPages(0))
                wizard.btnSendStrum.PerformClick()
            End Using
            Assert.Equal({"Configuration sent to the instrument."}, shown)
            ' The shipped defaults: manual startup 0, gain 20, integral 30.0 s, derivative 0.
            Assert.Equal({0, 20, 300, 0}, InstrumentRegisters(40024, 4, portName:=port, address:=1))
        Finally
            If wizard IsNot Nothing Then wizard.Dispose()
            StopController(controller)
        End Try
    End Sub

    <Fact>
    Public Sub LiveTestShowsTheReadingsAndWritesAChangedSetpoint()
        Dim saved = SaveInstrument()
        Dim wizard = OpenLiveTest()
        Try
            Assert.Equal("100.0 °C (25.0%)", wizard.tbMisuraScalata1.Text)
            Assert.Equal("12.0 mA (50.0%)", wizard.tbValoreUscita1.Text)
            ' The output limits are matched by form only: two decimals, mA, a dash and again two
            ' decimals.
            Assert.Matches("^\d+\.\d\dmA - \d+\.\d\dmA$", wizard.TextBox_LimitiUscita.Text)
            Assert.Equal(50D, wizard.NumericUpDown_Setpoint.Value)

            wizard.NumericUpDown_Setpoint.Value = 60
            wizard.Button_TestCfgInviaParametri.PerformClick()
            ' The wizard sends on its own connection, and WaitUntil keeps its timers running until
            ' the test's own read of 40022-40023 decodes to 60.
            WaitUntil(Function() wizard.getFloat(InstrumentRegisters(40022, 2), 0) = 60.0F)
        Finally
            wizard.Dispose()
            RestoreInstrument(saved)
        End Try
    End Sub

    <Fact>
    Public Sub TrendWindowOpensWithItsCurves()
        Dim wizard = OpenLiveTest()
        Try
            ' The trend button is only enabled once readings arrive, so the test waits before
            ' clicking.
            WaitUntil(Function() wizard.ButtonGrafico.Enabled)
            wizard.ButtonGrafico.PerformClick()
            ' Single also fails when more than one trend window is open.
            Dim trend = Application.OpenForms.OfType(Of TrendGrafico)().Single()
            Dim curves = trend.ZedGraph_Trend.GraphPane.CurveList
            Assert.Equal({"Output percent", "Input percent", "Setpoint"}, curves.Select(Function(c) c.Label.Text))
            ' Every tick adds a point to each curve: output 50 %, input 25 %, setpoint 50.
            WaitUntil(Function() curves(0).Points.Count > 2)
            Assert.Equal(50.0, curves(0).Points(2).Y)
            Assert.Equal(25.0, curves(1).Points(2).Y)
            Assert.Equal(50.0, curves(2).Points(2).Y)
        Finally
            wizard.Dispose()
        End Try
    End Sub
    <Fact>
    Public Sub ChosenLanguageIsWrittenAndUsedAtTheNextStart()
        Dim wizard = OpenWizard()
        ' Choosing a language changes the thread's cultures, so the current one is kept and set
        ' back in Finally for the tests that follow.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' The settings start with an empty GENERAL section, so the language read at the next
            ' start can only come from this choice.
            WithSettings(wizard, {"[GENERAL]"},
                Sub()
                    Using choosing = Answer(
                            Function(f)
                                Dim language = TryCast(f, frmSelezioneLinguaggio)
                                If language Is Nothing Then Return False
                                language.ListBoxLingue.SelectedIndex = 1   ' Italiano
                                language.ButtonOk.PerformClick()
                                Return True
                            End Function),
                          answering = AnswerMessages()
                        wizard.ToolStripMenuItem3.PerformClick()
                    End Using
                    Assert.Contains("LANGUAGE=it", IO.File.ReadAllLines(wizard.inifile))

                    wizard.Dispose()
                    ' Disposing and reopening gives a new form from My.Forms, which reads the
                    ' settings as it would at a program start.
                    wizard = OpenWizard()
                    Assert.Equal("it-IT", Threading.Thread.CurrentThread.CurrentUICulture.Name)
                    ' 50,00 shows the it-IT decimal comma, so CurrentCulture was set as well as
                    ' CurrentUICulture.
                    Assert.Equal("50,00", wizard.NumericUpDown_SetSetpoint.Text)
                    Assert.Equal("Ricerca automatica", wizard.btnRicercaAut.Text)
                    Assert.Equal("Non collegato", wizard.txtStato.Text)
                End Sub)
        Finally
            wizard.Dispose()
            Threading.Thread.CurrentThread.CurrentCulture = culture
            Threading.Thread.CurrentThread.CurrentUICulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub UpdateCheckComparesTheFeedsVersionWithTheProgram()
        Dim wizard = OpenWizard()
        Dim feed = IO.Path.Combine(IO.Path.GetTempPath(), "EasyZDAQPID.Tests.update.xml")
        Dim shown As New List(Of String)
        Try
            ' The feed is a local file, so the check needs no network.
            WithSettings(wizard, {"[GENERAL]", "UPDATE=" & feed, "UPDATE-NAME=update"},
                Sub()
                    ' The program is version 1.0.0; the feed gives "x" and three digits.
                    IO.File.WriteAllText(feed, "<update><version>x123</version><url>http://localhost/</url></update>")
                    ' Cancel turns down the download, so the first feed only has to bring up the
                    ' question.
                    Using answering = AnswerMessages(shown, cancel:=True)
                        wizard.ToolStripMenuItem6.PerformClick()
                    End Using
                    ' x123 must count as newer than 1.0.0 and x009 must not, which shows the
                    ' digits are compared against the program's version.
                    IO.File.WriteAllText(feed, "<update><version>x009</version><url>http://localhost/</url></update>")
                    Using answering = AnswerMessages(shown)
                        wizard.ToolStripMenuItem6.PerformClick()
                    End Using
                End Sub)
            ' The first message is the download question and the second says the program is up to
            ' date.
            Assert.Equal({"A new version is available. Do you want to download it?", "The program is up to date."}, shown)
        Finally
            wizard.Dispose()
            IO.File.Delete(feed)
        End Try
    End Sub

    <Fact>
    Public Sub ExitClosesOnlyWhenConfirmed()
        Dim wizard = OpenWizard()
        Dim shown As New List(Of String)
        Try
            ' Cancel on the exit question leaves the form open and visible.
            Using answering = AnswerMessages(shown, cancel:=True)
                wizard.ToolStripMenuItem2.PerformClick()
            End Using
            Assert.False(wizard.IsDisposed)
            Assert.True(wizard.Visible)

            Using answering = AnswerMessages(shown)
                ' OK hides the form without disposing it, so Dispose in Finally still has work to
                ' do.
                wizard.ToolStripMenuItem2.PerformClick()
            End Using
            Assert.False(wizard.Visible)
            Assert.Equal({"Do you want to exit the program?", "Do you want to exit the program?"}, shown)
        Finally
            wizard.Dispose()
        End Try
    End Sub
End Class
