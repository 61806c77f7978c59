' Stand-in for the TwinCAT.Ads library (TcAdsClient, AdsStream), for ObroRa to build and run
' without a PLC. It speaks no ADS and opens no connection: one table of variables in this
' process plays the device. Each variable is kept, by symbol name, as the bytes of its
' marshalled layout, so what is written reads back and a variable never written reads as zeros.
' Start values come from TwinCAT.Ads.ini beside this assembly. No notifications, no symbol
' information, no sum commands; only the members ObroRa calls.
Imports System
Imports System.Collections.Generic
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace TwinCAT.Ads

    ''' <summary>Raised for what the device would refuse: no connection, or an unknown handle.</summary>
    Public Class AdsErrorException
        Inherits Exception

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>A memory stream that starts with the given number of zero bytes.</summary>
    Public Class AdsStream
        Inherits MemoryStream

        Public Sub New(length As Integer)
            MyBase.New(length)
            SetLength(length)
        End Sub
    End Class

    ''' <summary>A client of the stand-in device. Any net id and port connect to it.</summary>
    Public Class TcAdsClient
        Implements IDisposable

        Private _netId As String
        Private _port As Integer
        Private _connected As Boolean
        Private _disposed As Boolean

        Public Sub Connect(netId As String, port As Integer)
            If _disposed Then Throw New AdsErrorException("The ADS client has been disposed.")
            _netId = netId
            _port = port
            _connected = True
        End Sub

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return _connected
            End Get
        End Property

        ''' <summary>
        ''' Any non-empty name gets a new handle here, even when no variable of that name exists;
        ''' TwinCAT.Ads throws an AdsErrorException when the PLC has no such symbol.
        ''' </summary>
        Public Function CreateVariableHandle(name As String) As Integer
            CheckConnected()
            ' Handles come from one counter shared by every client in the process, so a handle
            ' made by one client also works on a client connected with another net id or port; in
            ' TwinCAT.Ads a handle belongs to the device it was created on.
            Return DeviceMemory.CreateHandle(name)
        End Function

        Public Sub DeleteVariableHandle(handle As Integer)
            CheckConnected()
            DeviceMemory.DeleteHandle(handle, Device())
        End Sub

        Public Function ReadAny(handle As Integer, type As Type) As Object
            Return ReadAny(handle, type, Nothing)
        End Function

        ''' <summary>args gives the length of a string (in characters) or of an array (in elements).</summary>
        Public Function ReadAny(handle As Integer, type As Type, args As Integer()) As Object
            CheckConnected()
            If type Is Nothing Then Throw New ArgumentNullException(NameOf(type))
            Dim size As Integer = ValueLayout.SizeOf(type, args)
            Return ValueLayout.FromBytes(DeviceMemory.Read(handle, size, Device()), type)
        End Function

        Public Sub WriteAny(handle As Integer, value As Object)
            CheckConnected()
            If value Is Nothing Then Throw New ArgumentNullException(NameOf(value))
            DeviceMemory.Write(handle, ValueLayout.ToBytes(value), Device())
        End Sub

        Public Sub Write(handle As Integer, stream As AdsStream)
            CheckConnected()
            If stream Is Nothing Then Throw New ArgumentNullException(NameOf(stream))
            DeviceMemory.Write(handle, stream.ToArray(), Device())
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _connected = False
            _disposed = True
        End Sub

        Private Sub CheckConnected()
            If _disposed Then Throw New AdsErrorException("The ADS client has been disposed.")
            If Not _connected Then Throw New AdsErrorException("The ADS client is not connected.")
        End Sub

        Private Function Device() As String
            Return _netId & ":" & _port.ToString()
        End Function
    End Class

    ''' <summary>The variables of the stand-in device, shared by all clients of the process.</summary>
    Friend NotInheritable Class DeviceMemory
        Private Const IniName As String = "TwinCAT.Ads.ini"
        Private Shared ReadOnly Gate As New Object()
        Private Shared ReadOnly Values As New Dictionary(Of String, Byte())(StringComparer.OrdinalIgnoreCase)
        Private Shared ReadOnly HandleNames As New Dictionary(Of Integer, String)
        Private Shared _nextHandle As Integer = 1
        Private Shared _loaded As Boolean

        Private Sub New()
        End Sub

        Friend Shared Function CreateHandle(name As String) As Integer
            If String.IsNullOrEmpty(name) Then Throw New AdsErrorException("No symbol name given.")
            SyncLock Gate
                LoadIni()
                Dim handle As Integer = _nextHandle
                _nextHandle += 1
                HandleNames(handle) = name
                Return handle
            End SyncLock
        End Function

        Friend Shared Sub DeleteHandle(handle As Integer, device As String)
            SyncLock Gate
                SymbolOf(handle, device)
                HandleNames.Remove(handle)
            End SyncLock
        End Sub

        ''' <summary>Returns size bytes: the stored bytes, cut or padded with zeros.</summary>
        Friend Shared Function Read(handle As Integer, size As Integer, device As String) As Byte()
            SyncLock Gate
                LoadIni()
                Dim result(size - 1) As Byte
                Dim stored As Byte() = Nothing
                If Values.TryGetValue(SymbolOf(handle, device), stored) Then
                    Array.Copy(stored, result, Math.Min(stored.Length, size))
                End If
                Return result
            End SyncLock
        End Function

        Friend Shared Sub Write(handle As Integer, data As Byte(), device As String)
            SyncLock Gate
                LoadIni()
                Values(SymbolOf(handle, device)) = CType(data.Clone(), Byte())
            End SyncLock
        End Sub

        Private Shared Function SymbolOf(handle As Integer, device As String) As String
            Dim name As String = Nothing
            If Not HandleNames.TryGetValue(handle, name) Then
                Throw New AdsErrorException("Invalid variable handle " & handle.ToString() & " on device " & device & ".")
            End If
            Return name
        End Function

        ''' <summary>Reads the start values once: lines SymbolName=value, ';' starts a comment.</summary>
        Private Shared Sub LoadIni()
            If _loaded Then Return
            _loaded = True
            Dim folder As String = Path.GetDirectoryName(GetType(DeviceMemory).Assembly.Location)
            Dim file As String = Path.Combine(folder, IniName)
            If Not IO.File.Exists(file) Then Return
            For Each rawLine As String In IO.File.ReadAllLines(file)
                Dim line As String = rawLine.Trim()
                Dim eq As Integer = line.IndexOf("="c)
                If line.Length = 0 OrElse line.StartsWith(";") OrElse eq <= 0 Then Continue For
                Values(line.Substring(0, eq).Trim()) = ValueLayout.ToBytes(line.Substring(eq + 1).Trim())
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Turns values into the bytes the PLC holds and back. Primitives are little-endian (BOOL is one
    ''' byte), strings are single-byte characters followed by a zero byte, arrays are their elements
    ''' in a row, and class or structure records use the marshaller with their StructLayout.
    ''' </summary>
    Friend NotInheritable Class ValueLayout
        Private Shared ReadOnly Ansi As Encoding = Encoding.GetEncoding(28591)

        Private Sub New()
        End Sub

        Friend Shared Function SizeOf(type As Type, args As Integer()) As Integer
            If type Is GetType(String) Then Return Length(type, args) + 1
            If type.IsArray Then Return Length(type, args) * PrimitiveSize(type.GetElementType())
            If args IsNot Nothing AndAlso args.Length > 0 Then
                Throw New ArgumentException("Type " & type.FullName & " takes no length arguments.")
            End If
            If IsRecord(type) Then Return Marshal.SizeOf(type)
            Return PrimitiveSize(type)
        End Function

        Friend Shared Function FromBytes(data As Byte(), type As Type) As Object
            If type Is GetType(String) Then
                Dim ends As Integer = Array.IndexOf(data, CByte(0))
                Return Ansi.GetString(data, 0, If(ends < 0, data.Length, ends))
            End If
            If type.IsArray Then
                Dim element As Type = type.GetElementType()
                Dim size As Integer = PrimitiveSize(element)
                Dim result As Array = Array.CreateInstance(element, data.Length \ size)
                For i As Integer = 0 To result.Length - 1
                    result.SetValue(PrimitiveFromBytes(data, i * size, element), i)
                Next
                Return result
            End If
            If IsRecord(type) Then
                Dim buffer As IntPtr = Marshal.AllocHGlobal(data.Length)
                Try
                    Marshal.Copy(data, 0, buffer, data.Length)
                    Return Marshal.PtrToStructure(buffer, type)
                Finally
                    Marshal.FreeHGlobal(buffer)
                End Try
            End If
            Return PrimitiveFromBytes(data, 0, type)
        End Function

        Friend Shared Function ToBytes(value As Object) As Byte()
            Dim type As Type = value.GetType()
            If type Is GetType(String) Then
                Dim text As String = DirectCast(value, String)
                Dim result(text.Length) As Byte
                Ansi.GetBytes(text, 0, text.Length, result, 0)
                Return result
            End If
            If type.IsArray Then
                Dim items As Array = DirectCast(value, Array)
                Dim bytes As New List(Of Byte)
                For Each item As Object In items
                    bytes.AddRange(PrimitiveToBytes(item, type.GetElementType()))
                Next
                Return bytes.ToArray()
            End If
            If IsRecord(type) Then
                Dim size As Integer = Marshal.SizeOf(type)
                Dim result(size - 1) As Byte
                Dim buffer As IntPtr = Marshal.AllocHGlobal(size)
                Try
                    Marshal.StructureToPtr(value, buffer, False)
                    Marshal.Copy(buffer, result, 0, size)
                    Marshal.DestroyStructure(buffer, type)
                Finally
                    Marshal.FreeHGlobal(buffer)
                End Try
                Return result
            End If
            Return PrimitiveToBytes(value, type)
        End Function

        Private Shared Function IsRecord(type As Type) As Boolean
            If type Is GetType(String) OrElse type.IsArray Then Return False
            Return type.IsClass OrElse (type.IsValueType AndAlso Not type.IsPrimitive AndAlso Not type.IsEnum)
        End Function

        Private Shared Function Length(type As Type, args As Integer()) As Integer
            If args Is Nothing OrElse args.Length <> 1 OrElse args(0) < 0 Then
                Throw New ArgumentException("Type " & type.FullName & " needs its length as the one argument.")
            End If
            Return args(0)
        End Function

        ''' <summary>
        ''' Only Boolean, Byte, Int16, Int32 and Single primitives are handled here, so Double,
        ''' Int64 and the unsigned types throw ArgumentException; TwinCAT.Ads ReadAny and WriteAny
        ''' marshal those types.
        ''' </summary>
        Private Shared Function PrimitiveSize(type As Type) As Integer
            Select Case Type.GetTypeCode(type)
                Case TypeCode.Boolean, TypeCode.Byte
                    Return 1
                Case TypeCode.Int16
                    Return 2
                Case TypeCode.Int32, TypeCode.Single
                    Return 4
                Case Else
                    Throw New ArgumentException("Type " & type.FullName & " is not supported by this stand-in.")
            End Select
        End Function

        Private Shared Function PrimitiveFromBytes(data As Byte(), offset As Integer, type As Type) As Object
            Select Case Type.GetTypeCode(type)
                Case TypeCode.Boolean
                    Return data(offset) <> 0
                Case TypeCode.Byte
                    Return data(offset)
                Case TypeCode.Int16
                    Return BitConverter.ToInt16(data, offset)
                Case TypeCode.Int32
                    Return BitConverter.ToInt32(data, offset)
                Case TypeCode.Single
                    Return BitConverter.ToSingle(data, offset)
                Case Else
                    Throw New ArgumentException("Type " & type.FullName & " is not supported by this stand-in.")
            End Select
        End Function

        Private Shared Function PrimitiveToBytes(value As Object, type As Type) As Byte()
            Select Case Type.GetTypeCode(type)
                Case TypeCode.Boolean
                    Return New Byte() {If(DirectCast(value, Boolean), CByte(1), CByte(0))}
                Case TypeCode.Byte
                    Return New Byte() {DirectCast(value, Byte)}
                Case TypeCode.Int16
                    Return BitConverter.GetBytes(DirectCast(value, Short))
                Case TypeCode.Int32
                    Return BitConverter.GetBytes(DirectCast(value, Integer))
                Case TypeCode.Single
                    Return BitConverter.GetBytes(DirectCast(value, Single))
                Case Else
                    Throw New ArgumentException("Type " & type.FullName & " is not supported by this stand-in.")
            End Select
        End Function
    End Class

End Namespace
