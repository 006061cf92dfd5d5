' Drives a step-by-step setup wizard whose current step is kept in the field stato.
' btnAvanti_Click moves stato from one step to the next, sets the back and forward buttons to
' match, then calls nuovaTab for the new step. On load every tab page is detached and kept in the
' tabs array, and only the page for step 0 is put back. Helper routines refresh controls for
' particular steps (scale limits, input group boxes, DIP switch images) from the input-type and
' protocol combo boxes. The message helpers open dialogs that are given this form's location and
' size, and settings go to an INI file through the section and key names declared at the top.
Imports System.IO
Imports Controlli

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Section and key names shared with INI_LEGGI and INI_SCRIVI, so every read and write of the
    ''' same setting uses the same strings; sezGenerale with keyWkDir and keyLang are the pairs used
    ''' in this form.
    ''' </summary>
    Public Shared sezGenerale As String = "GENERAL"
    Public Shared sezHelp As String = "HELP-"
    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"
    ''' <summary>
    ''' Built once, when the class is first used, from the folder of the running executable, so the
    ''' file is looked for next to the program and not in the current directory.
    ''' </summary>
    Public Shared default_ini As String = Path.Combine(Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), "default.z8ai")

    'stato della procedura guidata

    'mapping:
    '    0 = connessione iniziale, menu di selzione scheda o file di partenza
    '    1 = connessione in corso (monitor seriale)
    '    2 = file di partenza da scheda
    '    3 = analyzer
    '   10 = connessione in corso (file di partenza, default per analyzer, da salvare)
    '   11 = file salvato (non ho capito dove va!)
    '   12 = connessione in modbus


    Public Sub EasySetupInit()
        ' Clears the whole menu strip and puts back only the file menu item; any other item
        ' previously on the strip is dropped.
        MenuStrip1.Items.Clear()
        MenuStrip1.Items.AddRange(New ToolStripItem() {FileToolStripMenuItem1})

    End Sub


    ''' <summary>
    ''' Opens the dialog in mode 2 and returns True only when it closes with OK; any other result,
    ''' including closing the window, counts as a refusal.
    ''' </summary>
    Public Function visualizzaConfermaMsg(ByVal s As String) As Boolean
        Dim msg As New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)
        If msg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Mode 1 is the same mode used by visualizzaMsgErrore for plain notices.
    ''' </summary>
    Public Sub visualizzaMsg(ByVal s As String)
        Dim msg As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        msg.ShowDialog()
    End Sub

    Public Sub visualizzaMsgErrore(ByVal s As String, ByVal ex As Exception)
        Dim msg As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        msg.ShowDialog()

        ' The second dialog shows ex.ToString, which includes the exception type and stack trace;
        ' with a null exception only the text message is shown.
        If Not ex Is Nothing Then
            Dim msgstk As New frmVisualizzaMessaggio(1, ex.ToString, Me.Location, Me.Size)
            msgstk.ShowDialog()
        End If
    End Sub

    Private Sub Procedura_guidata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sized to hold every page the designer placed on the tab control, so a page can be shown
        ' again later from tabs by its step number.
        ReDim tabs(0 To Tab.TabCount - 1)
        For i As Integer = 0 To Tab.TabCount - 1
            ' rimuove tutti le tab ma salvane gli oggetti
            tabs(i) = Tab.TabPages(0)
            Tab.TabPages.RemoveAt(0)
        Next
        stato = 0
        ' Only the page for step 0 is visible at start, and its caption is blanked.
        Tab.TabPages.Add(tabs(stato))
        Tab.TabPages(0).Text = ""

        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        ButtonHome.Enabled = True

        cmbModbusParity.SelectedIndex = 0
        ' defaultBaudRateIndex must be a valid index into the baud list, or setting SelectedIndex
        ' throws.
        cmbModbusBaud.SelectedIndex = defaultBaudRateIndex

        'status
        txtStato.Text = My.Resources.StNonConnesso

        Dim version As System.Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        ' Minor and build are joined with no separator: version 1.2.3 gives "VER 1.23".
        Label_version.Text = String.Format("VER {0}.{1}{2}", version.Major, version.Minor, version.Build)


        ' Reads the working folder from the GENERAL section; when the key is missing the empty
        ' string default is stored instead.
        wkdir = INI_LEGGI(inifile, sezGenerale, keyWkDir, "")
    End Sub

    ''' <summary>
    ''' Saves only the culture chosen in the language dialog to the INI file; the running form is
    ''' not re-translated here, and when b is True the user is told a restart is needed.
    ''' </summary>
    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim frm As New frmSelezioneLinguaggio(cult)
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            INI_SCRIVI(inifile, sezGenerale, keyLang, frm.cult)
            If b Then visualizzaMsg(My.Resources.avvertimentoRestart)
        End If

    End Sub
    'Byte0 Byte1
    'byte1*256 + byte0=intero


    Private Sub buildWord(ByRef reply() As Integer, ByVal pos As Integer, ByVal s As String)
        ' Pads odd-length strings with a null character so every word gets two bytes; "ABC"
        ' becomes "ABC" plus null.
        If s.Length Mod 2 <> 0 Then
            s += ControlChars.NullChar
        End If
        ' Packs two characters per integer, the second character in the high byte: "AB" gives
        ' 66*256 + 65 = 16961 at reply(pos), and the padded "ABC" puts 67 in the second word.
        ' reply must have room for pos plus half the padded length.
        For i As Integer = 0 To (s.Length / 2 - 1)
            reply(pos + i) = Asc(s.Chars(2 * i + 1)) * 256 + Asc(s.Chars(2 * i))
        Next i
    End Sub

    Private Function Right_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        ' Shifts by dividing by a power of two with integer division, so low bits are dropped:
        ' 1000 shifted right by 3 gives 1000 \ 8 = 125.
        Return valore \ Math.Pow(2, nr_bit)
    End Function

    Private Function Left_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        ' Shifts by multiplying by a power of two: 5 shifted left by 4 gives 5 * 16 = 80.
        Return valore * Math.Pow(2, nr_bit)
    End Function

    Private Sub Procedura_guidata_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closes the serial link on exit so the port is released when the wizard closes.
        If mCom.Serial_isOpen() Then
            mCom.Serial_Close()
        End If
    End Sub

    ''' <summary>
    ''' Each branch sets the next step and the button states, and nuovaTab runs at the end in every
    ''' case, including steps with no branch, which leave stato unchanged. Order of steps: 0 to 1, 3
    ''' to 4 to 5 to 13 to 14 to 15 to 16 to 18 to 12 to 6, and 11 to 7 only after the connection
    ''' checks pass.
    ''' </summary>
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnAvanti.Click
        If stato = 0 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso

        ElseIf stato = 3 Then
            stato = 4
            ' stato is set before stato4 runs, so any code it reaches already sees step 4.
            stato4() 'inizio-fine scala correzione
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 4 Then
            stato = 5
            'Stampa finestra Analog inputs
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 5 Then
            stato = 13
            stato13()
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 12 Then
            ' From step 12 the forward button is disabled on step 6, so leaving that page needs
            ' another control.
            stato = 6
            stato6()
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf stato = 13 Then
            stato = 14
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 14 Then
            stato = 15
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 15 Then
            stato = 16
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 16 Then
            stato = 18
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 18 Then
            stato = 12
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 11 Then
            ' controlli pre-avanzamento da stato 11 a 7
            setOffline(False)
            Try
                ' The selected baud index is remembered before the checks, so it is kept even when
                ' the connection fails.
                lastBaudRateIndex = cmbModbusBaud.SelectedIndex
                Dim lastBaudRate As String = CStr(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex))
                ' Keeps only the text before the first space, for example "9600 bps" becomes
                ' "9600"; an item with no space makes Substring throw, which the Catch below
                ' reports as not connected.
                lastBaudRate = lastBaudRate.Substring(0, lastBaudRate.IndexOf(" "))
                ' The link must answer first, then check_fw_rel must accept the firmware, both
                ' with the same port, baud, parity index and address; only when both pass does the
                ' wizard move to step 7.
                If checkConnected(CStr(cmbModbusCom.Items(cmbModbusCom.SelectedIndex)), CInt(lastBaudRate), cmbModbusParity.SelectedIndex, Convert.ToInt32(numModbusAddr.Value)) Then
                    If check_fw_rel(CStr(cmbModbusCom.Items(cmbModbusCom.SelectedIndex)), CInt(lastBaudRate), cmbModbusParity.SelectedIndex, Convert.ToInt32(numModbusAddr.Value)) Then
                        ' Timer2 is stopped only on success; on any failure it keeps running and
                        ' the wizard stays on step 11 with both buttons enabled.
                        Timer2.Stop()
                        stato = 7
                        btnAvanti.Enabled = False
                        btnIndietro.Enabled = True
                        visualizzaMsg(My.Resources.ConnessoaZ + " : " + cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) + " Baud : " + lastBaudRate + " Parity : " + cmbModbusParity.SelectedItem)
                        showStatoConnesso()
                    Else
                        visualizzaMsg(My.Resources.FwError)
                        txtStato.Text = My.Resources.StNonConnesso
                        stato = 11
                        btnAvanti.Enabled = True
                        btnIndietro.Enabled = True
                    End If
                Else
                    visualizzaMsg(My.Resources.NonConnessoaZ)
                    txtStato.Text = My.Resources.StNonConnesso
                    stato = 11
                    btnAvanti.Enabled = True
                    btnIndietro.Enabled = True
                End If
            Catch ex As Exception
                visualizzaMsg(My.Resources.NonConnessoaZ)
                txtStato.Text = My.Resources.StNonConnesso
            End Try
        End If
        nuovaTab()
    End Sub

    ''' <summary>
    ''' The limits are set first so the clamping below works within the new ranges. For each of the
    ''' eight channels a start above its end is lowered to the end (start 20, end 10 gives 10 and
    ''' 10); the second test of each pair then finds them equal and does nothing.
    ''' </summary>
    Private Sub stato4()
        ImpostaLimitiInizioFineScala()
        If nudInizioScala1.Value > nudFineScala1.Value Then nudInizioScala1.Value = nudFineScala1.Value
        If nudFineScala1.Value < nudInizioScala1.Value Then nudFineScala1.Value = nudInizioScala1.Value
        If nudInizioScala2.Value > nudFineScala2.Value Then nudInizioScala2.Value = nudFineScala2.Value
        If nudFineScala2.Value < nudInizioScala2.Value Then nudFineScala2.Value = nudInizioScala2.Value
        If nudInizioScala3.Value > nudFineScala3.Value Then nudInizioScala3.Value = nudFineScala3.Value
        If nudFineScala3.Value < nudInizioScala3.Value Then nudFineScala3.Value = nudInizioScala3.Value
        If nudInizioScala4.Value > nudFineScala4.Value Then nudInizioScala4.Value = nudFineScala4.Value
        If nudFineScala4.Value < nudInizioScala4.Value Then nudFineScala4.Value = nudInizioScala4.Value
        If nudInizioScala5.Value > nudFineScala5.Value Then nudInizioScala5.Value = nudFineScala5.Value
        If nudFineScala5.Value < nudInizioScala5.Value Then nudFineScala5.Value = nudInizioScala5.Value
        If nudInizioScala6.Value > nudFineScala6.Value Then nudInizioScala6.Value = nudFineScala6.Value
        If nudFineScala6.Value < nudInizioScala6.Value Then nudFineScala6.Value = nudInizioScala6.Value
        If nudInizioScala7.Value > nudFineScala7.Value Then nudInizioScala7.Value = nudFineScala7.Value
        If nudFineScala7.Value < nudInizioScala7.Value Then nudFineScala7.Value = nudInizioScala7.Value
        If nudInizioScala8.Value > nudFineScala8.Value Then nudInizioScala8.Value = nudFineScala8.Value
        If nudFineScala8.Value < nudInizioScala8.Value Then nudFineScala8.Value = nudInizioScala8.Value

    End Sub

    Private Sub AggiornamentoConf()
        'vista della pscheda in base allo stato del tipo scelto nella combobox

        If ComboBoxIN1Type.SelectedIndex = 2 Then
            GroupBoxIngresso1.Enabled = False
        Else
            GroupBoxIngresso1.Enabled = True
        End If
        If ComboBoxIN2Type.SelectedIndex = 2 Then
            GroupBoxIngresso2.Enabled = False
        Else
            GroupBoxIngresso2.Enabled = True
        End If
        If ComboBoxIN3Type.SelectedIndex = 2 Then
            GroupBoxIngresso3.Enabled = False
        Else
            GroupBoxIngresso3.Enabled = True
        End If
        If ComboBoxIN4Type.SelectedIndex = 2 Then
            GroupBoxIngresso4.Enabled = False
        Else
            GroupBoxIngresso4.Enabled = True
        End If
        If ComboBoxIN5Type.SelectedIndex = 2 Then
            GroupBoxIngresso5.Enabled = False
        Else
            GroupBoxIngresso5.Enabled = True
        End If
        If ComboBoxIN6Type.SelectedIndex = 2 Then
            GroupBoxIngresso6.Enabled = False
        Else
            GroupBoxIngresso6.Enabled = True
        End If
        If ComboBoxIN7Type.SelectedIndex = 2 Then
            GroupBoxIngresso7.Enabled = False
        Else
            GroupBoxIngresso7.Enabled = True
        End If
        If ComboBoxIN8Type.SelectedIndex = 2 Then
            GroupBoxIngresso8.Enabled = False
        Else
            GroupBoxIngresso8.Enabled = True
        End If

    End Sub

    Private Sub stato12()
        ' Index 0 of cmbMBon disables the protocol group box; any other choice enables it.
        If cmbMBon.SelectedIndex = 0 Then
            DratefenGroupBoxProtocol.Enabled = False
        Else
            DratefenGroupBoxProtocol.Enabled = True
        End If
    End Sub
    Private Sub stato13()

    End Sub
    Private Sub stato6()
        ' Index 0 of cmbMBon hides the ten address switch pictures and their labels and shows the
        ' baud and address labels; any other choice does the opposite, so exactly one of the two
        ' sets is visible.
        If cmbMBon.SelectedIndex = 0 Then
            'pic e labels invisibili
            labelSwitchAddr1.Visible = False
            labelSwitchAddr2.Visible = False
            labelSwitchAddr3.Visible = False
            labelSwitchAddr4.Visible = False
            labelSwitchAddr5.Visible = False
            labelSwitchAddr6.Visible = False
            labelSwitchAddr7.Visible = False
            labelSwitchAddr8.Visible = False
            labelSwitchAddr9.Visible = False
            labelSwitchAddr10.Visible = False
            picSwitchAddr1.Visible = False
            picSwitchAddr2.Visible = False
            picSwitchAddr3.Visible = False
            picSwitchAddr4.Visible = False
            picSwitchAddr5.Visible = False
            picSwitchAddr6.Visible = False
            picSwitchAddr7.Visible = False
            picSwitchAddr8.Visible = False
            picSwitchAddr9.Visible = False
            picSwitchAddr10.Visible = False

            LabelBaud.Visible = True
            LabelAddr.Visible = True
        Else
            'pic e labels visibili
            labelSwitchAddr1.Visible = True
            labelSwitchAddr2.Visible = True
            labelSwitchAddr3.Visible = True
            labelSwitchAddr4.Visible = True
            labelSwitchAddr5.Visible = True
            labelSwitchAddr6.Visible = True
            labelSwitchAddr7.Visible = True
            labelSwitchAddr8.Visible = True
            labelSwitchAddr9.Visible = True
            labelSwitchAddr10.Visible = True
            picSwitchAddr1.Visible = True
            picSwitchAddr2.Visible = True
            picSwitchAddr3.Visible = True
            picSwitchAddr4.Visible = True
            picSwitchAddr5.Visible = True
            picSwitchAddr6.Visible = True
            picSwitchAddr7.Visible = True
            picSwitchAddr8.Visible = True
            picSwitchAddr9.Visible = True
            picSwitchAddr10.Visible = True

            LabelBaud.Visible = False
            LabelAddr.Visible = False
        End If

        ' Each analog switch picture shows "on" only when its input's type index is 1, and "off"
        ' for every other index.
        If ComboBoxIN1Type.SelectedIndex = 1 Then
            picSwitchAnalog1.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalog1.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN2Type.SelectedIndex = 1 Then
            picSwitchAnalog2.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalog2.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN3Type.SelectedIndex = 1 Then
            picSwitchAnalog3.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalog3.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN4Type.SelectedIndex = 1 Then
            picSwitchAnalog4.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalog4.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN5Type.SelectedIndex = 1 Then
            picSwitchAnalog5.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalog5.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN6Type.SelectedIndex = 1 Then
            picSwitchAnalog6.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalog6.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN7Type.SelectedIndex = 1 Then
            picSwitchAnalog7.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalog7.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN8Type.SelectedIndex = 1 Then
            picSwitchAnalog8.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalog8.BackgroundImage = My.Resources.dip_generic_off
        End If

    End Sub

    ''' <summary>
    ''' Inputs 1, 2, 3, 5, 6 and 7 show their switch "on" at type index 0, while inputs 4 and 8 show
    ''' "on" at type index 1; all others show "off".
    ''' </summary>
    Private Sub AggiornaDipSwitches()
        If ComboBoxIN1Type.SelectedIndex = 0 Then
            picSwitchAnalogSuccessivi1.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalogSuccessivi1.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN2Type.SelectedIndex = 0 Then
            picSwitchAnalogSuccessivi2.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalogSuccessivi2.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN3Type.SelectedIndex = 0 Then
            picSwitchAnalogSuccessivi3.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalogSuccessivi3.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN4Type.SelectedIndex = 1 Then
            picSwitchAnalogSuccessivi4.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalogSuccessivi4.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN5Type.SelectedIndex = 0 Then
            picSwitchAnalogSuccessivi5.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalogSuccessivi5.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN6Type.SelectedIndex = 0 Then
            picSwitchAnalogSuccessivi6.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalogSuccessivi6.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN7Type.SelectedIndex = 0 Then
            picSwitchAnalogSuccessivi7.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalogSuccessivi7.BackgroundImage = My.Resources.dip_generic_off
        End If
        If ComboBoxIN8Type.SelectedIndex = 1 Then
            picSwitchAnalogSuccessivi8.BackgroundImage = My.Resources.dip_generic_on
        Else
            picSwitchAnalogSuccessivi8.BackgroundImage = My.Resources.dip_generic_off
        End If

    End Sub

End Class
