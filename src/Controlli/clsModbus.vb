Namespace Global.Controlli

    ''' <summary>
    ''' Modbus RTU master over a clsSeriale port: read holding registers (3), write single register
    ''' (6) and write multiple registers (16). Every frame carries a CRC-16, and an answer counts
    ''' only with the right address, function, length and CRC.
    ''' </summary>
    Public Class clsModbus

        Private seriale As clsSeriale

        ''' <summary>Address of the slave the requests go to.</summary>
        Public Property Address As Integer = 1
        ''' <summary>How many times a request is sent before it counts as failed.</summary>
        Public Property nRetry As Integer = 3
        ''' <summary>How long, in ms, each try waits for the answer.</summary>
        Public Property Timeout As Integer = 1000

        Public Sub Modbus_setSerial(ByVal s As clsSeriale)
            seriale = s
        End Sub

        ''' <summary>
        ''' Function 3. Returns the count register values from start, or an empty array when no
        ''' valid answer came.
        ''' </summary>
        Public Function Read_Holding_Registers(ByVal start As Integer, ByVal count As Integer) As Integer()
            Dim risposta() As Byte = Transazione(New Byte() {3, Hi(start), Lo(start), Hi(count), Lo(count)}, 5 + 2 * count)
            If risposta.Length = 0 OrElse risposta(2) <> 2 * count Then Return New Integer() {}
            Dim valori(count - 1) As Integer
            For i As Integer = 0 To count - 1
                valori(i) = risposta(3 + 2 * i) * 256 + risposta(4 + 2 * i)
            Next
            Return valori
        End Function

        ''' <summary>
        ''' Function 6. Returns register and value as the slave echoed them, or an empty array.
        ''' </summary>
        Public Function Write_Single_Register(ByVal register As Integer, ByVal value As Integer) As Integer()
            Dim risposta() As Byte = Transazione(New Byte() {6, Hi(register), Lo(register), Hi(value), Lo(value)}, 8)
            If risposta.Length = 0 Then Return New Integer() {}
            Return New Integer() {risposta(2) * 256 + risposta(3), risposta(4) * 256 + risposta(5)}
        End Function

        ''' <summary>
        ''' Function 16: writes the first count values from start. Returns start and count as the
        ''' slave confirmed them, or an empty array.
        ''' </summary>
        Public Function Write_Multiple_Register(ByVal start As Integer, ByVal count As Integer, ByVal values() As Integer) As Integer()
            Dim pdu As New List(Of Byte) From {16, Hi(start), Lo(start), Hi(count), Lo(count), CByte(2 * count)}
            For i As Integer = 0 To count - 1
                pdu.Add(Hi(values(i)))
                pdu.Add(Lo(values(i)))
            Next
            Dim risposta() As Byte = Transazione(pdu.ToArray(), 8)
            If risposta.Length = 0 Then Return New Integer() {}
            Return New Integer() {risposta(2) * 256 + risposta(3), risposta(4) * 256 + risposta(5)}
        End Function

        ''' <summary>
        ''' Sends address + pdu + CRC and waits up to Timeout for an answer of lunghezza bytes, up
        ''' to nRetry times. Returns the valid answer, or an empty array. An exception answer
        ''' (function with bit 7 set) ends the tries at once.
        ''' </summary>
        Private Function Transazione(ByVal pdu() As Byte, ByVal lunghezza As Integer) As Byte()
            Dim porta As IO.Ports.SerialPort = seriale.Port
            Dim richiesta As New List(Of Byte)
            richiesta.Add(CByte(Address))
            richiesta.AddRange(pdu)
            Dim crc As Integer = CRC16(richiesta.ToArray(), richiesta.Count)
            richiesta.Add(Lo(crc))
            richiesta.Add(Hi(crc))
            Dim frame() As Byte = richiesta.ToArray()

            For tentativo As Integer = 1 To Math.Max(1, nRetry)
                porta.DiscardInBuffer()
                porta.Write(frame, 0, frame.Length)

                Dim buf(lunghezza - 1) As Byte
                Dim letti As Integer = 0
                Dim tempo As Stopwatch = Stopwatch.StartNew()
                While letti < lunghezza AndAlso tempo.ElapsedMilliseconds < Timeout
                    If porta.BytesToRead > 0 Then
                        letti += porta.Read(buf, letti, Math.Min(porta.BytesToRead, lunghezza - letti))
                        ' An exception answer is 5 bytes long.
                        If letti >= 5 AndAlso (buf(1) And &H80) <> 0 Then Exit While
                    Else
                        Threading.Thread.Sleep(2)
                    End If
                End While

                If letti >= 5 AndAlso buf(0) = Address AndAlso (buf(1) And &H80) <> 0 AndAlso CRC16(buf, 5) = buf(3) + buf(4) * 256 Then
                    Return New Byte() {}
                End If
                If letti = lunghezza AndAlso buf(0) = Address AndAlso buf(1) = pdu(0) AndAlso CRC16(buf, lunghezza - 2) = buf(lunghezza - 2) + buf(lunghezza - 1) * 256 Then
                    Return buf
                End If
            Next
            Return New Byte() {}
        End Function

        ''' <summary>
        ''' Modbus CRC-16 (polynomial &amp;HA001, start &amp;HFFFF) of the first n bytes; the low
        ''' byte goes first on the line.
        ''' </summary>
        Private Shared Function CRC16(ByVal dati() As Byte, ByVal n As Integer) As Integer
            Dim crc As Integer = &HFFFF
            For i As Integer = 0 To n - 1
                crc = crc Xor dati(i)
                For b As Integer = 1 To 8
                    If (crc And 1) <> 0 Then
                        crc = (crc >> 1) Xor &HA001
                    Else
                        crc >>= 1
                    End If
                Next
            Next
            Return crc
        End Function

        Private Shared Function Hi(ByVal v As Integer) As Byte
            Return CByte((v >> 8) And &HFF)
        End Function

        Private Shared Function Lo(ByVal v As Integer) As Byte
            Return CByte(v And &HFF)
        End Function

    End Class

End Namespace
