' Drives the wizard's device search and page navigation: a shared integer stato picks which page
' from tabs is shown, and each button or timer handler sets stato before calling nuovaTab to swap
' the single visible page. Automatic search is a state machine run by Timer3, one probe per tick,
' walking every serial port, every entry of ra_values and every address in that entry's range. A
' combination passes when checkConnected finds holding register 0 with high byte 14 and
' check_fw_rel then reads register 61 into fw with a value above 751. Both probes share mCom and
' mRtu, and each closes any open port before opening its own. Separately, the input panel sets
' units and scale limits for eight analog inputs from their type selectors.
Imports System.IO.Ports

Imports Controlli
Imports System.Threading

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "Struttura Procedura guidata"
    '0 : schermata iniziale
    '1 : ricerca NON manuale
    '2 : ricerca NON manuale
    '3 : nuova config
    '4 : config da file
    '5 : connesso ed offline
    '6 : esporta cfg
    '7 : dispositivo offline
    '8 : ricerca manuale
    '9 : connesso/offline
    '10: ricerca aut ok
    '11: ricerca aut no
    '12: salva configurazione
    '13: modifica config
#End Region

#Region "Variabili"

#End Region

#Region "Controlli"
#End Region

#Region "Imposta limiti inizio - fine scala"
    ''' <summary>
    ''' Applies the same rule to each of the eight inputs: selector index 0 gives mV units and a
    ''' range of -10000 to 10000 on both the scale-start and scale-end fields, index 1 gives uA and
    ''' -20000 to 20000, and any other index, including -1 when nothing is selected, disables that
    ''' input's group, blanks the units and restores -20000 to 20000. Because NumericUpDown clamps
    ''' its Value into a new range, switching an input from uA to mV turns a stored 15000 into
    ''' 10000.
    ''' </summary>
    Private Sub ImpostaLimitiInizioFineScala()
        'INGRESSO 1
        If ComboBoxIN1Type.SelectedIndex = 0 Then
            'immagine dell'ingresso in mV
            tbUnitaMisuraIn1.Text = "mV"
            tbUnitaMisuraFi1.Text = "mV"
            GroupBoxIngresso1.Enabled = True
            nudInizioScala1.Maximum = 10000
            nudInizioScala1.Minimum = -10000
            nudFineScala1.Maximum = 10000
            nudFineScala1.Minimum = -10000
        ElseIf ComboBoxIN1Type.SelectedIndex = 1 Then
            tbUnitaMisuraIn1.Text = "uA"
            tbUnitaMisuraFi1.Text = "uA"
            GroupBoxIngresso1.Enabled = True
            nudInizioScala1.Maximum = 20000
            nudInizioScala1.Minimum = -20000
            nudFineScala1.Maximum = 20000
            nudFineScala1.Minimum = -20000
        Else
            GroupBoxIngresso1.Enabled = False
            tbUnitaMisuraIn1.Text = ""
            tbUnitaMisuraFi1.Text = ""
            ' The widest range is kept even while the input is disabled, so a value already inside
            ' -20000 to 20000 is left as it is.
            nudInizioScala1.Minimum = -20000
            nudInizioScala1.Maximum = 20000
            nudFineScala1.Minimum = -20000
            nudFineScala1.Maximum = 20000
        End If

        'INGRESSO 2
        If ComboBoxIN2Type.SelectedIndex = 0 Then
            'immagine dell'ingresso in mV
            tbUnitaMisuraIn2.Text = "mV"
            tbUnitaMisuraFi2.Text = "mV"
            GroupBoxIngresso2.Enabled = True
            nudInizioScala2.Maximum = 10000
            nudInizioScala2.Minimum = -10000
            nudFineScala2.Maximum = 10000
            nudFineScala2.Minimum = -10000
        ElseIf ComboBoxIN2Type.SelectedIndex = 1 Then
            tbUnitaMisuraIn2.Text = "uA"
            tbUnitaMisuraFi2.Text = "uA"
            GroupBoxIngresso2.Enabled = True
            nudInizioScala2.Maximum = 20000
            nudInizioScala2.Minimum = -20000
            nudFineScala2.Maximum = 20000
            nudFineScala2.Minimum = -20000
        Else
            GroupBoxIngresso2.Enabled = False
            tbUnitaMisuraIn2.Text = ""
            tbUnitaMisuraFi2.Text = ""
            nudInizioScala2.Minimum = -20000
            nudInizioScala2.Maximum = 20000
            nudFineScala2.Minimum = -20000
            nudFineScala2.Maximum = 20000
        End If

        'INGRESSO 3
        If ComboBoxIN3Type.SelectedIndex = 0 Then
            'immagine dell'ingresso in mV
            tbUnitaMisuraIn3.Text = "mV"
            tbUnitaMisuraFi3.Text = "mV"
            GroupBoxIngresso3.Enabled = True
            nudInizioScala3.Maximum = 10000
            nudInizioScala3.Minimum = -10000
            nudFineScala3.Maximum = 10000
            nudFineScala3.Minimum = -10000
        ElseIf ComboBoxIN3Type.SelectedIndex = 1 Then
            tbUnitaMisuraIn3.Text = "uA"
            tbUnitaMisuraFi3.Text = "uA"
            GroupBoxIngresso3.Enabled = True
            nudInizioScala3.Maximum = 20000
            nudInizioScala3.Minimum = -20000
            nudFineScala3.Maximum = 20000
            nudFineScala3.Minimum = -20000
        Else
            GroupBoxIngresso3.Enabled = False
            tbUnitaMisuraIn3.Text = ""
            tbUnitaMisuraFi3.Text = ""
            nudInizioScala3.Minimum = -20000
            nudInizioScala3.Maximum = 20000
            nudFineScala3.Minimum = -20000
            nudFineScala3.Maximum = 20000
        End If

        'INGRESSO 4
        If ComboBoxIN4Type.SelectedIndex = 0 Then
            'immagine dell'ingresso in mV
            tbUnitaMisuraIn4.Text = "mV"
            tbUnitaMisuraFi4.Text = "mV"
            GroupBoxIngresso4.Enabled = True
            nudInizioScala4.Maximum = 10000
            nudInizioScala4.Minimum = -10000
            nudFineScala4.Maximum = 10000
            nudFineScala4.Minimum = -10000
        ElseIf ComboBoxIN4Type.SelectedIndex = 1 Then
            tbUnitaMisuraIn4.Text = "uA"
            tbUnitaMisuraFi4.Text = "uA"
            GroupBoxIngresso4.Enabled = True
            nudInizioScala4.Maximum = 20000
            nudInizioScala4.Minimum = -20000
            nudFineScala4.Maximum = 20000
            nudFineScala4.Minimum = -20000
        Else
            GroupBoxIngresso4.Enabled = False
            tbUnitaMisuraIn4.Text = ""
            tbUnitaMisuraFi4.Text = ""
            nudInizioScala4.Minimum = -20000
            nudInizioScala4.Maximum = 20000
            nudFineScala4.Minimum = -20000
            nudFineScala4.Maximum = 20000
        End If

        'INGRESSO 5
        If ComboBoxIN5Type.SelectedIndex = 0 Then
            'immagine dell'ingresso in mV
            tbUnitaMisuraIn5.Text = "mV"
            tbUnitaMisuraFi5.Text = "mV"
            GroupBoxIngresso5.Enabled = True
            nudInizioScala5.Maximum = 10000
            nudInizioScala5.Minimum = -10000
            nudFineScala5.Maximum = 10000
            nudFineScala5.Minimum = -10000
        ElseIf ComboBoxIN5Type.SelectedIndex = 1 Then
            tbUnitaMisuraIn5.Text = "uA"
            tbUnitaMisuraFi5.Text = "uA"
            GroupBoxIngresso5.Enabled = True
            nudInizioScala5.Maximum = 20000
            nudInizioScala5.Minimum = -20000
            nudFineScala5.Maximum = 20000
            nudFineScala5.Minimum = -20000
        Else
            GroupBoxIngresso5.Enabled = False
            tbUnitaMisuraIn5.Text = ""
            tbUnitaMisuraFi5.Text = ""
            nudInizioScala5.Minimum = -20000
            nudInizioScala5.Maximum = 20000
            nudFineScala5.Minimum = -20000
            nudFineScala5.Maximum = 20000
        End If

        'INGRESSO 6
        If ComboBoxIN6Type.SelectedIndex = 0 Then
            'immagine dell'ingresso in mV
            tbUnitaMisuraIn6.Text = "mV"
            tbUnitaMisuraFi6.Text = "mV"
            GroupBoxIngresso6.Enabled = True
            nudInizioScala6.Maximum = 10000
            nudInizioScala6.Minimum = -10000
            nudFineScala6.Maximum = 10000
            nudFineScala6.Minimum = -10000
        ElseIf ComboBoxIN6Type.SelectedIndex = 1 Then
            tbUnitaMisuraIn6.Text = "uA"
            tbUnitaMisuraFi6.Text = "uA"
            GroupBoxIngresso6.Enabled = True
            nudInizioScala6.Maximum = 20000
            nudInizioScala6.Minimum = -20000
            nudFineScala6.Maximum = 20000
            nudFineScala6.Minimum = -20000
        Else
            GroupBoxIngresso6.Enabled = False
            tbUnitaMisuraIn6.Text = ""
            tbUnitaMisuraFi6.Text = ""
            nudInizioScala6.Minimum = -20000
            nudInizioScala6.Maximum = 20000
            nudFineScala6.Minimum = -20000
            nudFineScala6.Maximum = 20000
        End If

        'INGRESSO 7
        If ComboBoxIN7Type.SelectedIndex = 0 Then
            'immagine dell'ingresso in mV
            tbUnitaMisuraIn7.Text = "mV"
            tbUnitaMisuraFi7.Text = "mV"
            GroupBoxIngresso7.Enabled = True
            nudInizioScala7.Maximum = 10000
            nudInizioScala7.Minimum = -10000
            nudFineScala7.Maximum = 10000
            nudFineScala7.Minimum = -10000
        ElseIf ComboBoxIN7Type.SelectedIndex = 1 Then
            tbUnitaMisuraIn7.Text = "uA"
            tbUnitaMisuraFi7.Text = "uA"
            GroupBoxIngresso7.Enabled = True
            nudInizioScala7.Maximum = 20000
            nudInizioScala7.Minimum = -20000
            nudFineScala7.Maximum = 20000
            nudFineScala7.Minimum = -20000
        Else
            GroupBoxIngresso7.Enabled = False
            tbUnitaMisuraIn7.Text = ""
            tbUnitaMisuraFi7.Text = ""
            nudInizioScala7.Minimum = -20000
            nudInizioScala7.Maximum = 20000
            nudFineScala7.Minimum = -20000
            nudFineScala7.Maximum = 20000
        End If

        'INGRESSO 8
        If ComboBoxIN8Type.SelectedIndex = 0 Then
            'immagine dell'ingresso in mV
            tbUnitaMisuraIn8.Text = "mV"
            tbUnitaMisuraFi8.Text = "mV"
            GroupBoxIngresso8.Enabled = True
            nudInizioScala8.Maximum = 10000
            nudInizioScala8.Minimum = -10000
            nudFineScala8.Maximum = 10000
            nudFineScala8.Minimum = -10000
        ElseIf ComboBoxIN8Type.SelectedIndex = 1 Then
            tbUnitaMisuraIn8.Text = "uA"
            tbUnitaMisuraFi8.Text = "uA"
            GroupBoxIngresso8.Enabled = True
            nudInizioScala8.Maximum = 20000
            nudInizioScala8.Minimum = -20000
            nudFineScala8.Maximum = 20000
            nudFineScala8.Minimum = -20000
        Else
            GroupBoxIngresso8.Enabled = False
            tbUnitaMisuraIn8.Text = ""
            tbUnitaMisuraFi8.Text = ""
            nudInizioScala8.Minimum = -20000
            nudInizioScala8.Maximum = 20000
            nudFineScala8.Minimum = -20000
            nudFineScala8.Maximum = 20000
        End If

        'potrebbe essere cambiato lo standard o il tipo di dispositivo
        'quindi e' necessario cambiare l'impostazione dei DIP switches
        AggiornaDipSwitches()

    End Sub
