' Sets up the main form and its language, archive and timer data. Neu_Load first lets Ini read the
' address and language from two ini files, then loads the translation table astSprachen from XML
' and applies it to menus, tagged controls and the ListView headers. It then creates the archive,
' timer and day-store objects and hands over to the parameter, tree and protocol routines. The
' language menu handlers repeat the text pass for one language, and the open and save handlers
' move ST_Archiv between the form fields and an XML file before running a fixed series of refresh
' routines. The remaining handlers keep the timer editor's slots and On/Off boxes consistent, and
' TimeAdd does clock arithmetic on times packed as HHMMSS integers.
Imports TwinCAT.Ads
Imports System.IO

Partial Public Class main
    Inherits System.Windows.Forms.Form

    Friend WithEvents PbKwProtokollLaden As System.Windows.Forms.ProgressBar
    Friend WithEvents PbWwProtokollLaden As System.Windows.Forms.ProgressBar

    Public WithEvents pd As System.Drawing.Printing.PrintDocument
    Public WithEvents moRS232 As Rs232

    ''' <summary>
    ''' Runs on the form's Load event, and the order of steps matters. Ini sets ip and
    ''' bAktuelleSprache before the language pass reads them. The translation table is loaded before
    ''' any asSpracharray text is used. ST_Archiv is created before ip is copied into it and before
    ''' the parameter routines run.
    ''' </summary>
    Private Sub Neu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer
        Dim j As Integer

        Ini()

        adsClient = New TcAdsClient()
        iZaehler = 1
        ' Fills slots 1 to 3050 of both tables with new entries, so a failed XML load below still
        ' leaves an object, not Nothing, at each slot this file reads. Slot 0 is left unset.
        Do
            astSprachen(iZaehler) = New cSprachen
            iZaehler = iZaehler + 1
        Loop While iZaehler <= 3050
        iZaehler = 1
        Do
            astSprachen2(iZaehler) = New cSprachen
            iZaehler = iZaehler + 1
        Loop While iZaehler <= 3050

        Try
            Dim reader As StreamReader
            Dim serializer As System.Xml.Serialization.XmlSerializer
            ' An XmlSerializer instance is created
            sDateiname = "c:\Telviro\Sprachen.xml"
            ' The serializer is built for the array type cSprachen(), so the file must hold a
            ' serialized array of that type. On success, the deserialized array replaces
            ' astSprachen as a whole, including its length.
            serializer = New System.Xml.Serialization.XmlSerializer(astSprachen.GetType)
            reader = New StreamReader(sDateiname)
            ' Read the Xml file and deserialize and assign to astSprachen
            astSprachen = DirectCast(serializer.Deserialize(reader), cSprachen())
            ' Release all resources
            reader.Close()
        Catch ex As Exception
            MessageBox.Show(asSpracharray(23))
        End Try

        ' Any stored language other than 1 is treated as English.
        If bAktuelleSprache = 1 Then
            Sprache("Deutsch")
        Else
            Sprache("Englisch")
        End If

        ' Entry n+1 of the table feeds text slot n: asSpracharray(9) comes from astSprachen(10)
        ' and asSpracharray(200) from astSprachen(201). Entry 1 is never read this way.
        For iZaehler = 1 To 200
            If (bAktuelleSprache = 1) Then
                asSpracharray(iZaehler) = astSprachen(iZaehler + 1).Deutsch
            Else
                asSpracharray(iZaehler) = astSprachen(iZaehler + 1).Englisch
            End If
        Next iZaehler

        ' Each control yielded by CollectedControls is compared by name with entries 200 to 3050,
        ' which is 2851 comparisons per control. Only controls whose Tag is "2" are relabelled,
        ' and if several entries share a name, the last one wins.
        For Each x As Control In CollectedControls(Me)

            For iZaehler = 200 To 3050
                If x.Name = astSprachen(iZaehler).Control Then
                    If x.Tag = "2" Then
                        If bAktuelleSprache = 1 Then
                            x.Text = astSprachen(iZaehler).Deutsch
                        Else
                            x.Text = astSprachen(iZaehler).Englisch
                        End If
                    End If

                End If
            Next iZaehler

        Next

        cboStatusLine.Items.Add("CTS")
        cboStatusLine.Items.Add("DSR")
        cboStatusLine.Items.Add("RI")
        cboStatusLine.Items.Add("CD")

        i = 100
        j = 1

        'Daten für die neue Struktur anlegen
        ST_Archiv = New cArchiv
        stEinstellung = New cEinstellungen

        'A-Ventil
        For iZaehler = 1 To 50
            ' Archive slots run from 1 to 50 here and in the device loops below; slot 0 of these
            ' arrays stays Nothing.
            ST_Archiv.astA_Ventil(iZaehler) = New cA_Ventil
            ST_Archiv.astFehlermeldungen_A_Ventil(iZaehler) = New cFehlermeldungen_A_Ventil
        Next iZaehler

        'B-Ventil
        For iZaehler = 1 To 50
            ST_Archiv.astB_Ventil(iZaehler) = New cB_Ventil
            ST_Archiv.astNenngroesse(iZaehler) = New cNenngroesse
            ST_Archiv.astFehlermeldungen_B_Ventil(iZaehler) = New cFehlermeldungen_B_Ventil
        Next iZaehler

        For iZaehler = 1 To 10
            astB_Ventil_Fuer_Steuerung(iZaehler) = New cB_Ventil_T
        Next iZaehler

        'C-Ventil
        For iZaehler = 1 To 50
            ST_Archiv.astC_Ventil(iZaehler) = New cC_Ventil
            ST_Archiv.astFehlermeldungen_C_Ventil(iZaehler) = New cFehlermeldungen_C_Ventil
        Next iZaehler

        'Entwässerung
        For iZaehler = 1 To 50
            ST_Archiv.astEntwaesserungen(iZaehler) = New cEntwaesserungen
            ST_Archiv.astFehlermeldungen_Entwaesserungen(iZaehler) = New cFehlermeldungen_Entwaesserungen
        Next iZaehler

        'ÜberlaufSensoren
        For iZaehler = 1 To 50
            ST_Archiv.astUeberlauf_Sensoren(iZaehler) = New cUeberlauf_Sensoren
        Next iZaehler

        'Volumen-Sensor
        For iZaehler = 1 To 50
            ST_Archiv.astVolumen_Sensoren(iZaehler) = New cVolumen_Sensoren
            ST_Archiv.astFehlermeldungen_VolumenSensoren(iZaehler) = New cFehlermeldungen_VolumenSensoren
        Next iZaehler

        'TemperaturSensor-Warmwasser
        For iZaehler = 1 To 100
            ' astTemperaturSensorWarmWasser gets 100 slots and astTemperatur_Sensoren 51, unlike
            ' the 50 slots of the other device arrays.
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler) = New cTemperaturSensorWarmWasser
        Next iZaehler
        ' A single object, not a per-slot array.
        ST_Archiv.astFehlermeldungen_Allgemein = New cFehlermeldungen_Allgemein

        'Temperatur_Sensoren
        For iZaehler = 1 To 51
            ST_Archiv.astTemperatur_Sensoren(iZaehler) = New cTemperatur_Sensoren
            ST_Archiv.astFehlermeldungen_TemperaturSensoren(iZaehler) = New cFehlermeldungen_TemperaturSensoren
        Next iZaehler

        'DruckSensor
        For iZaehler = 1 To 50
            ST_Archiv.astDruck_Sensoren(iZaehler) = New cDruck_Sensoren
        Next iZaehler

        'Zeitsteuerung und Anzeige anlegen
        For iZaehler = 0 To 9
            ' Ten timer programs and displays, indexed 0 to 9 rather than from 1; Einfuegen_Click
            ' indexes astZeitsteuerung by iProgrammTyp.
            astZeitsteuerung(iZaehler) = New cZeitsteuerung
            stAnzeige(iZaehler) = New cAnzeige
        Next iZaehler

        ' Called once ST_Archiv, stEinstellung and the timer and display tables above have been
        ' created.
        Call Parameter.Parameter_schreiben()

        '1 alt
        astA_Ventil_ZeitenSpeicher_Tag(1) = New cA_Ventil_Speicher_Tag
        '2 neu
        astA_Ventil_ZeitenSpeicher_Tag(2) = New cA_Ventil_Speicher_Tag

        'B-Ventil
        astB_Ventil_ZeitenSpeicher_Tag(1) = New cB_Ventil_Speicher_Tag
        astB_Ventil_ZeitenSpeicher_Tag(2) = New cB_Ventil_Speicher_Tag

        'C-Ventil

        astC_Ventil_ZeitenSpeicher_Tag(1) = New cC_Ventil_Speicher_Tag
        astC_Ventil_ZeitenSpeicher_Tag(2) = New cC_Ventil_Speicher_Tag

        'Entwässerungen
        astEntwaesserungen_ZeitenSpeicher_Tag(1) = New cEntwaesserungen_Speicher_Tag
        astEntwaesserungen_ZeitenSpeicher_Tag(2) = New cEntwaesserungen_Speicher_Tag

        'Temperaturen
        astTemperaturSensorWW_ZeitenSpeicher_Tag(1) = New cTemperaturSensorWW_Speicher_Tag
        astTemperaturSensorWW_ZeitenSpeicher_Tag(2) = New cTemperaturSensorWW_Speicher_Tag

        'Sprachen
        Call sSprachen()

        'Funktionen (Hauptparameter)
        Call Parameter.parameter()

        'ListView1
        ListView1.Clear()
        ListView1.GridLines = True
        ' Tracing the inserts: two inserts at 0 give [blank, blank], and each header then goes in
        ' just before the second blank. The result is a 1-pixel column at each end, with the six
        ' text columns between them in the order 9, 39, 40, 41, 12, 13.
        ListView1.Columns.Insert(0, "", 1, HorizontalAlignment.Center)
        ListView1.Columns.Insert(0, "", 1, HorizontalAlignment.Center)
        ListView1.Columns.Insert(1, asSpracharray(9), 60, HorizontalAlignment.Center)
        ListView1.Columns.Insert(2, asSpracharray(39), 130, HorizontalAlignment.Center)
        ListView1.Columns.Insert(3, asSpracharray(40), 80, HorizontalAlignment.Center)
        ListView1.Columns.Insert(4, asSpracharray(41), 100, HorizontalAlignment.Center)
        ListView1.Columns.Insert(5, asSpracharray(12), 100, HorizontalAlignment.Center)
        ListView1.Columns.Insert(6, asSpracharray(13), 230, HorizontalAlignment.Center)

        ToolStrip1.Hide()
        ToolStrip2.Hide()

        ' Copies the address Ini placed in ip into the newly created archive.
        ST_Archiv.sAMS_NET_ID = ip.Text

        ' One Point value is reused for a size and three locations. SplitContainer1 becomes 1016
        ' by 710 at (0, 24), and the two hidden tool strips are placed at (196, 109) and (196,
        ' 140).
        Dim ListViewgroe As Point
        ListViewgroe.X = 1016
        ListViewgroe.Y = 710
        SplitContainer1.Size = ListViewgroe

        ListViewgroe.X = 0
        ListViewgroe.Y = 24
        SplitContainer1.Location = ListViewgroe

        ListViewgroe.X = 196
        ListViewgroe.Y = 109
        ToolStrip1.Location = ListViewgroe

        ListViewgroe.X = 196
        ListViewgroe.Y = 140
        ToolStrip2.Location = ListViewgroe

        'Auswahl Tempsensor für Kw-Eingang als Standard vorgeben zum Start
        rbTempSensorKwEingang.Checked = True

        Call Hand()

        ToolStripButton9.Image = ImageList1.Images.Item(1)

        Call addHashTable()

        Call Anpassen()

        ' Set only after every earlier step of Neu_Load has run.
        bfrmgeladen = True

        ' Hides the default instance of the empty Form1.
        Call Form1.Hide()
        ftpThread.Enabled = False
        ProtokollKwAnzeigen()
        ProtokollWwAnzeigen()
    End Sub


    ''' <summary>
    ''' Reads the first line of AMS.ini into ip and the first line of SPRACHE.ini into
    ''' bAktuelleSprache. Errors jump to Fehler, where only run-time errors 53 (file not found) and
    ''' 55 (file already open) are handled. Any other error leaves whatever values were already set.
    ''' </summary>
    Sub Ini()
        On Error GoTo Fehler

        Dim test As String

        'Ip-Adresse wird aus der Ini ausgelesen
        FileOpen(1, "c:\Telviro\AMS.ini", OpenMode.Input, Microsoft.VisualBasic.OpenAccess.Default, Microsoft.VisualBasic.OpenShare.Default, -1)
        test = LineInput(1)
        ' An empty first line falls back to the same fixed address that Fehler writes.
        If test = "" Then test = "203.0.113.62.1.1"
        FileClose(1)
        ip.Text = test

        'Sprache wird aus der Ini ausgelesen
        FileOpen(1, "c:\Telviro\SPRACHE.ini", OpenMode.Input, Microsoft.VisualBasic.OpenAccess.Default, Microsoft.VisualBasic.OpenShare.Default, -1)
        test = LineInput(1)
        ' An empty line means German (1). A non-numeric line makes CShort fail with an error other
        ' than 53 or 55, so the language then stays unchanged.
        If test = "" Then test = "1"
        bAktuelleSprache = CShort(test)
        FileClose(1)
        ' Keeps the success path from falling into the handler below.
        Exit Sub
Fehler:
        ' Both ini files are rewritten with the defaults, whichever of them failed, and the form
        ' takes the same defaults. Each file is closed before the next FileOpen reuses number 1.
        If Err.Number = 55 Or Err.Number = 53 Then
            FileOpen(1, "c:\Telviro\AMS.ini", OpenMode.Output, Microsoft.VisualBasic.OpenAccess.Default, Microsoft.VisualBasic.OpenShare.Default, -1)
            PrintLine(1, "203.0.113.62.1.1")
            FileClose(1)

            FileOpen(1, "c:\Telviro\SPRACHE.ini", OpenMode.Output, Microsoft.VisualBasic.OpenAccess.Default, Microsoft.VisualBasic.OpenShare.Default, -1)
            PrintLine(1, "1")
            FileClose(1)

            test = "1"

            ip.Text = "203.0.113.62.1.1"
            bAktuelleSprache = 1

        End If
    End Sub


    ''' <summary>
    ''' Adds addTime seconds to a clock time packed as HHMMSS and returns the packed result, or 0
    ''' once the sum reaches 24 hours.
    ''' </summary>
    Public Function TimeAdd(ByVal aktuelleZeit As Integer, ByVal addTime As Integer)
        Dim teilerHauser As Integer
        Dim teilerMinuten As Integer
        Dim teilerSekunden As Integer
        Dim teilerRest As Integer
        Dim Stunden As Integer
        Dim Minuten As Integer
        Dim Sekunden As Integer

        ' addTime is split into whole minutes and leftover seconds; Fix truncates, so 90 gives 1
        ' minute and 30 seconds.
        teilerRest = Fix(addTime / 60)        'Teiler für die Minuten
        Sekunden = Fix(addTime Mod 60)        'Minutenrest

        ' Unpacks the HHMMSS value: 235930 splits into 23, 59 and 30.
        teilerHauser = Fix(aktuelleZeit / 10000)                        'Teiler für die Stunden
        teilerMinuten = Fix((aktuelleZeit - (teilerHauser * 10000)) / 100)  'nach Minuten teilen
        teilerSekunden = aktuelleZeit - ((teilerHauser * 10000) + (teilerMinuten * 100))

        'addieren und kontrollrechnungen
        If (teilerSekunden + Sekunden) > 59 Then
            ' Both second values are below 60, so at most one minute carries: 30 + 30 gives 0
            ' seconds and one extra minute.
            Sekunden = teilerSekunden + Sekunden - 60
            teilerRest = teilerRest + 1
        Else
            Sekunden = teilerSekunden + Sekunden
        End If

        If (teilerMinuten + teilerRest) > 59 Then
            ' Minutes may carry several hours when addTime is large: 59 + 2 gives 1 minute and one
            ' more hour.
            Minuten = (teilerMinuten + teilerRest) Mod 60
            Stunden = teilerHauser + Fix((teilerMinuten + teilerRest) / 60)
        Else
            Minuten = teilerMinuten + teilerRest
            Stunden = teilerHauser
        End If

        ' A result past midnight is not wrapped; it becomes 0. Tracing 235930 plus 90 seconds: the
        ' seconds carry, 61 minutes carry, and hours reach 24, so 0 is returned. By contrast,
        ' 101530 plus 45 gives 101615.
        If Stunden >= 24 Then
            TimeAdd = 0
        Else
            TimeAdd = Stunden * 10000 + Minuten * 100 + Sekunden
        End If

    End Function

    Private Sub ZeitschaltuhrToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tab.SelectedTab = TabPage2
    End Sub

    Private Sub BeendenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem1.Click
        ' Schliessen runs while the form is still open, before Close.
        Schliessen()
        Me.Close()
    End Sub

    Private Sub EngischToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EngischToolStripMenuItem.Click
        ' Repeats the Neu_Load text pass for English only, ignoring bAktuelleSprache.
        For iZaehler = 1 To 200
            asSpracharray(iZaehler) = astSprachen(iZaehler + 1).Englisch
        Next

        For Each x As Control In CollectedControls(Me)
            For iZaehler = 200 To 3050
                If x.Name = astSprachen(iZaehler).Control Then
                    If x.Tag = "2" Then
                        x.Text = astSprachen(iZaehler).Englisch
                    End If
                End If
            Next
        Next
        ' Rebuilds the headers with the same layout as Neu_Load so they take the new English
        ' texts.
        ListView1.Clear()
        ListView1.GridLines = True
        ListView1.Columns.Insert(0, "", 1, HorizontalAlignment.Center)
        ListView1.Columns.Insert(0, "", 1, HorizontalAlignment.Center)
        ListView1.Columns.Insert(1, asSpracharray(9), 60, HorizontalAlignment.Center)
        ListView1.Columns.Insert(2, asSpracharray(39), 130, HorizontalAlignment.Center)
        ListView1.Columns.Insert(3, asSpracharray(40), 80, HorizontalAlignment.Center)
        ListView1.Columns.Insert(4, asSpracharray(41), 100, HorizontalAlignment.Center)
        ListView1.Columns.Insert(5, asSpracharray(12), 100, HorizontalAlignment.Center)
        ListView1.Columns.Insert(6, asSpracharray(13), 230, HorizontalAlignment.Center)


        ' bAktuelleSprache still holds the previous language while Parameter.parameter and Sprache
        ' run; it becomes 2 only afterwards.
        Call Parameter.parameter()
        Call Sprache("Englisch")
        bAktuelleSprache = 2

        'Treeview füllen
        Baum_Aktuallisieren()
        Baum2_Aktuallisieren()

    End Sub

    ''' <summary>
    ''' Sets the main and file menu captions from fixed strings rather than from astSprachen. Any
    ''' argument other than "Deutsch" or "Englisch" changes nothing.
    ''' </summary>
    Sub Sprache(ByVal Sprache As String)

        If Sprache = "Deutsch" Then
            DateiStripMenuItem.Text = "Datei"
            SpracheToolStripMenuItem.Text = "Sprache"
            HilfeToolStripMenuItem.Text = "Hilfe"
            ÖffnenToolStripMenuItem.Text = "Öffnen"
            SpeichernToolStripMenuItem.Text = "Speichern"
            ÜbertragenToolStripMenuItem.Text = "Übertragen"
            ToolStripMenuItem1.Text = "Drucken"
            ToolStripMenuItem2.Text = "Laden von der Steuerung"
            BeendenToolStripMenuItem1.Text = "Beenden"
            HilfeToolStripMenuItem1.Text = "Anleitung"
            InfoToolStripMenuItem.Text = "Info"
        End If

        If Sprache = "Englisch" Then
            DateiStripMenuItem.Text = "File"
            SpracheToolStripMenuItem.Text = "Language"
            HilfeToolStripMenuItem.Text = "Help"
            ÖffnenToolStripMenuItem.Text = "open"
            SpeichernToolStripMenuItem.Text = "save"
            ÜbertragenToolStripMenuItem.Text = "transfer"
            ToolStripMenuItem1.Text = "print"
            ToolStripMenuItem2.Text = "load from control"
            BeendenToolStripMenuItem1.Text = "close"
            HilfeToolStripMenuItem1.Text = "manual"
            InfoToolStripMenuItem.Text = "Info"
        End If
    End Sub

    ''' <summary>
    ''' Does for German what the English handler does, but leaves the ListView headers as they are.
    ''' It sets bAktuelleSprache to 1 after Parameter.parameter and Sprache.
    ''' </summary>
    Private Sub DeutschToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeutschToolStripMenuItem.Click
        For iZaehler = 1 To 200
            asSpracharray(iZaehler) = astSprachen(iZaehler + 1).Deutsch
        Next

        For Each x As Control In CollectedControls(Me)
            For iZaehler = 200 To 3050


                If x.Name = astSprachen(iZaehler).Control Then
                    If x.Tag = "2" Then
                        x.Text = astSprachen(iZaehler).Deutsch
                    End If

                End If
            Next
        Next

        Call Parameter.parameter()
        Call Sprache("Deutsch")
        bAktuelleSprache = 1

        'Treeview füllen
        Baum_Aktuallisieren()
        Baum2_Aktuallisieren()

    End Sub

    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        Info.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fault detection runs on a Stoermeldungen tick only while bProtokollKaltWasser is 0; any
    ''' other value skips that tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stoermeldungen.Tick
        If (bProtokollKaltWasser = 0) Then
            Call Fehler_erkennen()
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each call adds the next numbered entry, for example "Kanal 3", and the next call then
        ' adds "Kanal 4".
        cb_Kanal_Nummer_A_Ventile.Items.Add("Kanal " & iZaehler3)
        iZaehler3 = iZaehler3 + 1
        cb_Programmtyp_A_Ventile.SelectedIndex = -1

    End Sub

    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        Try
            Dim writer As StreamWriter
            Dim serializer As System.Xml.Serialization.XmlSerializer

            ' Show dialog
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                ' Form fields are copied into ST_Archiv first, so the file holds what is on screen
                ' at the moment of saving.
                ST_Archiv.sAMS_NET_ID = ip.Text
                ST_Archiv.sProjekt = TextBox1.Text
                ST_Archiv.sAnlage = TextBox2.Text
                ST_Archiv.sBearbeiter = TextBox4.Text

                sDateiname = SaveFileDialog1.FileName
                ' Changes sDateiname in place through its ByRef parameter before the writer opens
                ' it.
                CheckXMLFileName(sDateiname)
                ' An XmlSerializer instance is created
                serializer = New System.Xml.Serialization.XmlSerializer(ST_Archiv.GetType)
                ' Serialize the ST_Archiv 
                writer = New StreamWriter(sDateiname)
                serializer.Serialize(writer, ST_Archiv)
                ' Release all resources
                writer.Close()
            End If
        Catch ex As Exception
            ' Any failure in the Try block shows text slot 27; cancelling the dialog shows
            ' nothing.
            MessageBox.Show(asSpracharray(27))
        End Try

    End Sub

    ''' <summary>
    ''' Appends ".xml" unless the first case-insensitive match of ".xml" ends the name. For
    ''' "plan.XML", InStr returns 5, which equals 8 - 3, so nothing changes. For "plan", it returns
    ''' 0 against 1, giving "plan.xml".
    ''' </summary>
    Sub CheckXMLFileName(ByRef SString As Object)
        If InStr(SString, ".xml", CompareMethod.Text) <> Len((SString)) - 3 Then
            SString = SString + ".xml"
        End If
    End Sub


    Private Sub ÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripMenuItem.Click
        Try
            Dim reader As StreamReader
            Dim serializer As System.Xml.Serialization.XmlSerializer
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                sDateiname = OpenFileDialog1.FileName
                ' An XmlSerializer instance is created
                serializer = New System.Xml.Serialization.XmlSerializer(ST_Archiv.GetType)
                reader = New StreamReader(sDateiname)
                ' Read the Xml file and deserialize and assign to ST_Archiv
                ST_Archiv = DirectCast(serializer.Deserialize(reader), cArchiv)
                ' Release all resources
                reader.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(asSpracharray(23))
        End Try
        ' These assignments and the refresh calls run even when the dialog was cancelled or
        ' loading failed; they then show the archive that was already in memory.
        ip.Text = ST_Archiv.sAMS_NET_ID
        TextBox1.Text = ST_Archiv.sProjekt
        TextBox2.Text = ST_Archiv.sAnlage
        TextBox4.Text = ST_Archiv.sBearbeiter

        Call Kanal_Aktuallisieren()
        Call TemperaturSensoren_Aktuallisieren_AVentile()
        Call VolumenSensoren_Aktuallisieren_C_Ventile()
        Call TemperaturSensoren_Aktuallisieren_CVentile()
        Call Baum_Aktuallisieren()
        Call SensorWW_anzeigen()
        Call grafik_anzeigen()
        Call Hand()
        Call VolumenSensoren_Aktuallisieren_B_Ventile()
        Call VolumenSensoren_Kanal_Aktuallisieren()
        ' The selection-changed handlers are called directly with this menu's sender and e, so
        ' their work runs once for the loaded archive without any selection change.
        Call cb_Ventil_c_SelectedIndexChanged(sender, e)
        Call cbVentil_SelectedIndexChanged_1(sender, e)
        Call cbVentil_b_SelectedIndexChanged_1(sender, e)
        Call cbSensor_SelectedIndexChanged(sender, e)
        Call cbT_Sensor_SelectedIndexChanged(sender, e)
        Call cbGeberit_nummer_SelectedIndexChanged(sender, e)

    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim writer As StreamWriter
        Dim serializer As System.Xml.Serialization.XmlSerializer

        ' Serializes the whole in-memory translation table, in whatever state edits have left it,
        ' overwriting the existing file.
        serializer = New System.Xml.Serialization.XmlSerializer(astSprachen.GetType)
        ' Same file that Neu_Load reads.
        writer = New StreamWriter("c:\Telviro\Sprachen.xml")
        serializer.Serialize(writer, astSprachen)
        writer.Flush()
        writer.Close()
    End Sub

    ''' <summary>
    ''' Relabels a fixed set of labels and menu items straight from table entries 2 to 16. The
    ''' language is chosen by stEinstellung.isprach_auswahl rather than bAktuelleSprache, and values
    ''' other than 1 and 2 leave the texts as they are. In Neu_Load this runs after Sprache, so for
    ''' 1 or 2 it overrides those menu captions.
    ''' </summary>
    Sub sSprachen()
        If stEinstellung.isprach_auswahl = 1 Then

            Label10.Text = astSprachen(2).Deutsch
            Label14.Text = astSprachen(3).Deutsch
            Label11.Text = astSprachen(4).Deutsch
            Label12.Text = astSprachen(5).Deutsch
            Label4.Text = astSprachen(6).Deutsch
            Label5.Text = astSprachen(7).Deutsch
            Label7.Text = astSprachen(9).Deutsch
            ÖffnenToolStripMenuItem.Text = astSprachen(11).Deutsch
            SpeichernToolStripMenuItem.Text = astSprachen(12).Deutsch
            BeendenToolStripMenuItem1.Text = astSprachen(14).Deutsch
            HilfeToolStripMenuItem.Text = astSprachen(15).Deutsch
            InfoToolStripMenuItem.Text = astSprachen(16).Deutsch
        End If

        If stEinstellung.isprach_auswahl = 2 Then

            Label10.Text = astSprachen(2).Englisch
            Label14.Text = astSprachen(3).Englisch
            Label11.Text = astSprachen(4).Englisch
            Label12.Text = astSprachen(5).Englisch
            Label4.Text = astSprachen(6).Englisch
            Label5.Text = astSprachen(7).Englisch
            Label7.Text = astSprachen(9).Englisch
            ÖffnenToolStripMenuItem.Text = astSprachen(11).Englisch
            SpeichernToolStripMenuItem.Text = astSprachen(12).Englisch
            BeendenToolStripMenuItem1.Text = astSprachen(14).Englisch
            HilfeToolStripMenuItem.Text = astSprachen(15).Englisch
            InfoToolStripMenuItem.Text = astSprachen(16).Englisch
        End If

    End Sub

    Private Sub Einfuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        ' The editor state goes into slot Schaltauswahl.SelectedIndex of program iProgrammTyp. The
        ' On/Off flags and times are stored per slot, while the weekday boxes apply to the whole
        ' program, so every insert overwrites the weekdays for all of its slots.
        iZaehler = Schaltauswahl.SelectedIndex
        astZeitsteuerung(iProgrammTyp).Ein(iZaehler) = Ein.CheckState
        astZeitsteuerung(iProgrammTyp).Aus(iZaehler) = Aus.CheckState
        astZeitsteuerung(iProgrammTyp).Stunden(iZaehler) = stunden.Value
        astZeitsteuerung(iProgrammTyp).Minuten(iZaehler) = minuten.Value
        astZeitsteuerung(iProgrammTyp).Sekunden(iZaehler) = sekunden.Value
        astZeitsteuerung(iProgrammTyp).Montag = CheckBox_Montag.CheckState
        astZeitsteuerung(iProgrammTyp).Dienstag = CheckBox_Dienstag.CheckState
        astZeitsteuerung(iProgrammTyp).Mittwoch = CheckBox_Mittwoch.CheckState
        astZeitsteuerung(iProgrammTyp).Donnerstag = CheckBox_Donnerstag.CheckState
        astZeitsteuerung(iProgrammTyp).Freitag = CheckBox_Freitag.CheckState
        astZeitsteuerung(iProgrammTyp).Samstag = CheckBox_Samstag.CheckState
        astZeitsteuerung(iProgrammTyp).Sonntag = CheckBox_Sonntag.CheckState

        If Ein.CheckState = CheckState.Checked Or Aus.CheckState = CheckState.Checked Then
            ' When the slot was marked On or Off, the selection moves to the next slot but stops
            ' at index 9: from 3 it goes to 4, and at 9 it stays. iZaehler then follows the new
            ' selection.
            If Schaltauswahl.SelectedIndex < 9 Then
                Schaltauswahl.SelectedIndex = Schaltauswahl.SelectedIndex + 1

            End If
        End If
        iZaehler = Schaltauswahl.SelectedIndex

    End Sub

    ''' <summary>
    ''' Together with Aus_CheckedChanged, keeps at most one of Ein and Aus ticked, while both may be
    ''' clear.
    ''' </summary>
    Private Sub Ein_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ein.CheckedChanged

        ' Only a tick clears the other box; clearing it on every change would undo the tick.
        If Ein.Checked Then Aus.CheckState = CheckState.Unchecked
    End Sub


    Private Sub TextBox6_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged

        ' Any edit of TextBox6 clears Ein but leaves Aus as it is.
        Ein.CheckState = CheckState.Unchecked
    End Sub


    Private Sub Aus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Aus.CheckedChanged
        If Aus.Checked Then Ein.CheckState = CheckState.Unchecked
    End Sub

End Class
