Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

''' <summary>
''' The cold- and hot-water logs: fetched by FTP from the controller (a local FTP server on
''' 127.0.0.1:21, the address the PLC stand-in gives), shown, and saved as .xls and .txt.
''' </summary>
<Collection("Programm")>
Public Class ProtokollTests
    Implements IDisposable

    ''' <summary>
    ''' Log lines in the controller's semicolon format; tests wrap them with Protokoll and expect
    ''' the rows that Zeilen reads from the lists to equal them unchanged.
    ''' </summary>
    Private Const sZeile1 As String = "01.03.2024;10:00:00;A-Ventil 1;Spuelung;"
    Private Const sZeile2 As String = "01.03.2024;11:00:00;A-Ventil 2;Spuelung;"
    ''' <summary>
    ''' A fresh folder per test instance, inside the working folder so that Programm.Dispose removes
    ''' it with the rest; it is the FTP root, so logs go into its ftp subfolder and 1.xml into the
    ''' root itself.
    ''' </summary>
    Private ReadOnly sServer As String = Path.Combine(Programm.Arbeitsordner, "steuerung-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly pServer As Process

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(sServer, "ftp"))
        Dim sSkript As String = sServer & ".py"
        ' The server's one user gets the folder passed as first argument, with rights to list,
        ' read, write and delete; the fetch tests need delete, because they check that a fetched
        ' log is gone from the server.
        File.WriteAllText(sSkript, "import logging, os, sys, threading" & vbLf &
            "threading.Thread(target=lambda: (sys.stdin.read(), os._exit(0))).start()" & vbLf &
            "from pyftpdlib.authorizers import DummyAuthorizer" & vbLf &
            "from pyftpdlib.handlers import FTPHandler" & vbLf &
            "from pyftpdlib.servers import FTPServer" & vbLf &
            "logging.basicConfig(level=logging.ERROR)" & vbLf &
            "FTPHandler.authorizer = DummyAuthorizer()" & vbLf &
            "FTPHandler.authorizer.add_user('Anonymous', 'Pass', sys.argv[1], perm='elradfmw')" & vbLf &
            "FTPServer(('127.0.0.1', 21), FTPHandler).serve_forever()" & vbLf)
        ' The server ends with the test process too: it stops when its standard input closes.
        pServer = Process.Start(New ProcessStartInfo("/usr/bin/python3", sSkript & " " & sServer) With {.UseShellExecute = False, .RedirectStandardInput = True})
        ' Waits until port 21 accepts a connection. The filter passes a SocketException on only
        ' once the 20 seconds are over, so a server that never comes up fails the constructor
        ' instead of looping.
        Dim dtEnde As Date = Now.AddSeconds(20)
        Do
            Try
                Using c As New TcpClient("127.0.0.1", 21)
                End Using
                Exit Do
            Catch ex As SocketException When Now < dtEnde
                Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Every test ends offline, whatever it switched to, so the next one starts from a known
        ' state. The server is then stopped and awaited so that the next instance's server can
        ' bind port 21.
        Programm.Online(False)
        pServer.Kill()
        pServer.WaitForExit()
    End Sub

    Private Shared Function Protokoll(ByVal ParamArray asZeilen As String()) As String
        ' Builds a log as the controller writes it: the header line, then the given lines, each
        ' ended by CRLF. For example, Protokoll(sZeile2) gives the header, CRLF, sZeile2, CRLF.
        Return "Datum;Uhrzeit;Ventil;Meldung;" & vbCrLf & String.Join(vbCrLf, asZeilen) & vbCrLf
    End Function

    ''' <summary>Runs a, answers each message box with its first button (Yes, OK) and returns their texts.</summary>
    Friend Shared Function Meldungen(ByVal a As Action) As List(Of String)
        Dim lsTexte As New List(Of String)
        Programm.MitDialogen(a, Function(fDialog)
                                    ' Reads the text field of Mono's message box directly, so
                                    ' every dialog met here must be such a box. The result is the
                                    ' texts gathered here, not the list that MitDialogen returns.
                                    lsTexte.Add(CStr(fDialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fDialog)))
                                    Return Programm.Bestaetigen(fDialog)
                                End Function)
        Return lsTexte
    End Function

    ''' <summary>Clicks a fetch button, answers Yes, and lets the ftpThread timer tick until it stops.</summary>
    Private Shared Function Holen(ByVal btHolen As Button) As List(Of String)
        Dim f As main = Programm.Fenster
        ' With a 2-second interval the ftpThread timer ticks often enough for the 30-second wait
        ' below; the usual 40000 is set back afterwards.
        Programm.Ausfuehren(Sub() f.ftpThread.Interval = 2000)
        Dim lsTexte As List(Of String) = Meldungen(Sub() btHolen.PerformClick())
        Dim dtEnde As Date = Now.AddSeconds(30)
        ' The fetch counts as done once the timer has switched itself off; the timer belongs to
        ' the program's thread, so each read goes through Ausfuehren.
        Do While Programm.Ausfuehren(Function() f.ftpThread.Enabled)
            Assert.True(Now < dtEnde, "the fetch did not end")
            Thread.Sleep(200)
        Loop
        Programm.Ausfuehren(Sub() f.ftpThread.Interval = 40000)
        Return lsTexte
    End Function

    ''' <summary>Reads a flag of the controller and clears it, as the device does once it has served it.</summary>
    Private Shared Function Steuerung(ByVal sVariable As String) As Byte
        ' Assigning to the function name sets the result before the flag is cleared. A test
        ' therefore sees whether the program set the flag since the last read, and the next read
        ' starts from 0.
        Steuerung = CByte(Programm.Steuerung(sVariable, GetType(Byte)))
        Programm.Schreiben(sVariable, CByte(0))
    End Function

    Private Shared Function Zeilen(ByVal lv As ListView) As String()
        ' Runs on the program's thread. Each row becomes its subitem texts joined by ';', the form
        ' of the expected log lines.
        Return Programm.Ausfuehren(Function() lv.Items.Cast(Of ListViewItem)().Select(Function(x) String.Join(";", x.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray())
    End Function

    ''' <summary>
    ''' Saves through a button whose dialogs are the save dialog alone, and its question whether to
    ''' replace a file that exists; returns the lines saved.
    ''' </summary>
    Private Shared Function Speichern(ByVal btSpeichern As Button, ByVal sDatei As String) As String()
        ' Counted before the click, because saving creates the file. A new file brings only the
        ' save dialog; an existing one also brings the replace question, which Datei_waehlen
        ' answers with its first button.
        Dim iDialoge As Integer = If(File.Exists(sDatei), 2, 1)
        Assert.Equal(iDialoge, Programm.MitDialogen(Sub() btSpeichern.PerformClick(), Programm.Datei_waehlen(sDatei)).Count)
        Return File.ReadAllLines(sDatei)
    End Function

    Private Shared Function Neue_Datei(ByVal sName As String) As String
        ' The GUID prefix gives a name not yet used in the working folder, so the first save under
        ' it asks no replace question; sName stays at the end and keeps its extension.
        Return Path.Combine(Programm.Arbeitsordner, Guid.NewGuid().ToString("N") & sName)
    End Function

    <Fact>
    Public Sub Kaltwasser_holen_zeigt_jedes_Mal_das_ganze_neue_Protokoll()
        Dim f As main = Programm.Fenster
        Dim sLog As String = Path.Combine(sServer, "ftp", "Protokoll.txt")
        Programm.Online(True)
        Programm.Ansicht(f.Button1000, f.ToolStripButton12)

        ' A fetch shows exactly one message, which Meldungen answers with its first button; the
        ' list then holds the log's lines without its header.
        File.WriteAllText(sLog, Protokoll(sZeile1, sZeile2))
        Assert.Single(Holen(f.Button59))
        Assert.Equal({sZeile1, sZeile2}, Zeilen(f.ListView4))
        ' Fetching removes the log from the server and sets the controller's flag; Steuerung also
        ' clears that flag.
        Assert.False(File.Exists(sLog))
        Assert.Equal(CByte(1), Steuerung("ProtokollErstzugriff_uebertragung"))

        File.WriteAllText(sLog, Protokoll("02.03.2024;09:00:00;C-Ventil 4;Spuelung;"))
        Holen(f.Button59)
        Assert.Equal({"02.03.2024;09:00:00;C-Ventil 4;Spuelung;"}, Zeilen(f.ListView4))
    End Sub

    <Fact>
    Public Sub Warmwasser_holen_zeigt_das_Protokoll_der_Steuerung()
        Dim f As main = Programm.Fenster
        Dim sLog As String = Path.Combine(sServer, "ftp", "Protokoll2.txt")
        Programm.Online(True)
        Programm.Ansicht(f.Button79, f.ToolStripButton16)

        File.WriteAllText(sLog, Protokoll(sZeile2))
        Assert.Single(Holen(f.Button77))
        Assert.Equal({sZeile2}, Zeilen(f.ListView7))
        Assert.False(File.Exists(sLog))
        Assert.Equal(CByte(1), Steuerung("iProtokollErstzugriff_uebertragung2"))
    End Sub

    <Fact>
    Public Sub Holen_ohne_Verbindung_meldet_sie_und_ohne_Protokoll_der_Steuerung_bleibt_kein_altes()
        Dim f As main = Programm.Fenster
        ' Local logs in the program's c:\Telviro; the end of this test shows that a fetch with no
        ' log on the controller leaves the lists empty rather than showing these.
        File.WriteAllText(Programm.Telviro("1.txt"), Protokoll(sZeile1))
        File.WriteAllText(Programm.Telviro("2.txt"), Protokoll(sZeile2))
        Programm.Online(False)
        Programm.Ansicht(f.Button1000, f.ToolStripButton12)
        ' Offline, each fetch button shows the same two messages, language entries 167 and 79, in
        ' that order.
        Assert.Equal({f.asSpracharray(167), f.asSpracharray(79)}, Meldungen(Sub() f.Button59.PerformClick()))
        Programm.Ansicht(f.Button79, f.ToolStripButton16)
        Assert.Equal({f.asSpracharray(167), f.asSpracharray(79)}, Meldungen(Sub() f.Button77.PerformClick()))

        Programm.Online(True)
        Holen(f.Button77)
        Assert.Empty(Zeilen(f.ListView7))
        Programm.Ansicht(f.Button1000, f.ToolStripButton12)
        Holen(f.Button59)
        Assert.Empty(Zeilen(f.ListView4))
    End Sub

    <Fact>
    Public Sub Fehlt_das_Protokoll_bleiben_die_Listen_leer()
        Dim f As main = Programm.Fenster
        File.Delete(Programm.Telviro("1.txt"))
        File.Delete(Programm.Telviro("2.txt"))
        Programm.Ansicht(f.Button1000, f.ToolStripButton12)
        ' A modal message here would hold Ausfuehren until its 120-second timeout, so this step
        ' also shows that the missing files bring no message.
        Programm.Ausfuehren(Sub() f.Button58.PerformClick())
        Programm.Ansicht(f.Button79, f.ToolStripButton16)
        Programm.Ausfuehren(Sub() f.Button78.PerformClick())
        Assert.Empty(Zeilen(f.ListView4))
        Assert.Empty(Zeilen(f.ListView7))
    End Sub

    <Fact>
    Public Sub Nach_Excel_steht_das_Protokoll_unter_der_Vorlage()
        Dim f As main = Programm.Fenster
        ' The .xls is tab-separated text: a template whose first cell is the title, then one row
        ' per log line, without the header.
        File.WriteAllText(Programm.Telviro("1.txt"), Protokoll(sZeile1, sZeile2))
        File.WriteAllText(Programm.Telviro("2.txt"), Protokoll(sZeile2))

        Programm.Ansicht(f.Button1000, f.ToolStripButton12)
        Dim asKw As String() = Speichern(f.Button48, Neue_Datei("kw.xls"))
        Assert.Equal("Protokoll Kaltwasser", asKw(0).Split(ControlChars.Tab)(0))
        ' Cold water: rows 0 to 13 are the template, so the two log lines are rows 14 and 15 and
        ' the file has 16 lines.
        Assert.Equal({"01.03.2024", "10:00:00", "A-Ventil 1", "Spuelung"}, asKw(14).Split(ControlChars.Tab))
        Assert.Equal({"01.03.2024", "11:00:00", "A-Ventil 2", "Spuelung"}, asKw(15).Split(ControlChars.Tab))
        Assert.Equal(16, asKw.Length)

        Programm.Ansicht(f.Button79, f.ToolStripButton16)
        Dim asWw As String() = Speichern(f.Button76, Neue_Datei("ww.xls"))
        Assert.Equal("Protokoll Warmwasser", asWw(0).Split(ControlChars.Tab)(0))
        ' The hot-water template is longer, rows 0 to 22, so its one log line is row 23 of 24.
        Assert.Equal({"01.03.2024", "11:00:00", "A-Ventil 2", "Spuelung"}, asWw(23).Split(ControlChars.Tab))
        Assert.Equal(24, asWw.Length)
    End Sub

    <Fact>
    Public Sub Als_Text_gespeichert_ist_das_Protokoll_wie_geholt()
        Dim f As main = Programm.Fenster
        File.WriteAllText(Programm.Telviro("1.txt"), Protokoll(sZeile1, sZeile2))
        File.WriteAllText(Programm.Telviro("2.txt"), Protokoll(sZeile2))

        Dim sDatei As String = Neue_Datei("protokoll.txt")
        Programm.Ansicht(f.Button1000, f.ToolStripButton12)
        ' ReadAllLines drops the line ends, so joining with CRLF and adding the last one rebuilds
        ' the file for the comparison with Protokoll.
        Assert.Equal(Protokoll(sZeile1, sZeile2), String.Join(vbCrLf, Speichern(f.BtnKwProtSpeichernTxt, sDatei)) & vbCrLf)
        ' The same name again: the file is replaced.
        Programm.Ansicht(f.Button79, f.ToolStripButton16)
        Assert.Equal(Protokoll(sZeile2), String.Join(vbCrLf, Speichern(f.btnWWProtSpeichernTxt, sDatei)) & vbCrLf)
    End Sub

    ''' <summary>Button20 fetches the plant configuration 1.xml from the controller by FTP and opens it.</summary>
    <Fact>
    Public Sub Anlage_von_der_Steuerung_holen_oeffnet_ihre_1_xml()
        Dim f As main = Programm.Fenster
        ' The file is made from the program's own archive with two values changed, and the archive
        ' is then set back, so only loading the file can bring those values in. All of this runs
        ' on the program's thread, which owns ST_Archiv.
        Dim xs As New Xml.Serialization.XmlSerializer(GetType(cArchiv))
        Programm.Ausfuehren(Sub()
                                Dim sProjekt As String = f.ST_Archiv.sProjekt
                                Dim sName As String = f.ST_Archiv.astC_Ventil(17).sName
                                f.ST_Archiv.sProjekt = "Projekt Steuerung"
                                f.ST_Archiv.astC_Ventil(17).sName = "Dach"
                                Using sw As New StreamWriter(Path.Combine(sServer, "1.xml"))
                                    xs.Serialize(sw, f.ST_Archiv)
                                End Using
                                f.ST_Archiv.sProjekt = sProjekt
                                f.ST_Archiv.astC_Ventil(17).sName = sName
                            End Sub)
        Programm.Online(True)
        Programm.Seite(f.TabPage2)
        Assert.Empty(Meldungen(Sub() f.Button20.PerformClick()))
        Programm.Ausfuehren(Sub()
                                Assert.Equal("Dach", f.ST_Archiv.astC_Ventil(17).sName)
                                Assert.Equal("Projekt Steuerung", f.TextBox1.Text)
                            End Sub)
    End Sub

End Class
