''' <summary>The start and the window's own jobs: start screen, views, Info, languages.</summary>
<Collection("Programm")>
Public Class StartTests

    <Fact>
    Public Sub Start_zeigt_das_Startbild_mit_Kaltwasser_und_Warmwasser()
        ' Programm.Startbild gives five flags in a fixed order; right after start the first three
        ' must be set and the last two clear.
        Assert.Equal({True, True, True, False, False}, Programm.Startbild)
    End Sub

    <Fact>
    Public Sub Info_zeigt_Name_und_Version()
        Dim f As main = Programm.Fenster
        ' Each dialog the click opens is answered with Programm.Bestaetigen, and Single() fails
        ' unless exactly one text came back.
        Dim lsTexte = Programm.MitDialogen(Sub() f.InfoToolStripMenuItem.PerformClick(), AddressOf Programm.Bestaetigen)
        Assert.Contains("ObroRa", lsTexte.Single())
        ' The expected version is read from main's assembly at run time, so the test never pins a
        ' version number.
        Assert.Contains(GetType(main).Assembly.GetName().Version.ToString(), lsTexte.Single())
    End Sub

    <Fact>
    Public Sub Sprache_schaltet_Menues_Meldungen_und_Beschriftungen_um()
        Dim f As main = Programm.Fenster
        ' The tree keeps its valve in every language.
        Dim iKnoten As Integer = Programm.Ausfuehren(Function()
                                                         ' Giving valve 3 a number makes the rebuilt tree
                                                         ' contain it; GetNodeCount(True) counts the nodes at
                                                         ' every depth, so iKnoten is the total to compare
                                                         ' after each switch.
                                                         f.ST_Archiv.astA_Ventil(3).bVentilNummer = 3
                                                         f.Baum_Aktuallisieren()
                                                         Return f.TreeView1.GetNodeCount(True)
                                                     End Function)
        ' Umschalten clicks a language item and joins six values with "|": the menu text, message
        ' 79, Button9's caption, the language code, the node count and the entries of the three
        ' valve lists. A single Assert.Equal then checks all of them.
        Dim Umschalten = Function(mi As ToolStripMenuItem) Programm.Ausfuehren(Function()
                                                                                 mi.PerformClick()
                                                                                 Return f.DateiStripMenuItem.Text & "|" & f.asSpracharray(79) & "|" & f.Button9.Text & "|" & f.bAktuelleSprache & "|" & f.TreeView1.GetNodeCount(True) & "|" & (f.cb_B_Ventil_Hand.Items.Count + f.cb_C_Ventil_Hand.Items.Count + f.clb_zu_A_Ventile.Items.Count)
                                                                             End Function)
        ' The manual-mode and assignment lists are refilled, not extended, on every switch.
        Dim iEintraege As Integer = Programm.Ausfuehren(Function() f.cb_B_Ventil_Hand.Items.Count + f.cb_C_Ventil_Hand.Items.Count + f.clb_zu_A_Ventile.Items.Count)
        Try
            ' English, French and Spanish map to codes 2, 3 and 4. Node and entry totals equal to
            ' the German ones show the tree and lists were rebuilt, not grown.
            Assert.Equal("File|No connection to the controller.|View 2|2|" & iKnoten & "|" & iEintraege, Umschalten(f.EngischToolStripMenuItem))
            Assert.Equal("File|Pas de connexion à l'automate.|Vue 2|3|" & iKnoten & "|" & iEintraege, Umschalten(f.FranzösichToolStripMenuItem))
            Assert.Equal("File|Sin conexión con el controlador.|Vista 2|4|" & iKnoten & "|" & iEintraege, Umschalten(f.SpanischToolStripMenuItem))
        Finally
            ' This runs in Finally so the window returns to German, code 1, for the other tests in
            ' the shared collection even if a foreign-language check failed.
            Assert.Equal("Datei|Keine Verbindung zur Steuerung.|Ansicht 2|1|" & iKnoten & "|" & iEintraege, Umschalten(f.DeutschToolStripMenuItem))
            Programm.Ausfuehren(Sub() f.ST_Archiv.astA_Ventil(3).bVentilNummer = 0)
        End Try
    End Sub

    ''' <summary>
    ''' Hilfe › Anleitung hands the manual of the language to the desktop's opener; the test puts
    ''' an opener on the PATH that notes which file it got.
    ''' </summary>
    <Fact>
    Public Sub Anleitung_oeffnet_das_Handbuch_der_Sprache()
        Dim f As main = Programm.Fenster
        Dim sOrdner As String = Path.Combine(Programm.Arbeitsordner, "bin")
        Dim sNotiz As String = Path.Combine(Programm.Arbeitsordner, "geoeffnet.txt")
        Directory.CreateDirectory(sOrdner)
        ' The script appends the path it was handed, prefixed with its working directory, to
        ' sNotiz; being first on PATH, it is found before any system opener.
        File.WriteAllText(Path.Combine(sOrdner, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$PWD/$1"" >> '" & sNotiz & "'" & vbLf)
        ' WaitForExit makes sure the script is executable before the menu is clicked.
        Process.Start("chmod", "+x " & Path.Combine(sOrdner, "xdg-open")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", sOrdner & ":" & Environment.GetEnvironmentVariable("PATH"))

        For Each bSprache As Byte In {1, 2}
            Programm.Ausfuehren(Sub()
                                    f.bAktuelleSprache = bSprache
                                    ' The language is set only around the click and reset to 1 in
                                    ' the same call, so nothing else sees language 2.
                                    f.HilfeToolStripMenuItem1.PerformClick()
                                    f.bAktuelleSprache = 1
                                End Sub)
        Next
        Dim dtEnde As Date = Now.AddSeconds(10)
        ' The opener runs as its own process and may finish late, so this polls for both lines for
        ' up to 10 s.
        Do Until File.Exists(sNotiz) AndAlso File.ReadAllLines(sNotiz).Length = 2
            Assert.True(Now < dtEnde)
            Threading.Thread.Sleep(100)
        Loop
        Dim asGeoeffnet As String() = File.ReadAllLines(sNotiz)
        ' The German manual is opened for language 1 and the English one for language 2.
        Assert.Contains(asGeoeffnet, Function(s) s.EndsWith("c:/Telviro/Bedienungsanleitung.pdf"))
        Assert.Contains(asGeoeffnet, Function(s) s.EndsWith("c:/Telviro/Bedienungsanleitung englisch.pdf"))
        ' Each noted path, working directory plus file name, must name a real file.
        Assert.True(asGeoeffnet.All(Function(s) File.Exists(s)))
    End Sub

    ''' <summary>
    ''' Datei › Beenden: the test keeps the shared window open by cancelling the close that the
    ''' program asks for, after the program's own closing handler has run.
    ''' </summary>
    <Fact>
    Public Sub Beenden_schreibt_Adresse_und_Sprache_in_die_Ini_Dateien_und_schliesst()
        Dim f As main = Programm.Fenster
        ' Saved so the Finally block can write the file back unchanged.
        Dim sAms As String = File.ReadAllText(Programm.Telviro("AMS.ini"))
        Dim bGeschlossen As Boolean = False
        Dim Offen_halten As FormClosingEventHandler = Sub(s, e)
                                                          bGeschlossen = True
                                                          e.Cancel = True
                                                      End Sub
        Programm.Online(False)
        Try
            Programm.Ausfuehren(Sub()
                                    AddHandler f.FormClosing, Offen_halten
                                    f.ip.Text = "127.0.0.2.1.1"
                                    f.bAktuelleSprache = 2
                                    f.BeendenToolStripMenuItem1.PerformClick()
                                End Sub)
            Assert.True(bGeschlossen)
            Assert.Equal("127.0.0.2.1.1", File.ReadAllLines(Programm.Telviro("AMS.ini"))(0))
            ' Trim allows for spaces around the digit in SPRACHE.ini.
            Assert.Equal("2", File.ReadAllLines(Programm.Telviro("SPRACHE.ini"))(0).Trim())
        Finally
            Programm.Ausfuehren(Sub()
                                    RemoveHandler f.FormClosing, Offen_halten
                                    f.ip.Text = "127.0.0.1.1.1"
                                    f.bAktuelleSprache = 1
                                End Sub)
            File.WriteAllText(Programm.Telviro("AMS.ini"), sAms)
        End Try
    End Sub

    ''' <summary>
    ''' The language file tools: Button10 exports every control's text as a template, Button5
    ''' writes the loaded texts back to c:\Telviro\Sprachen.xml.
    ''' </summary>
    <Fact>
    Public Sub Sprachdatei_Vorlage_und_Sprachen_xml_schreiben()
        Dim f As main = Programm.Fenster
        Dim sVorlage As String = Path.Combine(Programm.Arbeitsordner, "vorlage.xml")
        Dim sSprachen As String = Programm.Telviro("Sprachen.xml")
        Dim dtVorher As Date = File.GetLastWriteTime(sSprachen)

        Programm.Seite(f.TabPage3)
        ' Programm.Datei_waehlen(sVorlage) answers the file dialog with the template path.
        Programm.MitDialogen(Sub() f.Button10.PerformClick(), Programm.Datei_waehlen(sVorlage))
        Dim asVorlage = DirectCast(New Xml.Serialization.XmlSerializer(GetType(cSprachen())).Deserialize(New StreamReader(sVorlage)), cSprachen())
        ' Entries may be Nothing, so that is checked before fields are read.
        Assert.Contains(asVorlage, Function(s) s IsNot Nothing AndAlso s.Control = "btn_A_Ventile_OK" AndAlso s.Deutsch = "OK")

        ' Waiting over a second lets the write by Button5 get a last-write time later than
        ' dtVorher, even where file times are coarse.
        Threading.Thread.Sleep(1100)
        Programm.Seite(f.TabPage2)
        Programm.Ausfuehren(Sub()
                                f.TabControl1.SelectedTab = f.TabPage12
                                f.Button5.PerformClick()
                            End Sub)
        Assert.True(File.GetLastWriteTime(sSprachen) > dtVorher)
        Dim asSprachen = DirectCast(New Xml.Serialization.XmlSerializer(GetType(cSprachen())).Deserialize(New StringReader(File.ReadAllText(sSprachen))), cSprachen())
        Assert.Equal(3051, asSprachen.Length)
        Assert.Equal("Keine Verbindung zur Steuerung.", asSprachen(80).Deutsch)

        ' Sprache erzeugen (TabPage1) says so and leaves a language file as it is when it cannot read it.
        Dim abSprachen As Byte() = File.ReadAllBytes(sSprachen)
        Try
            ' The first 1000 bytes no longer form a readable file.
            File.WriteAllBytes(sSprachen, abSprachen.Take(1000).ToArray())
            Programm.Seite(f.TabPage1)
            Assert.Equal({f.asSpracharray(23)}, ProtokollTests.Meldungen(Sub() f.btSpracheErzeugen.PerformClick()))
            ' An unchanged length of 1000 shows the button did not rewrite the file.
            Assert.Equal(1000L, New FileInfo(sSprachen).Length)
        Finally
            ' Writes back the original bytes whatever the outcome.
            File.WriteAllBytes(sSprachen, abSprachen)
        End Try
    End Sub

End Class
