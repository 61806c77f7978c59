''' <summary>
''' The sensor page (TabPage8): volume, cold-water temperature and hot-water sensors, the hot-water
''' copy and paste, the hot-water list with its filter, the overview graphic and the trees.
''' </summary>
<Collection("Programm")>
Public Class SensorTests

    ''' <summary>
    ''' Read once, when the class is first used; by then the Programm collection fixture has opened
    ''' the window, and every test reaches the controls through this instance.
    ''' </summary>
    Private Shared ReadOnly f As main = Programm.Fenster

    ''' <summary>Back to the cold-water view, in which the other tests open their pages.</summary>
    Friend Shared Sub Kaltwasser()
        ' Ansicht clicks ToolStripButton15 only while the start screen is hidden, so this works
        ' from either view; tests that open the hot-water view call it in Finally.
        Programm.Ansicht(f.Button1000, f.ToolStripButton18)
    End Sub

    Private Shared Function Klick(ByVal bt As Button) As List(Of String)
        ' Waits for the click's handler to end while answering each message box; an empty result
        ' means the click raised no message.
        Return Programm.MitDialogen(Sub() bt.PerformClick(), AddressOf Programm.Bestaetigen)
    End Function

    <Fact>
    Public Sub Volumensensor_speichern_anzeigen_und_entfernen()
        ' On this page the index of the number list is the sensor number and the index of the
        ' channel list is the channel, so indexes 7 and 12 are stored as 7 and 12.
        Programm.Ansicht(f.Button1000, f.ToolStripButton5)
        Programm.Ausfuehren(Sub()
                                f.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex = 7
                                f.Kanal_Nummer_Volumen_Sensoren.SelectedIndex = 12
                                f.tb_Sensor_Name_Volumen_Sensoren.Text = "Zähler 7"
                                f.tb_Kommentar_Volumen_Sensoren.Text = "Keller"
                                ' The voltage option is stored as measuring range 5, as checked
                                ' below.
                                f.RbVolSensorSpannung_1.Checked = True
                            End Sub)
        Assert.Empty(Klick(f.okV_sensor))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astVolumen_Sensoren(7)
                                    Assert.Equal({7, 12, 5}, {CInt(.bSensorNummer), CInt(.bKanalNummer), CInt(.shMessbereich)})
                                    Assert.Equal("Zähler 7|Keller", .sName & "|" & .sKommentar)
                                End With
                                ' Saving moves the selection on to the next sensor, 8.
                                Assert.Equal(8, f.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex)
                                ' Switching the option away and then selecting sensor 7 again
                                ' shows that a selection reloads the stored entry, option
                                ' included.
                                f.RbVolSensorFrequenz_1.Checked = True
                                f.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex = 7
                                Assert.Equal("Zähler 7", f.tb_Sensor_Name_Volumen_Sensoren.Text)
                                Assert.Equal(12, f.Kanal_Nummer_Volumen_Sensoren.SelectedIndex)
                                Assert.True(f.RbVolSensorSpannung_1.Checked)
                            End Sub)
        ' Removing sets number and channel back to 0 and the name to empty, and moves the
        ' selection back to 6, one before the removed sensor.
        Assert.Empty(Klick(f.entfernenV_sensor))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astVolumen_Sensoren(7)
                                    Assert.Equal({0, 0}, {CInt(.bSensorNummer), CInt(.bKanalNummer)})
                                    Assert.Equal("", .sName)
                                End With
                                Assert.Equal(6, f.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex)
                            End Sub)
    End Sub

    <Fact>
    Public Sub Temperatursensor_speichern_anzeigen_und_entfernen()
        Programm.Ansicht(f.Button1000, f.ToolStripButton5)
        Programm.Ausfuehren(Sub()
                                ' Same pattern as the volume sensors: sensor 4 on channel 9 is
                                ' stored as 4 and 9, saving moves to 5, and removing moves back to
                                ' 3.
                                f.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex = 4
                                f.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex = 9
                                f.Sensor_Name_Temperatur_Sensoren.Text = "Vorlauf"
                                f.tb_Kommentar_Temperatur_Sensoren.Text = "Strang 3"
                            End Sub)
        Assert.Empty(Klick(f.okt_sensor))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astTemperatur_Sensoren(4)
                                    Assert.Equal({4, 9}, {CInt(.bSensorNummer), CInt(.bKanalNummer)})
                                    Assert.Equal("Vorlauf|Strang 3", .sName & "|" & .sKommentar)
                                End With
                                Assert.Equal(5, f.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex)
                                f.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex = 4
                                Assert.Equal("Vorlauf", f.Sensor_Name_Temperatur_Sensoren.Text)
                                Assert.Equal(9, f.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex)
                            End Sub)
        Assert.Empty(Klick(f.entfernenT_sensor))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astTemperatur_Sensoren(4)
                                    Assert.Equal({0, 0}, {CInt(.bSensorNummer), CInt(.bKanalNummer)})
                                End With
                                Assert.Equal(3, f.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex)
                            End Sub)
    End Sub

    ''' <summary>The hours, minutes and seconds fields of the six measuring times.</summary>
    Private Shared Function Zeitfelder() As NumericUpDown()()
        ' Six rows in interval order, each holding hours, minutes and seconds; Zeiten_eingeben and
        ' Zeiten_angezeigt depend on that order.
        Return {New NumericUpDown() {f.nud_Startzeit_1Intervall_Stunden_SensorenWW, f.nud_Startzeit_1Intervall_Minuten_SensorenWW, f.nud_Startzeit_1Intervall_Sekunden_SensorenWW},
                New NumericUpDown() {f.nud_Startzeit_2Intervall_Stunden_SensorenWW, f.nud_Startzeit_2Intervall_Minuten_SensorenWW, f.nud_Startzeit_2Intervall_Sekunden_SensorenWW},
                New NumericUpDown() {f.nud_Startzeit_3Intervall_Stunden_SensorenWW, f.nud_Startzeit_3Intervall_Minuten_SensorenWW, f.nud_Startzeit_3Intervall_Sekunden_SensorenWW},
                New NumericUpDown() {f.nud_Startzeit_4Intervall_Stunden_SensorenWW, f.nud_Startzeit_4Intervall_Minuten_SensorenWW, f.nud_Startzeit_4Intervall_Sekunden_SensorenWW},
                New NumericUpDown() {f.nud_Startzeit_5Intervall_Stunden_SensorenWW, f.nud_Startzeit_5Intervall_Minuten_SensorenWW, f.nud_Startzeit_5Intervall_Sekunden_SensorenWW},
                New NumericUpDown() {f.nud_Startzeit_6Intervall_Stunden_SensorenWW, f.nud_Startzeit_6Intervall_Minuten_SensorenWW, f.nud_Startzeit_6Intervall_Sekunden_SensorenWW}}
    End Function

    ''' <summary>Enters times (HHMMSS) into time fields, one per interval.</summary>
    Friend Shared Sub Zeiten_eingeben(ByVal aFelder As NumericUpDown()(), ParamArray aiZeit() As Integer)
        ' aiZeit needs at least one entry per row. 63000 splits into 63000 \ 10000 = 6 hours,
        ' 63000 \ 100 = 630 then Mod 100 = 30 minutes, and 63000 Mod 100 = 0 seconds; \ binds
        ' before Mod.
        For i As Integer = 0 To aFelder.Length - 1
            aFelder(i)(0).Value = aiZeit(i) \ 10000
            aFelder(i)(1).Value = aiZeit(i) \ 100 Mod 100
            aFelder(i)(2).Value = aiZeit(i) Mod 100
        Next
    End Sub

    Friend Shared Function Zeiten_angezeigt(ByVal aFelder As NumericUpDown()()) As Integer()
        ' The inverse of Zeiten_eingeben: 14 h 30 min 5 s gives 143005. It reads the fields, so it
        ' must run on the program's thread.
        Return aFelder.Select(Function(x) CInt(x(0).Value * 10000 + x(1).Value * 100 + x(2).Value)).ToArray()
    End Function

    <Fact>
    Public Sub Warmwassersensor_speichern_anzeigen_Tag_und_entfernen()
        Try
            Programm.Ansicht(f.Button79, f.ToolStripButton5)
            Programm.Ausfuehren(Sub()
                                    ' Weekday index 2 stores into audiMesszeitenDienstag, and
                                    ' rbNi100 is stored as sensor type 4. The times are 6:30:00
                                    ' and 12:00:00, and the other intervals stay 0.
                                    f.cb_SensorenWW_Nummer.SelectedIndex = 5
                                    f.cb_SensorenWW_Wochentag.SelectedIndex = 2
                                    f.cb_SensorenWW_Kanal.SelectedIndex = 7
                                    f.tb_Name_SensorWW.Text = "Speicher"
                                    f.tb_Kommentar_SensorWW.Text = "Dach"
                                    f.tb_Max_SensorWW.Value = 65
                                    f.tb_Min_SensorWW.Value = 50
                                    f.tb_Thermische_SensorWW.Value = 75
                                    f.rbNi100.Checked = True
                                    Zeiten_eingeben(Zeitfelder(), 63000, 120000, 0, 0, 0, 0)
                                End Sub)
            Assert.Empty(Klick(f.btnOK_SensorWW))
            Programm.Ausfuehren(Sub()
                                    With f.ST_Archiv.astTemperaturSensorWarmWasser(5)
                                        Assert.Equal({5, 7, 4, 50, 65, 75}, {CInt(.bSensorNummer), CInt(.bKanalNummer), CInt(.shSensortyp), CInt(.bMinTemperaturschwelle), CInt(.bMaxTemperaturschwelle), CInt(.bThermischeDesinfektion)})
                                        Assert.Equal({63000, 120000, 0, 0, 0, 0}, .audiMesszeitenDienstag)
                                    End With
                                    ' After saving, the selection is on sensor 6; going back to 5
                                    ' refills the name and times from the stored entry.
                                    Assert.Equal(6, f.cb_SensorenWW_Nummer.SelectedIndex)
                                    f.cb_SensorenWW_Nummer.SelectedIndex = 5
                                    Assert.Equal("Speicher", f.tb_Name_SensorWW.Text)
                                    Assert.Equal({63000, 120000, 0, 0, 0, 0}, Zeiten_angezeigt(Zeitfelder()))
                                    ' The day OK stores the times of another day.
                                    f.cb_SensorenWW_Wochentag.SelectedIndex = 4
                                    ' Weekday index 4 stores into audiMesszeitenDonnerstag. The
                                    ' day buttons change only that day, and the Tuesday times stay
                                    ' as saved.
                                    Zeiten_eingeben(Zeitfelder(), 80000, 0, 0, 0, 0, 210000)
                                    f.btnOK_Wochentag_SensorWW.PerformClick()
                                    Assert.Equal({80000, 0, 0, 0, 0, 210000}, f.ST_Archiv.astTemperaturSensorWarmWasser(5).audiMesszeitenDonnerstag)
                                    f.btnEntfernen_Wochentag_SensorWW.PerformClick()
                                    Assert.Equal({0, 0, 0, 0, 0, 0}, f.ST_Archiv.astTemperaturSensorWarmWasser(5).audiMesszeitenDonnerstag)
                                    Assert.Equal({63000, 120000, 0, 0, 0, 0}, f.ST_Archiv.astTemperaturSensorWarmWasser(5).audiMesszeitenDienstag)
                                    ' Sensor 4 gets Thursday times so that, once sensor 5 is
                                    ' removed and the selection falls back to 4 with Thursday
                                    ' still chosen, the fields plainly show sensor 4's entry; they
                                    ' are cleared again right after.
                                    f.ST_Archiv.astTemperaturSensorWarmWasser(4).audiMesszeitenDonnerstag = {90000, 0, 0, 0, 0, 0}
                                End Sub)
            Assert.Empty(Klick(f.btnEntfernen_SensorWW))
            Programm.Ausfuehren(Sub()
                                    ' The selection moves back to sensor 4, whose times stay shown.
                                    Assert.Equal(4, f.cb_SensorenWW_Nummer.SelectedIndex)
                                    Assert.Equal({90000, 0, 0, 0, 0, 0}, Zeiten_angezeigt(Zeitfelder()))
                                    f.ST_Archiv.astTemperaturSensorWarmWasser(4).audiMesszeitenDonnerstag = {0, 0, 0, 0, 0, 0}
                                    With f.ST_Archiv.astTemperaturSensorWarmWasser(5)
                                        ' Removing does not zero the thresholds: they come back as
                                        ' 55, 60 and 70, while number, channel and times are 0.
                                        Assert.Equal({0, 0, 55, 60, 70}, {CInt(.bSensorNummer), CInt(.bKanalNummer), CInt(.bMinTemperaturschwelle), CInt(.bMaxTemperaturschwelle), CInt(.bThermischeDesinfektion)})
                                        Assert.Equal({0, 0, 0, 0, 0, 0}, .audiMesszeitenDienstag)
                                    End With
                                End Sub)
        Finally
            ' Runs even when an assertion fails, so the other tests still start in the cold-water
            ' view.
            Kaltwasser()
        End Try
    End Sub

    <Fact>
    Public Sub Warmwasser_Grenzbalken_folgen_den_Temperaturen()
        Try
            Programm.Ansicht(f.Button79, f.ToolStripButton5)
            Programm.Ausfuehren(Sub()
                                    f.tb_Max_SensorWW.Value = 70
                                    f.tb_Min_SensorWW.Value = 55
                                    f.tb_Thermische_SensorWW.Value = 80
                                    ' Both bars end at 130 (52 + 78 and 72 + 58), so their tops
                                    ' follow max and min while the bottom stays put; the yellow
                                    ' bar's top follows the disinfection value.
                                    Assert.Equal(New Rectangle(381, 52, 216, 78), f.gruen.Bounds)
                                    Assert.Equal(New Rectangle(381, 72, 216, 58), f.blau.Bounds)
                                    Assert.Equal(35, f.gelb.Top)
                                    ' Max below Min takes Min down with it.
                                    f.tb_Max_SensorWW.Value = 50
                                    ' Min is pushed to 49, one below the new max, and the blue bar
                                    ' keeps its bottom at 130.
                                    Assert.Equal(49D, f.tb_Min_SensorWW.Value)
                                    Assert.Equal(130, f.blau.Bottom)
                                End Sub)
        Finally
            Kaltwasser()
        End Try
    End Sub

    <Fact>
    Public Sub Warmwasser_Tag_und_Woche_kopieren_und_einfuegen()
        Try
            Programm.Ansicht(f.Button79, f.ToolStripButton5)
            Programm.Ausfuehren(Sub()
                                    With f.ST_Archiv.astTemperaturSensorWarmWasser(8)
                                        ' Sensor 8 gets a full Monday and different Thursday and
                                        ' Saturday times. Sensor 9's Thursday and Saturday are
                                        ' cleared, so whatever appears there later must have been
                                        ' pasted.
                                        .audiMesszeitenMontag = {61500, 93000, 141500, 180000, 220000, 233000}
                                        .audiMesszeitenDonnerstag = {10000, 0, 0, 0, 0, 0}
                                        .audiMesszeitenSamstag = {70000, 0, 0, 0, 0, 0}
                                    End With
                                    f.ST_Archiv.astTemperaturSensorWarmWasser(9).audiMesszeitenSamstag = {0, 0, 0, 0, 0, 0}
                                    f.ST_Archiv.astTemperaturSensorWarmWasser(9).audiMesszeitenDonnerstag = {0, 0, 0, 0, 0, 0}
                                    f.cb_SensorenWW_Nummer.SelectedIndex = 8
                                    ' Index 1 is Monday and index 4 is Thursday: the day copy
                                    ' overwrites Thursday's 10000 with Monday's six times, and the
                                    ' fields show them.
                                    f.cb_SensorenWW_Wochentag.SelectedIndex = 1
                                    f.btKopieren_T_S.PerformClick()
                                    f.cb_SensorenWW_Wochentag.SelectedIndex = 4
                                    f.btEinfuegen_T_S.PerformClick()
                                    Assert.Equal({61500, 93000, 141500, 180000, 220000, 233000}, f.ST_Archiv.astTemperaturSensorWarmWasser(8).audiMesszeitenDonnerstag)
                                    Assert.Equal({61500, 93000, 141500, 180000, 220000, 233000}, Zeiten_angezeigt(Zeitfelder()))

                                    ' Copying the week disables the day paste. Pasting into sensor
                                    ' 9 brings every day of sensor 8, Saturday's 70000 included,
                                    ' and the fields, still on Thursday, show the times pasted
                                    ' there.
                                    f.btKopieren_W_S.PerformClick()
                                    Assert.False(f.btEinfuegen_T_S.Enabled)
                                    f.cb_SensorenWW_Nummer.SelectedIndex = 9
                                    f.btEinfuegen_W_S.PerformClick()
                                    With f.ST_Archiv.astTemperaturSensorWarmWasser(9)
                                        Assert.Equal({61500, 93000, 141500, 180000, 220000, 233000}, .audiMesszeitenMontag)
                                        Assert.Equal({70000, 0, 0, 0, 0, 0}, .audiMesszeitenSamstag)
                                    End With
                                    Assert.Equal({61500, 93000, 141500, 180000, 220000, 233000}, Zeiten_angezeigt(Zeitfelder()))
                                End Sub)
        Finally
            Kaltwasser()
        End Try
    End Sub

    ''' <summary>The node of TreeView tv whose path ends in sPfad.</summary>
    Friend Shared Function Knoten(ByVal tv As Windows.Forms.TreeView, ByVal sPfad As String) As TreeNode
        ' Searches every node depth first, parents before children, on the program's thread.
        ' FullPath joins the node texts with the tree's path separator, a backslash unless
        ' changed; First throws when nothing matches, which fails the test.
        Return Programm.Ausfuehren(Function() tv.Nodes.Cast(Of TreeNode)().SelectMany(AddressOf Alle_Knoten).First(Function(x) x.FullPath.EndsWith(sPfad)))
    End Function

    Private Shared Function Alle_Knoten(ByVal tn As TreeNode) As IEnumerable(Of TreeNode)
        ' A node followed by all nodes below it, in preorder.
        Return {tn}.Concat(tn.Nodes.Cast(Of TreeNode)().SelectMany(AddressOf Alle_Knoten))
    End Function

    <Fact>
    Public Sub Baum_zeigt_Sensoren_und_ein_Klick_waehlt_Seite_und_Sensor()
        Programm.Ansicht(f.Button1000, f.ToolStripButton18)
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astVolumen_Sensoren(9)
                                    ' The entries are filled in directly and Baum_Aktuallisieren
                                    ' is called so that TreeView1 shows them, without going
                                    ' through the sensor page's save.
                                    .bSensorNummer = 9
                                    .bKanalNummer = 3
                                    .sName = "Zähler 9"
                                End With
                                With f.ST_Archiv.astTemperatur_Sensoren(12)
                                    .bSensorNummer = 12
                                    .bKanalNummer = 5
                                    .sName = "Rücklauf"
                                End With
                                f.Baum_Aktuallisieren()
                            End Sub)
        Assert.Equal("103", Knoten(f.TreeView1, "\Sensor 9\Kanal").Nodes(0).Text)
        Dim tnVolumen As TreeNode = Knoten(f.TreeView1, "\Sensor 9\Name\Zähler 9")
        ' Temperature sensor 12 is listed as 'T-Sensor  11', with two spaces, so the path is given
        ' exactly as the tree shows it.
        Dim tnTemperatur As TreeNode = Knoten(f.TreeView1, "\T-Sensor  11\Name\Rücklauf")
        Programm.Ausfuehren(Sub()
                                ' Setting SelectedNode brings up TabPage8 and loads the sensor
                                ' into its fields, as the asserts below check.
                                f.TreeView1.SelectedNode = tnVolumen
                                Assert.Same(f.TabPage8, f.tab.SelectedTab)
                                Assert.Equal(9, f.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex)
                                Assert.Equal("Zähler 9", f.tb_Sensor_Name_Volumen_Sensoren.Text)
                                f.TreeView1.SelectedNode = tnTemperatur
                                Assert.Equal(12, f.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex)
                                Assert.Equal("Rücklauf", f.Sensor_Name_Temperatur_Sensoren.Text)
                                ' Fresh entries put the archive back, so other tests find these
                                ' sensors unused.
                                f.ST_Archiv.astVolumen_Sensoren(9) = New cVolumen_Sensoren
                                f.ST_Archiv.astTemperatur_Sensoren(12) = New cTemperatur_Sensoren
                            End Sub)
    End Sub

    <Fact>
    Public Sub Warmwasserbaum_zeigt_Sensoren_und_ein_Klick_waehlt_den_Sensor()
        Try
            Programm.Ansicht(f.Button79, f.ToolStripButton5)
            Programm.Ausfuehren(Sub()
                                    With f.ST_Archiv.astTemperaturSensorWarmWasser(14)
                                        .bSensorNummer = 14
                                        .sName = "Zirkulation"
                                        .audiMesszeitenMittwoch = {0, 143005, 0, 0, 0, 0}
                                    End With
                                    ' Sensor 3 is selected first so that clicking sensor 14's node
                                    ' has to change the selection; SensorWW_anzeigen is called so
                                    ' that TreeView2 shows the edited entry.
                                    f.cb_SensorenWW_Nummer.SelectedIndex = 3
                                    Treeview.SensorWW_anzeigen()
                                End Sub)
            ' The Mittwoch time 143005 appears under the day node named by asTage(3), in Intervall
            ' 2, as 14:30:5, with no leading zero on the seconds.
            Assert.Equal("14:30:5", Knoten(f.TreeView2, "\WW Sensor 14\Startzeiten\" & Programm.Ausfuehren(Function() f.asTage(3)) & "\Intervall 2").Nodes(0).Text)
            Dim tnSensor As TreeNode = Knoten(f.TreeView2, "\WW Sensor 14\Name")
            Programm.Ausfuehren(Sub()
                                    f.TreeView2.SelectedNode = tnSensor
                                    Assert.Equal(14, f.cb_SensorenWW_Nummer.SelectedIndex)
                                    Assert.Equal("Zirkulation", f.tb_Name_SensorWW.Text)
                                    f.ST_Archiv.astTemperaturSensorWarmWasser(14) = New cTemperaturSensorWarmWasser
                                End Sub)
        Finally
            Kaltwasser()
        End Try
    End Sub

    ''' <summary>
    ''' Waits for the overview timer to draw picture bUebersicht (1 channels, 2 valves) and gives
    ''' the height it set for PictureBox3.
    ''' </summary>
    Private Shared Function Uebersicht_Hoehe(ByVal bUebersicht As Byte) As Integer
        ' A height of 1 marks the picture as not yet drawn; the loop below waits until the
        ' overview timer sets the height it worked out.
        Programm.Ausfuehren(Sub()
                                ' Button9 sets 2; Button8, which sets 1, is hidden from the start (parameter).
                                If bUebersicht = 2 Then f.Button9.PerformClick() Else f.bUebersicht = bUebersicht
                                f.PictureBox3.Height = 1
                            End Sub)
        Dim dtEnde As Date = Now.AddSeconds(15)
        ' Polls for up to 15 seconds, reading each time on the program's thread.
        Do While Programm.Ausfuehren(Function() f.PictureBox3.Height) = 1
            If Now > dtEnde Then Throw New TimeoutException()
            Threading.Thread.Sleep(100)
        Loop
        Return Programm.Ausfuehren(Function() f.PictureBox3.Height)
    End Function

    <Fact>
    Public Sub Uebersicht_waechst_mit_jeder_Entwaesserung_und_jedem_Sensor()
        ' Kept so that Finally can restore the program's picture choice.
        Dim bVorher As Byte = Programm.Ausfuehren(Function() f.bUebersicht)
        Programm.Ansicht(f.Button1000, f.ToolStripButton14)
        Try
            Dim iKanaele As Integer = Uebersicht_Hoehe(1)
            Dim iVentile As Integer = Uebersicht_Hoehe(2)
            Programm.Ausfuehren(Sub()
                                    ' One more drainage (valve 33) and one more volume sensor
                                    ' (33): the channel picture grows by 40 and the valve picture
                                    ' by 360.
                                    f.ST_Archiv.astEntwaesserungen(33).bVentilNummer = 33
                                    f.ST_Archiv.astVolumen_Sensoren(33).bSensorNummer = 33
                                End Sub)
            Assert.Equal(iKanaele + 40, Uebersicht_Hoehe(1))
            Assert.Equal(iVentile + 360, Uebersicht_Hoehe(2))
        Finally
            Programm.Ausfuehren(Sub()
                                    ' Setting the numbers back to 0 removes both entries again.
                                    f.ST_Archiv.astEntwaesserungen(33).bVentilNummer = 0
                                    f.ST_Archiv.astVolumen_Sensoren(33).bSensorNummer = 0
                                    f.bUebersicht = bVorher
                                End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub Warmwasserliste_zeigt_die_Sensoren_des_Filters()
        ' Kept so that Finally goes back offline only if the program started offline.
        Dim bOnline As Byte = Programm.Ausfuehren(Function() f.bOnline)
        Programm.Online(True)
        Try
            Programm.Ausfuehren(Sub()
                                    f.ST_Archiv.astTemperaturSensorWarmWasser(21).bSensorNummer = 21
                                    f.ST_Archiv.astTemperaturSensorWarmWasser(21).sName = "Bad"
                                    f.ST_Archiv.astTemperaturSensorWarmWasser(22).bSensorNummer = 22
                                End Sub)
            ' Written to the controller as the device would report them: a reading of 48.5 for
            ' sensor 21, its minimum-threshold flag, and the disinfection flag of sensor 22.
            Programm.Schreiben("aiFehler_TemperaturSensorenWarmWasser_uebertragung[21]", 48.5F)
            Programm.Schreiben("bMinTemperaturschwelle_ue_TWW[21]", CByte(1))
            Programm.Schreiben("bThermischeDesinfektion_ue_TWW[22]", CByte(1))
            Dim dtEnde As Date = Now.AddSeconds(10)
            ' Waits up to 10 seconds for the program, now online, to read both flags into its own
            ' arrays.
            Do Until Programm.Ausfuehren(Function() f.bThermischeDesinfektion_WarmWasser(22) = 1 And f.bMinTemperaturschwelle_WarmWasser(21) = 1)
                If Now > dtEnde Then Throw New TimeoutException()
                Threading.Thread.Sleep(100)
            Loop
            Programm.Ansicht(f.Button79, f.ToolStripButton6)
            ' Each row becomes its label, name and background colour separated by ';', and the
            ' rows are joined by '|'; it reads the list, so it is called inside Ausfuehren.
            Dim Liste = Function() String.Join("|", f.ListView8.Items.Cast(Of ListViewItem)().Select(Function(x) x.Text & ";" & x.SubItems(1).Text & ";" & x.BackColor.Name))
            Programm.Ausfuehren(Sub()
                                    ' Filter 1 shows sensor 21 alone, in blue, with the reading in
                                    ' the fourth column; CStr formats 48.5 with the current
                                    ' culture, so the expected text uses the same decimal
                                    ' separator.
                                    f.cbFilter.SelectedIndex = 1
                                    Assert.Equal("Sensor  21;Bad;Blue", Liste())
                                    Assert.Equal(CStr(48.5F), f.ListView8.Items(0).SubItems(3).Text)
                                    ' Filter 3 shows sensor 22 alone, in red and without a name.
                                    ' Filter 4 shows neither ('Sensor  2' matches both labels).
                                    ' Filter 0 shows all, with 21 directly before 22.
                                    f.cbFilter.SelectedIndex = 3
                                    Assert.Equal("Sensor  22;;Red", Liste())
                                    f.cbFilter.SelectedIndex = 4
                                    Assert.DoesNotContain("Sensor  2", Liste())
                                    f.cbFilter.SelectedIndex = 0
                                    Assert.Contains("Sensor  21;Bad;Blue|Sensor  22;;Red", Liste())
                                End Sub)
        Finally
            ' The flags and the reading are cleared on the controller, which outlives the test,
            ' and both archive entries are reset.
            Programm.Schreiben("bMinTemperaturschwelle_ue_TWW[21]", CByte(0))
            Programm.Schreiben("bThermischeDesinfektion_ue_TWW[22]", CByte(0))
            Programm.Schreiben("aiFehler_TemperaturSensorenWarmWasser_uebertragung[21]", 0F)
            Programm.Ausfuehren(Sub()
                                    f.ST_Archiv.astTemperaturSensorWarmWasser(21) = New cTemperaturSensorWarmWasser
                                    f.ST_Archiv.astTemperaturSensorWarmWasser(22) = New cTemperaturSensorWarmWasser
                                End Sub)
            Kaltwasser()
            If bOnline = 0 Then Programm.Online(False)
        End Try
    End Sub

    <Fact>
    Public Sub Sensor_auf_belegtem_Kanal_wird_abgewiesen()
        Programm.Ansicht(f.Button1000, f.ToolStripButton5)
        ' Sensor 40 takes channel 30; sensor 41 then finds it masked and is refused.
        Dim Pruefen = Sub(cbSensor As ComboBox, cbKanal As ComboBox, btOK As Button, fGespeichert As Func(Of Boolean))
                          Programm.Ausfuehren(Sub()
                                                  cbSensor.SelectedIndex = 40
                                                  cbKanal.SelectedIndex = 30
                                              End Sub)
                          Assert.Empty(Klick(btOK))
                          Programm.Ausfuehren(Sub()
                                                  cbSensor.SelectedIndex = 41
                                                  cbKanal.SelectedIndex = 30
                                                  Assert.Equal("--------", cbKanal.SelectedItem)
                                              End Sub)
                          Assert.Single(Klick(btOK))
                          Assert.False(Programm.Ausfuehren(fGespeichert))
                          Assert.Equal(Color.Red, Programm.Ausfuehren(Function() cbKanal.BackColor))
                      End Sub
        ' Volume and cold-water temperature sensors are checked in the cold-water view; hot-water
        ' sensors are checked in the hot-water view, which Finally leaves again.
        Pruefen(f.cb_Sensor_Nummer_Volumen_Sensoren, f.Kanal_Nummer_Volumen_Sensoren, f.okV_sensor, Function() f.ST_Archiv.astVolumen_Sensoren(41).bSensorNummer > 0)
        Pruefen(f.tb_Sensor_Nummer_Temperatur_Sensoren, f.cb_Kanal_Nummer_Temperatur_Sensoren, f.okt_sensor, Function() f.ST_Archiv.astTemperatur_Sensoren(41).bSensorNummer > 0)
        Try
            Programm.Ansicht(f.Button79, f.ToolStripButton5)
            Pruefen(f.cb_SensorenWW_Nummer, f.cb_SensorenWW_Kanal, f.btnOK_SensorWW, Function() f.ST_Archiv.astTemperaturSensorWarmWasser(41).bSensorNummer > 0)
        Finally
            Kaltwasser()
        End Try
    End Sub

    <Fact>
    Public Sub Warmwassersensor_mit_zu_nahen_Zeiten_wird_nicht_gespeichert()
        Try
            Programm.Ansicht(f.Button79, f.ToolStripButton5)
            ' Each time must start more than 4 minutes after the one before it.
            Programm.Ausfuehren(Sub()
                                    ' Sensor 32 on channel 60. Two times break the rule: 10:04:00
                                    ' is exactly 4 minutes, not more, after 10:00:00, and 11:03:00
                                    ' comes before 11:04:01, while 11:04:01 after 11:00:00 passes.
                                    ' That makes the two messages below.
                                    f.cb_SensorenWW_Nummer.SelectedIndex = 32
                                    f.cb_SensorenWW_Kanal.SelectedIndex = 60
                                    Zeiten_eingeben(Zeitfelder(), 100000, 100400, 0, 110000, 110401, 110300)
                                End Sub)
            Assert.Equal(2, Klick(f.btnOK_SensorWW).Count)
            ' The refused entry keeps sensor number 0.
            Assert.Equal(0, Programm.Ausfuehren(Function() f.ST_Archiv.astTemperaturSensorWarmWasser(32).bSensorNummer))
        Finally
            Kaltwasser()
        End Try
    End Sub

    <Fact>
    Public Sub Warmwassersensor_Eintrag_ohne_Sensor_aendert_nichts()
        Try
            Programm.Ansicht(f.Button79, f.ToolStripButton5)
            ' Each of the four buttons with no sensor chosen (index 0) shows no message and leaves
            ' the selection at 0.
            For Each bt As Button In {f.btnOK_SensorWW, f.btnOK_Wochentag_SensorWW, f.btnEntfernen_Wochentag_SensorWW, f.btnEntfernen_SensorWW}
                Programm.Ausfuehren(Sub()
                                        ' Set again before every button, so each one starts from
                                        ' index 0 even if an earlier one moved the selection.
                                        f.cb_SensorenWW_Nummer.SelectedIndex = 0
                                        f.cb_SensorenWW_Kanal.SelectedIndex = 70
                                    End Sub)
                Assert.Empty(Klick(bt))
                Assert.Equal(0, Programm.Ausfuehren(Function() f.cb_SensorenWW_Nummer.SelectedIndex))
            Next
        Finally
            Kaltwasser()
        End Try
    End Sub

    <Fact>
    Public Sub Warmwassersensor_auf_dem_letzten_Kanal_wird_gespeichert()
        Try
            Programm.Ansicht(f.Button79, f.ToolStripButton5)
            Programm.Ausfuehren(Sub()
                                    f.cb_SensorenWW_Nummer.SelectedIndex = 45
                                    ' Count - 1 picks the last channel however long the list is.
                                    ' It is stored as 110, the selection moves on to 46, and
                                    ' TreeView2 shows 210 under the sensor's Kanal node.
                                    f.cb_SensorenWW_Kanal.SelectedIndex = f.cb_SensorenWW_Kanal.Items.Count - 1
                                End Sub)
            Assert.Empty(Klick(f.btnOK_SensorWW))
            Programm.Ausfuehren(Sub()
                                    Assert.Equal(110, f.ST_Archiv.astTemperaturSensorWarmWasser(45).bKanalNummer)
                                    Assert.Equal(46, f.cb_SensorenWW_Nummer.SelectedIndex)
                                End Sub)
            Assert.Equal("210", Knoten(f.TreeView2, "\WW Sensor 45\Kanal").Nodes(0).Text)
        Finally
            Kaltwasser()
        End Try
    End Sub

End Class
