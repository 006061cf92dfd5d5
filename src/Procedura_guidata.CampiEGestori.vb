' Runs a step-by-step configuration wizard form for a device with eight inputs, reached through
' serial and Modbus helper objects. The integer stato records the current step. Button handlers
' set stato, call nuovaTab and then enable or disable the Back and Next buttons, and showHelp uses
' the same number to pick a help topic. During manual search, Timer2 refreshes the COM port list,
' and the Home button stops all search timers. Per-user settings such as language, working folder
' and update source are read from and written to an INI file under the Documents folder.
Imports System.Xml

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Serial helper whose Get_Serial result feeds the port list that Timer2_action rebuilds.
    ''' </summary>
    Dim mCom As New Controlli.clsSeriale()
    Dim mRtu As New Controlli.clsModbus()

    ''' <summary>
    ''' Starts as an empty array; nothing in this part of the class fills it.
    ''' </summary>
    Dim tabs() As TabPage = New TabPage() {}
    ''' <summary>
    ''' Current wizard step. Each navigation handler overwrites it before calling nuovaTab, and
    ''' showHelp turns it into text to use as the help-topic key, so step 8 looks up key "8".
    ''' </summary>
    Dim stato As Integer = 0

    ''' <summary>
    ''' Fixed text keys under the section name CONFIGURATION, one set per input 1 to 8, covering
    ''' type, speed, measure start and end scale, and normalization start and end scale. They are
    ''' never reassigned here.
    ''' </summary>
    Dim sezMain As String = "CONFIGURATION"
    Dim KeyInputType1 As String = "INPUT1 TYPE"
    Dim KeyInputType2 As String = "INPUT2 TYPE"
    Dim KeyInputType3 As String = "INPUT3 TYPE"
    Dim KeyInputType4 As String = "INPUT4 TYPE"
    Dim KeyInputType5 As String = "INPUT5 TYPE"
    Dim KeyInputType6 As String = "INPUT6 TYPE"
    Dim KeyInputType7 As String = "INPUT7 TYPE"
    Dim KeyInputType8 As String = "INPUT8 TYPE"
    Dim KeySpeed1 As String = "INPUT1 SPEED"
    Dim KeySpeed2 As String = "INPUT2 SPEED"
    Dim KeySpeed3 As String = "INPUT3 SPEED"
    Dim KeySpeed4 As String = "INPUT4 SPEED"
    Dim KeySpeed5 As String = "INPUT5 SPEED"
    Dim KeySpeed6 As String = "INPUT6 SPEED"
    Dim KeySpeed7 As String = "INPUT7 SPEED"
    Dim KeySpeed8 As String = "INPUT8 SPEED"
    Dim KeyIScale1 As String = "INPUT1 MEASURE START SCALE"
    Dim KeyIScale2 As String = "INPUT2 MEASURE START SCALE"
    Dim KeyIScale3 As String = "INPUT3 MEASURE START SCALE"
    Dim KeyIScale4 As String = "INPUT4 MEASURE START SCALE"
    Dim KeyIScale5 As String = "INPUT5 MEASURE START SCALE"
    Dim KeyIScale6 As String = "INPUT6 MEASURE START SCALE"
    Dim KeyIScale7 As String = "INPUT7 MEASURE START SCALE"
    Dim KeyIScale8 As String = "INPUT8 MEASURE START SCALE"
    Dim KeyFScale1 As String = "INPUT1 MEASURE END SCALE"
    Dim KeyFScale2 As String = "INPUT2 MEASURE END SCALE"
    Dim KeyFScale3 As String = "INPUT3 MEASURE END SCALE"
    Dim KeyFScale4 As String = "INPUT4 MEASURE END SCALE"
    Dim KeyFScale5 As String = "INPUT5 MEASURE END SCALE"
    Dim KeyFScale6 As String = "INPUT6 MEASURE END SCALE"
    Dim KeyFScale7 As String = "INPUT7 MEASURE END SCALE"
    Dim KeyFScale8 As String = "INPUT8 MEASURE END SCALE"
    Dim KeyIST1 As String = "INPUT1 NORMALIZATION START SCALE"
    Dim KeyIST2 As String = "INPUT2 NORMALIZATION START SCALE"
    Dim KeyIST3 As String = "INPUT3 NORMALIZATION START SCALE"
    Dim KeyIST4 As String = "INPUT4 NORMALIZATION START SCALE"
    Dim KeyIST5 As String = "INPUT5 NORMALIZATION START SCALE"
    Dim KeyIST6 As String = "INPUT6 NORMALIZATION START SCALE"
    Dim KeyIST7 As String = "INPUT7 NORMALIZATION START SCALE"
    Dim KeyIST8 As String = "INPUT8 NORMALIZATION START SCALE"
    Dim KeyFST1 As String = "INPUT1 NORMALIZATION END SCALE"
    Dim KeyFST2 As String = "INPUT2 NORMALIZATION END SCALE"
    Dim KeyFST3 As String = "INPUT3 NORMALIZATION END SCALE"
    Dim KeyFST4 As String = "INPUT4 NORMALIZATION END SCALE"
    Dim KeyFST5 As String = "INPUT5 NORMALIZATION END SCALE"
    Dim KeyFST6 As String = "INPUT6 NORMALIZATION END SCALE"
    Dim KeyFST7 As String = "INPUT7 NORMALIZATION END SCALE"
    Dim KeyFST8 As String = "INPUT8 NORMALIZATION END SCALE"
    ''' <summary>
    ''' Keys for the Modbus settings: the configuration flag, address, baud, parity and response.
    ''' </summary>
    Dim keyModConfiguration As String = "MODBUS CONFIGURATION"
    Dim keyModAddr As String = "MODBUS ADDRESS"
    Dim keyModBaud As String = "MODBUS BAUD"
    Dim keyModParity As String = "MODBUS PARITY"
    Dim keyModResponse As String = "MODBUS RESPONSE"

    Dim VALIs() As Integer = {}
    Dim dimVALIS As Integer = 0

    Dim wkdir As String = ""


    ''' <summary>
    ''' Four comma-separated entries used by the automatic search; the ra_ fields below hold the
    ''' search position, address range, counters and a new-address flag.
    ''' </summary>
    Dim ra_values() As String = {"0,0,1-15", "4,0,1-15", "2,0,1-15", "6,0,1-15"}
    Dim ra_index As Integer = 0
    Dim ra_addr As Integer = 0
    Dim ra_addr_max As Integer = 0
    Dim ra_total As Integer = 0
    Dim ra_tent As Integer = 0
    Dim ra_newAddr As Boolean = True
    ''' <summary>
    ''' True when the wizard works without a live connection. The send handlers then require
    ''' ricercaOffline to succeed before they transmit anything. btnRicercaMan clears it through
    ''' setOffline(False).
    ''' </summary>
    Dim offline As Boolean = False

    'SOLUZIONE PER PROBLEMA BAUD RATE
    Dim defaultBaudRateIndex As Integer = 4
    ''' <summary>
    ''' Baud combo index restored when manual search opens. It starts equal to the default index.
    ''' The failed-clone path in btn_sendClone_Click resets the combo to defaultBaudRateIndex
    ''' instead.
    ''' </summary>
    Dim lastBaudRateIndex As Integer = defaultBaudRateIndex

    ''' <summary>
    ''' The culture is set before InitializeComponent so that localized resources load in the chosen
    ''' language when the designer builds the controls.
    ''' </summary>
    Public Sub New()

        ' Per-user settings file: Documents\Dratefen\Easy_Z_8AI\Easy_Z_8AI.ini.
        inifile = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' Builds the settings path one folder at a time with Path.Combine, so separators are added
        ' correctly. The path is fixed per user and does not depend on the install folder.
        inifile = System.IO.Path.Combine(inifile, "Dratefen")
        inifile = System.IO.Path.Combine(inifile, "Easy_Z_8AI")
        inifile = System.IO.Path.Combine(inifile, "Easy_Z_8AI.ini")
        Try
            ' Reads the language code, defaulting to "en". A code that CreateSpecificCulture
            ' cannot resolve throws, and the Catch then forces English for both the formatting
            ' culture and the UI culture.
            cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en")
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
        Catch ex As Exception
            cult = "en"
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)

        End Try
        InitializeComponent()

        ' Turns on owner painting with optimized double buffering, so the form paints only in
        ' WM_PAINT and does not flicker when tabs change. UpdateStyles applies the new style bits
        ' at once.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.EnableNotifyMessage Or ControlStyles.OptimizedDoubleBuffer, True)
        Me.UpdateStyles()


    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Reloads the saved folder so the dialog opens on it. Only an OK result writes a new value
        ' back to the INI file; Cancel leaves the stored folder unchanged.
        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")
        Dim dlg As FolderBrowserDialog = New FolderBrowserDialog()
        dlg.Description = My.Resources.WorkDir
        dlg.SelectedPath = wkdir
        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            wkdir = dlg.SelectedPath
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyWkDir, wkdir)
        End If
    End Sub
    Private Sub btnStopRicAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRicAut.Click
        ' Stops the automatic search timer before leaving the step, so no further search ticks
        ' run. Both navigation buttons are then disabled, which leaves the user on the
        ' not-connected step.
        Timer3.Stop()
        stato = 1
        Me.txtStato.Text = My.Resources.StNonConnesso
        nuovaTab()
        Me.btnIndietro.Enabled = False
        Me.btnAvanti.Enabled = False
    End Sub
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        showHelp()
    End Sub
    'torno indietro
    Private Sub ButtonHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHome.Click
        ' All three timers are stopped, so neither the automatic nor the manual search keeps
        ' polling after returning to step 1. Unlike btnStopRicAut, both navigation buttons are
        ' re-enabled here.
        Timer4.Stop()
        Timer3.Stop()  'ricerca automatica
        Timer2.Stop()  'ricerca manuale
        stato = 1
        Me.txtStato.Text = My.Resources.StNonConnesso
        Me.btnAvanti.Enabled = True
        Me.btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Function convertVersionDratefen(ByVal s As String) As Version
        ' Reads the characters at positions 1, 2 and 3 as single digits and ignores position 0, so
        ' "x123" becomes 1.2.3.0. Multi-digit parts are not supported, and a non-digit makes CInt
        ' throw, which the Catch in checkVersione reports.
        Return New Version(CInt(s.Substring(1, 1)), CInt(s.Substring(2, 1)), CInt(s.Substring(3, 1)), 0)
    End Function
    Private Sub checkVersione()
        Dim ver As Version = Nothing
        Dim url As String = ""
        Dim reader As System.Xml.XmlTextReader = Nothing
        Try
            ' The update source comes from the INI file. XmlTextReader accepts either a file path
            ' or a URL, so the version document can be local or remote.
            Dim fileName As String = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
            reader = New System.Xml.XmlTextReader(fileName)
            reader.DtdProcessing = DtdProcessing.Ignore
            reader.MoveToContent()
            Dim elemName As String = ""
            Dim nome As String = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdateName, "")
            ' Parses only when the root element's name equals the name stored in the INI file.
            ' Otherwise ver stays Nothing and url stays empty.
            If reader.NodeType = Xml.XmlNodeType.Element And reader.Name = nome Then
                While reader.Read()
                    If (reader.NodeType = XmlNodeType.Element) Then
                        ' Remembers the most recent element name, so each text node that follows
                        ' is attributed to it. If "version" or "url" appears more than once, the
                        ' last one wins.
                        elemName = reader.Name
                    Else
                        If (reader.NodeType = XmlNodeType.Text And reader.HasValue) Then
                            If elemName = "version" Then
                                ver = convertVersionDratefen(reader.Value)
                            Else
                                If elemName = "url" Then
                                    url = reader.Value
                                End If
                            End If

                        End If
                    End If
                End While
            End If
            reader.Close()
            Dim versioneCorrente As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
            ' Version.CompareTo(Nothing) returns 1, so when no version text was found the current
            ' build counts as newer and the up-to-date message is shown.
            If versioneCorrente.CompareTo(ver) < 0 Then
                'chiedi se scaricare
                If visualizzaConfermaMsg(My.Resources.nuovaVersione) Then
                    ' Process.Start with a URL hands it to the shell, which opens the default
                    ' handler, typically the browser. The download itself happens outside this
                    ' program.
                    System.Diagnostics.Process.Start(url)
                End If

            Else
                visualizzaMsg(My.Resources.versioneAggiornata)
            End If
        Catch ex As Exception
            ' Closes the reader on any failure, whether it came from the network, the XML or
            ' version parsing. The error is then shown with the Aggiornamento caption.
            If reader IsNot Nothing Then reader.Close()
            visualizzaMsgErrore(My.Resources.Aggiornamento, ex)
        End Try
    End Sub
    Private Sub showHelp()
        ' The help file is looked up next to the executable, and its name comes from the localized
        ' resources.
        Dim hlpPath As String = IO.Path.Combine(IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), My.Resources.HelpFile)

        Try
            ' Help topics are stored per language, in a section whose name is sezHelp followed by
            ' the culture code, and keyed by step number. An empty result still opens the keyword
            ' index, and any exception falls back to opening the file at its default page.
            Dim valore As String = clsINI.INI_LEGGI(inifile, sezHelp & cult, String.Format("{0}", stato), "")
            Help.ShowHelp(Me, hlpPath, HelpNavigator.KeywordIndex, valore)
        Catch ex As Exception
            Help.ShowHelp(Me, hlpPath)
        End Try

    End Sub
    Private Sub Timer2_action()
        Try
            ' Saves the selected index, not the port name, so after the list is rebuilt the same
            ' position is re-selected.
            Dim i As Integer = Me.cmbModbusCom.SelectedIndex
            Dim ports() As String = mCom.Get_Serial()
            ' Sort followed by Reverse gives descending string order: COM1, COM10, COM3 become
            ' COM3, COM10, COM1.
            Array.Sort(ports)
            Array.Reverse(ports)
            Dim j As Integer = 0
            Me.cmbModbusCom.Items.Clear()
            While j <= ports.Length - 1
                Me.cmbModbusCom.Items.Add(ports(j))
                j = j + 1
            End While
            ' The old index is restored only when at least one port exists. Any exception, for
            ' example from setting the index, is discarded, so a timer tick never shows an error
            ' to the user.
            If ports.Length > 0 Then
                Me.cmbModbusCom.SelectedIndex = i
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2_action()
    End Sub

    Private Sub btnModCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModCfg.Click
        ' Switches to step 8. Next is disabled, so this step can be left only through Back or
        ' another button.
        stato = 8
        Me.btnAvanti.Enabled = False
        Me.btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub ButtonTornaMenuCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTornaMenuCfg.Click
        ' Returns to step 7 with the same button state as btnModCfg_Click.
        stato = 7
        Me.btnAvanti.Enabled = False
        Me.btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub LinguaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem1.Click
        cambiaLingua(True)
    End Sub

    Private Sub ControllaAggiornamentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem.Click
        checkVersione()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub btnRicercaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaMan.Click
        'inizializzazione con baudrate e parità di loever
        stato = 11
        nuovaTab()
        Me.btnIndietro.Enabled = True
        Me.btnAvanti.Enabled = True

        Me.cmbModbusParity.SelectedIndex = 0
        Me.cmbModbusBaud.SelectedIndex = lastBaudRateIndex
        Timer2_action()
        Timer2.Start()
        setOffline(False)

    End Sub


    Private Sub btn_sendClone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sendClone.Click
        ' In offline mode, an unsuccessful ricercaOffline stops the send and asks the user to set
        ' a Modbus address first.
        If offline Then
            If Not ricercaOffline() Then
                visualizzaMsg(My.Resources.impostaAddrModbus1)
                Exit Sub
            End If
        End If
        ' Selecting index 1 fires cmbMBon_SelectedIndexChanged, which enables the protocol group
        ' box. The target address is copied from the multi-send field into the field sendModbus is
        ' given to use.
        Me.cmbMBon.SelectedIndex = 1
        Me.NumericUpDownModbusNewAddr2.Value = numAddrSendMult.Value
        Me.pBarMult.Value = 0
        Me.pBarMult.Visible = True
        ' The progress bar is shown only for the duration of the send and is reset to 0 on both
        ' sides, so a later send starts empty.
        Dim inviato As Boolean = sendModbus(Me.pBarMult, True)
        Me.pBarMult.Value = 0
        Me.pBarMult.Visible = False
        ' A failed clone drops back to the not-connected step 2, resets parity and baud to their
        ' defaults, and restarts port polling so the user can search again.
        If Not inviato Then
            stato = 2
            Me.txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            Me.btnIndietro.Enabled = True
            Me.btnAvanti.Enabled = True
            Me.cmbModbusParity.SelectedIndex = 0
            Me.cmbModbusBaud.SelectedIndex = defaultBaudRateIndex
            Timer2_action()
            Timer2.Start()
        End If
    End Sub

    Private Sub btnSendMultipleStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendMultipleStrum.Click
        ' Opens step 17, the multiple-send step. Next is disabled, so the user leaves through Back
        ' or through one of this step's buttons.
        stato = 17
        nuovaTab()
        Me.btnIndietro.Enabled = True
        Me.btnAvanti.Enabled = False
    End Sub
    Private Sub nudInizioScala1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudInizioScala1.ValueChanged
        ' Each edit of input 1's start or end scale reruns stato4, so that step is recomputed
        ' after every change.
        stato4()
    End Sub
    Private Sub nudFineScala1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFineScala1.ValueChanged
        stato4()
    End Sub
    Private Sub nudInizioScala2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub
    Private Sub nudFineScala2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub
    Private Sub nudInizioScala3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub
    Private Sub nudFineScala3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub
    Private Sub nudInizioScala4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub
    Private Sub nudFineScala4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub
    Private Sub nudInizioScala5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub
    Private Sub nudFineScala5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub
    Private Sub nudInizioScala6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub
    Private Sub nudFineScala6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub
    Private Sub nudInizioScala7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub
    Private Sub nudFineScala7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub
    Private Sub nudInizioScala8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub
    Private Sub nudFineScala8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        stato4()
    End Sub

    Private Sub trbarLivelloFiltro1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Moving a filter-level slider reruns stato13 in the same way that scale edits rerun
        ' stato4.
        stato13()
    End Sub

    Private Sub trbarLivelloFiltro2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        stato13()
    End Sub

    Private Sub trbarLivelloFiltro3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        stato13()
    End Sub

    Private Sub trbarLivelloFiltro4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        stato13()
    End Sub

    Private Sub cmbMBon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMBon.SelectedIndexChanged

        ' Index 0 disables the protocol group box and any other index enables it.
        ' btn_sendClone_Click relies on this when it selects index 1.
        If cmbMBon.SelectedIndex = 0 Then
            Me.DratefenGroupBoxProtocol.Enabled = False
        Else
            Me.DratefenGroupBoxProtocol.Enabled = True

        End If

    End Sub

    Private Sub Btn_InviaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click

        ' In offline mode, a failed ricercaOffline sends the user to connection step 6 instead of
        ' sending. Before that, stato6 prepares the step.
        If offline Then
            If Not ricercaOffline() Then
                stato = 6
                stato6()
                nuovaTab()
                Me.btnIndietro.Enabled = True
                Me.btnAvanti.Enabled = False
                ' Parity and baud are filled in only when nothing is selected (-1), so a choice
                ' the user already made is kept.
                If Me.cmbModbusParity.SelectedIndex = -1 Then
                    Me.cmbModbusParity.SelectedIndex = 0
                End If
                If Me.cmbModbusBaud.SelectedIndex = -1 Then
                    Me.cmbModbusBaud.SelectedIndex = defaultBaudRateIndex
                End If
                Timer2_action()
                Timer2.Start()
                Exit Sub
            End If
        End If

        ' Sends the configuration with pBar1 as the progress display. Here the result of
        ' sendModbus is not checked, so a failed send stays on the current step.
        Me.pBar1.Value = 0
        Me.pBar1.Visible = True
        sendModbus(Me.pBar1, True)
        Me.pBar1.Value = 0
        Me.pBar1.Visible = False

    End Sub

    Private Sub ComboBoxIN1Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxIN1Type.SelectedIndexChanged
        ' Both scale values are set to 0 before ImpostaLimitiInizioFineScala changes the limits.
        ' NumericUpDown throws ArgumentOutOfRangeException for a Value outside Minimum..Maximum,
        ' so the new presets are applied only after the limits are updated.
        Me.nudInizioScala1.Value = 0
        Me.nudFineScala1.Value = 0
        ImpostaLimitiInizioFineScala()
        ' Type index 0 gets the range 0 to 10000, and every other type gets 4000 to 20000. Both
        ' the measure controls and the input-scale controls receive the same pair. End is set
        ' before start, and each Value change raises ValueChanged, which for input 1 reruns
        ' stato4.
        If Me.ComboBoxIN1Type.SelectedIndex = 0 Then

            Me.nudFineScala1.Value = 10000
            Me.nudFineScalaIngresso1.Value = 10000
            Me.nudInizioScala1.Value = 0
            Me.nudInizioScalaIngresso1.Value = 0
        Else

            Me.nudFineScala1.Value = 20000
            Me.nudFineScalaIngresso1.Value = 20000
            Me.nudInizioScala1.Value = 4000
            Me.nudInizioScalaIngresso1.Value = 4000
        End If
        ' Called last, so it sees the final preset values rather than the intermediate zeros.
        AggiornamentoConf()
    End Sub

    ''' <summary>
    ''' Maps a signed 16-bit value to its unsigned register form by adding 65536 to negatives, so -1
    ''' becomes 65535 and -32768 becomes 32768. Non-negative values pass through unchanged.
    ''' </summary>
    Private Function Int32_To_UnsignedShort(ByVal val As Int32) As Integer
        If (val < 0) Then
            Return 65536 + val
        Else
            Return val
        End If
    End Function
    ''' <summary>
    ''' Reverses Int32_To_UnsignedShort. If bit 15 (32768) is set, 65536 is subtracted, so 65535
    ''' becomes -1 and 32768 becomes -32768, while 32767 stays 32767. The two functions round-trip
    ''' any value from -32768 to 32767.
    ''' </summary>
    Private Function getint(ByVal val As Integer) As Integer
        If (val And 32768) Then
            Return val - 65536
        Else
            Return val
        End If
    End Function

    Private Sub tbUnitaMisuraIn2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbUnitaMisuraIn2.TextChanged

    End Sub

    Private Sub GroupBoxIngresso2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBoxIngresso2.Enter

    End Sub

    Private Sub GroupBoxIngresso3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBoxIngresso3.Enter

    End Sub

    Private Sub TabPage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage4.Click

    End Sub

    Private Sub GroupBoxIngresso4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBoxIngresso4.Enter

    End Sub

    Private Sub GroupBoxIngresso7_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBoxIngresso7.Enter

    End Sub

    Private Sub Label124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label124.Click

    End Sub

    Private Sub TabPage35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage35.Click

    End Sub

    Private Sub GroupBoxIngresso1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBoxIngresso1.Enter

    End Sub

    Private Sub Label164_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label164.Click

    End Sub

    Private Sub Label155_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label155.Click

    End Sub

    Private Sub Label212_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label212.Click

    End Sub

    Private Sub Label221_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label221.Click

    End Sub

    Private Sub ComboBoxIN2Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxIN2Type.SelectedIndexChanged
        ' Input 2 follows the same reset-limits-preset sequence as input 1.
        Me.nudInizioScala2.Value = 0
        Me.nudFineScala2.Value = 0
        ImpostaLimitiInizioFineScala()
        If Me.ComboBoxIN2Type.SelectedIndex = 0 Then

            Me.nudFineScala2.Value = 10000
            Me.nudFineScalaIngresso2.Value = 10000
            Me.nudInizioScala2.Value = 0
            Me.nudInizioScalaIngresso2.Value = 0
        Else

            Me.nudFineScala2.Value = 20000
            Me.nudFineScalaIngresso2.Value = 20000
            Me.nudInizioScala2.Value = 4000
            Me.nudInizioScalaIngresso2.Value = 4000
        End If
        AggiornamentoConf()
    End Sub

    Private Sub ComboBoxIN3Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxIN3Type.SelectedIndexChanged
        ' Input 3 uses the same sequence and the same preset ranges.
        Me.nudInizioScala3.Value = 0
        Me.nudFineScala3.Value = 0
        ImpostaLimitiInizioFineScala()
        If Me.ComboBoxIN3Type.SelectedIndex = 0 Then

            Me.nudFineScala3.Value = 10000
            Me.nudFineScalaIngresso3.Value = 10000
            Me.nudInizioScala3.Value = 0
            Me.nudInizioScalaIngresso3.Value = 0
        Else

            Me.nudFineScala3.Value = 20000
            Me.nudFineScalaIngresso3.Value = 20000
            Me.nudInizioScala3.Value = 4000
            Me.nudInizioScalaIngresso3.Value = 4000
        End If
        AggiornamentoConf()
    End Sub

    Private Sub ComboBoxIN4Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxIN4Type.SelectedIndexChanged
        ' Input 4 uses the same sequence and the same preset ranges.
        Me.nudInizioScala4.Value = 0
        Me.nudFineScala4.Value = 0
        ImpostaLimitiInizioFineScala()
        If Me.ComboBoxIN4Type.SelectedIndex = 0 Then

            Me.nudFineScala4.Value = 10000
            Me.nudFineScalaIngresso4.Value = 10000
            Me.nudInizioScala4.Value = 0
            Me.nudInizioScalaIngresso4.Value = 0
        Else

            Me.nudFineScala4.Value = 20000
            Me.nudFineScalaIngresso4.Value = 20000
            Me.nudInizioScala4.Value = 4000
            Me.nudInizioScalaIngresso4.Value = 4000
        End If
        AggiornamentoConf()
    End Sub

    Private Sub ComboBoxIN5Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxIN5Type.SelectedIndexChanged
        ' Input 5 uses the same sequence and the same preset ranges.
        Me.nudInizioScala5.Value = 0
        Me.nudFineScala5.Value = 0
        ImpostaLimitiInizioFineScala()
        If Me.ComboBoxIN5Type.SelectedIndex = 0 Then

            Me.nudFineScala5.Value = 10000
            Me.nudFineScalaIngresso5.Value = 10000
            Me.nudInizioScala5.Value = 0
            Me.nudInizioScalaIngresso5.Value = 0
        Else

            Me.nudFineScala5.Value = 20000
            Me.nudFineScalaIngresso5.Value = 20000
            Me.nudInizioScala5.Value = 4000
            Me.nudInizioScalaIngresso5.Value = 4000
        End If
        AggiornamentoConf()
    End Sub

    Private Sub ComboBoxIN6Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxIN6Type.SelectedIndexChanged
        ' Input 6 uses the same sequence and the same preset ranges.
        Me.nudInizioScala6.Value = 0
        Me.nudFineScala6.Value = 0
        ImpostaLimitiInizioFineScala()
        If Me.ComboBoxIN6Type.SelectedIndex = 0 Then

            Me.nudFineScala6.Value = 10000
            Me.nudFineScalaIngresso6.Value = 10000
            Me.nudInizioScala6.Value = 0
            Me.nudInizioScalaIngresso6.Value = 0
        Else

            Me.nudFineScala6.Value = 20000
            Me.nudFineScalaIngresso6.Value = 20000
            Me.nudInizioScala6.Value = 4000
            Me.nudInizioScalaIngresso6.Value = 4000
        End If
        AggiornamentoConf()
    End Sub

    Private Sub ComboBoxIN7Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxIN7Type.SelectedIndexChanged
        ' Input 7 uses the same sequence and the same preset ranges.
        Me.nudInizioScala7.Value = 0
        Me.nudFineScala7.Value = 0
        ImpostaLimitiInizioFineScala()
        If Me.ComboBoxIN7Type.SelectedIndex = 0 Then

            Me.nudFineScala7.Value = 10000
            Me.nudFineScalaIngresso7.Value = 10000
            Me.nudInizioScala7.Value = 0
            Me.nudInizioScalaIngresso7.Value = 0
        Else

            Me.nudFineScala7.Value = 20000
            Me.nudFineScalaIngresso7.Value = 20000
            Me.nudInizioScala7.Value = 4000
            Me.nudInizioScalaIngresso7.Value = 4000
        End If
        AggiornamentoConf()
    End Sub

    Private Sub ComboBoxIN8Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxIN8Type.SelectedIndexChanged
        ' Input 8 uses the same sequence and the same preset ranges.
        Me.nudInizioScala8.Value = 0
        Me.nudFineScala8.Value = 0
        ImpostaLimitiInizioFineScala()
        If Me.ComboBoxIN8Type.SelectedIndex = 0 Then

            Me.nudFineScala8.Value = 10000
            Me.nudFineScalaIngresso8.Value = 10000
            Me.nudInizioScala8.Value = 0
            Me.nudInizioScalaIngresso8.Value = 0
        Else

            Me.nudFineScala8.Value = 20000
            Me.nudFineScalaIngresso8.Value = 20000
            Me.nudInizioScala8.Value = 4000
            Me.nudInizioScalaIngresso8.Value = 4000

        End If
        AggiornamentoConf()
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        showHelp()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer's components container is released only when disposing is True, that is, on
        ' an explicit Dispose rather than during finalization. The base form always disposes its
        ' own controls afterwards.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
