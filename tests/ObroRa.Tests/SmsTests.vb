Imports System.Threading

''' <summary>
''' SMS by modem (TabPage43): through the serial port to a pty pair from socat that stands in for
''' the modem; the test reads the modem's end. Port, baud rate and timeout are the page's own.
''' </summary>
<Collection("Programm")>
Public Class SmsTests
    Implements IDisposable

    Private ReadOnly sModem As String = Path.Combine(Programm.Arbeitsordner, "modem-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly sPort As String = "/dev/ttyS" & (Programm.Fenster.iComPort - 1)
    Private ReadOnly pSocat As Process
    Private ReadOnly sbEmpfangen As New Text.StringBuilder

    Public Sub New()
        Dim f As main = Programm.Fenster
        pSocat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & sPort & " pty,raw,echo=0,link=" & sModem) With {.UseShellExecute = False})
        Dim dtEnde As Date = Now.AddSeconds(10)
        Do Until File.Exists(sModem) AndAlso File.Exists(sPort)
            Assert.True(Now < dtEnde, "socat made no pty pair")
            Thread.Sleep(50)
        Loop
        Dim tLesen As New Thread(Sub()
                                     Try
                                         Using fsModem As New FileStream(sModem, FileMode.Open, FileAccess.Read)
                                             Do
                                                 Dim iByte As Integer = fsModem.ReadByte()
                                                 If iByte < 0 Then Exit Do
                                                 SyncLock sbEmpfangen
                                                     sbEmpfangen.Append(ChrW(iByte))
                                                 End SyncLock
                                             Loop
                                         End Using
                                     Catch ex As IOException
                                     End Try
                                 End Sub)
        tLesen.IsBackground = True
        tLesen.Start()
        Programm.Ausfuehren(Sub()
                                f.ToolStripButton15.PerformClick()
                                f.Button1000.PerformClick()
                                f.tab.SelectedTab = f.TabPage43
                                f.tb_Empaenger_SMS.Text = "01701234567"
                                f.tb_Absender_SMS.Text = "Telviro"
                            End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        pSocat.Kill()
        pSocat.WaitForExit()
        If File.Exists(sPort) Then File.Delete(sPort)
    End Sub

    ''' <summary>What the modem received, once it ends with sEnde or 10 s have passed.</summary>
    Private Function Empfangen(ByVal sEnde As String) As String
        Dim dtEnde As Date = Now.AddSeconds(10)
        Do
            SyncLock sbEmpfangen
                If sbEmpfangen.ToString().EndsWith(sEnde) OrElse Now > dtEnde Then Return sbEmpfangen.ToString()
            End SyncLock
            Thread.Sleep(50)
        Loop
    End Function

    ''' <summary>
    ''' A general fault comes, the sms timer (ticking every iIntervall ms) runs the send until the
    ''' alarm ends, then the fault goes; returns the texts of the messages shown.
    ''' </summary>
    Friend Shared Function Alarm(ByVal iIntervall As Integer) As List(Of String)
        Dim f As main = Programm.Fenster
        Programm.Ausfuehren(Sub() f.sms.Interval = iIntervall)
        Try
            Return ProtokollTests.Meldungen(
                Sub()
                    f.ST_Archiv.astFehlermeldungen_Allgemein.bStoerung = 1
                    f.Fehler_erkennen()
                    Dim dtEnde As Date = Now.AddSeconds(20)
                    Do While (f.bSMS_Alarm = 1 Or f.bSMS_HilfsVariable <> 1) AndAlso Now < dtEnde
                        Application.DoEvents()
                        Thread.Sleep(20)
                    Loop
                End Sub)
        Finally
            Programm.Ausfuehren(Sub()
                                    f.sms.Interval = 12000
                                    f.ST_Archiv.astFehlermeldungen_Allgemein.bStoerung = 0
                                    f.Fehler_erkennen()
                                End Sub)
        End Try
    End Function

    <Fact>
    Public Sub Ein_Alarm_waehlt_und_sendet_die_Meldung_an_das_Modem()
        Dim f As main = Programm.Fenster
        Programm.Ausfuehren(Sub() f.tb_Absender_SMS.Text = "Anlage")
        Dim lsMeldungen As List(Of String) = Alarm(100)
        Assert.Empty(lsMeldungen)
        Assert.Equal(CByte(0), f.bSMS_Alarm)
        Dim sText As String = String.Concat(f.asSpracharray(104).Select(Function(c) Hex(AscW(c)).PadLeft(2, "0"c)))
        Dim sEmpfangen As String = Empfangen(ChrW(3) & vbCr)
        Assert.Matches("^atdt001722278020\r\x0201/\d{5}/O/01/01701234567/Anlage//3/" & sText & "/[0-9A-F]{2}\x03\r$", sEmpfangen)
        ' The length field counts every character between STX and ETX, the checksum included.
        Dim sRahmen As String = sEmpfangen.Substring(sEmpfangen.IndexOf(ChrW(2))).TrimEnd(vbCr)
        Assert.Equal(sRahmen.Length - 2, CInt(sRahmen.Substring(4, 5)))
    End Sub

    ''' <summary>The port's own buttons sit on Panel67, which the program hides at start (Parameter); shown here.</summary>
    <Fact>
    Public Sub Von_Hand_wird_der_Port_geprueft_geoeffnet_gewaehlt_gesendet_und_geschlossen()
        Dim f As main = Programm.Fenster
        Dim sRahmen As String = ChrW(2) & "01/00048/O/01/01701234567/Telviro//3/54657374/A9" & ChrW(3)
        Programm.Ausfuehren(Sub()
                                f.Panel67.Show()
                                f.txtPortNum.Text = CStr(f.iComPort)
                                f.txt.Text = "Test"
                            End Sub)
        Assert.Equal({"Port available"}, ProtokollTests.Meldungen(Sub() f.btnTest.PerformClick()))
        Assert.Empty(ProtokollTests.Meldungen(Sub() f.btnOpenCom.PerformClick()))
        Programm.Ausfuehren(Sub() f.Button66.PerformClick())
        Assert.Equal({"Laenge 48", "Cks :2729", "Cks Hex: 169", sRahmen}, ProtokollTests.Meldungen(Sub() f.btnTx.PerformClick()))
        ' A character below 16 and a checksum below 16 keep two hex digits, and the length
        ' counts them.
        Dim sRahmen2 As String = ChrW(2) & "01/00050/O/01/01701234567/Telviro//3/5465737409/0B" & ChrW(3)
        Programm.Ausfuehren(Sub() f.txt.Text = "Test" & vbTab)
        Assert.Equal({"Laenge 50", "Cks :2827", "Cks Hex: 11", sRahmen2}, ProtokollTests.Meldungen(Sub() f.btnTx.PerformClick()))
        Programm.Ausfuehren(Sub()
                                f.btnCloseCom.PerformClick()
                                f.Panel67.Hide()
                            End Sub)

        Assert.Equal("atdt001700000000" & vbCr & sRahmen & vbCr & sRahmen2 & vbCr, Empfangen(sRahmen2 & vbCr))
        Assert.True(Programm.Ausfuehren(Function() f.btnOpenCom.Enabled AndAlso Not f.btnTx.Enabled))
    End Sub

End Class