#End Region

#Region "Visualizza stato"
    ''' <summary>
    ''' show in form the state of connection
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub showStatoConnesso()
        ' fw is appended as plain decimal text with no separator, so a last firmware read of 800
        ' shows the connected text followed directly by 800; fw is only written by check_fw_rel,
        ' so the number is the last release read.
        txtStato.Text = My.Resources.StConnesso
        'adesso con l'aggiornamento del firmware aggiungo un numero
        'per far si che sia visibile da output system
        txtStato.Text = txtStato.Text & String.Format("{0}", fw)
    End Sub

    Private Sub showStatoDisconnesso()
        txtStato.Text = My.Resources.StNonConnesso
    End Sub
#End Region

#Region "Nuova tab"
    ''' <summary>
    ''' eliminazione e sostituzione della tab corrente
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub nuovaTab()
        ' Removes page 0 and appends tabs(stato), so callers must set stato first and tabs must
        ' hold a page for that index; page 0 is read back afterwards, so the control must hold
        ' exactly one page when this runs.
        Tab.TabPages.RemoveAt(0)
        Tab.TabPages.Add(tabs(stato))
        ' The header text is blanked, so the page's own title never shows.
        Tab.TabPages(0).Text = ""
    End Sub
#End Region

#Region "ricerca strumento offline"
    ''' <summary>
    ''' Ricerca strumento
    ''' </summary>
    ''' <returns>true se trovata connessione</returns>
    ''' <remarks></remarks>
    Private Function ricercaOffline() As Boolean
        ' Quick check that tries only 2400 baud, parity code 0 and address 1 on each port, in
        ' descending text order.
        Dim coms() As String = mCom.Get_Serial()
        Array.Sort(coms)
        ' Sort then Reverse orders names as text, descending: COM3, COM10 and COM4 become COM4,
        ' COM3, COM10.
        Array.Reverse(coms)

        If coms.Length > 0 Then
            cmbModbusCom.Items.Clear()
            cmbModbusCom.Items.AddRange(coms)
            ' The combo selects the first port in that order even when a later port is the one
            ' that answers.
            cmbModbusCom.SelectedIndex = 0

            For i As Integer = 0 To coms.Length - 1
                'test connessione
                If checkConnected(coms(i), 2400, 0, 1) = True Then
                    txtStato.Text = My.Resources.StConnesso
                    Return True
                End If
            Next
        End If

        ' Reached both when no port exists, leaving the combo untouched, and when every port
        ' failed.
        txtStato.Text = My.Resources.StNonConnesso
        Return False
    End Function

#End Region

#Region "ricerca automatica strumento"
    ''' <summary>
    ''' Starts the automatic search: it shows page 2, switches to online mode, locks both navigation
    ''' buttons and precomputes the total number of probes so Timer3_Tick can drive the progress bar
    ''' one probe per tick.
    ''' </summary>
    Private Sub btnRicercaAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaAut.Click
        stato = 2
        nuovaTab()
        setOffline(False)

        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
        pBarRicercaAut.Value = 0

        ricautAddr = 1
        ricautBaud = 0
        ricautParity = 0
        ' Kept in a field because Timer3_Tick indexes it with ricautIndCom across ticks.
        ricautComs = mCom.Get_Serial()

        'ordinamento della porta con numeri piu'alti (in genere piu'recenti)
        Array.Sort(ricautComs)
        Array.Reverse(ricautComs)

        If ricautComs.Length > 0 Then 'se è presente almeno 1 porta COM
            ricautIndCom = 0
            Dim val As String
            ' ra_index selects the ra_values entry, and ra_newAddr False tells the first tick to
            ' load that entry's address range.
            ra_index = 0
            ra_newAddr = False

            'determino il numero di indirizzi totale possibili
            Dim ntentativi As Integer = 0
            For iter As Integer = 0 To ra_values.Length - 1
                val = ra_values(iter)
                ' Each ra_values entry has the form baud index, parity code, start-stop; the two
                ' Substring calls drop the first two comma fields, leaving the start-stop range.
                val = val.Substring(val.IndexOf(",") + 1)   'saltato 1° ind
                val = val.Substring(val.IndexOf(",") + 1)   'saltato 2° ind
                Dim s1, s2 As String
                s1 = val.Substring(0, val.IndexOf("-"))
                s2 = val.Substring(val.IndexOf("-") + 1)
                ' Each entry contributes stop minus start plus one addresses, e.g. entries 0,0,1-3
                ' and 1,2,1-2 give 3 + 2 = 5 probes.
                ntentativi = ntentativi + CInt(s2) - CInt(s1) + 1
            Next

            'moltiplico per il numero di Com seriali presenti
            ra_total = ricautComs.Length * ntentativi
            ra_tent = 1

            ' Probing happens in Timer3_Tick instead of a loop here, so the form keeps processing
            ' messages between probes.
            Timer3.Start()
        Else
            ' With no serial port at all the search ends at once on page 1 with only Back enabled.
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If

    End Sub

#Region "check Connected con modbus"

    ''' <summary>
    ''' test di connessione con indirizzo predefinito (indir 01 fisso) e apertura porta seriale
    ''' </summary>
    ''' <param name="com"></param>
    ''' <param name="baud"></param>
    ''' <param name="p"></param>
    ''' <returns>true se lo strumento è connesso in quella com</returns>
    ''' <remarks></remarks>
    Private Function checkConnected(ByVal com As String, ByVal baud As Integer, ByVal p As Integer, ByVal addr As Integer) As Boolean

        ' Probes one port, baud rate, parity code and Modbus address. Any open port is closed
        ' first so mCom can be reopened with the new settings, and a single retry with a 300
        ' timeout keeps each of the many automatic-search probes short.
        Try
            If mCom.Serial_isOpen = True Then
                mCom.Serial_Close()

            End If
            Dim par As IO.Ports.Parity
            ' Parity codes: 0 is None, 2 is Even and every other value, including 1, is Odd;
            ' Timer3_Tick also uses the same code as the parity combo index, so the combo's item
            ' order must follow this mapping.
            If p = 0 Then
                par = IO.Ports.Parity.None
            ElseIf p = 2 Then
                par = IO.Ports.Parity.Even
            Else
                par = IO.Ports.Parity.Odd
            End If

            ' Opened with 8 data bits, one stop bit and no handshake; mRtu is bound to mCom again
            ' after every open.
            mCom.Serial_Open(com, baud, par, 8, IO.Ports.StopBits.One, 100, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 1
            mRtu.Timeout = 300
            mRtu.Address = addr

            ' Integer division by 256 keeps the high byte of the reply: 3600 \ 256 = 14 and 3839 \
            ' 256 = 14 both pass, while 3840 \ 256 = 15 fails.
            Dim inval() As Integer = mRtu.Read_Holding_Registers(0, 1)

            If inval.Length = 1 AndAlso inval(0) \ 256 = 14 Then 'se il modello è 14
                'lascio la seriale aperta
                Return True
            Else
                ' On a wrong or missing reply the port is closed, so the next probe starts with no
                ' port open.
                mCom.Serial_Close()
                Return False
            End If

        Catch ex As Exception
            ' Any failure, from opening the port to a Modbus timeout, becomes False with the port
            ' closed, so the search simply moves on.
            If mCom.Serial_isOpen = True Then
                mCom.Serial_Close()
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Viene eseguito dopo aver trovato la connessione
    ''' </summary>
    ''' <param name="com"></param>
    ''' <param name="baud"></param>
    ''' <param name="p"></param>
    ''' <returns>test di connessione con il baud rate e apertura porta seriale</returns>
    ''' <remarks></remarks>
    Private Function check_fw_rel(ByVal com As String, ByVal baud As Integer, ByVal p As Integer, ByVal addr As Integer) As Boolean

        ' Reopens the port with three retries and an 800 timeout, giving the firmware read more
        ' chances than the quick probe in checkConnected.
        Try
            If mCom.Serial_isOpen = True Then
                mCom.Serial_Close()

            End If
            Dim par As IO.Ports.Parity
            If p = 0 Then
                par = IO.Ports.Parity.None
            ElseIf p = 2 Then
                par = IO.Ports.Parity.Even
            Else
                par = IO.Ports.Parity.Odd
            End If


            mCom.Serial_Open(com, baud, par, 8, IO.Ports.StopBits.One, 100, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Timeout = 800
            mRtu.Address = addr

            'metto firmware release
            Dim inval() As Integer = mRtu.Read_Holding_Registers(61, 1)

            ' fw is written before the threshold test, so it changes even when the check fails;
            ' 752 or more returns True, 751 or less returns False, and the port is closed in both
            ' cases, so later communication must open it again. If the reply does not hold exactly
            ' one value, control reaches the end of the function and it returns the Boolean
            ' default False.
            If inval.Length = 1 Then
                fw = inval(0)
                If inval(0) <= 751 Then
                    mCom.Serial_Close()
                    Return False
                End If
                mCom.Serial_Close()
                Return True
            End If

        Catch ex As Exception
            ' An exception gives False with the port closed, as in checkConnected.
            If mCom.Serial_isOpen = True Then
                mCom.Serial_Close()
            End If

            Return False
        End Try
    End Function

#End Region
#End Region

#Region "gestione bottoni indietro e avanti"
    ''' <summary>
    ''' Maps each page to the page Back leads to, then redisplays with nuovaTab. The target is not
    ''' always one lower: 6 goes to 12, 12 to 18, 13 to 5 and 17 to 9. A state with no branch here,
    ''' such as 2 during the search, keeps its stato and redisplays the same page.
    ''' </summary>
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click

        ' On the first page Back keeps the page shown and only resets the buttons.
        If stato = 0 Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
        ElseIf stato = 1 Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 3 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 4 Then
            stato = 3
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 5 Then 'from connesso ed offline
            stato = 4
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 6 Then 'esporta config
            ' stato12 runs after stato is set to 12 and before nuovaTab shows that page.
            stato = 12
            stato12()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 7 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 8 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 9 Then
            stato = 8
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        ElseIf stato = 10 Then
            ' Leaving page 10 stops Timer2, Timer3 and Timer4, so none of their ticks fire after
            ' the page change.
            stato = 7
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            Timer2.Stop()
            Timer3.Stop()
            Timer4.Stop()
        ElseIf stato = 11 Then 'dev giu' impostato
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            ' Only Timer2 is stopped on this path.
            Timer2.Stop()
        ElseIf stato = 12 Then 'dev giu' impostato
            stato = 18
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 13 Then ' from modifica config
            ' AggiornamentoConf runs before nuovaTab shows page 5.
            stato = 5
            AggiornamentoConf()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 14 Then
            stato = 13
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 15 Then
            stato = 14
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 16 Then
            stato = 15
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 17 Then
            stato = 9
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf stato = 18 Then
            stato = 16
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        End If

        ' Reached by every branch, so tabs must hold a page for each target state.
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Enters offline mode on page 7 with only Back enabled; setOffline(True) then disables three
    ''' of the four action buttons.
    ''' </summary>
    Private Sub btnOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffline.Click
        stato = 7
        nuovaTab()

        btnIndietro.Enabled = True
        btnAvanti.Enabled = False

        setOffline(True)
    End Sub

#End Region

#Region "setOffline"
    ''' <summary>
    ''' setta online/ offline nella procedura guidata
    ''' </summary>
    ''' <param name="b"></param>
    ''' <remarks></remarks>
    Private Sub setOffline(ByVal b As Boolean)
        ' offline is a shared field; btnSendStrum stays enabled in both modes, while btnTestCfg,
        ' btnLoadStrum and Btn_InviaCfg are disabled offline and enabled online.
        offline = b
        If b = True Then
            btnTestCfg.Enabled = False
            btnLoadStrum.Enabled = False
            btnSendStrum.Enabled = True
            Btn_InviaCfg.Enabled = False
        Else
            Btn_InviaCfg.Enabled = True
            btnTestCfg.Enabled = True
            btnLoadStrum.Enabled = True
            btnSendStrum.Enabled = True
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Performs one probe per tick. The timer is stopped first and restarted only when another
    ''' combination remains, so it runs only while the search is active. Search order is every
    ''' address in the current entry, then the next ra_values entry, then the next port.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Timer3.Stop()

        'aggiornamento dati e barra stato
        pBarRicercaAut.Value = CInt(ra_tent * 100 / ra_total)

        ra_tent = ra_tent + 1

        Dim val As String
        Dim valD As String
        Dim valStart As String
        Dim valStop As String

        val = ra_values(ra_index)

        'parse delle info
        'struttura del dato value = baud rate,parity,startaddr-stopaddr
        valD = val.Substring(0, val.IndexOf(","))
        ' The first field is used both as the baud combo index, restored on success, and, through
        ' that combo's item text, as the baud rate.
        Dim baudIndex As Integer = Int32.Parse(valD)

        val = val.Substring(val.IndexOf(",") + 1)
        valD = cmbModbusBaud.Items.Item(Int32.Parse(valD))
        ' The baud rate is the item text up to its first space, so each baud combo item must start
        ' with the number followed by a space.
        valD = valD.Substring(0, valD.IndexOf(" "))

        Dim valDParity As String = val.Substring(0, val.IndexOf(","))
        val = val.Substring(val.IndexOf(",") + 1)

        ' Example: entry 1,2,1-3 yields baud index 1, parity code 2 (Even) and addresses 1 to 3.
        valStart = val.Substring(0, val.IndexOf("-"))
        valStop = val.Substring(val.IndexOf("-") + 1)

        'inizializzazione delle variabili per iniziare l'incremento dell'addr
        If ra_newAddr = False Then
            ra_addr = CInt(valStart)
            ra_addr_max = CInt(valStop)
            ra_newAddr = True
        End If

        'check se strumento connesso 
        If checkConnected(ricautComs(ricautIndCom), CInt(valD), CInt(valDParity), ra_addr) = True Then
            'se connessione ok vedo se leggo la release
            'se riesco allora trovata combinazione esatta e posso proseguire
            If check_fw_rel(ricautComs(ricautIndCom), CInt(valD), CInt(valDParity), ra_addr) = True Then

                'stacco il test della connessione
                Timer2.Stop()

                'aggiorno i valori a video
                cmbModbusCom.Items.Clear()
                ' Both probes passed with the same settings. The search ends here: Timer3 is not
                ' restarted and Timer2 has been stopped. The port list is rebuilt so ricautIndCom
                ' is a valid index into the combo.
                cmbModbusCom.Items.AddRange(ricautComs)
                cmbModbusCom.SelectedIndex = ricautIndCom
                cmbModbusBaud.SelectedIndex = baudIndex
                ' The parity code doubles as the parity combo index.
                cmbModbusParity.SelectedIndex = CInt(valDParity)

                numModbusAddr.Value = ra_addr

                'aggiorno stato
                stato = 7
                ' Page 7 is the same page the offline button uses, but here online mode is still
                ' set by the search and both buttons are enabled.
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True

                nuovaTab()

                ' The message reads the combos' selected items, so it must come after they are set
                ' above.
                visualizzaMsg(My.Resources.ConnessoaZ + " : " +
                                  cmbModbusCom.SelectedItem +
                                   " Addr : " + String.Format("{0}", numModbusAddr.Value) +
                                   " Baud : " + valD +
                                   " Parity : " + cmbModbusParity.SelectedItem)
                ' fw now holds the release just read by check_fw_rel, so the status shows it.
                showStatoConnesso()

            Else
                ' A device that answers the model probe but fails the firmware check ends the
                ' whole search; the remaining ports and addresses are not tried.
                visualizzaMsg(My.Resources.FwError)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        Else
            'prova con addr successivo
            ra_addr = ra_addr + 1
            ' When the address range is used up, move to the next entry; after the last entry,
            ' wrap to entry 0 on the next port. With entries 0,0,1-3 and 1,2,1-2 this tries
            ' addresses 1, 2, 3 at entry 0, then 1, 2 at entry 1, then moves to the next port.
            If ra_addr > ra_addr_max Then
                ra_index = ra_index + 1
                If ra_index = ra_values.Length Then
                    ricautIndCom = ricautIndCom + 1
                    ' All ports have been tried: the search ends on page 1 and returns without
                    ' restarting Timer3.
                    If ricautIndCom = ricautComs.Length Then
                        visualizzaMsg(My.Resources.NonTrovatoZ)
                        txtStato.Text = My.Resources.StNonConnesso
                        stato = 1 'utente scelga autrilevazione o offline
                        nuovaTab()
                        btnIndietro.Enabled = True
                        btnAvanti.Enabled = False
                        Return
                    End If
                    ra_index = 0
                End If
                ' Clearing ra_newAddr makes the next tick load the new entry's range.
                ra_newAddr = False
            End If
            Timer3.Start()
        End If


    End Sub

    ''' <summary>
    ''' Starts a new configuration on page 3 with both buttons enabled; the defaults are read from
    ''' file before AggiornamentoConf runs and before the page is shown.
    ''' </summary>
    Private Sub btnNuovaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovaCfg.Click
        stato = 3
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True


        loadCfgDefFromFile()
        AggiornamentoConf()

        nuovaTab()
    End Sub

End Class
