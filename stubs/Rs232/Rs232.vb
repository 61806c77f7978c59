' Stand-in for the Rs232 serial port class that ObroRa took from outside code: a small working
' replacement over System.IO.Ports.SerialPort. It opens port n (COMn on Windows, /dev/ttyS(n-1)
' under Mono on Unix), sets DTR and RTS, clears buffers and sends text as single bytes. It raises
' no events and has no read side; ObroRa handles none and reads nothing through it.
' Mono's SerialPort cannot open a pseudo-terminal (its DTR/RTS ioctls fail there), so on Unix a
' device that SerialPort refuses is opened as a plain file: bytes go through, while line settings,
' DTR/RTS and the buffer purge are then not applied.
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Text

''' <summary>One serial port. Set the properties, then Open.</summary>
Public Class Rs232
    Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

    Private _serial As SerialPort
    Private _device As FileStream
    Private _dtr As Boolean
    Private _rts As Boolean

    <Flags>
    Public Enum PurgeBuffers
        RXClear = 1
        TxClear = 2
    End Enum

    Public Enum DataStopBit
        StopBit_1 = 1
        StopBit_2 = 2
    End Enum

    Public Enum DataParity
        Parity_None = 0
        Parity_Odd = 1
        Parity_Even = 2
        Parity_Mark = 3
        Parity_Space = 4
    End Enum

    ''' <summary>Port number: 1 is COM1 (/dev/ttyS0).</summary>
    Public Property Port As Integer = 1
    Public Property BaudRate As Integer = 9600
    Public Property DataBit As Integer = 8
    Public Property StopBit As DataStopBit = DataStopBit.StopBit_1
    Public Property Parity As DataParity = DataParity.Parity_None
    ''' <summary>Read and write timeout in milliseconds; 0 or less waits without end.</summary>
    Public Property Timeout As Integer = 500

    Public Property Dtr As Boolean
        Get
            Return _dtr
        End Get
        Set(value As Boolean)
            _dtr = value
            If _serial IsNot Nothing Then _serial.DtrEnable = value
        End Set
    End Property

    Public Property Rts As Boolean
        Get
            Return _rts
        End Get
        Set(value As Boolean)
            _rts = value
            If _serial IsNot Nothing Then _serial.RtsEnable = value
        End Set
    End Property

    Public ReadOnly Property IsOpen As Boolean
        Get
            Return (_serial IsNot Nothing AndAlso _serial.IsOpen) OrElse _device IsNot Nothing
        End Get
    End Property

    ''' <summary>Opens the port with the current settings (closing it first if it was open).</summary>
    Public Sub Open()
        Close()
        Dim serial As New SerialPort(PortName(Port), BaudRate, CType(Parity, System.IO.Ports.Parity), DataBit,
                                     CType(StopBit, StopBits))
        serial.Handshake = Handshake.None
        serial.ReadTimeout = If(Timeout > 0, Timeout, SerialPort.InfiniteTimeout)
        serial.WriteTimeout = serial.ReadTimeout
        serial.DtrEnable = _dtr
        serial.RtsEnable = _rts
        Try
            serial.Open()
            _serial = serial
        Catch ex As IOException When Environment.OSVersion.Platform = PlatformID.Unix
            serial.Dispose()
            Try
                _device = New FileStream(serial.PortName, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Catch
                Throw ex
            End Try
        Catch
            serial.Dispose()
            Throw
        End Try
    End Sub

    ''' <summary>Closes the port; does nothing when it is not open.</summary>
    Public Sub Close()
        If _device IsNot Nothing Then
            _device.Dispose()
            _device = Nothing
        End If
        If _serial IsNot Nothing Then
            Try
                _serial.Close()
            Finally
                _serial.Dispose()
                _serial = Nothing
            End Try
        End If
    End Sub

    ''' <summary>Would start the data-received and line events; none are raised by this stand-in.</summary>
    Public Sub EnableEvents()
    End Sub

    ''' <summary>Discards what is waiting to be read and/or sent.</summary>
    Public Sub PurgeBuffer(mode As PurgeBuffers)
        CheckOpen()
        If _serial Is Nothing Then Return
        If (mode And PurgeBuffers.RXClear) <> 0 Then _serial.DiscardInBuffer()
        If (mode And PurgeBuffers.TxClear) <> 0 Then _serial.DiscardOutBuffer()
    End Sub

    ''' <summary>Sends the text, one byte per character (Latin-1; others go as "?").</summary>
    Public Sub Write(data As String)
        CheckOpen()
        Dim bytes As Byte() = Latin1.GetBytes(If(data, ""))
        If _serial IsNot Nothing Then
            _serial.Write(bytes, 0, bytes.Length)
        Else
            _device.Write(bytes, 0, bytes.Length)
            _device.Flush()
        End If
    End Sub

    ''' <summary>True when port n exists and can be opened; it is opened and closed again.</summary>
    Public Shared Function IsPortAvailable(portNumber As Integer) As Boolean
        Dim probe As New Rs232()
        probe.Port = portNumber
        Try
            probe.Open()
            probe.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub CheckOpen()
        If Not IsOpen Then Throw New InvalidOperationException("The serial port is not open.")
    End Sub

    Private Shared Function PortName(portNumber As Integer) As String
        If Environment.OSVersion.Platform = PlatformID.Unix Then Return "/dev/ttyS" & (portNumber - 1).ToString()
        Return "COM" & portNumber.ToString()
    End Function
End Class
