Imports System.IO.Ports

Namespace Global.Controlli

    ''' <summary>
    ''' The program's serial port: one System.IO.Ports.SerialPort at a time.
    ''' </summary>
    Public Class clsSeriale

        Private porta As SerialPort

        ''' <summary>
        ''' Names of the serial ports on this machine.
        ''' </summary>
        Public Function Get_Serial() As String()
            Return SerialPort.GetPortNames()
        End Function

        ''' <summary>
        ''' Opens the port with the given settings. timeout (ms) is the port's read and write
        ''' timeout. A port this object still holds open is closed first.
        ''' </summary>
        Public Sub Serial_Open(ByVal com As String, ByVal baud As Integer, ByVal parity As Parity, ByVal dataBits As Integer, ByVal stopBits As StopBits, ByVal timeout As Integer, ByVal handshake As Handshake)
            Serial_Close()
            porta = New SerialPort(com, baud, parity, dataBits, stopBits)
            porta.Handshake = handshake
            porta.ReadTimeout = timeout
            porta.WriteTimeout = timeout
            porta.Open()
        End Sub

        Public Function Serial_isOpen() As Boolean
            Return porta IsNot Nothing AndAlso porta.IsOpen
        End Function

        Public Sub Serial_Close()
            If Serial_isOpen() Then porta.Close()
        End Sub

        ''' <summary>
        ''' The open port, for clsModbus.
        ''' </summary>
        Friend ReadOnly Property Port As SerialPort
            Get
                Return porta
            End Get
        End Property

    End Class

End Namespace
