' STAND-IN for the 8-input analog module (a device, not rebuilt here). It answers Modbus RTU on
' a serial port, normally the far end of the socat pseudo-terminal pair that start-module.sh
' makes, so that the program's own clsSeriale and clsModbus have a module to talk to.
'
' It keeps holding registers 0 to 63 in memory and answers functions 3 (read), 6 (write one) and
' 16 (write several) at its one address; a frame for another address, or with a bad CRC, gets no
' answer. Register 0 holds the model (14 in the high byte), register 61 the firmware release,
' registers 11 and 12 the Modbus settings.
'
' Options:
'   --port PATH    the serial port to answer on (default /tmp/z8ai-module)
'   --addr N       the module's Modbus address (default 1)
'   --set R=V      register R starts with value V (repeatable): readings 2-9, overflow bits in 1,
'                  the configuration blocks from 11, register 63, firmware release in 61, ...
'   --mute R       a write that starts at register R gets no answer and changes nothing, as when
'                  the module drops off the line just before that write
' It stops when its standard input ends (Ctrl-D, or the pipe of the program that started it), so
' run it in the foreground of a terminal, or with a pipe held open.
Imports System.IO.Ports

Module Program

    Private ReadOnly registri(63) As Integer
    Private indirizzo As Integer = 1
    Private muto As Integer = -1

    Function Main(ByVal args() As String) As Integer
        Dim porta As String = "/tmp/z8ai-module"
        registri(0) = &HE00
        registri(61) = 800
        ' As a module leaves the factory: address 1, parity None, baud index 4, no delay.
        registri(11) = &H100
        registri(12) = &H400
        For i As Integer = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--port" : porta = args(i + 1)
                Case "--addr" : indirizzo = CInt(args(i + 1))
                Case "--mute" : muto = CInt(args(i + 1))
                Case "--set"
                    Dim rv() As String = args(i + 1).Split("="c)
                    registri(CInt(rv(0))) = CInt(rv(1)) And &HFFFF
                Case Else
                    Console.Error.WriteLine("unknown option " & args(i))
                    Return 2
            End Select
        Next

        Using sp As New SerialPort(porta, 9600, Parity.None, 8, StopBits.One)
            sp.ReadTimeout = 20
            sp.Open()
            Console.WriteLine("module stand-in ready on {0} at address {1}", porta, indirizzo)
            Dim fine As New Threading.Thread(Sub()
                                                 Dim ingresso As IO.Stream = Console.OpenStandardInput()
                                                 Dim b(255) As Byte
                                                 While ingresso.Read(b, 0, b.Length) > 0
                                                 End While
                                                 ' Closing the port ends the read below, which Mono's exit would wait for.
                                                 sp.Close()
                                                 Environment.Exit(0)
                                             End Sub)
            fine.IsBackground = True
            fine.Start()
            ' A frame ends with a pause on the line, as in Modbus RTU.
            Dim frame As New List(Of Byte)
            While sp.IsOpen
                Try
                    frame.Add(CByte(sp.ReadByte()))
                Catch ex As TimeoutException
                    If frame.Count > 0 Then
                        Dim risposta() As Byte = Rispondi(frame.ToArray())
                        If risposta IsNot Nothing Then sp.Write(risposta, 0, risposta.Length)
                        frame.Clear()
                    End If
                Catch ex As Exception When Not sp.IsOpen
                End Try
            End While
        End Using
        Return 0
    End Function

    ''' <summary>The answer to one request frame, or Nothing where the module stays silent.</summary>
    Function Rispondi(ByVal req() As Byte) As Byte()
        If req.Length < 4 OrElse req(0) <> indirizzo OrElse Crc(req, req.Length - 2) <> req(req.Length - 2) + 256 * req(req.Length - 1) Then Return Nothing
        Dim fn As Byte = req(1)
        Dim w As Func(Of Integer, Integer) = Function(k) req(k) * 256 + req(k + 1)
        If (fn = 6 OrElse fn = 16) AndAlso w(2) = muto Then Return Nothing
        Dim risposta As New List(Of Byte) From {req(0), fn}
        If fn = 3 AndAlso req.Length = 8 AndAlso w(4) >= 1 AndAlso w(2) + w(4) <= 64 Then
            risposta.Add(CByte(2 * w(4)))
            For r As Integer = w(2) To w(2) + w(4) - 1
                risposta.Add(CByte(registri(r) >> 8))
                risposta.Add(CByte(registri(r) And &HFF))
            Next
        ElseIf fn = 6 AndAlso req.Length = 8 AndAlso w(2) < 64 Then
            registri(w(2)) = w(4)
            risposta.AddRange(req.Skip(2).Take(4))
        ElseIf fn = 16 AndAlso req.Length = 9 + 2 * w(4) AndAlso w(2) + w(4) <= 64 Then
            For k As Integer = 0 To w(4) - 1
                registri(w(2) + k) = w(7 + 2 * k)
            Next
            risposta.AddRange(req.Skip(2).Take(4))
        Else
            ' Exception answer: 1 unknown function, 2 registers out of range.
            risposta(1) = CByte(fn Or &H80)
            risposta.Add(If(fn = 3 OrElse fn = 6 OrElse fn = 16, CByte(2), CByte(1)))
        End If
        Dim c As Integer = Crc(risposta.ToArray(), risposta.Count)
        risposta.Add(CByte(c And &HFF))
        risposta.Add(CByte(c >> 8))
        Return risposta.ToArray()
    End Function

    ''' <summary>Modbus CRC-16 of the first n bytes.</summary>
    Function Crc(ByVal b() As Byte, ByVal n As Integer) As Integer
        Dim v As Integer = &HFFFF
        For i As Integer = 0 To n - 1
            v = v Xor b(i)
            For bit As Integer = 0 To 7
                v = If((v And 1) = 1, (v >> 1) Xor &HA001, v >> 1)
            Next
        Next
        Return v
    End Function

End Module
