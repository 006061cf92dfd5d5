' Moves the wizard's device configuration between an INI defaults file, the form controls and a
' Modbus RTU device on a serial port. loadCfgDefFromFile fills the controls from the INI file.
' sendModbus reads those same controls, opens the selected port and writes one communication
' register pair, then eight six-register zone blocks, then one final register, advancing a
' progress bar after each write. Any failed write or exception goes through sendModbusError, which
' closes the port and optionally shows a message. The button handlers set stato and call nuovaTab
' to move between wizard pages, and the helpers split 32-bit floats and 64-bit integers across two
' 16-bit register words, high word first.
Imports System.Runtime.InteropServices
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'variabili di utilita'

    Private Sub loadCfgDefFromFile()
        Try
            ' Every key is read with an empty default, and CDec of an empty string raises
            ' InvalidCastException, so a missing numeric key jumps to the Catch and leaves every
            ' control after it unchanged. A NumericUpDown also raises ArgumentOutOfRangeException
            ' when given a value outside its Minimum..Maximum.
            Dim ini As String = default_ini
            decodeCmb(cmbMBon, clsINI.INI_LEGGI(ini, sezMain, keyModConfiguration, ""))
            NumericUpDownModbusNewAddr2.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, keyModAddr, ""))
            decodeCmb(ComboBoxNewBaud, clsINI.INI_LEGGI(ini, sezMain, keyModBaud, ""))
            decodeCmb(ComboBoxNewParity, clsINI.INI_LEGGI(ini, sezMain, keyModParity, ""))
            NumericUpDownDelay.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, keyModResponse, ""))
            decodeCmb(ComboBoxIN1Type, clsINI.INI_LEGGI(ini, sezMain, KeyInputType1, ""))
            decodeCmb(ComboBoxIN2Type, clsINI.INI_LEGGI(ini, sezMain, KeyInputType2, ""))
            decodeCmb(ComboBoxIN3Type, clsINI.INI_LEGGI(ini, sezMain, KeyInputType3, ""))
            decodeCmb(ComboBoxIN4Type, clsINI.INI_LEGGI(ini, sezMain, KeyInputType4, ""))
            decodeCmb(ComboBoxIN5Type, clsINI.INI_LEGGI(ini, sezMain, KeyInputType5, ""))
            decodeCmb(ComboBoxIN6Type, clsINI.INI_LEGGI(ini, sezMain, KeyInputType6, ""))
            decodeCmb(ComboBoxIN7Type, clsINI.INI_LEGGI(ini, sezMain, KeyInputType7, ""))
            decodeCmb(ComboBoxIN8Type, clsINI.INI_LEGGI(ini, sezMain, KeyInputType8, ""))

            decodeCmb(ComboBox_Speed1, clsINI.INI_LEGGI(ini, sezMain, KeySpeed1, ""))
            decodeCmb(ComboBox_Speed2, clsINI.INI_LEGGI(ini, sezMain, KeySpeed2, ""))
            decodeCmb(ComboBox_Speed3, clsINI.INI_LEGGI(ini, sezMain, KeySpeed3, ""))
            decodeCmb(ComboBox_Speed4, clsINI.INI_LEGGI(ini, sezMain, KeySpeed4, ""))
            decodeCmb(ComboBox_Speed5, clsINI.INI_LEGGI(ini, sezMain, KeySpeed5, ""))
            decodeCmb(ComboBox_Speed6, clsINI.INI_LEGGI(ini, sezMain, KeySpeed6, ""))
            decodeCmb(ComboBox_Speed7, clsINI.INI_LEGGI(ini, sezMain, KeySpeed7, ""))
            decodeCmb(ComboBox_Speed8, clsINI.INI_LEGGI(ini, sezMain, KeySpeed8, ""))
            ' Runs after all the combo boxes are decoded and before any scale or input-range value
            ' is assigned, so those assignments see the controls as it leaves them.
            ImpostaLimitiInizioFineScala()
            nudFineScala1.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFScale1, ""))
            nudFineScala2.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFScale2, ""))
            nudFineScala3.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFScale3, ""))
            nudFineScala4.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFScale4, ""))
            nudFineScala5.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFScale5, ""))
            nudFineScala6.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFScale6, ""))
            nudFineScala7.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFScale7, ""))
            nudFineScala8.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFScale8, ""))

            nudInizioScala1.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIScale1, ""))
            nudInizioScala2.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIScale2, ""))
            nudInizioScala3.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIScale3, ""))
            nudInizioScala4.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIScale4, ""))
            nudInizioScala5.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIScale5, ""))
            nudInizioScala6.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIScale6, ""))
            nudInizioScala7.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIScale7, ""))
            nudInizioScala8.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIScale8, ""))

            nudInizioScalaIngresso1.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIST1, ""))
            nudInizioScalaIngresso2.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIST2, ""))
            nudInizioScalaIngresso3.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIST3, ""))
            nudInizioScalaIngresso4.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIST4, ""))
            nudInizioScalaIngresso5.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIST5, ""))
            nudInizioScalaIngresso6.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIST6, ""))
            nudInizioScalaIngresso7.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIST7, ""))
            nudInizioScalaIngresso8.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyIST8, ""))

            nudFineScalaIngresso1.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFST1, ""))
            nudFineScalaIngresso2.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFST2, ""))
            nudFineScalaIngresso3.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFST3, ""))
            nudFineScalaIngresso4.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFST4, ""))
            nudFineScalaIngresso5.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFST5, ""))
            nudFineScalaIngresso6.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFST6, ""))
            nudFineScalaIngresso7.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFST7, ""))
            nudFineScalaIngresso8.Value = CDec(clsINI.INI_LEGGI(ini, sezMain, KeyFST8, ""))
        Catch ex As Exception
            ' One message covers any failure in the block; controls loaded before the failing key
            ' keep their new values.
            visualizzaMsgErrore(My.Resources.ErrLoadFileDef, ex)
        End Try
    End Sub

    Private Sub btnTestCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestCfg.Click
        ' Moves the wizard to state 10 and starts Timer4; from this page only going back is
        ' enabled.
        stato = 10
        nuovaTab()
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        Timer4.Start()
    End Sub

    Private Sub setUnsignedLong(ByRef reply() As Int32, ByVal ind As Int32, ByVal v As UInt64)
        ' The high 16-bit word goes first: v = 70000 gives reply(ind) = 1 and reply(ind + 1) =
        ' 4464, which getUnsignedLong turns back into 70000.
        reply(ind) = v \ 65536
        reply(ind + 1) = v Mod 65536
    End Sub

    ''' <summary>
    ''' Returns True only when every register write gets a non-empty reply; sh decides whether the
    ''' success or error messages are shown, and pBar1 advances from 10 to 100 as each write
    ''' completes.
    ''' </summary>
    Public Function sendModbus(ByRef pBar1 As ProgressBar, Optional ByVal sh As Boolean = True) As Boolean
        Try
            ' The port is reopened below with the currently selected settings, so any session
            ' already open is closed first.
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If
            'salvataggio parametri valori trasmessione
            Dim strB As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            ' The baud combo text is cut at its first space, so "9600 bps" gives "9600"; text with
            ' no space makes Substring(0, -1) throw, which ends in the Catch.
            strB = strB.Substring(0, strB.IndexOf(" "))
            Dim p As Ports.Parity
            ' Parity index 0 is None and 2 is Even; every other index, including 1 and -1, falls
            ' to Odd.
            If cmbModbusParity.SelectedIndex = 0 Then
                p = Ports.Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 2 Then
                p = Ports.Parity.Even
            Else
                p = Ports.Parity.Odd
            End If
            ' Fixed frame format: 8 data bits, one stop bit, no handshake.
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), CInt(strB), p, 8, Ports.StopBits.One, 300, Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            ' The request goes to the address the device has now (numModbusAddr); the new address
            ' only travels as data in register 0x0B.
            mRtu.Address = numModbusAddr.Value
            mRtu.Timeout = 1000
            ' The write count below is 2, so only the first two elements are sent.
            Dim writeData() As Int32 = New Int32(2) {}

            'Configurazione Ingresso Modbus, Velocita' e Parita'
            Dim newModbusAddr As Integer   'rappresenta l'indirizzo di rete modbus da impostare nel dispositivo
            newModbusAddr = NumericUpDownModbusNewAddr2.Value
            ' High byte is the new address and low byte the parity index: address 5 with parity
            ' index 2 gives 5 * 256 + 2 = 1282 (0x0502).
            writeData(0) = newModbusAddr * 256
            writeData(0) = writeData(0) + ComboBoxNewParity.SelectedIndex
            ' High byte is the baud index and low byte the delay value: baud index 3 with delay 10
            ' gives 3 * 256 + 10 = 778.
            writeData(1) = ComboBoxNewBaud.SelectedIndex * 256
            writeData(1) = writeData(1) + NumericUpDownDelay.Value

            ' An empty reply counts as failure. Registers already written are not undone, so a
            ' failure partway through leaves the device partly updated.
            If mRtu.Write_Multiple_Register(&HB, 2, writeData).Length = 0 Then

                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 10

            'Trasmissione parametri della Zona 1 come numeri interi su 16 bit senza segno
            writeData = New Int32(6) {}
            ' Each zone block has six words: start scale, end scale, input start, input end, a
            ' word always 0, and a control word. CInt rounds each decimal to the nearest integer,
            ' with halves going to the even one.
            writeData(0) = Int32_To_UnsignedShort(CInt(nudInizioScala1.Value))
            writeData(1) = Int32_To_UnsignedShort(CInt(nudFineScala1.Value))
            writeData(2) = Int32_To_UnsignedShort(CInt(nudInizioScalaIngresso1.Value))
            writeData(3) = Int32_To_UnsignedShort(CInt(nudFineScalaIngresso1.Value))
            writeData(4) = 0
            ' Control word base: input type index 0 gives 128, index 1 gives 129, and anything
            ' else (index 2 or no selection) gives 0.
            If ComboBoxIN1Type.SelectedIndex = 0 Then
                writeData(5) = 128
            ElseIf ComboBoxIN1Type.SelectedIndex = 1 Then
                writeData(5) = 129
            Else
                writeData(5) = 0
            End If
            ' Only zone 1 has this rule: when all eight inputs use type index 2, its base becomes
            ' 128 instead of 0. The other zones keep 0 for type index 2.
            If ComboBoxIN1Type.SelectedIndex = 2 And ComboBoxIN2Type.SelectedIndex = 2 And ComboBoxIN3Type.SelectedIndex = 2 And ComboBoxIN4Type.SelectedIndex = 2 And ComboBoxIN5Type.SelectedIndex = 2 And ComboBoxIN6Type.SelectedIndex = 2 And ComboBoxIN7Type.SelectedIndex = 2 And ComboBoxIN8Type.SelectedIndex = 2 Then
                writeData(5) = 128
            End If
            ' The speed index is added at weight 4: type index 1 with speed index 2 gives 129 + 8
            ' = 137.
            writeData(5) = writeData(5) + ComboBox_Speed1.SelectedIndex * 4


            ' Zone blocks start at 0x0D and step by 6 registers, so zone n starts at 0x0D + 6 * (n
            ' - 1); zone 8 lands at 13 + 42 = 55 (0x37).
            If mRtu.Write_Multiple_Register(&HD, 6, writeData).Length = 0 Then

                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 20

            'Trasmissione parametri della Zona 2 come numeri interi su 16 bit senza segno
            writeData = New Int32(6) {}
            writeData(0) = Int32_To_UnsignedShort(CInt(nudInizioScala2.Value))
            writeData(1) = Int32_To_UnsignedShort(CInt(nudFineScala2.Value))
            writeData(2) = Int32_To_UnsignedShort(CInt(nudInizioScalaIngresso2.Value))
            writeData(3) = Int32_To_UnsignedShort(CInt(nudFineScalaIngresso2.Value))
            writeData(4) = 0

            If ComboBoxIN2Type.SelectedIndex = 0 Then
                writeData(5) = 128
            ElseIf ComboBoxIN2Type.SelectedIndex = 1 Then
                writeData(5) = 129
            Else
                writeData(5) = 0
            End If


            writeData(5) = writeData(5) + ComboBox_Speed2.SelectedIndex * 4

            ' Zone 2 block at 0x13, right after zone 1's six registers (0x0D..0x12).
            If mRtu.Write_Multiple_Register(&H13, 6, writeData).Length = 0 Then

                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 30

            'Trasmissione parametri della Zona 3 come numeri interi su 16 bit senza segno
            writeData = New Int32(6) {}
            writeData(0) = Int32_To_UnsignedShort(CInt(nudInizioScala3.Value))
            writeData(1) = Int32_To_UnsignedShort(CInt(nudFineScala3.Value))
            writeData(2) = Int32_To_UnsignedShort(CInt(nudInizioScalaIngresso3.Value))
            writeData(3) = Int32_To_UnsignedShort(CInt(nudFineScalaIngresso3.Value))
            writeData(4) = 0

            If ComboBoxIN3Type.SelectedIndex = 0 Then
                writeData(5) = 128
            ElseIf ComboBoxIN3Type.SelectedIndex = 1 Then
                writeData(5) = 129
            Else
                writeData(5) = 0
            End If


            writeData(5) = writeData(5) + ComboBox_Speed3.SelectedIndex * 4

            If mRtu.Write_Multiple_Register(&H19, 6, writeData).Length = 0 Then

                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 40

            'Trasmissione parametri della Zona 4 come numeri interi su 16 bit senza segno
            writeData = New Int32(6) {}
            writeData(0) = Int32_To_UnsignedShort(CInt(nudInizioScala4.Value))
            writeData(1) = Int32_To_UnsignedShort(CInt(nudFineScala4.Value))
            writeData(2) = Int32_To_UnsignedShort(CInt(nudInizioScalaIngresso4.Value))
            writeData(3) = Int32_To_UnsignedShort(CInt(nudFineScalaIngresso4.Value))
            writeData(4) = 0
            If ComboBoxIN4Type.SelectedIndex = 0 Then
                writeData(5) = 128
            ElseIf ComboBoxIN4Type.SelectedIndex = 1 Then
                writeData(5) = 129
            Else
                writeData(5) = 0
            End If

            writeData(5) = writeData(5) + ComboBox_Speed4.SelectedIndex * 4

            ' Zone 4 block at 0x1F (13 + 18).
            If mRtu.Write_Multiple_Register(&H1F, 6, writeData).Length = 0 Then

                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 50

            'Trasmissione parametri della Zona 5 come numeri interi su 16 bit senza segno
            writeData = New Int32(6) {}
            writeData(0) = Int32_To_UnsignedShort(CInt(nudInizioScala5.Value))
            writeData(1) = Int32_To_UnsignedShort(CInt(nudFineScala5.Value))
            writeData(2) = Int32_To_UnsignedShort(CInt(nudInizioScalaIngresso5.Value))
            writeData(3) = Int32_To_UnsignedShort(CInt(nudFineScalaIngresso5.Value))
            writeData(4) = 0

            If ComboBoxIN5Type.SelectedIndex = 0 Then
                writeData(5) = 128
            ElseIf ComboBoxIN5Type.SelectedIndex = 1 Then
                writeData(5) = 129
            Else
                writeData(5) = 0
            End If


            writeData(5) = writeData(5) + ComboBox_Speed5.SelectedIndex * 4

            If mRtu.Write_Multiple_Register(&H25, 6, writeData).Length = 0 Then

                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 60

            'Trasmissione parametri della Zona 6 come numeri interi su 16 bit senza segno
            writeData = New Int32(6) {}
            writeData(0) = Int32_To_UnsignedShort(CInt(nudInizioScala6.Value))
            writeData(1) = Int32_To_UnsignedShort(CInt(nudFineScala6.Value))
            writeData(2) = Int32_To_UnsignedShort(CInt(nudInizioScalaIngresso6.Value))
            writeData(3) = Int32_To_UnsignedShort(CInt(nudFineScalaIngresso6.Value))
            writeData(4) = 0
            If ComboBoxIN6Type.SelectedIndex = 0 Then
                writeData(5) = 128
            ElseIf ComboBoxIN6Type.SelectedIndex = 1 Then
                writeData(5) = 129
            Else
                writeData(5) = 0
            End If

            writeData(5) = writeData(5) + ComboBox_Speed6.SelectedIndex * 4

            If mRtu.Write_Multiple_Register(&H2B, 6, writeData).Length = 0 Then

                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 70

            'Trasmissione parametri della Zona 7 come numeri interi su 16 bit senza segno
            writeData = New Int32(6) {}
            writeData(0) = Int32_To_UnsignedShort(CInt(nudInizioScala7.Value))
            writeData(1) = Int32_To_UnsignedShort(CInt(nudFineScala7.Value))
            writeData(2) = Int32_To_UnsignedShort(CInt(nudInizioScalaIngresso7.Value))
            writeData(3) = Int32_To_UnsignedShort(CInt(nudFineScalaIngresso7.Value))
            writeData(4) = 0
            If ComboBoxIN7Type.SelectedIndex = 0 Then
                writeData(5) = 128
            ElseIf ComboBoxIN7Type.SelectedIndex = 1 Then
                writeData(5) = 129
            Else
                writeData(5) = 0
            End If

            writeData(5) = writeData(5) + ComboBox_Speed7.SelectedIndex * 4

            ' Zone 7 block at 0x31 (13 + 36).
            If mRtu.Write_Multiple_Register(&H31, 6, writeData).Length = 0 Then

                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 80

            'Trasmissione parametri della Zona 8 come numeri interi su 16 bit senza segno
            writeData = New Int32(6) {}
            writeData(0) = Int32_To_UnsignedShort(CInt(nudInizioScala8.Value))
            writeData(1) = Int32_To_UnsignedShort(CInt(nudFineScala8.Value))
            writeData(2) = Int32_To_UnsignedShort(CInt(nudInizioScalaIngresso8.Value))
            writeData(3) = Int32_To_UnsignedShort(CInt(nudFineScalaIngresso8.Value))
            writeData(4) = 0
            If ComboBoxIN8Type.SelectedIndex = 0 Then
                writeData(5) = 128
            ElseIf ComboBoxIN8Type.SelectedIndex = 1 Then
                writeData(5) = 129
            Else
                writeData(5) = 0
            End If
            writeData(5) = writeData(5) + ComboBox_Speed8.SelectedIndex * 4

            If mRtu.Write_Multiple_Register(&H37, 6, writeData).Length = 0 Then

                sendModbusError(Nothing, sh)
                Return False
            End If


            pBar1.Value = 90
            ' Register 1 receives 256 only after all eight zone blocks have been written
            ' successfully; a failure here still leaves every earlier write on the device.
            If mRtu.Write_Single_Register(1, 256).Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 100
            ' The port is closed on success as well, so each call to sendModbus opens its own
            ' session.
            mCom.Serial_Close()
            If sh Then visualizzaMsg(My.Resources.SendOk)
            Return True
        Catch ex As Exception
            ' Exceptions from opening the port, parsing the baud text or a write all end here with
            ' the same close-and-report path.
            sendModbusError(ex, sh)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds a Single from two register words, reply(ind) high and reply(ind + 1) low. For 1.0
    ''' the words 0x3F80 and 0x0000 become bytes 00 00 80 3F, which BitConverter reads as 1.0 on a
    ''' little-endian machine.
    ''' </summary>
    Private Function getFloat(ByRef reply() As Int32, ByVal ind As Int32) As Single
        Dim a(3) As Byte

        ' An empty reply, which the write and read calls return on failure, yields 0 rather than
        ' an index error.
        If reply.Length <> 0 Then
            ' Each word is split into bytes with \ 256 and Mod 256; a word outside 0..65535 makes
            ' CByte raise OverflowException.
            a(1) = CByte(reply(ind + 1) \ 256)
            a(0) = CByte(reply(ind + 1) Mod 256)
            a(3) = CByte(reply(ind) \ 256)
            a(2) = CByte(reply(ind) Mod 256)
            Return BitConverter.ToSingle(a, 0)
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Inverse of getFloat: the BitConverter bytes of s are packed so the high word lands at ind
    ''' and the low word at ind + 1, the same order getFloat reads.
    ''' </summary>
    Private Sub setFloat(ByRef reply() As Int32, ByVal ind As Int32, ByVal s As Single)
        Dim a() As Byte = BitConverter.GetBytes(s)
        reply(ind + 1) = a(1) * 256 + a(0)
        reply(ind) = a(3) * 256 + a(2)
    End Sub

    ''' <summary>
    ''' ex is Nothing when a write returned an empty reply and is the caught exception otherwise;
    ''' the port is closed in both cases, even when sh hides the message.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As Exception, ByVal sh As Boolean)
        If mCom.Serial_isOpen Then
            mCom.Serial_Close()
        End If
        If sh Then visualizzaMsgErrore(My.Resources.SendErr, ex)
    End Sub

    ''' <summary>
    ''' Both load buttons stay disabled and pBar2 stays visible while receiveModbus runs, so a
    ''' second load cannot start during the transfer.
    ''' </summary>
    Private Sub btnLoadStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadStrum.Click
        btnLoadFile.Enabled = False
        btnLoadStrum.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True
        ' On success the wizard goes to state 9; on failure it returns to state 1 and the status
        ' text shows not connected. Both paths enable only going back.
        If receiveModbus() Then
            stato = 9
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        Else
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If
        ' The buttons and progress bar are restored on both paths after the result is handled.
        btnLoadFile.Enabled = True
        btnLoadStrum.Enabled = True
        pBar2.Value = 0
        pBar2.Visible = False
    End Sub

    Private Function getUnsignedLong(ByRef reply() As Int32, ByVal ind As Int32) As UInt64
        ' The 65536L literal makes the product a Long, so a high word of 1 and low word of 4464
        ' give 70000 without Int32 overflow; a negative result cannot convert to UInt64 and raises
        ' OverflowException.
        Return reply(ind) * 65536L + reply(ind + 1)
    End Function
End Class
