' Reads an instrument's configuration and live measurements over Modbus RTU on a serial port and
' copies them into the wizard form's controls. receiveModbus opens the port using the COM, baud
' and parity combos. It then reads the address/baud/parity/delay pair, eight six-register input
' blocks and one more register. Any failed read goes through rcvModbusError, which closes the port
' and reports the error. Timer4_Tick runs a lighter poll of scaled measurements, input config
' words and overflow flags on each tick. Both share mCom and mRtu, and both close the port at the
' end of a full pass and in their Catch blocks; the button handlers move the wizard between pages
' through stato and nuovaTab.
Imports System.Threading
Imports System.IO.Ports
Imports System.Math

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the configuration controls from the instrument and returns True only when every read
    ''' succeeded. On the first failed read it stops, so controls filled by earlier reads keep their
    ''' new values and later ones keep their old values.
    ''' </summary>
    Private Function receiveModbus() As Boolean
        Try
            ' The port is reopened with whatever the combos hold now, so any earlier open session
            ' is closed first.
            If (mCom.Serial_isOpen()) Then mCom.Serial_Close()

            ' The baud rate is the item text before its first space, e.g. an item "19200 x" gives
            ' "19200". An item with no space makes IndexOf return -1, Substring throws, and the
            ' Catch reports the error.
            Dim baudRate As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            baudRate = baudRate.Substring(0, baudRate.IndexOf(" "))
            Dim p As Parity
            ' Parity index 0 maps to None and 2 to Even; any other index, 1 included, maps to Odd.
            If cmbModbusParity.SelectedIndex = 0 Then
                p = Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 2 Then
                p = Parity.Even
            Else
                p = Parity.Odd
            End If
            ' Opens the port with 8 data bits, one stop bit and no handshaking.
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), baudRate, p, 8, StopBits.One, 300, Handshake.None)
            
            mRtu.Modbus_setSerial(mCom)
            ' Each request is tried three times and goes to the slave address set in
            ' numModbusAddr.
            mRtu.nRetry = 3
            mRtu.Address = numModbusAddr.Value
            mRtu.Timeout = 300

            Dim reg As Int32()

            'indirizzo+baud
            pBar2.Value = 10
            ' Raised to 600 before the first request, so every read in this function uses 600
            ' rather than the 300 set just above.
            mRtu.Timeout = 600
            ' Registers 11 and 12 carry address, parity, baud index and delay packed into bytes.
            reg = mRtu.Read_Holding_Registers(11, 2)
            ' An empty array marks a failed read; the error is shown with no exception object.
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If

            ' The high byte of register 11 is the address: integer division by &H100 drops the low
            ' byte, e.g. &H0503 gives 5.
            NumericUpDownModbusNewAddr2.Value = reg(0) \ &H100
            ' The high byte of register 12 is used directly as the baud combo index, so it must be
            ' within the combo's item count or the setter throws into the Catch.
            ComboBoxNewBaud.SelectedIndex = reg(1) \ &H100

            'parita
            If reg(0) And &H3 Then
                ' Bit 1 takes priority over bit 0. Low bits 2 or 3 select index 2 (Even), 1
                ' selects index 1 (Odd) and 0 selects index 0 (None); e.g. &H0503 gives parity
                ' index 2. These indices match the cmbModbusParity mapping above.
                If reg(0) And &H2 Then
                    ComboBoxNewParity.SelectedIndex = 2
                Else
                    ComboBoxNewParity.SelectedIndex = 1
                End If
            Else
                ComboBoxNewParity.SelectedIndex = 0
            End If

            'delay
            NumericUpDownDelay.Value = reg(1) And &HFF

            'leggo ingrsso 1
            pBar2.Value = 30
            ' Input 1 occupies registers 13 to 18. reg(0) to reg(3) hold the four scale values and
            ' reg(5) is the config word. Each following input starts 6 registers later, so input n
            ' starts at 13 + 6·(n−1), up to 55 for input 8.
            reg = mRtu.Read_Holding_Registers(13, 6)
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If
            ' With bit 7 of the config word set, bit 0 chooses type index 1 or 0; with bit 7 clear
            ' the type is index 2.
            If reg(5) And &H80 Then
                If reg(5) And 1 Then
                    ComboBoxIN1Type.SelectedIndex = 1
                Else
                    ComboBoxIN1Type.SelectedIndex = 0
                End If
            Else
                ComboBoxIN1Type.SelectedIndex = 2
            End If
            ' Bits 2 and 3 of the config word pick the speed index 0 to 3, e.g. config &H84 masks
            ' to &H4 and selects index 1, and &H8C masks to &HC and selects index 3.
            If (reg(5) And &HC) = &H0 Then
                ComboBox_Speed1.SelectedIndex = 0
            ElseIf (reg(5) And &HC) = &H4 Then
                ComboBox_Speed1.SelectedIndex = 1
            ElseIf (reg(5) And &HC) = &H8 Then
                ComboBox_Speed1.SelectedIndex = 2
            Else
                ComboBox_Speed1.SelectedIndex = 3
            End If
            ' Each scale register passes through getint before it is assigned to its numeric
            ' control; a value outside that control's range throws into the Catch.
            nudFineScala1.Value = getint(reg(1))
            nudInizioScala1.Value = getint(reg(0))
            nudInizioScalaIngresso1.Value = getint(reg(2))
            nudFineScalaIngresso1.Value = getint(reg(3))

            'leggo ingresso 2
            pBar2.Value = 30
            ' Input 2 uses the same layout as input 1, in registers 19 to 24.
            reg = mRtu.Read_Holding_Registers(19, 6)
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If
            If reg(5) And &H80 Then
                If reg(5) And 1 Then
                    ComboBoxIN2Type.SelectedIndex = 1
                Else
                    ComboBoxIN2Type.SelectedIndex = 0
                End If
            Else
                ComboBoxIN2Type.SelectedIndex = 2
            End If
            If (reg(5) And &HC) = &H0 Then
                ComboBox_Speed2.SelectedIndex = 0
            ElseIf (reg(5) And &HC) = &H4 Then
                ComboBox_Speed2.SelectedIndex = 1
            ElseIf (reg(5) And &HC) = &H8 Then
                ComboBox_Speed2.SelectedIndex = 2
            Else
                ComboBox_Speed2.SelectedIndex = 3
            End If

            nudInizioScala2.Value = getint(reg(0))
            nudFineScala2.Value = getint(reg(1))
            nudInizioScalaIngresso2.Value = getint(reg(2))
            nudFineScalaIngresso2.Value = getint(reg(3))

            'leggo ingresso 3
            pBar2.Value = 40
            ' Input 3, registers 25 to 30, same layout.
            reg = mRtu.Read_Holding_Registers(25, 6)
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If
            If reg(5) And &H80 Then
                If reg(5) And 1 Then
                    ComboBoxIN3Type.SelectedIndex = 1
                Else
                    ComboBoxIN3Type.SelectedIndex = 0
                End If
            Else
                ComboBoxIN3Type.SelectedIndex = 2
            End If
            If (reg(5) And &HC) = &H0 Then
                ComboBox_Speed3.SelectedIndex = 0
            ElseIf (reg(5) And &HC) = &H4 Then
                ComboBox_Speed3.SelectedIndex = 1
            ElseIf (reg(5) And &HC) = &H8 Then
                ComboBox_Speed3.SelectedIndex = 2
            Else
                ComboBox_Speed3.SelectedIndex = 3
            End If
            nudInizioScala3.Value = getint(reg(0))
            nudFineScala3.Value = getint(reg(1))
            nudInizioScalaIngresso3.Value = getint(reg(2))
            nudFineScalaIngresso3.Value = getint(reg(3))

            'leggo ingresso 4
            pBar2.Value = 50
            ' Input 4, registers 31 to 36, same layout.
            reg = mRtu.Read_Holding_Registers(31, 6)
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If
            If reg(5) And &H80 Then
                If reg(5) And 1 Then
                    ComboBoxIN4Type.SelectedIndex = 1
                Else
                    ComboBoxIN4Type.SelectedIndex = 0
                End If
            Else
                ComboBoxIN4Type.SelectedIndex = 2
            End If
            If (reg(5) And &HC) = &H0 Then
                ComboBox_Speed4.SelectedIndex = 0
            ElseIf (reg(5) And &HC) = &H4 Then
                ComboBox_Speed4.SelectedIndex = 1
            ElseIf (reg(5) And &HC) = &H8 Then
                ComboBox_Speed4.SelectedIndex = 2
            Else
                ComboBox_Speed4.SelectedIndex = 3
            End If
            nudInizioScala4.Value = getint(reg(0))
            nudFineScala4.Value = getint(reg(1))
            nudInizioScalaIngresso4.Value = getint(reg(2))
            nudFineScalaIngresso4.Value = getint(reg(3))

            'leggo ingresso 5
            pBar2.Value = 60
            ' Input 5, registers 37 to 42, same layout.
            reg = mRtu.Read_Holding_Registers(37, 6)
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If
            If reg(5) And &H80 Then
                If reg(5) And 1 Then
                    ComboBoxIN5Type.SelectedIndex = 1
                Else
                    ComboBoxIN5Type.SelectedIndex = 0
                End If
            Else
                ComboBoxIN5Type.SelectedIndex = 2
            End If
            If (reg(5) And &HC) = &H0 Then
                ComboBox_Speed5.SelectedIndex = 0
            ElseIf (reg(5) And &HC) = &H4 Then
                ComboBox_Speed5.SelectedIndex = 1
            ElseIf (reg(5) And &HC) = &H8 Then
                ComboBox_Speed5.SelectedIndex = 2
            Else
                ComboBox_Speed5.SelectedIndex = 3
            End If
            nudInizioScala5.Value = getint(reg(0))
            nudFineScala5.Value = getint(reg(1))
            nudInizioScalaIngresso5.Value = getint(reg(2))
            nudFineScalaIngresso5.Value = getint(reg(3))

            'leggo ingresso 6
            pBar2.Value = 70
            ' Input 6, registers 43 to 48, same layout.
            reg = mRtu.Read_Holding_Registers(43, 6)
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If
            If reg(5) And &H80 Then
                If reg(5) And 1 Then
                    ComboBoxIN6Type.SelectedIndex = 1
                Else
                    ComboBoxIN6Type.SelectedIndex = 0
                End If
            Else
                ComboBoxIN6Type.SelectedIndex = 2
            End If
            If (reg(5) And &HC) = &H0 Then
                ComboBox_Speed6.SelectedIndex = 0
            ElseIf (reg(5) And &HC) = &H4 Then
                ComboBox_Speed6.SelectedIndex = 1
            ElseIf (reg(5) And &HC) = &H8 Then
                ComboBox_Speed6.SelectedIndex = 2
            Else
                ComboBox_Speed6.SelectedIndex = 3
            End If
            nudInizioScala6.Value = getint(reg(0))
            nudFineScala6.Value = getint(reg(1))
            nudInizioScalaIngresso6.Value = getint(reg(2))
            nudFineScalaIngresso6.Value = getint(reg(3))

            'leggo ingrsso 7
            pBar2.Value = 80
            ' Input 7, registers 49 to 54, same layout.
            reg = mRtu.Read_Holding_Registers(49, 6)
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If
            If reg(5) And &H80 Then
                If reg(5) And 1 Then
                    ComboBoxIN7Type.SelectedIndex = 1
                Else
                    ComboBoxIN7Type.SelectedIndex = 0
                End If
            Else
                ComboBoxIN7Type.SelectedIndex = 2
            End If
            If (reg(5) And &HC) = &H0 Then
                ComboBox_Speed7.SelectedIndex = 0
            ElseIf (reg(5) And &HC) = &H4 Then
                ComboBox_Speed7.SelectedIndex = 1
            ElseIf (reg(5) And &HC) = &H8 Then
                ComboBox_Speed7.SelectedIndex = 2
            Else
                ComboBox_Speed7.SelectedIndex = 3
            End If
            nudInizioScala7.Value = getint(reg(0))
            nudFineScala7.Value = getint(reg(1))
            nudInizioScalaIngresso7.Value = getint(reg(2))
            nudFineScalaIngresso7.Value = getint(reg(3))

            'leggo ingresso 8
            pBar2.Value = 90
            ' Input 8, registers 55 to 60; it is the last of the eight blocks.
            reg = mRtu.Read_Holding_Registers(55, 6)
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If
            If reg(5) And &H80 Then
                If reg(5) And 1 Then
                    ComboBoxIN8Type.SelectedIndex = 1
                Else
                    ComboBoxIN8Type.SelectedIndex = 0
                End If
            Else
                ComboBoxIN8Type.SelectedIndex = 2
            End If
            If (reg(5) And &HC) = &H0 Then
                ComboBox_Speed8.SelectedIndex = 0
            ElseIf (reg(5) And &HC) = &H4 Then
                ComboBox_Speed8.SelectedIndex = 1
            ElseIf (reg(5) And &HC) = &H8 Then
                ComboBox_Speed8.SelectedIndex = 2
            Else
                ComboBox_Speed8.SelectedIndex = 3
            End If
            nudInizioScala8.Value = getint(reg(0))
            nudFineScala8.Value = getint(reg(1))
            nudInizioScalaIngresso8.Value = getint(reg(2))
            nudFineScalaIngresso8.Value = getint(reg(3))

            ' Register 63 is read alone after the input blocks.
            reg = mRtu.Read_Holding_Registers(&H3F, 1)
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If
            ' The mapping is inverted: zero selects index 1 and any nonzero value selects index 0.
            If reg(0) = &H0 Then
                cmbMBon.SelectedIndex = 1
            Else
                cmbMBon.SelectedIndex = 0
            End If
            pBar2.Value = 100
            ' The port is closed before the success message, so the modal message does not hold
            ' the port open.
            mCom.Serial_Close()

            visualizzaMsg(My.Resources.ReadOk)

            Return (True)
        Catch ex As Exception
            ' Any exception ends up here, for example a bad combo text, a short register array or
            ' an out-of-range control value, and is passed on so its details can be shown.
            rcvModbusError(ex)
            Return (False)
        End Try
    End Function

    ''' <summary>
    ''' Shared failure path for receiveModbus. It closes the port only if it is still open and shows
    ''' ReadErr with ex, which is Nothing when a read returned an empty array.
    ''' </summary>
    Private Sub rcvModbusError(ByVal ex As Exception)
        If mCom.Serial_isOpen() Then mCom.Serial_Close()
        visualizzaMsgErrore(My.Resources.ReadErr, ex)
    End Sub

    Private Sub btnSendStrum_Click(sender As System.Object, e As System.EventArgs) Handles btnSendStrum.Click
        ' AndAlso calls ricercaOffline only in offline mode. If that search fails, the wizard goes
        ' back to state 1 as not connected, parity and baud are reset to their defaults, and
        ' Timer2 runs one action at once before it restarts.
        If offline AndAlso Not ricercaOffline() Then
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
            cmbModbusParity.SelectedIndex = 0
            cmbModbusBaud.SelectedIndex = defaultBaudRateIndex
            Timer2_action()
            Timer2.Start()
            Return
        End If

        ' Both buttons stay disabled and pBar3 stays visible while sendModbus runs. Afterwards
        ' they are restored whatever sendModbus achieved, because its result is not checked here.
        btnChangeCfg.Enabled = False
        btnSendStrum.Enabled = False
        pBar3.Value = 0
        pBar3.Visible = True

        sendModbus(pBar3, True)
        btnChangeCfg.Enabled = True
        btnSendStrum.Enabled = True
        pBar3.Value = 0
        pBar3.Visible = False
        ' Rebuilds the current page for the unchanged stato once the send is done.
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Moves the wizard to state 3 and enables both navigation buttons on the page nuovaTab builds.
    ''' </summary>
    Private Sub btnChangeCfg_Click(sender As System.Object, e As System.EventArgs) Handles btnChangeCfg.Click
        stato = 3
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on each Timer4 tick and polls the live readings. It opens the port with the same
    ''' settings as receiveModbus, but with a 1000 timeout and without first closing a port that is
    ''' already open.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Try
            Dim baudRate As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            baudRate = baudRate.Substring(0, baudRate.IndexOf(" "))
            Dim p As Parity
            If cmbModbusParity.SelectedIndex = 0 Then
                p = Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 2 Then
                p = Parity.Even
            Else
                p = Parity.Odd
            End If
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), baudRate, p, 8, StopBits.One, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = numModbusAddr.Value
            mRtu.Timeout = 1000
            ' If the connection check fails, Timer4 is stopped so no further ticks poll. The
            ' wizard falls back to state 1 as not connected, with both navigation buttons
            ' disabled.
            If Not checkConnected(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), baudRate, p, numModbusAddr.Value) Then
                Timer4.Stop()
                visualizzaMsg(My.Resources.CambioParModbus)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                btnAvanti.Enabled = False
                btnIndietro.Enabled = False
                nuovaTab()
                Return
            End If

            Dim reg As Int32()

            'stato comando
            pBarReading.Value = 0
            Dim s As String

            'assorbimento scalato
            ' The eight scaled readings come from registers 2 to 9, one per input. There is no
            ' length check: a failed read throws at the first index, and the Catch ends the tick
            ' with the port closed.
            Dim regMisura As Int32() = mRtu.Read_Holding_Registers(2, 8)
            ' All eight measurements are converted through getint in place before any of them is
            ' displayed.
            regMisura(0) = getint(regMisura(0))
            regMisura(1) = getint(regMisura(1))
            regMisura(2) = getint(regMisura(2))
            regMisura(3) = getint(regMisura(3))
            regMisura(4) = getint(regMisura(4))
            regMisura(5) = getint(regMisura(5))
            regMisura(6) = getint(regMisura(6))
            regMisura(7) = getint(regMisura(7))

            'leggo ingrsso 1
            ' Register 18 is input 1's config word, the same word receiveModbus reads as reg(5) of
            ' the block at 13.
            reg = mRtu.Read_Holding_Registers(18, 1)
            ' The Integer is turned into text by implicit conversion when assigned to the String.
            s = regMisura(0)
            ' Unlike receiveModbus, an inactive input (bit 7 clear) never sets type index 2. It
            ' disables its group box and blanks both texts, and the type combo keeps its previous
            ' selection.
            If reg(0) And &H80 Then
                gbTestConf1.Enabled = True
                If reg(0) And 1 Then
                    ComboBoxIN1Type.SelectedIndex = 1
                    tbTipoIng1.Text = My.Resources.Corrente
                    tbMisuraScalata1.Text = s
                Else
                    ComboBoxIN1Type.SelectedIndex = 0
                    tbTipoIng1.Text = My.Resources.Tensione
                    tbMisuraScalata1.Text = s
                End If
            Else
                gbTestConf1.Enabled = False
                tbTipoIng1.Text = ""
                tbMisuraScalata1.Text = ""
            End If

            'leggo ingrsso 2
            pBarReading.Value = 10
            ' Config words are 6 registers apart (18, 24 … 60), each being the sixth register of
            ' its input's block.
            reg = mRtu.Read_Holding_Registers(24, 1)
            s = regMisura(1)
            If reg(0) And &H80 Then
                gbTestConf2.Enabled = True
                If reg(0) And 1 Then
                    ComboBoxIN2Type.SelectedIndex = 1
                    tbTipoIng2.Text = My.Resources.Corrente
                    tbMisuraScalata2.Text = s
                Else
                    ComboBoxIN2Type.SelectedIndex = 0
                    tbTipoIng2.Text = My.Resources.Tensione
                    tbMisuraScalata2.Text = s
                End If
            Else
                gbTestConf2.Enabled = False
                tbTipoIng2.Text = ""
                tbMisuraScalata2.Text = ""
            End If

            'leggo ingrsso 3
            pBarReading.Value = 20
            reg = mRtu.Read_Holding_Registers(30, 1)
            s = regMisura(2)
            If reg(0) And &H80 Then
                gbTestConf3.Enabled = True
                If reg(0) And 1 Then
                    ComboBoxIN3Type.SelectedIndex = 1
                    tbTipoIng3.Text = My.Resources.Corrente
                    tbMisuraScalata3.Text = s
                Else
                    ComboBoxIN3Type.SelectedIndex = 0
                    tbTipoIng3.Text = My.Resources.Tensione
                    tbMisuraScalata3.Text = s
                End If
            Else
                gbTestConf3.Enabled = False
                tbTipoIng3.Text = ""
                tbMisuraScalata3.Text = ""
            End If

            'leggo ingrsso 4
            pBarReading.Value = 30
            reg = mRtu.Read_Holding_Registers(36, 1)
            s = regMisura(3)
            If reg(0) And &H80 Then
                gbTestConf4.Enabled = True
                If reg(0) And 1 Then
                    ComboBoxIN4Type.SelectedIndex = 1
                    tbTipoIng4.Text = My.Resources.Corrente
                    tbMisuraScalata4.Text = s
                Else
                    ComboBoxIN4Type.SelectedIndex = 0
                    tbTipoIng4.Text = My.Resources.Tensione
                    tbMisuraScalata4.Text = s
                End If
            Else
                gbTestConf4.Enabled = False
                tbTipoIng4.Text = ""
                tbMisuraScalata4.Text = ""
            End If

            'leggo ingrsso 5
            pBarReading.Value = 40
            reg = mRtu.Read_Holding_Registers(42, 1)
            s = regMisura(4)
            If reg(0) And &H80 Then
                gbTestConf5.Enabled = True
                If reg(0) And 1 Then
                    ComboBoxIN5Type.SelectedIndex = 1
                    tbTipoIng5.Text = My.Resources.Corrente
                    tbMisuraScalata5.Text = s
                Else
                    ComboBoxIN5Type.SelectedIndex = 0
                    tbTipoIng5.Text = My.Resources.Tensione
                    tbMisuraScalata5.Text = s
                End If
            Else
                gbTestConf5.Enabled = False
                tbTipoIng5.Text = ""
                tbMisuraScalata5.Text = ""
            End If

            'leggo ingrsso 6
            pBarReading.Value = 50
            reg = mRtu.Read_Holding_Registers(48, 1)
            s = regMisura(5)
            If reg(0) And &H80 Then
                gbTestConf6.Enabled = True
                If reg(0) And 1 Then
                    ComboBoxIN6Type.SelectedIndex = 1
                    tbTipoIng6.Text = My.Resources.Corrente
                    tbMisuraScalata6.Text = s
                Else
                    ComboBoxIN6Type.SelectedIndex = 0
                    tbTipoIng6.Text = My.Resources.Tensione
                    tbMisuraScalata6.Text = s
                End If
            Else
                gbTestConf6.Enabled = False
                tbTipoIng6.Text = ""
                tbMisuraScalata6.Text = ""
            End If

            'leggo ingrsso 7
            pBarReading.Value = 60
            reg = mRtu.Read_Holding_Registers(54, 1)
            s = regMisura(6)
            If reg(0) And &H80 Then
                gbTestConf7.Enabled = True
                If reg(0) And 1 Then
                    ComboBoxIN7Type.SelectedIndex = 1
                    tbTipoIng7.Text = My.Resources.Corrente
                    tbMisuraScalata7.Text = s
                Else
                    ComboBoxIN7Type.SelectedIndex = 0
                    tbTipoIng7.Text = My.Resources.Tensione
                    tbMisuraScalata7.Text = s
                End If
            Else
                gbTestConf7.Enabled = False
                tbTipoIng7.Text = ""
                tbMisuraScalata7.Text = ""
            End If

            'leggo ingrsso 8
            pBarReading.Value = 70
            reg = mRtu.Read_Holding_Registers(60, 1)
            s = regMisura(7)
            If reg(0) And &H80 Then
                gbTestConf8.Enabled = True
                If reg(0) And 1 Then
                    ComboBoxIN8Type.SelectedIndex = 1
                    tbTipoIng8.Text = My.Resources.Corrente
                    tbMisuraScalata8.Text = s
                Else
                    ComboBoxIN8Type.SelectedIndex = 0
                    tbTipoIng8.Text = My.Resources.Tensione
                    tbMisuraScalata8.Text = s
                End If
            Else
                gbTestConf8.Enabled = False
                tbTipoIng8.Text = ""
                tbMisuraScalata8.Text = ""
            End If

            'stato errore overflow ingresso
            pBarReading.Value = 80
            ' Register 1 is a bitmask where bit n−1 flags an overflow on input n, e.g. value 5
            ' lights LEDs 1 and 3 and turns the others off.
            reg = mRtu.Read_Holding_Registers(1, 1)
            If reg(0) And 1 Then
                picLedErroreOverflow1.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOverflow1.BackgroundImage = My.Resources.led_spento
            End If
            If reg(0) And 2 Then
                picLedErroreOverflow2.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOverflow2.BackgroundImage = My.Resources.led_spento
            End If
            If reg(0) And 4 Then
                picLedErroreOverflow3.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOverflow3.BackgroundImage = My.Resources.led_spento
            End If
            If reg(0) And 8 Then
                picLedErroreOverflow4.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOverflow4.BackgroundImage = My.Resources.led_spento
            End If
            If reg(0) And 16 Then
                picLedErroreOverflow5.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOverflow5.BackgroundImage = My.Resources.led_spento
            End If
            If reg(0) And 32 Then
                picLedErroreOverflow6.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOverflow6.BackgroundImage = My.Resources.led_spento
            End If
            If reg(0) And 64 Then
                picLedErroreOverflow7.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOverflow7.BackgroundImage = My.Resources.led_spento
            End If
            If reg(0) And 128 Then
                picLedErroreOverflow8.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOverflow8.BackgroundImage = My.Resources.led_spento
            End If

            pBarReading.Value = 100
            ' Closing at the end of each tick lets the next tick open the port again.
            mCom.Serial_Close()
        Catch ex As Exception
            ' A failed tick only closes the port and shows no message. Timer4 is not stopped, so
            ' the next tick tries again.
            If mCom.Serial_isOpen() Then mCom.Serial_Close()
        End Try
    End Sub

    ''' <summary>
    ''' Closing is cancelled unless the user confirms the FinePrg prompt.
    ''' </summary>
    Private Sub Procedura_guidata_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If Not visualizzaConfermaMsg(My.Resources.FinePrg) Then e.Cancel = True
    End Sub
 
End Class
