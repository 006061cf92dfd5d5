''' <summary>
''' Runs the module stand-in (stubs/start-module.sh) for one test, and reads its registers back
''' through the program's own clsSeriale and clsModbus.
''' </summary>
Public Class Modulo
    Implements IDisposable

    Public Const Porta As String = "/dev/ttyUSB7"
    Private ReadOnly proc As Process

    Public Sub New(ParamArray opzioni() As String)
        Dim dir = AppDomain.CurrentDomain.BaseDirectory
        While Not IO.Directory.Exists(IO.Path.Combine(dir, "stubs"))
            dir = IO.Path.GetDirectoryName(dir)
        End While
        Dim psi As New ProcessStartInfo("bash", IO.Path.Combine(dir, "stubs", "start-module.sh") & " " & String.Join(" ", opzioni)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardInput = True}
        proc = Process.Start(psi)
        Dim riga = proc.StandardOutput.ReadLine()
        If riga Is Nothing OrElse Not riga.Contains("ready") Then Throw New InvalidOperationException("module stand-in did not start")
    End Sub

    ''' <summary>Registers start..start+count-1 as the stand-in holds them.</summary>
    Public Function Registri(start As Integer, count As Integer) As Integer()
        Dim com As New Controlli.clsSeriale()
        com.Serial_Open(Porta, 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
        Try
            Dim rtu As New Controlli.clsModbus()
            rtu.Modbus_setSerial(com)
            rtu.Address = 1
            Return rtu.Read_Holding_Registers(start, count)
        Finally
            com.Serial_Close()
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The stand-in stops when its input ends; the script then stops socat.
        proc.StandardInput.Close()
        proc.WaitForExit(5000)
        Dim t = Stopwatch.StartNew()
        While IO.File.Exists(Porta) AndAlso t.ElapsedMilliseconds < 5000
            Threading.Thread.Sleep(20)
        End While
    End Sub
End Class
