' Stand-in for the FTP client class (FTP.clsFTP) that ObroRa took from outside code: a small
' working FTP client over its own sockets. It logs in, downloads in passive mode (optionally
' resuming with REST), deletes files and asks for file sizes, with the plain command set (USER,
' PASS, CWD, TYPE, PASV, REST, RETR, DELE, SIZE, QUIT). No uploads, listings, active mode or TLS.
' Remote paths may use "\"; it is sent as "/". Only the members ObroRa calls.
Imports System
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions

Namespace FTP

    Public Class clsFTP
        Private Const TimeoutMs As Integer = 30000
        Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

        Private ReadOnly _host As String
        Private ReadOnly _remotePath As String
        Private ReadOnly _user As String
        Private ReadOnly _password As String
        Private ReadOnly _port As Integer
        Private _binary As Boolean
        Private _control As TcpClient
        Private _reader As StreamReader

        ''' <summary>Keeps the settings; nothing is sent before Login.</summary>
        Public Sub New(host As String, remotePath As String, user As String, password As String, port As Integer)
            _host = host
            _remotePath = remotePath
            _user = user
            _password = password
            _port = port
        End Sub

        ''' <summary>
        ''' Connects, logs in and changes to the remote path (unless it is "" or "."). False, with the
        ''' connection closed, when the server cannot be reached or refuses.
        ''' </summary>
        Public Function Login() As Boolean
            CloseConnection()
            Try
                _control = New TcpClient()
                If Not _control.ConnectAsync(_host, _port).Wait(TimeoutMs) Then
                    Throw New IOException("No answer from " & _host & ":" & _port.ToString() & ".")
                End If
                _control.ReceiveTimeout = TimeoutMs
                _control.SendTimeout = TimeoutMs
                _reader = New StreamReader(_control.GetStream(), Latin1)
                If ReadReply().Code <> 220 Then Throw New IOException("The server did not greet.")
                Dim reply = Command("USER " & _user)
                If reply.Code = 331 Then reply = Command("PASS " & _password)
                If reply.Code <> 230 AndAlso reply.Code <> 202 Then Throw New IOException(reply.Text)
                If Not String.IsNullOrEmpty(_remotePath) AndAlso _remotePath <> "." Then
                    Expect(Command("CWD " & RemoteName(_remotePath)), 250)
                End If
                If _binary Then Expect(Command("TYPE I"), 200)
                Return True
            Catch ex As Exception
                CloseConnection()
                Return False
            End Try
        End Function

        ''' <summary>True: binary transfers (TYPE I); False: ASCII (TYPE A).</summary>
        Public Sub SetBinaryMode(mode As Boolean)
            _binary = mode
            If _control IsNot Nothing Then Expect(Command(If(mode, "TYPE I", "TYPE A")), 200)
        End Sub

        Public Sub DownloadFile(remote As String, local As String)
            DownloadFile(remote, local, False)
        End Sub

        ''' <summary>
        ''' Fetches a remote file into a local one. With resume the local file is kept and the
        ''' download continues from its length (REST) and is appended; without it the local file is
        ''' replaced, but only once the server has accepted the transfer.
        ''' </summary>
        Public Sub DownloadFile(remote As String, local As String, [resume] As Boolean)
            CheckLoggedIn()
            Dim target As FileStream = Nothing
            Try
                If [resume] Then target = New FileStream(local, FileMode.Append, FileAccess.Write)
                Using data As TcpClient = OpenPassive()
                    If target IsNot Nothing AndAlso target.Length > 0 Then
                        Expect(Command("REST " & target.Length.ToString()), 350)
                    End If
                    Expect(Command("RETR " & RemoteName(remote)), 125, 150)
                    If target Is Nothing Then target = New FileStream(local, FileMode.Create, FileAccess.Write)
                    data.GetStream().CopyTo(target)
                End Using
                Expect(ReadReply(), 226, 250)
            Finally
                If target IsNot Nothing Then target.Dispose()
            End Try
        End Sub

        ''' <summary>True when the server deleted the file.</summary>
        Public Function DeleteFile(remote As String) As Boolean
            CheckLoggedIn()
            Return Command("DELE " & RemoteName(remote)).Code = 250
        End Function

        ''' <summary>The size of a remote file in bytes, as the server reports it (SIZE).</summary>
        Public Function GetFileSize(path As String) As Long
            CheckLoggedIn()
            Dim reply = Expect(Command("SIZE " & RemoteName(path)), 213)
            Return Long.Parse(reply.Text.Substring(4).Trim())
        End Function

        ''' <summary>Says QUIT and closes; does nothing when there is no connection.</summary>
        Public Sub CloseConnection()
            If _control Is Nothing Then Return
            Try
                If _reader IsNot Nothing Then Command("QUIT")
            Catch ex As Exception
                ' The connection is going away anyway.
            Finally
                If _reader IsNot Nothing Then _reader.Dispose()
                _control.Close()
                _reader = Nothing
                _control = Nothing
            End Try
        End Sub

        Private Sub CheckLoggedIn()
            If _control Is Nothing Then Throw New InvalidOperationException("Not logged in to an FTP server.")
        End Sub

        Private Shared Function RemoteName(path As String) As String
            Return path.Replace("\"c, "/"c)
        End Function

        ''' <summary>Asks for passive mode and opens the data connection the server names.</summary>
        Private Function OpenPassive() As TcpClient
            Dim reply = Expect(Command("PASV"), 227)
            Dim m As Match = Regex.Match(reply.Text, "(\d+),(\d+),(\d+),(\d+),(\d+),(\d+)")
            If Not m.Success Then Throw New IOException("Bad passive reply: " & reply.Text)
            Dim address As String = String.Join(".", m.Groups(1).Value, m.Groups(2).Value, m.Groups(3).Value, m.Groups(4).Value)
            Dim port As Integer = Integer.Parse(m.Groups(5).Value) * 256 + Integer.Parse(m.Groups(6).Value)
            Dim data As New TcpClient()
            data.ReceiveTimeout = TimeoutMs
            data.SendTimeout = TimeoutMs
            data.Connect(address, port)
            Return data
        End Function

        Private Function Command(line As String) As (Code As Integer, Text As String)
            Dim bytes As Byte() = Latin1.GetBytes(line & ControlChars.CrLf)
            Dim stream As NetworkStream = _control.GetStream()
            stream.Write(bytes, 0, bytes.Length)
            stream.Flush()
            Return ReadReply()
        End Function

        ''' <summary>Reads one reply, multi-line ("123-" ... "123 ") included.</summary>
        Private Function ReadReply() As (Code As Integer, Text As String)
            Dim line As String = ReadLine()
            Dim text As String = line
            If line.Length >= 4 AndAlso line(3) = "-"c Then
                Dim last As String = line.Substring(0, 3) & " "
                Do
                    line = ReadLine()
                    text &= ControlChars.Lf & line
                Loop Until line.StartsWith(last)
            End If
            Dim code As Integer
            If line.Length < 3 OrElse Not Integer.TryParse(line.Substring(0, 3), code) Then
                Throw New IOException("Bad FTP reply: " & line)
            End If
            Return (code, text)
        End Function

        Private Function ReadLine() As String
            Dim line As String = _reader.ReadLine()
            If line Is Nothing Then Throw New IOException("The FTP server closed the connection.")
            Return line
        End Function

        Private Shared Function Expect(reply As (Code As Integer, Text As String), ParamArray codes As Integer()) As (Code As Integer, Text As String)
            If Array.IndexOf(codes, reply.Code) < 0 Then Throw New IOException("FTP server: " & reply.Text)
            Return reply
        End Function
    End Class

End Namespace
