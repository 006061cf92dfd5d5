Imports Controlli

''' <summary>Configuration files, the editing pages, the menus and the public EasySetupInit.</summary>
Public Class ConfigTests

    ''' <summary>
    ''' Reads only the top-left pixel of the switch picture and counts the switch as on when its
    ''' green channel is above 200, so the BackgroundImage must be a Bitmap or the CType throws.
    ''' </summary>
    Private Shared Function Acceso(p As PictureBox) As Boolean
        Return CType(p.BackgroundImage, Drawing.Bitmap).GetPixel(0, 0).G > 200
    End Function

    Private Shared Function Temp(nome As String) As String
        ' The folder name carries a GUID in "N" form (32 hex digits, no dashes), so each call gets
        ' its own folder and no two tests share or overwrite a file; the folder is left in place
        ' afterwards.
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "z8ai-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Return IO.Path.Combine(dir, nome)
    End Function

    ''' <summary>Offline, then a new configuration: page 3 with the defaults.</summary>
    Private Shared Sub Nuova(w As Finestra)
        ' The order matters: leave the welcome page, choose to work offline, then start a new
        ' configuration.
        w.Form.btnAvanti.PerformClick()
        w.Form.btnOffline.PerformClick()
        w.Form.btnNuovaCfg.PerformClick()
    End Sub

    <Fact>
    Public Sub NewConfigurationShowsTheDefaults()
        Using w As New Finestra()
            Nuova(w)
            Assert.Same(w.Form.TabPage2, w.Pagina)
            Assert.Empty(w.Messaggi)
            Assert.Equal(0, w.Form.ComboBoxIN1Type.SelectedIndex)
            Assert.Equal("mV", w.Form.tbUnitaMisuraIn1.Text)
            ' Input 8, the last input, is checked as a sample: its scale and its input range both
            ' run from 0 to 10000.
            Assert.Equal({0D, 10000D, 0D, 10000D}, {w.Form.nudInizioScala8.Value, w.Form.nudFineScala8.Value, w.Form.nudInizioScalaIngresso8.Value, w.Form.nudFineScalaIngresso8.Value})
            Assert.Equal(4, w.Form.ComboBoxNewBaud.SelectedIndex)
            Assert.Equal(1D, w.Form.NumericUpDownModbusNewAddr2.Value)
        End Using
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackTheSameValues()
        Dim file = Temp("saved.z8ai")
        Using w As New Finestra()
            Nuova(w)
            ' The edits cover several inputs, combo boxes and the Modbus settings, including a
            ' negative start and a fractional input start, so the save and load round trip covers
            ' each kind of field.
            w.Form.nudInizioScala1.Value = 7000
            w.Form.ComboBoxIN2Type.SelectedIndex = 1
            w.Form.nudInizioScala2.Value = -1500
            w.Form.ComboBox_Speed5.SelectedIndex = 3
            w.Form.nudFineScalaIngresso7.Value = 25000
            w.Form.nudInizioScalaIngresso1.Value = 4.5D
            w.Form.ComboBoxIN8Type.SelectedIndex = 2
            w.Form.cmbMBon.SelectedIndex = 1
            w.Form.NumericUpDownModbusNewAddr2.Value = 42
            w.Form.ComboBoxNewParity.SelectedIndex = 2
            w.Form.ComboBoxNewBaud.SelectedIndex = 6
            w.Form.NumericUpDownDelay.Value = 15
            ' From the first editing page, nine clicks on Avanti reach TabPage26, the page with
            ' the save button.
            For i = 1 To 9
                w.Form.btnAvanti.PerformClick()
            Next
            Assert.Same(w.Form.TabPage26, w.Pagina)
            w.File.Enqueue(file)
            ' Saved where the decimal separator is a comma, loaded back where it is a dot.
            Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
            ' Under it-IT the value 4.5 is written with a comma. The culture goes back before the
            ' load, so the load must still read it as 4.5.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
            w.Form.btnSaveCfgFile.PerformClick()
            Threading.Thread.CurrentThread.CurrentCulture = cultura
            Assert.Empty(w.Messaggi)

            ' Back to the defaults, then load the file.
            w.Form.ButtonTornaMenuCfg.PerformClick()
            w.Form.btnNuovaCfg.PerformClick()
            ' Input 2 is back at type 0 after the new configuration, so the values checked after
            ' the load can only come from the file.
            Assert.Equal(0, w.Form.ComboBoxIN2Type.SelectedIndex)
            ' Input 1 now ends below the start that the file holds.
            w.Form.nudFineScala1.Value = 5000
            w.Form.ButtonTornaMenuCfg.PerformClick()
            w.Form.btnModCfg.PerformClick()
            w.File.Enqueue(file)
            w.Form.btnLoadFile.PerformClick()
            ' TabPage29 is where a load that succeeds ends up.
            Assert.Same(w.Form.TabPage29, w.Pagina)
            ' The expected values are in the same order as the controls listed after them.
            Assert.Equal({1, 3, 2, 1, 2, 6}, {w.Form.ComboBoxIN2Type.SelectedIndex, w.Form.ComboBox_Speed5.SelectedIndex, w.Form.ComboBoxIN8Type.SelectedIndex,
                                              w.Form.cmbMBon.SelectedIndex, w.Form.ComboBoxNewParity.SelectedIndex, w.Form.ComboBoxNewBaud.SelectedIndex})
            Assert.Equal({7000D, -1500D, 25000D, 4.5D, 42D, 15D}, {w.Form.nudInizioScala1.Value, w.Form.nudInizioScala2.Value, w.Form.nudFineScalaIngresso7.Value, w.Form.nudInizioScalaIngresso1.Value,
                                                     w.Form.NumericUpDownModbusNewAddr2.Value, w.Form.NumericUpDownDelay.Value})
        End Using
    End Sub

    <Fact>
    Public Sub FileWithAMissingKeyShowsTheLoadErrorAndStays()
        Dim file = Temp("bad.z8ai")
        ' The file has the section and a single key. Every other key the load reads is absent.
        IO.File.WriteAllText(file, "[CONFIGURATION]" & vbLf & "MODBUS CONFIGURATION=As set below,1" & vbLf)
        Using w As New Finestra()
            w.Form.btnAvanti.PerformClick()
            w.Form.btnOffline.PerformClick()
            w.Form.btnModCfg.PerformClick()
            w.File.Enqueue(file)
            w.Form.btnLoadFile.PerformClick()
            ' After the failed load the page stays on TabPage28, the one with btnLoadFile, and the
            ' first message is ErrLoadFile.
            Assert.Same(w.Form.TabPage28, w.Pagina)
            Assert.Equal(EasyZ8AI.My.Resources.ErrLoadFile, w.Messaggi(0))
        End Using
    End Sub

    <Fact>
    Public Sub InputTypeSetsUnitsLimitsPresetsAndGroup()
        Using w As New Finestra()
            Nuova(w)
            w.Form.btnAvanti.PerformClick()
            w.Form.btnAvanti.PerformClick()
            Assert.Same(w.Form.TabPage4, w.Pagina)
            ' Type 1 sets the unit to uA, widens the limits to -20000 and 20000, presets both
            ' ranges to 4000 and 20000, and keeps the input group enabled.
            w.Form.ComboBoxIN3Type.SelectedIndex = 1
            Assert.Equal("uA", w.Form.tbUnitaMisuraFi3.Text)
            Assert.Equal({-20000D, 20000D}, {w.Form.nudInizioScala3.Minimum, w.Form.nudFineScala3.Maximum})
            Assert.Equal({4000D, 20000D, 4000D, 20000D}, {w.Form.nudInizioScala3.Value, w.Form.nudFineScala3.Value, w.Form.nudInizioScalaIngresso3.Value, w.Form.nudFineScalaIngresso3.Value})
            Assert.True(w.Form.GroupBoxIngresso3.Enabled)
            w.Form.ComboBoxIN3Type.SelectedIndex = 0
            ' Going back to type 0 restores the limits of -10000 to 10000 and the range of 0 to
            ' 10000.
            Assert.Equal({-10000D, 10000D}, {w.Form.nudInizioScala3.Minimum, w.Form.nudFineScala3.Maximum})
            Assert.Equal({0D, 10000D}, {w.Form.nudInizioScala3.Value, w.Form.nudFineScala3.Value})
            ' Type 2 clears the unit and disables the whole input group.
            w.Form.ComboBoxIN3Type.SelectedIndex = 2
            Assert.Equal("", w.Form.tbUnitaMisuraIn3.Text)
            Assert.False(w.Form.GroupBoxIngresso3.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ModbusPageAndSwitchPageFollowTheSettings()
        Using w As New Finestra()
            Nuova(w)
            ' Input 1 is changed to type 1 before the walk. Eight clicks from TabPage2 reach the
            ' Modbus page, TabPage7.
            w.Form.ComboBoxIN1Type.SelectedIndex = 1
            For i = 1 To 8
                w.Form.btnAvanti.PerformClick()
            Next
            Assert.Same(w.Form.TabPage7, w.Pagina)
            ' Modbus choice 1 enables the protocol group and choice 0 disables it.
            w.Form.cmbMBon.SelectedIndex = 1
            Assert.True(w.Form.DratefenGroupBoxProtocol.Enabled)
            w.Form.cmbMBon.SelectedIndex = 0
            Assert.False(w.Form.DratefenGroupBoxProtocol.Enabled)

            w.Form.btnAvanti.PerformClick()
            Assert.Same(w.Form.TabPage26, w.Pagina)
            ' With Modbus off, the switch page shows the baud label and hides the address
            ' switches.
            Assert.True(w.Form.LabelBaud.Visible)
            Assert.False(w.Form.picSwitchAddr1.Visible)
            Assert.Equal({True, False}, {Acceso(w.Form.picSwitchAnalog1), Acceso(w.Form.picSwitchAnalog2)})
            ' The switches of the send-to-several page, as AggiornaDipSwitches sets them.
            Assert.Equal({False, True}, {Acceso(w.Form.picSwitchAnalogSuccessivi1), Acceso(w.Form.picSwitchAnalogSuccessivi2)})

            ' Going back, turning Modbus on and coming forward again swaps those two, so the
            ' switch page is rebuilt each time it is entered.
            w.Form.btnIndietro.PerformClick()
            w.Form.cmbMBon.SelectedIndex = 1
            w.Form.btnAvanti.PerformClick()
            Assert.False(w.Form.LabelBaud.Visible)
            Assert.True(w.Form.picSwitchAddr1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub LanguageChoiceIsWrittenAndUsedAtTheNextStart()
        Using w As New Finestra()
            Try
                ' A Nothing answer leaves the LANGUAGE key empty and raises no message.
                w.Lingua.Enqueue(Nothing)
                w.Form.LinguaToolStripMenuItem1.PerformClick()
                Assert.Equal("", INI_LEGGI(w.Form.inifile, "GENERAL", "LANGUAGE", ""))
                Assert.Empty(w.Messaggi)

                w.Lingua.Enqueue("italiano")
                w.Form.LinguaToolStripMenuItem1.PerformClick()
                ' Elenchi(1) is the list offered on the second click, and it contains English and
                ' italiano.
                Assert.Equal({"English", "italiano"}, w.Elenchi(1))
                Assert.Equal("it", INI_LEGGI(w.Form.inifile, "GENERAL", "LANGUAGE", ""))
                Assert.Equal({EasyZ8AI.My.Resources.avvertimentoRestart}, w.Messaggi)
                ' A second Finestra reads the ini file as it starts, so its text and its combo
                ' items are already in Italian.
                Using w2 As New Finestra()
                    Assert.Equal("Non connesso", w2.Form.txtStato.Text)
                    Assert.Equal({"Benvenuti nella procedura guidata di EasyZ8AI", "&Lingua", "Nessuna"}, {w2.Form.Label123.Text, w2.Form.LinguaToolStripMenuItem1.Text, w2.Form.cmbModbusParity.Items(0)})
                End Using
            Finally
                ' The Finally block puts English back in the ini file and in both thread cultures,
                ' even when an assert fails, so later tests start in English.
                INI_SCRIVI(w.Form.inifile, "GENERAL", "LANGUAGE", "en")
                Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture("en")
                Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture("en")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub UpdateCheckOffersANewerVersionOnly()
        Dim xml = Temp("update.xml")
        Using w As New Finestra()
            ' The update source is a local XML file, and UPDATE-NAME matches its root element.
            INI_SCRIVI(w.Form.inifile, "GENERAL", "UPDATE", xml)
            INI_SCRIVI(w.Form.inifile, "GENERAL", "UPDATE-NAME", "EASYZ8AI")
            IO.File.WriteAllText(xml, "<EASYZ8AI><version>v101</version><url>file:///nowhere</url></EASYZ8AI>")
            ' The answer False is set before the first check, the one that reports a newer
            ' version.
            w.Rispondi(False)
            w.Form.ControllaAggiornamentoToolStripMenuItem.PerformClick()
            IO.File.WriteAllText(xml, "<EASYZ8AI><version>v100</version><url>file:///nowhere</url></EASYZ8AI>")
            w.Form.ControllaAggiornamentoToolStripMenuItem.PerformClick()
            IO.File.Delete(xml)
            w.Form.ControllaAggiornamentoToolStripMenuItem.PerformClick()
            ' Version v101 gives nuovaVersione, v100 gives versioneAggiornata, and a missing file
            ' gives Aggiornamento, so v100 counts as up to date.
            Assert.Equal({EasyZ8AI.My.Resources.nuovaVersione, EasyZ8AI.My.Resources.versioneAggiornata, EasyZ8AI.My.Resources.Aggiornamento}, w.Messaggi.Take(3))
            ' The update check sits under InformazioniToolStripMenuItem1.
            Assert.Same(w.Form.InformazioniToolStripMenuItem1, w.Form.ControllaAggiornamentoToolStripMenuItem.OwnerItem)
        End Using
    End Sub

    <Fact>
    Public Sub WorkingFolderIsSavedAndUsedByTheFileDialogs()
        Using w As New Finestra()
            Assert.Same(w.Form.FileToolStripMenuItem1, w.Form.ToolStripMenuItem1.OwnerItem)
            ' "Personal" is queued for the folder choice, and the WORKING DIR saved in the ini
            ' file must equal that special folder's path.
            w.File.Enqueue("Personal")
            w.Form.ToolStripMenuItem1.PerformClick()
            Dim cartella = INI_LEGGI(w.Form.inifile, "GENERAL", "WORKING DIR", "")
            Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Personal), cartella)

            Nuova(w)
            For i = 1 To 9
                w.Form.btnAvanti.PerformClick()
            Next
            ' Only a bare file name is queued, with a GUID so it cannot clash. The save has to put
            ' it in the working folder, and the file is deleted after the check.
            Dim nome = "wd-" & Guid.NewGuid().ToString("N") & ".z8ai"
            w.File.Enqueue(nome)
            w.Form.btnSaveCfgFile.PerformClick()
            Assert.True(IO.File.Exists(IO.Path.Combine(cartella, nome)))
            IO.File.Delete(IO.Path.Combine(cartella, nome))
        End Using
    End Sub

    <Fact>
    Public Sub EasySetupInitKeepsOnlyTheFileMenu()
        Using w As New Finestra()
            w.Form.EasySetupInit()
            ' After EasySetupInit, MenuStrip1 holds exactly one item, the File menu.
            Assert.Equal({w.Form.FileToolStripMenuItem1}, w.Form.MenuStrip1.Items.Cast(Of ToolStripItem))
        End Using
    End Sub
End Class
