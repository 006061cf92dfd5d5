''' <summary>The jobs that talk to the module, run against the stand-in.</summary>
Public Class ModuleTests

    ''' <summary>
    ''' Reads only the top-left pixel of the LED's background image and treats a red channel above
    ''' 200 as lit, so the cast assumes the image is a Bitmap.
    ''' </summary>
    Private Shared Function Rosso(p As PictureBox) As Boolean
        Return CType(p.BackgroundImage, Drawing.Bitmap).GetPixel(0, 0).R > 200
    End Function

    <Fact>
    Public Sub ManualConnectionChecksModelAndFirmware()
        ' Model 14 in the high byte of register 0, with a low byte of 255 (0x0EFF).
        Using m As New Modulo("--set", "0=3839"), w As New Finestra()
            ' With the default address 1 this walks pages 0, 1 and 11 and leaves the wizard on
            ' TabPage27 once the module answers.
            w.Connetti()
            Assert.Same(w.Form.TabPage27, w.Pagina)
            ' Single() requires that exactly one message dialog was answered during the
            ' connection: the connected notice naming the port.
            Assert.StartsWith(EasyZ8AI.My.Resources.ConnessoaZ & " : " & Modulo.Porta, w.Messaggi.Single())
            ' The status text is the connected prefix followed by "800", which comes from what the
            ' module reports.
            Assert.Equal(EasyZ8AI.My.Resources.StConnesso & "800", w.Form.txtStato.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Each case runs two attempts: first at address 2, where nothing answers, then at address 1,
    ''' where the register set by the case makes the program refuse the module.
    ''' </summary>
    <Theory>
    <InlineData("61=751", "FwError")>
    <InlineData("0=3456", "NonConnessoaZ")>
    Public Sub ManualConnectionRefusesWrongAddressWrongModelAndOldFirmware(registro As String, messaggio As String)
        ' 3456 is 0x0D80: model 13 in the high byte.
        Using m As New Modulo("--set", registro), w As New Finestra()
            ' Address 2 gets no answer, so the first message is NonConnessoaZ and the page stays
            ' at TabPage1.
            w.Connetti(2)
            Assert.Same(w.Form.TabPage1, w.Pagina)
            w.Form.numModbusAddr.Value = 1
            w.Form.btnAvanti.PerformClick()
            ' The second attempt also stays on TabPage1, because the refusal comes after the
            ' module answers.
            Assert.Same(w.Form.TabPage1, w.Pagina)
            ' The answered dialogs must be exactly these two, in this order: the failed address
            ' first, then the case-specific refusal looked up by resource name.
            Assert.Equal({EasyZ8AI.My.Resources.NonConnessoaZ, EasyZ8AI.My.Resources.ResourceManager.GetString(messaggio)}, w.Messaggi)
            Assert.Equal(EasyZ8AI.My.Resources.StNonConnesso, w.Form.txtStato.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The search must find the module at address 3 and copy the port, address and serial settings
    ''' it used into the manual-connection combos.
    ''' </summary>
    <Fact>
    Public Sub AutomaticSearchFindsTheModuleAndSetsTheCombos()
        Using m As New Modulo("--addr", "3"), w As New Finestra()
            w.Form.btnAvanti.PerformClick()
            w.Form.btnRicercaAut.PerformClick()
            ' Right after the click the search is still running and shows TabPage31; Attendi then
            ' pumps messages until the connected page appears.
            Assert.Same(w.Form.TabPage31, w.Pagina)
            Assert.True(w.Attendi(Function() w.Pagina Is w.Form.TabPage27))
            Assert.Equal(Modulo.Porta, w.Form.cmbModbusCom.SelectedItem)
            Assert.Equal(3D, w.Form.numModbusAddr.Value)
            ' Index 0 for baud and parity is what the search settles on for a module running the
            ' default serial settings.
            Assert.Equal(0, w.Form.cmbModbusBaud.SelectedIndex)
            Assert.Equal(0, w.Form.cmbModbusParity.SelectedIndex)
            Assert.Equal(EasyZ8AI.My.Resources.StConnesso & "800", w.Form.txtStato.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The first run checks Stop: the page returns to TabPage30 and the progress bar does not move
    ''' for 500 ms afterwards.
    ''' </summary>
    <Fact>
    Public Sub AutomaticSearchStopsOnStopAndReportsNoModule()
        ' The stand-in answers at an address the search does not try.
        Using m As New Modulo("--addr", "20"), w As New Finestra()
            w.Form.btnAvanti.PerformClick()
            w.Form.btnRicercaAut.PerformClick()
            ' Waiting for a progress value above zero ensures the search has started before Stop
            ' is pressed.
            Assert.True(w.Attendi(Function() w.Form.pBarRicercaAut.Value > 0))
            w.Form.btnStopRicAut.PerformClick()
            Assert.Same(w.Form.TabPage30, w.Pagina)
            Dim valore = w.Form.pBarRicercaAut.Value
            w.Attendi(Function() False, 500)
            Assert.Equal(valore, w.Form.pBarRicercaAut.Value)

            w.Form.btnRicercaAut.PerformClick()
            ' The second run is allowed to finish, with up to 120 s, and must end with exactly one
            ' NonTrovatoZ dialog.
            Assert.True(w.Attendi(Function() w.Messaggi.Count > 0, 120000))
            Assert.Equal({EasyZ8AI.My.Resources.NonTrovatoZ}, w.Messaggi)
            Assert.Same(w.Form.TabPage30, w.Pagina)
        End Using
    End Sub

    ''' <summary>
    ''' No Modulo is started, so offline mode must reach the module pages without any serial traffic
    ''' and leave the three module actions disabled.
    ''' </summary>
    <Fact>
    Public Sub OfflineDisablesTheModuleButtons()
        Using w As New Finestra()
            w.Form.btnAvanti.PerformClick()
            w.Form.btnOffline.PerformClick()
            Assert.Same(w.Form.TabPage27, w.Pagina)
            Assert.False(w.Form.btnTestCfg.Enabled)
            Assert.False(w.Form.btnLoadStrum.Enabled)
            Assert.False(w.Form.Btn_InviaCfg.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Polling shows 1234 as "1234" and 65535 as "-1", the value read as a signed 16-bit number
    ''' (65535 - 65536).
    ''' </summary>
    <Fact>
    Public Sub LiveTestShowsReadingsTypesAndOverflowUntilTheModuleIsLost()
        ' Input 1 current, input 2 voltage, the others disabled; overflow on inputs 1 and 3.
        Using m As New Modulo("--set", "2=1234", "--set", "3=65535", "--set", "18=129", "--set", "24=128", "--set", "1=5"), w As New Finestra()
            w.Connetti()
            w.Form.btnTestCfg.PerformClick()
            Assert.Same(w.Form.TabPage33, w.Pagina)
            Assert.True(w.Attendi(Function() w.Form.pBarReading.Value = 100))
            Assert.Equal("1234", w.Form.tbMisuraScalata1.Text)
            Assert.Equal(EasyZ8AI.My.Resources.Corrente, w.Form.tbTipoIng1.Text)
            Assert.Equal("-1", w.Form.tbMisuraScalata2.Text)
            Assert.Equal(EasyZ8AI.My.Resources.Tensione, w.Form.tbTipoIng2.Text)
            ' Input 3 is disabled by its setting, so its group box is off and its reading stays
            ' empty.
            Assert.False(w.Form.gbTestConf3.Enabled)
            Assert.Equal("", w.Form.tbMisuraScalata3.Text)
            Assert.Equal({True, False, True, False}, {Rosso(w.Form.picLedErroreOverflow1), Rosso(w.Form.picLedErroreOverflow2), Rosso(w.Form.picLedErroreOverflow3), Rosso(w.Form.picLedErroreOverflow4)})

            ' The module stops answering at the address the page polls.
            w.Form.numModbusAddr.Value = 2
            ' Messaggi(0) is the connection notice, so a second dialog marks the first polling
            ' failure after the address change.
            Assert.True(w.Attendi(Function() w.Messaggi.Count > 1))
            Assert.Equal(EasyZ8AI.My.Resources.CambioParModbus, w.Messaggi(1))
            Assert.Same(w.Form.TabPage30, w.Pagina)
        End Using
    End Sub

    ''' <summary>
    ''' The combos are encoded as high byte and low byte: 1282 = 5*256 + 2 gives address 5 and
    ''' parity 2, and 968 = 3*256 + 200 gives baud index 3 and delay 200.
    ''' </summary>
    <Fact>
    Public Sub LoadFromTheModuleFillsInputsAndModbusSettings()
        ' Address 5, parity Even (2), baud index 3, delay 200; input 1: current, speed 2, scales
        ' 9500, 20000, -500 (65036), 20000; input 8 disabled, speed 3; register 63 = 0.
        Using m As New Modulo("--set", "11=1282", "--set", "12=968", "--set", "13=9500", "--set", "14=20000", "--set", "15=65036", "--set", "16=20000", "--set", "18=137",
                              "--set", "60=12", "--set", "63=0"), w As New Finestra()
            w.Connetti()
            ' The form shows input 1 as current, ending below the start that the module holds.
            w.Form.ComboBoxIN1Type.SelectedIndex = 1
            w.Form.nudFineScala1.Value = 9000
            w.Form.btnModCfg.PerformClick()
            w.Form.btnLoadStrum.PerformClick()
            Assert.Same(w.Form.TabPage29, w.Pagina)
            Assert.Equal(EasyZ8AI.My.Resources.ReadOk, w.Messaggi.Last())
            Assert.Equal(5D, w.Form.NumericUpDownModbusNewAddr2.Value)
            Assert.Equal(2, w.Form.ComboBoxNewParity.SelectedIndex)
            Assert.Equal(3, w.Form.ComboBoxNewBaud.SelectedIndex)
            Assert.Equal(200D, w.Form.NumericUpDownDelay.Value)
            Assert.Equal(1, w.Form.ComboBoxIN1Type.SelectedIndex)
            Assert.Equal(2, w.Form.ComboBox_Speed1.SelectedIndex)
            ' 65036 is read as signed: 65036 - 65536 = -500.
            Assert.Equal({9500D, 20000D, -500D, 20000D}, {w.Form.nudInizioScala1.Value, w.Form.nudFineScala1.Value, w.Form.nudInizioScalaIngresso1.Value, w.Form.nudFineScalaIngresso1.Value})
            Assert.Equal(2, w.Form.ComboBoxIN8Type.SelectedIndex)
            Assert.Equal(3, w.Form.ComboBox_Speed8.SelectedIndex)
            Assert.Equal(1, w.Form.cmbMBon.SelectedIndex)
        End Using
    End Sub

    ''' <summary>
    ''' Registers are read back from the module after the send, starting at address 1.
    ''' </summary>
    <Fact>
    Public Sub SendWritesTheConfigurationFromPageSixAndPageNine()
        Using m As New Modulo(), w As New Finestra()
            w.Connetti()
            w.Form.btnModCfg.PerformClick()
            w.Form.btnLoadStrum.PerformClick()
            w.Form.ComboBoxIN1Type.SelectedIndex = 0
            w.Form.nudInizioScala1.Value = -100
            w.Form.ComboBox_Speed1.SelectedIndex = 1
            w.Form.ComboBoxIN2Type.SelectedIndex = 1
            w.Form.NumericUpDownModbusNewAddr2.Value = 9
            w.Form.ComboBoxNewParity.SelectedIndex = 1
            w.Form.ComboBoxNewBaud.SelectedIndex = 4
            w.Form.NumericUpDownDelay.Value = 20
            w.Form.btnSendStrum.PerformClick()
            Assert.Equal(EasyZ8AI.My.Resources.SendOk, w.Messaggi.Last())
            Dim r = m.Registri(0, 64)
            ' Address 9 with parity 1 gives 9*256 + 1, and baud index 4 with delay 20 gives 4*256
            ' + 20.
            Assert.Equal({9 * 256 + 1, 4 * 256 + 20}, r.Skip(11).Take(2))
            ' The start scale of -100 is written as its 16-bit form: 65536 - 100 = 65436.
            Assert.Equal({65436, 10000, 0, 10000, 0, 128 + 4}, r.Skip(13).Take(6))
            Assert.Equal({4000, 20000, 4000, 20000, 0, 129}, r.Skip(19).Take(6))
            ' After the blocks, register 1 must hold 256.
            Assert.Equal(256, r(1))

            ' Page 6 sends what the pages now hold.
            w.Form.ComboBoxIN8Type.SelectedIndex = 2
            ' From the page that btnChangeCfg opens, nine Avanti clicks must land on TabPage26,
            ' where Btn_InviaCfg sends the current contents of all pages.
            w.Form.btnChangeCfg.PerformClick()
            For i = 1 To 9
                w.Form.btnAvanti.PerformClick()
            Next
            Assert.Same(w.Form.TabPage26, w.Pagina)
            w.Form.Btn_InviaCfg.PerformClick()
            Assert.Equal(EasyZ8AI.My.Resources.SendOk, w.Messaggi.Last())
            ' Register 60 reads 0 once input 8 is set to type index 2 and sent.
            Assert.Equal(0, m.Registri(60, 1)(0))
        End Using
    End Sub

    ''' <summary>
    ''' With register 1 muted, every block write succeeds but the final write gets no reply, so the
    ''' result must be SendErr instead of SendOk.
    ''' </summary>
    <Fact>
    Public Sub SendReportsAnErrorWhenTheModuleDoesNotAnswerTheLastWrite()
        ' Every block is taken, but the write to register 1 that follows them gets no answer.
        Using m As New Modulo("--mute", "1"), w As New Finestra()
            w.Connetti()
            w.Form.btnModCfg.PerformClick()
            w.Form.btnLoadStrum.PerformClick()
            w.Form.btnSendStrum.PerformClick()
            Assert.Equal(EasyZ8AI.My.Resources.SendErr, w.Messaggi.Last())
        End Using
    End Sub

    ''' <summary>
    ''' The clone send must put the chosen address 7 in the high byte of register 11, while the
    ''' module is still read back at address 1.
    ''' </summary>
    <Fact>
    Public Sub SendToSeveralModulesWritesTheChosenAddress()
        Using m As New Modulo(), w As New Finestra()
            w.Connetti()
            w.Form.btnModCfg.PerformClick()
            w.Form.btnLoadStrum.PerformClick()
            w.Form.btnSendMultipleStrum.PerformClick()
            Assert.Same(w.Form.TabPage10, w.Pagina)
            w.Form.numAddrSendMult.Value = 7
            w.Form.btn_sendClone.PerformClick()
            Assert.Equal(EasyZ8AI.My.Resources.SendOk, w.Messaggi.Last())
            ' Integer division by 256 keeps only the high byte.
            Assert.Equal(7, m.Registri(11, 1)(0) \ 256)
        End Using
    End Sub

    ''' <summary>
    ''' The wizard has no connection here, so sending a configuration loaded from a file must find
    ''' the module itself; the status then shows the connected prefix with nothing after it.
    ''' </summary>
    <Fact>
    Public Sub OfflineSendFindsTheModuleOnTheLine()
        Using m As New Modulo(), w As New Finestra()
            w.Form.btnAvanti.PerformClick()
            w.Form.btnOffline.PerformClick()
            w.Form.btnModCfg.PerformClick()
            ' The queued path is typed into the file dialog by Finestra's timer when btnLoadFile
            ' opens it.
            w.File.Enqueue(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "default.z8ai"))
            w.Form.btnLoadFile.PerformClick()
            Assert.Same(w.Form.TabPage29, w.Pagina)
            w.Form.btnSendStrum.PerformClick()
            Assert.Equal(EasyZ8AI.My.Resources.SendOk, w.Messaggi.Last())
            Assert.Equal(EasyZ8AI.My.Resources.StConnesso, w.Form.txtStato.Text)
        End Using
    End Sub
End Class
