''' <summary>The drainage page (TabPage37): drainages, their start times, copy and paste, the tree.</summary>
<Collection("Programm")>
Public Class EntwaesserungTests

    ''' <summary>
    ''' This is a Shared field so that the Shared helpers Zeitfelder and Seite can reach the same
    ''' window the tests use.
    ''' </summary>
    Private Shared ReadOnly f As main = Programm.Fenster

    ''' <summary>The hours, minutes and seconds fields of the five start times.</summary>
    Private Shared Function Zeitfelder() As NumericUpDown()()
        ' The rows are intervals 1 to 5 and the columns are hours, minutes and seconds. The row
        ' order matches the five slots of each audiStartzeiten array, which
        ' SensorTests.Zeiten_eingeben and Zeiten_angezeigt convert from and to.
        Return {New NumericUpDown() {f.nud_Startzeit_1Intervall_Stunden_Entwaesserung, f.nud_Startzeit_1Intervall_Minuten_Entwaesserung, f.nud_Startzeit_1Intervall_Sekunden_Entwaesserung},
                New NumericUpDown() {f.nud_Startzeit_2Intervall_Stunden_Entwaesserung, f.nud_Startzeit_2Intervall_Minuten_Entwaesserung, f.nud_Startzeit_2Intervall_Sekunden_Entwaesserung},
                New NumericUpDown() {f.nud_Startzeit_3Intervall_Stunden_Entwaesserung, f.nud_Startzeit_3Intervall_Minuten_Entwaesserung, f.nud_Startzeit_3Intervall_Sekunden_Entwaesserung},
                New NumericUpDown() {f.nud_Startzeit_4Intervall_Stunden_Entwaesserung, f.nud_Startzeit_4Intervall_Minuten_Entwaesserung, f.nud_Startzeit_4Intervall_Sekunden_Entwaesserung},
                New NumericUpDown() {f.nud_Startzeit_5Intervall_Stunden_Entwaesserung, f.nud_Startzeit_5Intervall_Minuten_Entwaesserung, f.nud_Startzeit_5Intervall_Sekunden_Entwaesserung}}
    End Function

    Private Shared Sub Seite()
        ' Button1000 selects the view with TreeView1 and ToolStrip1 (see NavigationTests), and
        ' ToolStripButton7 then leads to the drainage page.
        Programm.Ansicht(f.Button1000, f.ToolStripButton7)
    End Sub

    <Fact>
    Public Sub Entwaesserung_speichern_anzeigen_Zeiten_Intervall_loeschen_und_entfernen()
        Seite()
        Programm.Ausfuehren(Sub()
                                ' The asserts pair the weekday indices with days as follows: 1 is
                                ' Monday, 2 is Tuesday, 3 is Wednesday, 5 is Friday and 6 is
                                ' Saturday. Channel index 6 is stored as bKanalNummer 6.
                                f.cb_Geberit_Nummer_Entwaesserung.SelectedIndex = 4
                                f.cb_Geberit_Wochentag_Entwaesserung.SelectedIndex = 3
                                f.cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedIndex = 6
                                f.tb_Geberit_Name_Entwaesserung.Text = "HS vier"
                                f.tb_Geberit_Kommentar_Entwaesserung.Text = "Bad"
                                ' The typed times 60000 and 123000 mean 6:00:00 and 12:30:00.
                                SensorTests.Zeiten_eingeben(Zeitfelder(), 60000, 123000, 0, 0, 0)
                            End Sub)
        ' Saving is expected to bring up no dialog at all. Compare the rejected saves in the last
        ' test, which bring up exactly one.
        Assert.Empty(Programm.MitDialogen(Sub() f.Button63.PerformClick(), AddressOf Programm.Bestaetigen))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astEntwaesserungen(4)
                                    Assert.Equal({4, 6}, {CInt(.bVentilNummer), CInt(.bKanalNummer)})
                                    Assert.Equal("HS vier|Bad", .sName & "|" & .sKommentar)
                                    Assert.Equal({60000, 123000, 0, 0, 0}, .audiStartzeitenMittwoch)
                                End With
                                ' After a save, the number box moves on to the next entry (4
                                ' becomes 5), so entry 4 is selected again to check that it
                                ' reloads into the fields.
                                Assert.Equal(5, f.cb_Geberit_Nummer_Entwaesserung.SelectedIndex)
                                f.cb_Geberit_Nummer_Entwaesserung.SelectedIndex = 4
                                Assert.Equal("HS vier", f.tb_Geberit_Name_Entwaesserung.Text)
                                Assert.Equal(6, f.cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedIndex)
                                Assert.Equal({60000, 123000, 0, 0, 0}, SensorTests.Zeiten_angezeigt(Zeitfelder()))

                                ' Another weekday: its times are shown, stored and one interval cleared.
                                f.cb_Geberit_Wochentag_Entwaesserung.SelectedIndex = 5
                                ' Friday has not been set yet, so all five slots show zero.
                                Assert.Equal({0, 0, 0, 0, 0}, SensorTests.Zeiten_angezeigt(Zeitfelder()))
                                SensorTests.Zeiten_eingeben(Zeitfelder(), 70000, 80000, 93000, 0, 0)
                                ' Button62 stores the shown times into the selected weekday only;
                                ' the Wednesday check further down shows the other days stay as
                                ' they were.
                                f.Button62.PerformClick()
                                Assert.Equal({70000, 80000, 93000, 0, 0}, f.ST_Archiv.astEntwaesserungen(4).audiStartzeitenFreitag)
                                f.TabControl2.SelectedIndex = 1
                                Assert.Equal({70000, 80000, 93000, 0, 0}, SensorTests.Zeiten_angezeigt(Zeitfelder()))
                                ' With TabControl2 on index 1, Button61 zeroes slot 1 of the
                                ' Friday array, the second interval: {70000, 80000, 93000} becomes
                                ' {70000, 0, 93000}.
                                f.Button61.PerformClick()
                                Assert.Equal({70000, 0, 93000, 0, 0}, f.ST_Archiv.astEntwaesserungen(4).audiStartzeitenFreitag)
                                f.cb_Geberit_Wochentag_Entwaesserung.SelectedIndex = 3
                                Assert.Equal({60000, 123000, 0, 0, 0}, SensorTests.Zeiten_angezeigt(Zeitfelder()))
                            End Sub)
        ' Button64 removes the drainage: its number and channel return to 0, its name is emptied
        ' and every weekday is zeroed. The number box then lands on 3, one below the removed
        ' entry.
        Assert.Empty(Programm.MitDialogen(Sub() f.Button64.PerformClick(), AddressOf Programm.Bestaetigen))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astEntwaesserungen(4)
                                    Assert.Equal({0, 0}, {CInt(.bVentilNummer), CInt(.bKanalNummer)})
                                    Assert.Equal("", .sName)
                                    Assert.Equal({0, 0, 0, 0, 0}, .audiStartzeitenMittwoch)
                                    Assert.Equal({0, 0, 0, 0, 0}, .audiStartzeitenFreitag)
                                End With
                                Assert.Equal(3, f.cb_Geberit_Nummer_Entwaesserung.SelectedIndex)
                            End Sub)
    End Sub

    <Fact>
    Public Sub Entwaesserung_Tag_und_Woche_kopieren_und_einfuegen()
        Seite()
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astEntwaesserungen(11)
                                    .audiStartzeitenDienstag = {51500, 101500, 0, 0, 230000}
                                    .audiStartzeitenSamstag = {10000, 0, 0, 0, 0}
                                    .audiStartzeitenSonntag = {20000, 0, 0, 0, 0}
                                End With
                                f.ST_Archiv.astEntwaesserungen(12).audiStartzeitenSamstag = {0, 0, 0, 0, 0}
                                f.cb_Geberit_Nummer_Entwaesserung.SelectedIndex = 11
                                f.cb_Geberit_Wochentag_Entwaesserung.SelectedIndex = 2
                                ' Tuesday (index 2) of entry 11 is copied and pasted onto Saturday
                                ' (index 6), so Saturday's {10000, 0, 0, 0, 0} is replaced by the
                                ' Tuesday times.
                                f.btKopieren_T_H.PerformClick()
                                f.cb_Geberit_Wochentag_Entwaesserung.SelectedIndex = 6
                                f.btEinfuegen_T_H.PerformClick()
                                Assert.Equal({51500, 101500, 0, 0, 230000}, f.ST_Archiv.astEntwaesserungen(11).audiStartzeitenSamstag)
                                Assert.Equal({51500, 101500, 0, 0, 230000}, SensorTests.Zeiten_angezeigt(Zeitfelder()))

                                ' The week is copied after the Saturday paste, so it carries the
                                ' new Saturday. After a week copy, the day paste button is
                                ' disabled.
                                f.btKopieren_W_H.PerformClick()
                                Assert.False(f.btEinfuegen_T_H.Enabled)
                                f.cb_Geberit_Nummer_Entwaesserung.SelectedIndex = 12
                                ' Week paste copies every day of entry 11 into entry 12. Sunday's
                                ' {20000, 0, 0, 0, 0} arriving shows that days other than the
                                ' copied one come along too.
                                f.btEinfuegen_W_H.PerformClick()
                                With f.ST_Archiv.astEntwaesserungen(12)
                                    Assert.Equal({51500, 101500, 0, 0, 230000}, .audiStartzeitenDienstag)
                                    Assert.Equal({20000, 0, 0, 0, 0}, .audiStartzeitenSonntag)
                                End With
                                ' The weekday box still stands on Saturday, whose pasted times
                                ' equal Tuesday's.
                                Assert.Equal({51500, 101500, 0, 0, 230000}, SensorTests.Zeiten_angezeigt(Zeitfelder()))
                            End Sub)
    End Sub

    <Fact>
    Public Sub Baum_zeigt_Entwaesserungen_und_ein_Klick_waehlt_Seite_und_Entwaesserung()
        Programm.Ansicht(f.Button1000, f.ToolStripButton18)
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astEntwaesserungen(7)
                                    .bVentilNummer = 7
                                    .sName = "Keller"
                                    .audiStartzeitenMontag = {0, 0, 80500, 63055, 0}
                                End With
                                ' The tree is built from ST_Archiv, so it has to be rebuilt after
                                ' records are changed directly.
                                f.Baum_Aktuallisieren()
                            End Sub)
        ' asTage(1) gives the Monday label used in the tree path. Times show unpadded: 80500 gives
        ' 8 hours, 05 minutes and 00 seconds, so "8:5:0"; 63055 gives "6:30:55".
        Assert.Equal("8:5:0", SensorTests.Knoten(f.TreeView1, "\Entwässerung: 7\Startzeiten\" & Programm.Ausfuehren(Function() f.asTage(1)) & "\Intervall 3").Nodes(0).Text)
        Assert.Equal("6:30:55", SensorTests.Knoten(f.TreeView1, "\Entwässerung: 7\Startzeiten\" & Programm.Ausfuehren(Function() f.asTage(1)) & "\Intervall 4").Nodes(0).Text)
        Dim tnEntwaesserung As TreeNode = SensorTests.Knoten(f.TreeView1, "\Entwässerung: 7\Name\Keller")
        Programm.Ausfuehren(Sub()
                                ' Selecting the name node switches to TabPage37 and loads drainage
                                ' 7 into the fields. The Monday times then appear once weekday
                                ' index 1 is chosen.
                                f.TreeView1.SelectedNode = tnEntwaesserung
                                Assert.Same(f.TabPage37, f.tab.SelectedTab)
                                Assert.Equal(7, f.cb_Geberit_Nummer_Entwaesserung.SelectedIndex)
                                Assert.Equal("Keller", f.tb_Geberit_Name_Entwaesserung.Text)
                                f.cb_Geberit_Wochentag_Entwaesserung.SelectedIndex = 1
                                Assert.Equal({0, 0, 80500, 63055, 0}, SensorTests.Zeiten_angezeigt(Zeitfelder()))
                                ' Entry 7 is reset so that later tests do not find a named
                                ' drainage there.
                                f.ST_Archiv.astEntwaesserungen(7) = New cEntwaesserungen
                            End Sub)
    End Sub

    <Fact>
    Public Sub Entwaesserung_ohne_oder_auf_belegtem_Kanal_wird_nicht_gespeichert()
        Seite()
        Programm.Ausfuehren(Sub()
                                ' Entry 40 is saved first on channel 35, so that channel is taken
                                ' when entry 41 tries it.
                                f.cb_Geberit_Nummer_Entwaesserung.SelectedIndex = 40
                                f.cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedIndex = 35
                            End Sub)
        Try
            Assert.Empty(Programm.MitDialogen(Sub() f.Button63.PerformClick(), AddressOf Programm.Bestaetigen))
            ' Entry 41 is tried on channel 35, which is taken, and on 0, which means no channel.
            ' Each attempt shows one dialog and stores nothing: bVentilNummer stays 0, the number
            ' box stays on 41 instead of advancing, and the channel box turns red.
            For Each iKanal As Integer In {35, 0}
                Programm.Ausfuehren(Sub()
                                        f.cb_Geberit_Nummer_Entwaesserung.SelectedIndex = 41
                                        f.cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedIndex = iKanal
                                    End Sub)
                Assert.Single(Programm.MitDialogen(Sub() f.Button63.PerformClick(), AddressOf Programm.Bestaetigen))
                Programm.Ausfuehren(Sub()
                                        Assert.Equal(0, f.ST_Archiv.astEntwaesserungen(41).bVentilNummer)
                                        Assert.Equal(41, f.cb_Geberit_Nummer_Entwaesserung.SelectedIndex)
                                        Assert.Equal(Color.Red, f.cb_Geberit_Kanal_Nummer_Entwaesserung.BackColor)
                                    End Sub)
            Next
        Finally
            ' This runs in Finally so that entry 40 is freed, and channel 35 with it, even if an
            ' assert above fails.
            Programm.Ausfuehren(Sub() f.ST_Archiv.astEntwaesserungen(40) = New cEntwaesserungen)
        End Try
    End Sub

End Class
