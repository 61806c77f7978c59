Imports System.Reflection

''' <summary>The A, B and C valve pages: select, save, remove, weekdays, copy and paste, temperature, time fields.</summary>
<Collection("Programm")>
Public Class VentilTests

    Private ReadOnly f As main = Programm.Fenster

    ''' <summary>
    ''' Runs a on the program's thread and closes each message box it shows with its first button.
    ''' Returns the texts of the boxes, each followed by the colour of ctlFarbe while it was shown.
    ''' </summary>
    Private Shared Function Meldungen(ByVal a As Action, Optional ByVal ctlFarbe As Control = Nothing) As List(Of String)
        ' One entry is collected per message box, in the order the boxes appear.
        Dim lsTexte As New List(Of String)
        Programm.MitDialogen(a, Function(fDialog As Form)
                                    ' Reads the private instance field msgbox_text from the
                                    ' dialog's own type. If that type has no such field, GetField
                                    ' returns Nothing and GetValue throws.
                                    Dim sText As String = CStr(fDialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fDialog))
                                    ' The colour is read while the box is still open, before
                                    ' Bestaetigen closes it, giving for example "text / Red".
                                    lsTexte.Add(If(ctlFarbe Is Nothing, sText, sText & " / " & ctlFarbe.BackColor.Name))
                                    Return Programm.Bestaetigen(fDialog)
                                End Function)
        ' An empty list means no message box appeared, which is what most tests assert.
        Return lsTexte
    End Function

    ''' <summary>Selects entry i of cb, so that its handler runs even when i was selected already.</summary>
    Private Shared Sub Waehle(ByVal cb As ComboBox, ByVal i As Integer)
        ' Example: with 3 already selected, Waehle(cb, 3) selects 2 and then 3 again. With 1
        ' selected it goes 2 then 1, and with 0 it goes 1 then 0.
        If cb.SelectedIndex = i Then cb.SelectedIndex = If(i > 1, i - 1, i + 1)
        cb.SelectedIndex = i
    End Sub

    '------------------------------------------------------------------------------------ A valves

    <Fact>
    Public Sub A_Ventil_Tag_Intervall_und_Routinetag_waehlen_zeigt_das_Archiv()
        ' A valve 21 gets a Wednesday slot 1 at 93015 lasting 150 seconds, and a routine on day 2
        ' at 43000 lasting 90 seconds.
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astA_Ventil(21)
                                    .bVentilNummer = 21 : .sName = "A einundzwanzig" : .bProgramm = 1
                                    .audiStartzeitenMittwoch(1) = 93015 : .audiDauerMittwoch(1) = 150
                                    .aiStartzeitRoutine(2) = 43000 : .ashDauerRoutine(2) = 90
                                End With
                            End Sub)
        Programm.Seite(f.TabPage3)

        Assert.Empty(Meldungen(Sub()
                                   ' The day is picked before the valve so that the valve's
                                   ' handler loads that day. Index 3 is Wednesday, since the days
                                   ' run from Sunday at 0 to Saturday at 6.
                                   Waehle(f.cb_Wochentage_A_Ventile, 3)
                                   Waehle(f.cb_Ventil_Nummer_A_Ventile, 21)
                                   ' Slot index 1 is audiStartzeitenMittwoch(1), and its values
                                   ' appear in the second interval's fields.
                                   f.Zeiten_A_Ventile.SelectedIndex = 1
                               End Sub))
        Programm.Ausfuehren(Sub()
                                Assert.Equal("A einundzwanzig", f.tb_Ventil_Name_A_Ventile.Text)
                                Assert.Equal(1, f.cb_Programmtyp_A_Ventile.SelectedIndex)
                                ' 93015 splits into 9 h 30 min 15 s, and 150 seconds into 2 min 30
                                ' s.
                                Assert.Equal({9D, 30D, 15D, 2D, 30D}, {f.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value, f.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value, f.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value, f.nud_Dauer_Minuten_2Intervall_A_Ventile.Value, f.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value})
                                ' The routine day list follows the one filled routine slot, index
                                ' 2.
                                Assert.Equal(2, f.CbRoutine_Wochentag_a.SelectedIndex)
                                ' 43000 gives 4 h, and 90 seconds gives 1 min 30 s.
                                Assert.Equal({4D, 1D, 30D}, {f.nud_Routine_Startzeit_Stunden_A_Ventile.Value, f.nud_Routine_Dauer_Minuten_A_Ventile.Value, f.nud_Routine_Dauer_Sekunden_A_Ventile.Value})
                            End Sub)

        Assert.Empty(Meldungen(Sub()
                                   ' Thursday has no times, so the start hour shows 0.
                                   f.cb_Wochentage_A_Ventile.SelectedIndex = 4
                                   ' Choosing routine day 5 moves the stored routine from index 2
                                   ' to index 5.
                                   f.CbRoutine_Wochentag_a.SelectedIndex = 5
                               End Sub))
        Programm.Ausfuehren(Sub()
                                Assert.Equal(0D, f.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value)
                                ' The routine start now sits only at index 5, with index 2
                                ' cleared.
                                Assert.Equal({0, 0, 0, 0, 0, 43000, 0}, f.ST_Archiv.astA_Ventil(21).aiStartzeitRoutine)
                                Assert.Equal(90, CInt(f.ST_Archiv.astA_Ventil(21).ashDauerRoutine(5)))
                            End Sub)
    End Sub

    <Fact>
    Public Sub A_Ventil_speichern_schreibt_das_Archiv_sperrt_den_Kanal_und_geht_weiter()
        ' TabPage3 is the A valve page.
        Programm.Seite(f.TabPage3)
        Assert.Empty(Meldungen(Sub()
                                   Waehle(f.cb_Ventil_Nummer_A_Ventile, 22)
                                   f.cb_Programmtyp_A_Ventile.SelectedIndex = 1
                                   f.cb_Wochentage_A_Ventile.SelectedIndex = 2
                                   ' Channel index 80 becomes the valve's channel, and once saved
                                   ' it is blocked on all three pages.
                                   f.cb_Kanal_Nummer_A_Ventile.SelectedIndex = 80
                                   f.tb_Ventil_Name_A_Ventile.Text = "A zweiundzwanzig"
                                   f.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = 6
                                   f.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = 2
                                   f.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = 30
                                   ' btn_A_Ventile_OK saves the whole valve for the chosen day
                                   ' (index 2, Tuesday).
                                   f.btn_A_Ventile_OK.PerformClick()
                               End Sub))

        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astA_Ventil(22)
                                    Assert.Equal({22, 80, 1}, {CInt(.bVentilNummer), CInt(.bKanalNummer), CInt(.bProgramm)})
                                    Assert.Equal("A zweiundzwanzig", .sName)
                                    ' 6 h becomes 60000 in HHMMSS form, and 2 min 30 s becomes 150
                                    ' seconds.
                                    Assert.Equal(60000, .audiStartzeitenDienstag(0))
                                    Assert.Equal(150, CInt(.audiDauerDienstag(0)))
                                End With
                                ' The taken channel shows as "------" in the A, B and C channel
                                ' lists alike.
                                Assert.Equal({"------", "------", "------"}, {f.cb_Kanal_Nummer_A_Ventile.Items(80), f.cb_Kanal_Nummer_B_Ventile.Items(80), f.cb_Kanal_Nummer_C_Ventile.Items(80)})
                                ' After saving, the selection moves on from 22 to 23.
                                Assert.Equal(23, f.cb_Ventil_Nummer_A_Ventile.SelectedIndex)
                            End Sub)
    End Sub

    <Fact>
    Public Sub A_Ventil_entfernen_setzt_das_Archiv_zurueck_und_gibt_den_Kanal_frei()
        ' A valve 24 is filled directly in the archive, with channel 81 and a Monday time.
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astA_Ventil(24)
                                    .bVentilNummer = 24 : .bKanalNummer = 81 : .sName = "A vierundzwanzig" : .audiStartzeitenMontag(0) = 60000
                                End With
                            End Sub)
        Programm.Seite(f.TabPage3)

        Assert.Empty(Meldungen(Sub()
                                   Waehle(f.cb_Ventil_Nummer_A_Ventile, 24)
                                   ' Removing resets the entry and frees its channel.
                                   f.btn_A_Ventile_entfernen.PerformClick()
                               End Sub))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astA_Ventil(24)
                                    ' Number and channel return to 0 and the name to "". The
                                    ' Monday slot is cleared to start 0 with the default duration
                                    ' of 60 seconds.
                                    Assert.Equal({0, 0}, {CInt(.bVentilNummer), CInt(.bKanalNummer)})
                                    Assert.Equal("", .sName)
                                    Assert.Equal(0, .audiStartzeitenMontag(0))
                                    Assert.Equal(60, CInt(.audiDauerMontag(0)))
                                End With
                                ' After removing, the selection moves from 24 down to 23.
                                Assert.Equal(23, f.cb_Ventil_Nummer_A_Ventile.SelectedIndex)
                                ' Channel 81 is no longer shown as taken.
                                Assert.NotEqual("------", f.cb_Kanal_Nummer_A_Ventile.Items(81))
                            End Sub)
    End Sub

    <Fact>
    Public Sub A_Wochentag_speichern_und_ein_Intervall_loeschen()
        ' Program 1 is the type whose weekday slots are edited here.
        Programm.Ausfuehren(Sub() f.ST_Archiv.astA_Ventil(25).bProgramm = 1)
        Programm.Seite(f.TabPage3)

        Assert.Empty(Meldungen(Sub()
                                   Waehle(f.cb_Ventil_Nummer_A_Ventile, 25)
                                   ' Index 5 is Friday.
                                   f.cb_Wochentage_A_Ventile.SelectedIndex = 5
                                   f.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = 6
                                   ' The third interval goes into slot 2, and the second interval
                                   ' is left at zero.
                                   f.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = 10
                                   f.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = 4
                                   ' btn_A_Ventile_Wochentag_OK saves just the chosen day's slots.
                                   f.btn_A_Ventile_Wochentag_OK.PerformClick()
                               End Sub))
        Programm.Ausfuehren(Sub()
                                ' 6 h, nothing and 10 h give 60000, 0 and 100000, and 4 minutes
                                ' gives 240 seconds.
                                Assert.Equal({60000, 0, 100000}, f.ST_Archiv.astA_Ventil(25).audiStartzeitenFreitag.Take(3))
                                Assert.Equal(240, CInt(f.ST_Archiv.astA_Ventil(25).audiDauerFreitag(2)))
                            End Sub)

        Assert.Empty(Meldungen(Sub()
                                   ' Slot index 2 is the one btn_A_Ventile_Wochentag_entfernen
                                   ' clears.
                                   f.Zeiten_A_Ventile.SelectedIndex = 2
                                   f.btn_A_Ventile_Wochentag_entfernen.PerformClick()
                               End Sub))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astA_Ventil(25)
                                    ' Slot 0 is kept.
                                    Assert.Equal({60000, 0}, {.audiStartzeitenFreitag(0), .audiStartzeitenFreitag(2)})
                                    ' The cleared slot gets a duration of 60, a flush time of 600
                                    ' and a flush amount of 10.
                                    Assert.Equal({60, 600, 10}, {CInt(.audiDauerFreitag(2)), CInt(.audiSpuelzeitFreitag(2)), CInt(.audiSpuelmengeFreitag(2))})
                                End With
                            End Sub)
    End Sub

    <Fact>
    Public Sub A_Tag_und_Woche_kopieren_und_einfuegen()
        ' A valve 26 gets two Monday slots, one with duration and flush amount, and valve 27 is
        ' only given program 1.
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astA_Ventil(26)
                                    .bProgramm = 1 : .audiStartzeitenMontag(0) = 70000 : .audiDauerMontag(0) = 120 : .audiSpuelmengeMontag(0) = 20 : .audiStartzeitenMontag(1) = 90000
                                End With
                                f.ST_Archiv.astA_Ventil(27).bProgramm = 1
                            End Sub)
        Programm.Seite(f.TabPage3)

        Assert.Empty(Meldungen(Sub()
                                   Waehle(f.cb_Ventil_Nummer_A_Ventile, 26)
                                   ' Waehle makes the Monday handler run even if Monday was
                                   ' already selected.
                                   Waehle(f.cb_Wochentage_A_Ventile, 1)
                                   ' The day copy takes Monday's slots, and the paste into
                                   ' Saturday (index 6) writes them there.
                                   f.btKopieren_T_A.PerformClick()
                                   f.cb_Wochentage_A_Ventile.SelectedIndex = 6
                                   f.btEinfügen_T_A.PerformClick()
                                   ' The week copy takes all days of valve 26, and the paste after
                                   ' switching to valve 27 writes them into that valve.
                                   f.btKopieren_W_A.PerformClick()
                                   Waehle(f.cb_Ventil_Nummer_A_Ventile, 27)
                                   f.btEinfügen_W_A.PerformClick()
                               End Sub))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astA_Ventil(26)
                                    ' Start times, duration and flush amount all arrive on
                                    ' Saturday.
                                    Assert.Equal({70000, 90000}, .audiStartzeitenSamstag.Take(2))
                                    Assert.Equal({120, 20}, {CInt(.audiDauerSamstag(0)), CInt(.audiSpuelmengeSamstag(0))})
                                End With
                                With f.ST_Archiv.astA_Ventil(27)
                                    ' Valve 27 has both Monday and the Saturday just pasted, so
                                    ' the week copy was taken after the day paste.
                                    Assert.Equal({70000, 90000}, .audiStartzeitenMontag.Take(2))
                                    Assert.Equal({70000, 90000}, .audiStartzeitenSamstag.Take(2))
                                    Assert.Equal(20, CInt(.audiSpuelmengeMontag(0)))
                                End With
                            End Sub)
    End Sub

    <Fact>
    Public Sub A_Temperatur_zwischen_Differenz_und_absolut_umschalten()
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astA_Ventil(28)
                                    ' iTAbsolut 1 is the difference mode here, with a start delta
                                    ' of 12 and a stop delta of 6.
                                    .bVentilNummer = 28 : .bProgramm = 3 : .bSensor_Temperatur_Eingang = 1 : .bSensor_Temperatur_Ausgang = 1 : .iTAbsolut = 1 : .bStartdeltaTemperatur = 12 : .bStoppdeltaTemperatur = 6
                                End With
                            End Sub)
        Programm.Seite(f.TabPage3)

        Assert.Empty(Meldungen(Sub() Waehle(f.cb_Ventil_Nummer_A_Ventile, 28)))
        Programm.Ausfuehren(Sub()
                                ' Loading the valve selects the difference button, and the unit
                                ' label reads "Kelvin".
                                Assert.True(f.rbDiffernzTempA.Checked)
                                Assert.Equal({"Kelvin", "12", "6"}, {f.Label296.Text, CStr(f.nud_Temperatur_Start_A_Ventile.Value), CStr(f.nud_Temperatur_Stopp_A_Ventile.Value)})
                            End Sub)

        Assert.Empty(Meldungen(Sub() f.rbAbsoluteTempA.Checked = True))
        ' In absolute mode the fields show 25 and 23 rather than 12 and 6, under a maximum of 40.
        Programm.Ausfuehren(Sub() Assert.Equal({"°C", "25", "23", "40"}, {f.Label296.Text, CStr(f.nud_Temperatur_Start_A_Ventile.Value), CStr(f.nud_Temperatur_Stopp_A_Ventile.Value), CStr(f.nud_Temperatur_Start_A_Ventile.Maximum)}))

        Assert.Empty(Meldungen(Sub() f.rbDiffernzTempA.Checked = True))
        ' Back in difference mode 12 and 6 return and the maximum is 20 again, so the switch did
        ' not overwrite the stored deltas.
        Programm.Ausfuehren(Sub() Assert.Equal({"Kelvin", "12", "6", "20"}, {f.Label296.Text, CStr(f.nud_Temperatur_Start_A_Ventile.Value), CStr(f.nud_Temperatur_Stopp_A_Ventile.Value), CStr(f.nud_Temperatur_Start_A_Ventile.Maximum)}))
    End Sub

    '------------------------------------------------------------------------------------ B valves

    <Fact>
    Public Sub B_Ventil_Tag_und_Routinetag_waehlen_zeigt_das_Archiv()
        ' B valve 4 gets a Thursday slot 0 at 81500 lasting 90 seconds, and a routine on day 3 at
        ' 50000 lasting 450 seconds.
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astB_Ventil(4)
                                    .bVentilNummer = 4 : .sName = "B vier" : .bProgramm = 1
                                    .audiStartzeitenDonnerstag(0) = 81500 : .audiDauerDonnerstag(0) = 90
                                    .aiStartzeitRoutine(3) = 50000 : .ashDauerRoutine(3) = 450
                                End With
                            End Sub)
        Programm.Seite(f.TabPage4)

        Assert.Empty(Meldungen(Sub()
                                   ' Index 4 is Thursday, picked before the valve as on the A
                                   ' page.
                                   Waehle(f.cb_Wochentag_B_Ventile, 4)
                                   Waehle(f.cb_Ventil_Nummer_B_Ventile, 4)
                                   f.zeiten_b.SelectedIndex = 1
                                   ' Waehle re-runs the routine day handler, which fills the
                                   ' routine fields.
                                   Waehle(f.cb_Routine_Wochentag_B_Ventile, 3)
                               End Sub))
        Programm.Ausfuehren(Sub()
                                Assert.Equal("B vier", f.tb_Ventil_Name_B_Ventile.Text)
                                Assert.Equal(1, f.cb_Programmtyp_B_Ventile.SelectedIndex)
                                ' 81500 gives 8 h 15 min, and 90 seconds gives 1 min 30 s.
                                Assert.Equal({8D, 15D, 1D, 30D}, {f.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value, f.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value, f.nud_Dauer_Minuten_1Intervall_B_Ventile.Value, f.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value})
                                ' 50000 gives 5 h, and 450 seconds gives 7 min 30 s.
                                Assert.Equal({5D, 7D, 30D}, {f.Routine_Startzeit_stunden_b.Value, f.Routine_Dauer_minuten_b.Value, f.Routine_Dauer_sekunden_b.Value})
                            End Sub)
    End Sub

    <Fact>
    Public Sub B_Ventil_speichern_schreibt_B_und_zugeordnete_A_Ventile_und_geht_weiter()
        Programm.Ausfuehren(Sub()
                                ' A valves 29, 33 and 34 are set up so that the checklist can link
                                ' them. Valve 29 starts with no B valve.
                                f.ST_Archiv.astA_Ventil(29).bVentilNummer = 29
                                f.ST_Archiv.astA_Ventil(29).bzugeordnetesB_Ventil = 0
                                f.ST_Archiv.astA_Ventil(33).bVentilNummer = 33
                                f.ST_Archiv.astA_Ventil(34).bVentilNummer = 34
                            End Sub)
        Programm.Seite(f.TabPage4)

        Assert.Empty(Meldungen(Sub()
                                   Waehle(f.cb_Ventil_Nummer_B_Ventile, 5)
                                   f.cb_Programmtyp_B_Ventile.SelectedIndex = 1
                                   ' Index 0 is Sunday.
                                   f.cb_Wochentag_B_Ventile.SelectedIndex = 0
                                   f.cb_Kanal_Nummer_B_Ventile.SelectedIndex = 82
                                   f.tb_Ventil_Name_B_Ventile.Text = "B fuenf"
                                   ' The checklist index equals the A valve number, so index 29
                                   ' links A valve 29.
                                   f.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(29, True)
                                   f.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = 7
                                   f.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = 3
                                   ' Saving a B valve also writes its link and the day's times
                                   ' into each checked A valve.
                                   f.speichern_b.PerformClick()
                               End Sub))

        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astB_Ventil(5)
                                    Assert.Equal({5, 82, 1}, {CInt(.bVentilNummer), CInt(.bKanalNummer), CInt(.bProgramm)})
                                    Assert.Equal("B fuenf", .sName)
                                    ' 7 h gives 70000, and 3 minutes gives 180 seconds.
                                    Assert.Equal({70000, 180}, {.audiStartzeitenSonntag(0), CInt(.audiDauerSonntag(0))})
                                End With
                                ' A valve 29 now points to B valve 5 and carries the same Sunday
                                ' start and duration.
                                Assert.Equal({5, 70000, 180}, {CInt(f.ST_Archiv.astA_Ventil(29).bzugeordnetesB_Ventil), f.ST_Archiv.astA_Ventil(29).audiStartzeitenSonntag(0), CInt(f.ST_Archiv.astA_Ventil(29).audiDauerSonntag(0))})
                                ' Channel 82 is blocked in the B list and in the A list.
                                Assert.Equal({"------", "------"}, {f.cb_Kanal_Nummer_B_Ventile.Items(82), f.cb_Kanal_Nummer_A_Ventile.Items(82)})
                                ' The selection moves on to B valve 6, which the next block saves.
                                Assert.Equal(6, f.cb_Ventil_Nummer_B_Ventile.SelectedIndex)
                            End Sub)

        ' On Monday too, an A valve unchecked in the list gets no times, though it was linked.
        Assert.Empty(Meldungen(Sub()
                                   ' A valve 34 is linked to B valve 6 in the archive, but it is
                                   ' unchecked in the list below.
                                   f.ST_Archiv.astA_Ventil(34).bzugeordnetesB_Ventil = 6
                                   f.cb_Programmtyp_B_Ventile.SelectedIndex = 1
                                   f.cb_Wochentag_B_Ventile.SelectedIndex = 1
                                   f.cb_Kanal_Nummer_B_Ventile.SelectedIndex = 89
                                   f.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(33, True)
                                   f.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(34, False)
                                   f.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = 7
                                   f.speichern_b.PerformClick()
                               End Sub))
        Programm.Ausfuehren(Sub()
                                ' Only A valve 33, which is checked, receives the Monday start of
                                ' 70000.
                                Assert.Equal({70000, 0}, {f.ST_Archiv.astA_Ventil(33).audiStartzeitenMontag(0), f.ST_Archiv.astA_Ventil(34).audiStartzeitenMontag(0)})
                                ' The save leaves A valve 34 unchecked.
                                Assert.False(f.cb_zugeordnetes_AVentil_B_Ventile.GetItemChecked(34))
                            End Sub)
    End Sub

    <Fact>
    Public Sub B_Ventil_entfernen_setzt_B_und_zugeordnete_A_Ventile_zurueck()
        Programm.Ausfuehren(Sub()
                                ' B valve 7 with channel 83 is linked from A valve 30, and both
                                ' have a Sunday time.
                                With f.ST_Archiv.astB_Ventil(7)
                                    .bVentilNummer = 7 : .bKanalNummer = 83 : .sName = "B sieben" : .audiStartzeitenSonntag(0) = 60000
                                End With
                                With f.ST_Archiv.astA_Ventil(30)
                                    .bVentilNummer = 30 : .bzugeordnetesB_Ventil = 7 : .audiStartzeitenSonntag(0) = 60000
                                End With
                            End Sub)
        Programm.Seite(f.TabPage4)

        Assert.Empty(Meldungen(Sub()
                                   Waehle(f.cb_Ventil_Nummer_B_Ventile, 7)
                                   ' entfernen_b resets the B valve and the A valves linked to it.
                                   f.entfernen_b.PerformClick()
                               End Sub))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astB_Ventil(7)
                                    Assert.Equal({0, 0}, {CInt(.bVentilNummer), CInt(.bKanalNummer)})
                                    Assert.Equal("", .sName)
                                    ' The Sunday slot is cleared to start 0 with the default
                                    ' duration of 60.
                                    Assert.Equal({0, 60}, {.audiStartzeitenSonntag(0), CInt(.audiDauerSonntag(0))})
                                End With
                                ' A valve 30 loses its link and its Sunday start.
                                Assert.Equal({0, 0}, {CInt(f.ST_Archiv.astA_Ventil(30).bzugeordnetesB_Ventil), f.ST_Archiv.astA_Ventil(30).audiStartzeitenSonntag(0)})
                                ' The selection moves down from 7 to 6.
                                Assert.Equal(6, f.cb_Ventil_Nummer_B_Ventile.SelectedIndex)
                                ' Channel 83 is free again.
                                Assert.NotEqual("------", f.cb_Kanal_Nummer_B_Ventile.Items(83))
                            End Sub)
    End Sub

    <Fact>
    Public Sub B_Wochentag_speichern_und_ein_Intervall_zuruecksetzen()
        Programm.Ausfuehren(Sub() f.ST_Archiv.astB_Ventil(8).bProgramm = 1)
        Programm.Seite(f.TabPage4)

        Assert.Empty(Meldungen(Sub()
                                   Waehle(f.cb_Ventil_Nummer_B_Ventile, 8)
                                   ' Index 3 is Wednesday.
                                   f.cb_Wochentag_B_Ventile.SelectedIndex = 3
                                   f.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = 6
                                   f.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = 9
                                   f.nud_Spuelmenge_2Intervall_B_Ventile.Value = 30
                                   ' Button55 saves the chosen day's slots of the B valve.
                                   f.Button55.PerformClick()
                               End Sub))
        Programm.Ausfuehren(Sub()
                                ' 6 h and 9 h give 60000 and 90000, and the second interval's
                                ' flush amount 30 lands in slot 1.
                                Assert.Equal({60000, 90000}, f.ST_Archiv.astB_Ventil(8).audiStartzeitenMittwoch.Take(2))
                                Assert.Equal(30, CInt(f.ST_Archiv.astB_Ventil(8).audiSpuelmengeMittwoch(1)))
                            End Sub)

        Assert.Empty(Meldungen(Sub()
                                   f.zeiten_b.SelectedIndex = 1
                                   ' Button54 resets the slot chosen in zeiten_b, here slot 1.
                                   f.Button54.PerformClick()
                               End Sub))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astB_Ventil(8)
                                    Assert.Equal({60000, 0}, .audiStartzeitenMittwoch.Take(2))
                                    ' The reset slot gets start 0, duration 60, flush time 600 and
                                    ' flush amount 10, while slot 0 is kept.
                                    Assert.Equal({60, 600, 10}, {CInt(.audiDauerMittwoch(1)), CInt(.audiSpuelzeitMittwoch(1)), CInt(.audiSpuelmengeMittwoch(1))})
                                End With
                            End Sub)
    End Sub

    <Fact>
    Public Sub B_Tag_und_Woche_kopieren_und_einfuegen()
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astB_Ventil(9)
                                    ' B valve 9 gets Tuesday slots 0 and 2, with slot 1 left
                                    ' empty.
                                    .bProgramm = 1 : .audiStartzeitenDienstag(0) = 71500 : .audiDauerDienstag(0) = 75 : .audiStartzeitenDienstag(2) = 130000
                                End With
                                f.ST_Archiv.astB_Ventil(10).bProgramm = 1
                            End Sub)
        Programm.Seite(f.TabPage4)

        Assert.Empty(Meldungen(Sub()
                                   Waehle(f.cb_Ventil_Nummer_B_Ventile, 9)
                                   ' Index 2 is Tuesday, the source day; index 5, Friday, is the
                                   ' target.
                                   Waehle(f.cb_Wochentag_B_Ventile, 2)
                                   f.btKopieren_T_B.PerformClick()
                                   f.cb_Wochentag_B_Ventile.SelectedIndex = 5
                                   f.btEinfuegen_T_B.PerformClick()
                                   ' The week copy after the day paste makes valve 10 receive
                                   ' Friday as well.
                                   f.btKopieren_W_B.PerformClick()
                                   Waehle(f.cb_Ventil_Nummer_B_Ventile, 10)
                                   f.btEinfuegen_W_B.PerformClick()
                               End Sub))
        Programm.Ausfuehren(Sub()
                                ' The gap at slot 1 is copied too, giving 71500, 0 and 130000.
                                Assert.Equal({71500, 0, 130000}, f.ST_Archiv.astB_Ventil(9).audiStartzeitenFreitag.Take(3))
                                Assert.Equal(75, CInt(f.ST_Archiv.astB_Ventil(9).audiDauerFreitag(0)))
                                Assert.Equal({71500, 0, 130000}, f.ST_Archiv.astB_Ventil(10).audiStartzeitenDienstag.Take(3))
                                Assert.Equal({71500, 0, 130000}, f.ST_Archiv.astB_Ventil(10).audiStartzeitenFreitag.Take(3))
                            End Sub)
    End Sub

    '------------------------------------------------------------------------------------ C valves

    <Fact>
    Public Sub C_Ventil_Tag_Intervall_und_Routinetag_waehlen_zeigt_das_Archiv()
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astC_Ventil(21)
                                    ' C valves store their type in .Program rather than bProgramm.
                                    .bVentilNummer = 21 : .sName = "C einundzwanzig" : .Program = 1
                                    ' 61000 gives 6 h 10 min, and 135 seconds gives 2 min 15 s.
                                    .audiStartzeitenFreitag(0) = 61000 : .audiDauerFreitag(0) = 135
                                    .aiStartzeitRoutine(1) = 40000 : .ashDauerRoutine(1) = 120
                                End With
                            End Sub)
        Programm.Seite(f.TabPage5)

        Assert.Empty(Meldungen(Sub()
                                   ' Index 5 is Friday.
                                   Waehle(f.nud_Wochentag_C_Ventile, 5)
                                   Waehle(f.cb_Ventil_Nummer_C_Ventile, 21)
                                   f.Zeiten_c.SelectedIndex = 1
                               End Sub))
        Programm.Ausfuehren(Sub()
                                Assert.Equal("C einundzwanzig", f.tb_Ventil_Name_C_Ventile.Text)
                                Assert.Equal(1, f.cb_Programmtyp_C_Ventile.SelectedIndex)
                                Assert.Equal({6D, 10D, 2D, 15D}, {f.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value, f.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value, f.nud_Dauer_Minuten_1Intervall_C_Ventile.Value, f.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value})
                                ' The routine day list follows the one filled routine slot, index
                                ' 1.
                                Assert.Equal(1, f.cb_Routine_Wochentag_C_Ventile.SelectedIndex)
                            End Sub)

        ' Choosing routine day 6 moves the stored routine from index 1 to index 6.
        Assert.Empty(Meldungen(Sub() f.cb_Routine_Wochentag_C_Ventile.SelectedIndex = 6))
        Programm.Ausfuehren(Sub()
                                Assert.Equal({0, 0, 0, 0, 0, 0, 40000}, f.ST_Archiv.astC_Ventil(21).aiStartzeitRoutine)
                                ' 40000 gives 4 h, and 120 seconds gives 2 min 0 s.
                                Assert.Equal({4D, 2D, 0D}, {f.nud_Routine_Startzeit_Stunden_C_Ventile.Value, f.nud_Routine_Dauer_Minuten_C_Ventile.Value, f.nud_Routine_Dauer_Sekunden_C_Ventile.Value})
                            End Sub)
    End Sub

    <Fact>
    Public Sub C_Ventil_speichern_schreibt_das_Archiv_sperrt_den_Kanal_und_geht_weiter()
        Programm.Seite(f.TabPage5)
        Assert.Empty(Meldungen(Sub()
                                   Waehle(f.cb_Ventil_Nummer_C_Ventile, 22)
                                   f.cb_Programmtyp_C_Ventile.SelectedIndex = 1
                                   ' Index 6 is Saturday, and channel index 84 becomes the valve's
                                   ' channel.
                                   f.nud_Wochentag_C_Ventile.SelectedIndex = 6
                                   f.cb_Kanal_Nummer_C_Ventile.SelectedIndex = 84
                                   f.tb_Ventil_Name_C_Ventile.Text = "C zweiundzwanzig"
                                   f.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = 5
                                   f.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = 1
                                   f.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = 30
                                   ' Button4 saves the C valve.
                                   f.Button4.PerformClick()
                               End Sub))

        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astC_Ventil(22)
                                    Assert.Equal({22, 84, 1}, {CInt(.bVentilNummer), CInt(.bKanalNummer), CInt(.Program)})
                                    Assert.Equal("C zweiundzwanzig", .sName)
                                    ' 5 h gives 50000, and 1 min 30 s gives 90 seconds.
                                    Assert.Equal({50000, 90}, {.audiStartzeitenSamstag(0), CInt(.audiDauerSamstag(0))})
                                End With
                                ' Channel 84 is blocked on all three pages.
                                Assert.Equal({"------", "------", "------"}, {f.cb_Kanal_Nummer_C_Ventile.Items(84), f.cb_Kanal_Nummer_A_Ventile.Items(84), f.cb_Kanal_Nummer_B_Ventile.Items(84)})
                                ' The selection moves on from 22 to 23.
                                Assert.Equal(23, f.cb_Ventil_Nummer_C_Ventile.SelectedIndex)
                            End Sub)
    End Sub

    <Fact>
    Public Sub C_Ventil_entfernen_setzt_das_Archiv_zurueck_und_gibt_den_Kanal_frei()
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astC_Ventil(24)
                                    ' C valve 24 holds channel 85 and a Thursday time.
                                    .bVentilNummer = 24 : .bKanalNummer = 85 : .sName = "C vierundzwanzig" : .audiStartzeitenDonnerstag(0) = 60000
                                End With
                            End Sub)
        Programm.Seite(f.TabPage5)

        Assert.Empty(Meldungen(Sub()
                                   Waehle(f.cb_Ventil_Nummer_C_Ventile, 24)
                                   ' Button3 removes the selected C valve.
                                   f.Button3.PerformClick()
                               End Sub))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astC_Ventil(24)
                                    Assert.Equal({0, 0}, {CInt(.bVentilNummer), CInt(.bKanalNummer)})
                                    Assert.Equal("", .sName)
                                    ' The Thursday slot is cleared to start 0 with the default
                                    ' duration of 60.
                                    Assert.Equal({0, 60}, {.audiStartzeitenDonnerstag(0), CInt(.audiDauerDonnerstag(0))})
                                End With
                                ' The selection moves down from 24 to 23, and channel 85 is freed.
                                Assert.Equal(23, f.cb_Ventil_Nummer_C_Ventile.SelectedIndex)
                                Assert.NotEqual("------", f.cb_Kanal_Nummer_C_Ventile.Items(85))
                            End Sub)
    End Sub

    <Fact>
    Public Sub C_Wochentag_speichern_und_ein_Intervall_zuruecksetzen()
        Programm.Ausfuehren(Sub() f.ST_Archiv.astC_Ventil(25).Program = 1)
        Programm.Seite(f.TabPage5)

        Assert.Empty(Meldungen(Sub()
                                   Waehle(f.cb_Ventil_Nummer_C_Ventile, 25)
                                   ' Index 2 is Tuesday.
                                   f.nud_Wochentag_C_Ventile.SelectedIndex = 2
                                   f.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = 6
                                   ' Startzeit_stunden_c_3 is the third interval's hour, and its
                                   ' value goes into slot 2.
                                   f.Startzeit_stunden_c_3.Value = 12
                                   ' The third interval's maximum flush time of 4 minutes is
                                   ' stored as 240 seconds.
                                   f.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = 4
                                   ' Button57 saves the chosen day's slots of the C valve.
                                   f.Button57.PerformClick()
                               End Sub))
        Programm.Ausfuehren(Sub()
                                Assert.Equal({60000, 0, 120000}, f.ST_Archiv.astC_Ventil(25).audiStartzeitenDienstag.Take(3))
                                Assert.Equal(240, CInt(f.ST_Archiv.astC_Ventil(25).audiSpuelzeitDienstag(2)))
                            End Sub)

        Assert.Empty(Meldungen(Sub()
                                   f.Zeiten_c.SelectedIndex = 2
                                   ' Button56 resets the slot chosen in Zeiten_c, here slot 2.
                                   f.Button56.PerformClick()
                               End Sub))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astC_Ventil(25)
                                    Assert.Equal({60000, 0, 0}, .audiStartzeitenDienstag.Take(3))
                                    ' The reset slot gets duration 60, flush time 600 and flush
                                    ' amount 10.
                                    Assert.Equal({60, 600, 10}, {CInt(.audiDauerDienstag(2)), CInt(.audiSpuelzeitDienstag(2)), CInt(.audiSpuelmengeDienstag(2))})
                                End With
                            End Sub)
    End Sub

    <Fact>
    Public Sub C_Tag_und_Woche_kopieren_und_einfuegen()
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astC_Ventil(26)
                                    ' Program 2 with Sunday slots 0 and 4 carrying a flush time
                                    ' and a flush amount; valve 27 only gets program 2.
                                    .Program = 2 : .audiStartzeitenSonntag(0) = 64500 : .audiSpuelzeitSonntag(0) = 330 : .audiSpuelmengeSonntag(0) = 40 : .audiStartzeitenSonntag(4) = 200000
                                End With
                                f.ST_Archiv.astC_Ventil(27).Program = 2
                            End Sub)
        Programm.Seite(f.TabPage5)

        Assert.Empty(Meldungen(Sub()
                                   Waehle(f.cb_Ventil_Nummer_C_Ventile, 26)
                                   ' Index 0 is Sunday, the source day; index 3, Wednesday, is the
                                   ' target.
                                   Waehle(f.nud_Wochentag_C_Ventile, 0)
                                   f.btKopieren_T_C.PerformClick()
                                   f.nud_Wochentag_C_Ventile.SelectedIndex = 3
                                   f.btEinfuegen_T_C.PerformClick()
                                   f.btKopieren_W_C.PerformClick()
                                   Waehle(f.cb_Ventil_Nummer_C_Ventile, 27)
                                   f.btEinfügen_W_C.PerformClick()
                               End Sub))
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astC_Ventil(26)
                                    ' Slot 4 is copied along with slot 0.
                                    Assert.Equal({64500, 200000}, {.audiStartzeitenMittwoch(0), .audiStartzeitenMittwoch(4)})
                                    Assert.Equal({330, 40}, {CInt(.audiSpuelzeitMittwoch(0)), CInt(.audiSpuelmengeMittwoch(0))})
                                End With
                                With f.ST_Archiv.astC_Ventil(27)
                                    Assert.Equal({64500, 200000}, {.audiStartzeitenSonntag(0), .audiStartzeitenSonntag(4)})
                                    ' Valve 27 receives both Sunday and the Wednesday pasted
                                    ' before the week copy.
                                    Assert.Equal({64500, 200000}, {.audiStartzeitenMittwoch(0), .audiStartzeitenMittwoch(4)})
                                    Assert.Equal(330, CInt(.audiSpuelzeitSonntag(0)))
                                End With
                            End Sub)
    End Sub

    <Fact>
    Public Sub C_Temperatur_zwischen_absolut_und_Differenz_umschalten()
        Programm.Ausfuehren(Sub()
                                With f.ST_Archiv.astC_Ventil(28)
                                    ' iTAbsolut 2 is the absolute mode here, with 30 and 28 °C.
                                    .bVentilNummer = 28 : .Program = 3 : .bSensor_Temperatur_Eingang = 1 : .bSensor_Temperatur_Ausgang = 1 : .iTAbsolut = 2 : .bStartdeltaTemperatur = 30 : .bStoppdeltaTemperatur = 28
                                End With
                            End Sub)
        Programm.Seite(f.TabPage5)

        Assert.Empty(Meldungen(Sub() Waehle(f.cb_Ventil_Nummer_C_Ventile, 28)))
        Programm.Ausfuehren(Sub()
                                ' Loading the valve selects the absolute button, and the unit
                                ' label reads "°C".
                                Assert.True(f.rbAbsolutTempC.Checked)
                                Assert.Equal({"°C", "30", "28"}, {f.Label301.Text, CStr(f.nud_Temperatur_Start_C_Ventile.Value), CStr(f.nud_Temperatur_Stopp_C_Ventile.Value)})
                            End Sub)

        Assert.Empty(Meldungen(Sub() f.rbDiffernzTempC.Checked = True))
        ' In difference mode the fields show 8 and 3 rather than 30 and 28, under a maximum of 20.
        Programm.Ausfuehren(Sub() Assert.Equal({"Kelvin", "8", "3", "20"}, {f.Label301.Text, CStr(f.nud_Temperatur_Start_C_Ventile.Value), CStr(f.nud_Temperatur_Stopp_C_Ventile.Value), CStr(f.nud_Temperatur_Start_C_Ventile.Maximum)}))

        Assert.Empty(Meldungen(Sub() f.rbAbsolutTempC.Checked = True))
        ' Back in absolute mode 30 and 28 return from the archive.
        Programm.Ausfuehren(Sub() Assert.Equal({"°C", "30", "28"}, {f.Label301.Text, CStr(f.nud_Temperatur_Start_C_Ventile.Value), CStr(f.nud_Temperatur_Stopp_C_Ventile.Value)}))
    End Sub

    '---------------------------------------------------------------------- rules and error paths

    <Fact>
    Public Sub Zeitfeld_ausserhalb_des_Bereichs_wird_rot_meldet_und_geht_auf_null()
        ' The routine start fields of the A valve page are the ones tested.
        Programm.Seite(f.TabPage3)
        ' Texts 82, 83 and 84 are the messages for hours, minutes and seconds out of range.
        Dim asText As String() = Programm.Ausfuehren(Function() {f.asSpracharray(82), f.asSpracharray(83), f.asSpracharray(84)})

        ' Hour 24, minute 60 and second 75 each bring one message, and the field is red while that
        ' message is shown.
        Assert.Equal({asText(0) & " / Red"}, Meldungen(Sub() f.nud_Routine_Startzeit_Stunden_A_Ventile.Value = 24, f.nud_Routine_Startzeit_Stunden_A_Ventile))
        Assert.Equal({asText(1) & " / Red"}, Meldungen(Sub() f.nud_Routine_Startzeit_Minuten_A_Ventile.Value = 60, f.nud_Routine_Startzeit_Minuten_A_Ventile))
        Assert.Equal({asText(2) & " / Red"}, Meldungen(Sub() f.nud_Routine_Startzeit_Sekunden_A_Ventile.Value = 75, f.nud_Routine_Startzeit_Sekunden_A_Ventile))
        ' 23 is inside the hour range, so no message appears.
        Assert.Empty(Meldungen(Sub() f.nud_Routine_Startzeit_Stunden_A_Ventile.Value = 23))
        Programm.Ausfuehren(Sub()
                                ' The rejected minute and second have gone back to 0.
                                Assert.Equal({23D, 0D, 0D}, {f.nud_Routine_Startzeit_Stunden_A_Ventile.Value, f.nud_Routine_Startzeit_Minuten_A_Ventile.Value, f.nud_Routine_Startzeit_Sekunden_A_Ventile.Value})
                                ' By the end, the seconds field is white again.
                                Assert.Equal(Color.White, f.nud_Routine_Startzeit_Sekunden_A_Ventile.BackColor)
                            End Sub)
    End Sub

    <Fact>
    Public Sub Fehlender_oder_belegter_Kanal_wird_rot_meldet_29_und_speichert_nicht()
        ' Text 29 is the message for a missing or taken channel.
        Dim s29 As String = Programm.Ausfuehren(Function() f.asSpracharray(29))
        ' C valve 29 holds channel 86, so 86 counts as taken on every page.
        Programm.Ausfuehren(Sub() f.ST_Archiv.astC_Ventil(29).bKanalNummer = 86)
        Dim aSeiten = {f.TabPage3, f.TabPage4, f.TabPage5}
        Dim aVentil = {f.cb_Ventil_Nummer_A_Ventile, f.cb_Ventil_Nummer_B_Ventile, f.cb_Ventil_Nummer_C_Ventile}
        Dim aKanal = {f.cb_Kanal_Nummer_A_Ventile, f.cb_Kanal_Nummer_B_Ventile, f.cb_Kanal_Nummer_C_Ventile}
        Dim aSpeichern = {f.btn_A_Ventile_OK, f.speichern_b, f.Button4}
        ' The number is read when the assert runs, after the failed save.
        Dim aNummer As Func(Of Byte)() = {Function() f.ST_Archiv.astA_Ventil(31).bVentilNummer, Function() f.ST_Archiv.astB_Ventil(1).bVentilNummer, Function() f.ST_Archiv.astC_Ventil(30).bVentilNummer}
        ' These valve numbers are not set up by this test and are meant to stay unsaved.
        Dim aiVentil = {31, 1, 30}

        For i = 0 To 2
            ' n is a fresh local on each pass, so the lambdas capture that pass's index and not
            ' the shared loop variable.
            Dim n As Integer = i
            Programm.Seite(aSeiten(n))
            ' Channel 0 means no channel, and 86 is taken by C valve 29; both must be refused.
            For Each iKanal In {0, 86}
                Dim lsMeldungen = Meldungen(Sub()
                                                Waehle(aVentil(n), aiVentil(n))
                                                aKanal(n).SelectedIndex = iKanal
                                                aSpeichern(n).PerformClick()
                                            End Sub)
                Assert.Contains(s29, lsMeldungen)
                Programm.Ausfuehren(Sub()
                                        ' The channel list turns red, the valve number stays 0,
                                        ' and the selection does not move on.
                                        Assert.Equal(Color.Red, aKanal(n).BackColor)
                                        Assert.Equal(0, CInt(aNummer(n)()))
                                        Assert.Equal(aiVentil(n), aVentil(n).SelectedIndex)
                                    End Sub)
            Next
        Next
    End Sub

    <Fact>
    Public Sub Sich_ueberschneidende_Intervalle_werden_gemeldet_und_nicht_gespeichert()
        ' Text 125 starts the overlap message, which is followed by the two interval numbers.
        Dim s125 As String = Programm.Ausfuehren(Function() f.asSpracharray(125))
        Programm.Seite(f.TabPage3)

        ' Interval 1 runs from 06:00 for 10 minutes, until 06:10, so interval 2 at 06:05 starts
        ' inside it. The message names "1 & 2".
        Assert.Equal({s125 & "1 & 2"}, Meldungen(Sub()
                                                     Waehle(f.cb_Ventil_Nummer_A_Ventile, 32)
                                                     f.cb_Programmtyp_A_Ventile.SelectedIndex = 1
                                                     f.cb_Kanal_Nummer_A_Ventile.SelectedIndex = 87
                                                     f.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = 6
                                                     f.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = 10
                                                     f.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = 6
                                                     f.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = 5
                                                     f.btn_A_Ventile_OK.PerformClick()
                                                 End Sub))
        ' Slot 1 runs from 05:59:30 for a minute, past the full hour on which slot 2 starts.
        Assert.Equal({s125 & "1 & 2"}, Meldungen(Sub()
                                                     f.cb_Programmtyp_A_Ventile.SelectedIndex = 1
                                                     f.cb_Kanal_Nummer_A_Ventile.SelectedIndex = 87
                                                     f.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = 5
                                                     f.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = 59
                                                     f.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = 30
                                                     f.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = 1
                                                     f.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = 6
                                                     f.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = 30
                                                     f.btn_A_Ventile_OK.PerformClick()
                                                 End Sub))
        Programm.Ausfuehren(Sub()
                                ' Neither save went through: the number is still 0 and the
                                ' selection stays at 32.
                                Assert.Equal(0, CInt(f.ST_Archiv.astA_Ventil(32).bVentilNummer))
                                Assert.Equal(32, f.cb_Ventil_Nummer_A_Ventile.SelectedIndex)
                            End Sub)
    End Sub

    <Fact>
    Public Sub B_Routinedauer_bleibt_beim_Klick_auf_den_Routinetag_in_Sekunden()
        ' B valve 10 is set up so that it can be selected.
        Programm.Ausfuehren(Sub() f.ST_Archiv.astB_Ventil(10).bVentilNummer = 10)
        Programm.Seite(f.TabPage4)

        Assert.Empty(Meldungen(Sub()
                                   Waehle(f.cb_Ventil_Nummer_B_Ventile, 10)
                                   f.cb_Routine_Wochentag_B_Ventile.SelectedIndex = 2
                                   f.Routine_Dauer_minuten_b.Value = 7
                                   f.Routine_Dauer_sekunden_b.Value = 30
                                   ' Control.OnClick is protected, so it is invoked through
                                   ' reflection. This raises the combo's click handler without
                                   ' changing the selected day.
                                   GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.cb_Routine_Wochentag_B_Ventile, {EventArgs.Empty})
                                   ' Reselecting the valve reloads its fields from the archive.
                                   Waehle(f.cb_Ventil_Nummer_B_Ventile, 10)
                               End Sub))
        Programm.Ausfuehren(Sub()
                                ' 7 min 30 s is kept as 7 × 60 + 30 = 450 seconds for routine day
                                ' 2.
                                Assert.Equal(450, CInt(f.ST_Archiv.astB_Ventil(10).ashDauerRoutine(2)))
                                ' The fields show 7 and 30 again after the reload.
                                Assert.Equal({7D, 30D}, {f.Routine_Dauer_minuten_b.Value, f.Routine_Dauer_sekunden_b.Value})
                            End Sub)
    End Sub

    <Fact>
    Public Sub C_Ventil_speichern_nachdem_ein_A_Ventil_gewaehlt_wurde()
        Programm.Seite(f.TabPage5)
        Assert.Empty(Meldungen(Sub()
                                   ' C valve 31 is edited with channel 88 but not yet saved.
                                   Waehle(f.cb_Ventil_Nummer_C_Ventile, 31)
                                   f.cb_Programmtyp_C_Ventile.SelectedIndex = 1
                                   f.cb_Kanal_Nummer_C_Ventile.SelectedIndex = 88
                                   f.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = 5
                               End Sub))
        Programm.Seite(f.TabPage3)
        ' Another A valve is selected in between on the A page.
        Assert.Empty(Meldungen(Sub() Waehle(f.cb_Ventil_Nummer_A_Ventile, 33)))
        Programm.Seite(f.TabPage5)

        ' Button4 saves the C valve still selected on its own page, unaffected by the A page
        ' selection.
        Assert.Empty(Meldungen(Sub() f.Button4.PerformClick()))
        Programm.Ausfuehren(Sub()
                                Assert.Equal({31, 88}, {CInt(f.ST_Archiv.astC_Ventil(31).bVentilNummer), CInt(f.ST_Archiv.astC_Ventil(31).bKanalNummer)})
                                ' The selection then moves on from 31 to 32.
                                Assert.Equal(32, f.cb_Ventil_Nummer_C_Ventile.SelectedIndex)
                            End Sub)
    End Sub

End Class
