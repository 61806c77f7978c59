Partial Module B_Ventile

    '############################################################################################################################################################################################################
    '##                                                  Ventil   Ventil       Ventil   Ventil    Ventil   Ventil    Ventil
    '##                                                     V     V  V          V        V    V    V        V
    '##                                                     V     V  V          V        V    V    V        V
    '##                                                     Ventil   Ventil     VVVVV    V    V    VVVVV    VVVVV
    '##                                                     V        V          V        V    V    V        V
    '##                                                     V        V          V        V    V    V        V
    '##                                                     V        V          Ventil   Ventil    Ventil   Ventil
    '############################################################################################################################################################################################################
    Public Sub Ventil_Index_Aenderung()
        ' Loads the valve selected in cb_Ventil_Nummer_B_Ventile from main.ST_Archiv into the
        ' B_Ventile controls. That covers name, comment, sensors, the five flush intervals of the
        ' weekday in cb_Wochentag_B_Ventile, the routine start and duration of the weekday in
        ' cb_Routine_Wochentag_B_Ventile, the program type and the channel. A valve must be
        ' selected before this runs, because the selected index is used directly as an array index
        ' and -1 is outside any array.
        Dim iZaehler_Ventilnummer As Integer
        ' iZaehler_Kanalnummer receives the stored channel number of the selected valve near the
        ' end of the method. There it decides whether cb_Kanal_Nummer_B_Ventile gets a selection:
        ' 0 leaves the box alone, and any positive value is used as the item index.
        Dim iZaehler_Kanalnummer As Integer
        Dim iZaehler_Wochentag As Integer
        ' iStunden and iMinuten are reused by every split in the method. In start-time splits they
        ' hold hours and minutes. In maximum flush time splits they hold whole minutes and
        ' leftover seconds. Each start-time split assigns iStunden before iMinuten, because the
        ' minute step subtracts iStunden * 10000 and the seconds step subtracts both.
        Dim iStunden As Integer
        Dim iMinuten As Integer

        main.iZaehler = 0

        ' The combo box index is the index into main.ST_Archiv.astB_Ventil, so the list order must
        ' match the array order entry for entry.
        main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex 'Index der Textbox wird gleich der benötigten Ventilnummer gesetzt
        ' The channel is preselected here only for entries other than 0 and only for a nonzero
        ' channel number. The stored channel number is itself used as the item index of
        ' cb_Kanal_Nummer_B_Ventile.
        If main.iZaehler <> 0 Then
            ' A stored channel of 0 is passed over, so the channel box keeps its previous
            ' selection. For a stored 3, item 3, the fourth entry, is selected. That raises
            ' SelectedIndexChanged on the channel box before name and comment have been filled in.
            If main.ST_Archiv.astB_Ventil(main.iZaehler).bKanalNummer > 0 Then
                ' This early selection happens before the channel list is refreshed and its entry
                ' rebuilt at the end of the method. The same stored number is selected again
                ' there, after the entry at that position has been replaced.
                main.cb_Kanal_Nummer_B_Ventile.SelectedIndex = main.ST_Archiv.astB_Ventil(main.iZaehler).bKanalNummer
            End If
        End If
        ' Name and comment are loaded for entry 0 as well; only the channel preselection above
        ' skips that entry.
        main.tb_Ventil_Name_B_Ventile.Text = main.ST_Archiv.astB_Ventil(main.iZaehler).sName
        ' Both text boxes take the archived strings as they are. Assigning Text raises TextChanged
        ' on each box whose text actually changes, so handlers on these boxes run while the rest
        ' of the valve's fields still show the previous valve.
        main.tb_Kommentar_B_Ventile.Text = main.ST_Archiv.astB_Ventil(main.iZaehler).sKommentar
        '####################################################################################
        main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        ' SelectedIndex is -1 when no routine weekday is chosen, so the else branch picks a
        ' default.
        If main.cb_Routine_Wochentag_B_Ventile.SelectedIndex >= 0 Then
            ' iZaehler2 takes the chosen routine weekday here. The routine part near the end reads
            ' cb_Routine_Wochentag_B_Ventile again, so that part depends on the box's selection,
            ' not on this variable.
            main.iZaehler2 = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex
        Else
            ' -1 + 1 selects the first entry, so the routine block further down has a weekday to
            ' read. The list must hold at least one item, or setting index 0 throws
            ' ArgumentOutOfRangeException. Setting SelectedIndex from code raises the box's
            ' SelectedIndexChanged event while this method is still running.
            main.cb_Routine_Wochentag_B_Ventile.SelectedIndex = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex + 1
            ' After the step above the box normally reports 0, so iZaehler2 becomes 0. If a
            ' SelectedIndexChanged handler moved the selection in the meantime, this line picks up
            ' whatever index that handler left.
            main.iZaehler2 = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex
        End If
        ' Local copies of the valve and schedule weekday selections. The weekday blocks below
        ' index through main.iZaehler and main.iZaehler2, which are loaded from the same combo
        ' boxes on the next two lines.
        iZaehler_Ventilnummer = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        ' For a schedule weekday of Mittwoch this holds 3, the same value main.iZaehler2 receives
        ' just below.
        iZaehler_Wochentag = main.cb_Wochentag_B_Ventile.SelectedIndex
        ' main.iZaehler and main.iZaehler2 are fields on main, not locals, so they are read fresh
        ' from the combo boxes before each block that indexes the archive.
        main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        ' From here iZaehler2 holds the schedule weekday from cb_Wochentag_B_Ventile, not the
        ' routine weekday read above. The routine part reads its own weekday again further down.
        main.iZaehler2 = main.cb_Wochentag_B_Ventile.SelectedIndex
        ' Both the valve and the schedule weekday need a selection. With either at -1, the sensor
        ' boxes and all interval fields keep whatever they showed before.
        If main.iZaehler >= 0 And main.iZaehler2 >= 0 Then
            ' Stored sensor values are used directly as item indices. An index at or beyond the
            ' combo box's item count, or below -1, makes SelectedIndex throw
            ' ArgumentOutOfRangeException.
            main.cb_Ueberlauf_B_Ventile.SelectedIndex = main.astB_Ventil_Fuer_Steuerung(main.iZaehler).bUeberlaufsensor
            ' The overflow box is assigned again, this time from the archived bUeberlauf of the
            ' same valve. The archive therefore decides what the box shows once this line
            ' completes. An out-of-range archived value throws here even when the first assignment
            ' succeeded.
            main.cb_Ueberlauf_B_Ventile.SelectedIndex = main.ST_Archiv.astB_Ventil(main.iZaehler).bUeberlauf
            ' The volume sensor box is set here from astB_Ventil_Fuer_Steuerung and set once more
            ' from the archive after the weekday blocks. The archive value is therefore the one
            ' left selected when the method ends.
            main.cb_Volumen_Sensor_B_Ventile.SelectedIndex = main.astB_Ventil_Fuer_Steuerung(main.iZaehler).bSensor_Volumen
            ' The schedule weekday index picks one set of arrays: 0 Sonntag, 1 Montag, 2 Dienstag,
            ' 3 Mittwoch, 4 Donnerstag, 5 Freitag, 6 Samstag. Any other index matches no block and
            ' leaves the interval fields unchanged. Each set holds five entries, indices 0 to 4,
            ' one per interval control.
            If main.iZaehler2 = 0 Then
                ' The hour and minute counters are cleared only in the Sonntag block. The other
                ' weekday blocks rely on each split assigning both values before they are used.
                iStunden = 0
                iMinuten = 0
                ' Start times are packed as hhmmss in one number: hours in the ten-thousands,
                ' minutes in the hundreds, seconds in the last two digits. For 143025 this gives
                ' 14 h, then (143025 - 140000) / 100 = 30 min, then 143025 - 140000 - 3000 = 25 s.
                ' Fix truncates toward zero, so each division drops its fraction instead of
                ' rounding it.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) / 10000)
                ' Assigning a NumericUpDown.Value outside its Minimum to Maximum range throws
                ' ArgumentOutOfRangeException, so every stored part has to fit the range of its
                ' control.
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden
                ' The hour part is subtracted before dividing, so hour digits cannot leak into the
                ' minute count. For 91545 the hour step gives 9, then 1545 / 100 = 15.45 and Fix
                ' gives 15 min. The seconds step that follows gives 1545 - 1500 = 45.
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                ' What remains after removing hours and minutes is the seconds. For 143025 that is
                ' 25.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (iStunden * 10000)) - (iMinuten * 100)

                ' Intervals 2 to 5 use array indices 1 to 4 with the same hhmmss split.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) / 10000)
                ' Interval 2 reads entry 1. For 63000 the hour step gives 6.3, truncated to 6 h.
                ' Then (63000 - 60000) / 100 = 30 min, and 63000 - 60000 - 3000 = 0 s.
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (iStunden * 10000)) - (iMinuten * 100)

                ' Interval 3 reads entry 2. A stored 0 shows as 0 h, 0 min and 0 s, because every
                ' step then works on zero.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (iStunden * 10000)) - (iMinuten * 100)

                ' Interval 4 reads entry 3. For 235959 the steps give 23 h, then (235959 - 230000)
                ' / 100 = 59.59, truncated to 59 min, then 235959 - 230000 - 5900 = 59 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (iStunden * 10000)) - (iMinuten * 100)

                ' Interval 5 reads entry 4, the highest index any block reads. Each per-day start,
                ' duration, flush time and volume array must therefore have an upper bound of at
                ' least 4, or the read throws IndexOutOfRangeException.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (iStunden * 10000)) - (iMinuten * 100)



                ' Durations are stored in whole seconds and split into minutes and seconds. 605
                ' shows as 10 min and 5 s.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(0) / 60)
                ' For non-negative stored durations Mod 60 yields 0 to 59, so the seconds control
                ' only has to cover that range. The minute part has no such bound: it grows by one
                ' for every 60 stored seconds.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(0) Mod 60)
                ' Interval 2 duration reads entry 1. A stored 7200 shows as 120 min and 0 s, so
                ' the minute control's Maximum limits how long a duration can be displayed without
                ' throwing.
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(4) Mod 60)



                ' The maximum flush time is stored in whole seconds, not packed as hhmmss. In this
                ' part iStunden holds whole minutes and iMinuten the leftover seconds. For 150 the
                ' fields show 2 min and 30 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iStunden
                ' For a stored 45 the minute control shows 0 and the seconds control 45. Because
                ' both controls come from the same stored value, minutes * 60 + seconds gives it
                ' back, for example 2 * 60 + 30 = 150.
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                ' The interval 5 maximum flush time reads entry 4. For 600 the fields show 10 min
                ' and 0 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iMinuten

                ' CInt throws OverflowException for a stored volume above Integer.MaxValue. It
                ' rounds a fractional value to the nearest whole number, with halves going to the
                ' even neighbour.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(0))
                ' Each volume reads the same entry index as its interval's start time and
                ' duration. Entry 1 here therefore belongs to interval 2, entry 4 to interval 5.
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(1))
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(2))
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(3))
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(4))
            End If
            ' Day index 1: same packing and splitting as the Sonntag block, read from the Montag
            ' arrays.
            If main.iZaehler2 = 1 Then
                ' The Montag block follows the Sonntag pattern but does not clear iStunden and
                ' iMinuten first. Every split assigns them before use. For 54500 the hour step
                ' gives 5.45, truncated to 5 h, then 45 min and 0 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden
                ' For 121030 this gives (121030 - 120000) / 100 = 10.3, truncated to 10 min. The
                ' seconds step then leaves 30.
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                ' Same hhmmss remainder as above. For 61500 this leaves 61500 - 60000 - 1500 = 0
                ' s.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) / 10000)
                ' Assigning Value raises ValueChanged on the NumericUpDown whenever the new value
                ' differs from the old one. Any handler on these controls therefore runs once per
                ' changed field while the block is still filling the rest.
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (iStunden * 10000) - (iMinuten * 100))

                ' Interval 3 on Montag reads entry 2. For 200000 the steps give 20 h, 0 min and 0
                ' s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (iStunden * 10000) - (iMinuten * 100))

                ' Montag durations come from audiDauerMontag in whole seconds. A stored 125 shows
                ' as 2 min and 5 s, because 125 / 60 = 2.08 truncates to 2 and 125 Mod 60 = 5.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(4) Mod 60)

                ' The Montag maximum flush time is split into minutes and seconds, not hours. A
                ' stored 61 shows as 1 min and 1 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iMinuten

                ' The five Spuelmenge controls are shared by all weekdays. A volume stored for any
                ' day must therefore fit the single Minimum to Maximum range of its interval's
                ' control, or the assignment throws.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(0))
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(1))
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(2))
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(3))
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(4))
            End If
            ' Day index 2: same layout, read from the Dienstag arrays.
            If main.iZaehler2 = 2 Then
                ' The Dienstag block reads audiStartzeitenDienstag. For 100000 the hour step gives
                ' exactly 10, and minutes and seconds are both 0.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden
                ' For 134512 the hour part is 13, then (134512 - 130000) / 100 = 45.12 truncates
                ' to 45 min, and the next line leaves 12 s.
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten
                ' Here Fix wraps only the hour subtraction, and the minute part is subtracted
                ' afterwards. For whole-number stored values both groupings give the same seconds.
                ' For example, 74520 gives 7 h and 45 min, then Fix(74520 - 70000) = 4520, and
                ' 4520 - 4500 = 20 s.
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (iStunden * 10000)) - (iMinuten * 100)

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten
                ' The outer parentheses do not change the result. For 180005 the steps give 18 h,
                ' then 5 / 100 = 0.05, truncated to 0 min, then 5 s.
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = (Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (iStunden * 10000)) - (iMinuten * 100))
                ' Dienstag durations follow straight after the start times. A stored 59 shows as 0
                ' min and 59 s.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(4) Mod 60)

                ' The Dienstag maximum flush time uses the seconds split. A stored 330 shows as 5
                ' min and 30 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iMinuten

                ' The Dienstag volumes go to the same five controls that every other weekday block
                ' fills, so the last block that runs decides what they show. Only one block runs
                ' per call, because iZaehler2 matches a single day index.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(0))
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(1))
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(2))
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(3))
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(4))
            End If
            ' Day index 3: same layout, read from the Mittwoch arrays.
            If main.iZaehler2 = 3 Then
                ' The Mittwoch block reads audiStartzeitenMittwoch. For 70730 the steps give 7 h,
                ' then 730 / 100 = 7.3, truncated to 7 min, then 30 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden
                ' Because the hour part is removed first, a value without hour digits passes
                ' through unchanged. 1500 gives 0 h, then 1500 / 100 = 15 min, then 0 s.
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (iStunden * 10000) - (iMinuten * 100))
                ' Mittwoch durations, in whole seconds. A stored 0 shows as 0 min and 0 s.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(4) Mod 60)

                ' The Mittwoch maximum flush time uses the same minutes-and-seconds split as the
                ' durations. A stored 119 shows as 1 min and 59 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iMinuten

                ' For Mittwoch, CInt applies to each stored volume before it reaches the control.
                ' With a whole-number stored value CInt leaves it unchanged.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0))
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1))
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2))
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3))
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4))
            End If
            ' Day index 4: same layout, read from the Donnerstag arrays.
            If main.iZaehler2 = 4 Then
                ' The Donnerstag block reads audiStartzeitenDonnerstag. For 160045 the steps give
                ' 16 h, then 45 / 100 = 0.45, truncated to 0 min, then 45 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden
                ' The / operator never yields an integral type, so Fix returns a non-integral
                ' value here. Storing it in the Integer iMinuten is a narrowing conversion, which
                ' Visual Basic permits implicitly only with Option Strict Off.
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (iStunden * 10000) - (iMinuten * 100))


                ' Donnerstag durations, in whole seconds. 3599 shows as 59 min and 59 s, and 3600
                ' as 60 min and 0 s.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(4) Mod 60)

                ' The Donnerstag maximum flush time uses the seconds split. A stored 1 shows as 0
                ' min and 1 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iMinuten

                ' The Donnerstag volumes feed the same shared controls. The order of the five
                ' assignments does not matter, since each reads its own entry.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0))
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1))
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2))
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3))
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4))
            End If
            ' Day index 5: same layout, read from the Freitag arrays.
            If main.iZaehler2 = 5 Then
                ' The Freitag block reads audiStartzeitenFreitag. For 55959 the steps give 5 h,
                ' then 5959 / 100 = 59.59, truncated to 59 min, then 59 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden
                ' The minute step depends on iStunden from the line just above. If the two lines
                ' were swapped, the minute count would subtract the hours of the previous
                ' interval.
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (iStunden * 10000) - (iMinuten * 100))

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (iStunden * 10000) - (iMinuten * 100))

                ' Freitag durations. A stored 240 shows as 4 min and 0 s.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(4) Mod 60)

                ' The Freitag maximum flush time. A stored 900 shows as 15 min and 0 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iMinuten

                ' The Freitag volumes are read from audiSpuelmengeFreitag at entries 0 to 4.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(0))
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(1))
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(2))
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(3))
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(4))
            End If
            ' Day index 6: same layout, read from the Samstag arrays.
            If main.iZaehler2 = 6 Then
                ' The Samstag block reads audiStartzeitenSamstag. For 1500 the hour step gives
                ' 0.15, truncated to 0 h, then 15 min and 0 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                ' Same grouping as in the Dienstag and Sonntag seconds lines. For 224510 the steps
                ' give 22 h and 45 min, then Fix(224510 - 220000) = 4510, and 4510 - 4500 = 10 s.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (iStunden * 10000)) - (iMinuten * 100)

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (iStunden * 10000)) - (iMinuten * 100)

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (iStunden * 10000)) - (iMinuten * 100)

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (iStunden * 10000)) - (iMinuten * 100)

                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (iStunden * 10000)) - (iMinuten * 100)

                ' Samstag durations. A stored 3661 shows as 61 min and 1 s; this split never
                ' produces an hour field.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = (main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(4) Mod 60)

                ' The Samstag maximum flush time. A stored 75 shows as 1 min and 15 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iMinuten
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iStunden
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iMinuten

                ' The Samstag volumes. This is the last weekday block; schedule weekday indices
                ' above 6 skip every block.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(0))
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(1))
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(2))
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(3))
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = CInt(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(4))
            End If
        End If
        ' Re-read for the same reason: main.iZaehler is shared state on main, and every following
        ' archive access needs the selected valve index.
        main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        '#################################################################################################################################################################################################################################
        '#################################################################################################################################################################################################################################
        '#################################################################################################################################################################################################################################
        main.cb_Volumen_Sensor_B_Ventile.SelectedIndex = main.ST_Archiv.astB_Ventil(main.iZaehler).bSensor_Volumen
        If main.iZaehler > 0 Then
        End If
        '#################################################################################################################################################################################################################################
        '#################################################################################################################################################################################################################################
        '#################################################################################################################################################################################################################################
        '##################################################################################
        If main.cb_Routine_Wochentag_B_Ventile.SelectedIndex >= 0 Then
            ' From here on iZaehler2 indexes aiStartzeitRoutine and ashDauerRoutine. Both arrays
            ' need an entry for every index up to 6 that the cap below can produce.
            main.iZaehler2 = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex
        Else
            ' Same default as at the top: with no routine weekday chosen, the first entry is
            ' selected, which raises SelectedIndexChanged.
            main.cb_Routine_Wochentag_B_Ventile.SelectedIndex = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex + 1
            ' If the top of the method already defaulted the box to 0, SelectedIndex is 0 here and
            ' this branch is not taken again.
            main.iZaehler2 = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex
        End If
        ' Caps the routine weekday at 6, the highest weekday index used in this method. This keeps
        ' a longer list from reading aiStartzeitRoutine beyond entry 6.
        If main.cb_Routine_Wochentag_B_Ventile.SelectedIndex < 7 Then
            ' Indices 0 to 6 pass through unchanged. With a longer list and index 8 chosen, the
            ' else branch sets iZaehler2 to 6, so the Samstag routine entry is shown.
            main.iZaehler2 = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex
        Else
            main.iZaehler2 = 6
        End If
        ' Positive routine start times use the same hhmmss packing as the interval start times.
        ' Zero or a negative value shows as 0 h, 0 min, 0 s.
        If main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 0 Then
            'Stunden
            If main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 999 Then
                ' For 83015 this gives 8 h. The steps below then give (83015 - 80000) / 100 = 30
                ' min and 15 s.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) / 10000)
                ' The hour step only runs for values above 999. For 1000 to 9999 it still gives 0
                ' h, because hour digits start at 10000. 4500 therefore shows as 0 h, 45 min and 0
                ' s.
                main.Routine_Startzeit_stunden_b.Value = iStunden
            Else
                ' With no hour part, the minute and second steps subtract nothing for hours. 930
                ' gives 9 min and 30 s.
                iStunden = 0
                ' Clearing iStunden here matters. It may still hold an hour count from the last
                ' weekday split, and the minute and seconds steps below would subtract that
                ' leftover value.
                main.Routine_Startzeit_stunden_b.Value = 0
            End If
            'Minuten
            If main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 99 Then
                ' Only values above 99 have minute digits. Subtracting the hour part first keeps
                ' the hundreds of the hhmmss value as the minute count.
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) - (iStunden * 10000)) / 100)
                ' For 83015 this step sees 83015 - 80000 = 3015, then 3015 / 100 = 30.15,
                ' truncated to 30 min.
                main.Routine_Startzeit_minuten_b.Value = iMinuten
            Else
                ' Cleared for the same reason as iStunden. Values up to 99 have no minute digits,
                ' and a leftover iMinuten from the weekday blocks would otherwise be subtracted in
                ' the seconds step. A stored 45 shows as 0 h, 0 min and 45 s.
                iMinuten = 0
                main.Routine_Startzeit_minuten_b.Value = 0
            End If
            'Sekunden
            If main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 0 Then
                ' Seconds are what remains after hours and minutes. For 83015 that is 83015 -
                ' 80000 - 3000 = 15.
                main.Routine_Startzeit_sekunden_b.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) - (iStunden * 10000) - (iMinuten * 100))
            End If
        Else
            ' With a zero or negative routine start, all three routine start fields show 0. The
            ' routine duration below is read in every case, whatever the start value is.
            main.Routine_Startzeit_stunden_b.Value = 0
            main.Routine_Startzeit_minuten_b.Value = 0
            main.Routine_Startzeit_sekunden_b.Value = 0
        End If

        ' Same cap as above, applied again before the routine duration is read at that index.
        If main.cb_Routine_Wochentag_B_Ventile.SelectedIndex < 7 Then
            main.iZaehler2 = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex
        Else
            main.iZaehler2 = 6
        End If


        '##############################################################################################################
        main.Routine_Dauer_minuten_b.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler2) / 60)
        ' The routine duration is stored in seconds and split like the interval durations. 90
        ' shows as 1 min and 30 s. Mod already yields a whole number, so Fix does not change this
        ' part.
        main.Routine_Dauer_sekunden_b.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler2) Mod 60)


        '##############################################################################################################
        main.cb_Programmtyp_B_Ventile.SelectedIndex = main.ST_Archiv.astB_Ventil(main.iZaehler).bProgramm
        If main.ST_Archiv.astB_Ventil(main.iZaehler).bLaufzeitOeffnen > 0 Then
        End If
        '##############################################################################################################
        main.Kanal_Aktuallisieren()
        '##############################################################################################################
        If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bKanalNummer > 0 Then
            ' The channel entry at the stored position is rebuilt with its display text. It is
            ' removed and inserted at the same index, so every other entry keeps its position and
            ' the stored channel number still matches its item index. The stored channel number
            ' must be below the item count and valid as an index into main.aiKanalnummern.
            main.cb_Kanal_Nummer_B_Ventile.Items.RemoveAt(CInt(main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bKanalNummer))
            ' Subtraction binds tighter than &, so the value shown is the stored channel value
            ' minus one, not text with "-1" added. For an aiKanalnummern entry of 5, the item
            ' reads as the language-table text at index 7, a space and 4.
            main.cb_Kanal_Nummer_B_Ventile.Items.Insert(CInt(main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bKanalNummer), main.asSpracharray(7) & " " & main.aiKanalnummern(main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bKanalNummer) - 1)
        End If
        ' Channel 0 leaves cb_Kanal_Nummer_B_Ventile as it is. Any other value selects the entry
        ' that was just rebuilt.
        iZaehler_Kanalnummer = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bKanalNummer
        ' For a stored channel of 0 nothing is selected, and cb_Kanal_Nummer_B_Ventile keeps the
        ' selection it already had. For 2, item 2 is selected after the rebuild above.
        If iZaehler_Kanalnummer > 0 Then
            ' Selected after the remove and insert, so the box shows the rebuilt entry for this
            ' valve.
            main.cb_Kanal_Nummer_B_Ventile.SelectedIndex = iZaehler_Kanalnummer
        End If
        ' Called once all controls hold the selected valve's values.
        zuB_Ventile()
        '############################################################################################################################################################################################################
        '############################################################################################################################################################################################################
        '############################################################################################################################################################################################################

        Call Volumen_Sensor.VolumenSensoren_Aktuallisieren_B_Ventile()
        ' The overflow and volume sensor lists are refreshed last, after their selections above
        ' have been set.
        Call main.ÜberlaufSensoren_Aktuallisieren_B_Ventile()
    End Sub
End Module
