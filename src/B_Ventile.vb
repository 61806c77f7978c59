Partial Module B_Ventile

#Region "Sub: wochentag_lesen"
    ''' <summary>
    ''' In dieser Subroutine werden die Daten im Interface zu den B-Ventilen ausgelesen, zusammengefasst
    ''' und im Array ST_Archiv.astB_Ventil(B-Ventilnummer) eingetragen.
    ''' </summary>
    Public Sub wochentag_lesen()
        ' The combo box index is used directly as the index into main.ST_Archiv.astB_Ventil, so
        ' the entries in cb_Ventil_Nummer_B_Ventile must stay in the same order as the valve
        ' array. Moving, sorting or filtering the list would write the schedule into a different
        ' valve. SelectedIndex is -1 while nothing is selected. The value stays in main.iZaehler
        ' after this routine returns, so other code that reads that field sees the last selected
        ' valve.
        main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        ' The weekday index selects one of seven separate archive arrays: 0 = Sonntag, 1 = Montag,
        ' and so on up to 6 = Samstag. The weekday list therefore has to start with Sunday. Any
        ' reordering of cb_Wochentag_B_Ventile shifts every schedule by the same number of days.
        ' Like main.iZaehler, main.iZaehler2 keeps its value after return.
        main.iZaehler2 = main.cb_Wochentag_B_Ventile.SelectedIndex

        ' If either combo box has no selection (-1), nothing is written and the archive stays
        ' unchanged. The non-short-circuit And evaluates both comparisons, which has no side
        ' effect here. A weekday index outside 0 to 6 passes this check but matches none of the
        ' blocks below, so again nothing is written.
        If main.iZaehler >= 0 And main.iZaehler2 >= 0 Then

            'Sonntag
            If main.iZaehler2 = 0 Then
                ' Start times are stored as one decimal number in the form HHMMSS, not as seconds.
                ' For example, 7 h 30 min 15 s gives 7 * 10000 + 30 * 100 + 15 = 73015, and 0 h 5
                ' min 0 s gives 500. The digit groups stay separable only while minutes and
                ' seconds are below 100. Reading a value back means splitting it with \ 10000, (\
                ' 100) Mod 100 and Mod 100. Array index 0 holds interval 1. In every row of this
                ' routine, the control number is one higher than the array index.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) = main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value
                ' Interval 2 reads the controls whose names contain "2Intervall" and writes index
                ' 1. For example, 12 h 0 min 0 s is stored as 120000. Splitting it back gives
                ' 120000 \ 10000 = 12, (120000 \ 100) Mod 100 = 0 and 120000 Mod 100 = 0.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) = main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value
                ' Interval 3 goes to index 2. Hours carry the factor 10000, so while minutes and
                ' seconds stay below 100 the stored numbers sort in the same order as the clock
                ' times. For example, 6:45:00 gives 64500 and 7:05:00 gives 70500, so the earlier
                ' time also has the smaller number.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) = main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value
                ' Interval 4 goes to index 3. The five start times are not compared or sorted
                ' against each other here. If interval 4 holds an earlier time than interval 3,
                ' both are stored in control order, not in time order.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) = main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value
                ' Interval 5 goes to index 4, the last start-time slot of the day. A start of 0 h
                ' 0 min 0 s is stored as 0, the same number an interval left at zero produces. The
                ' stored start time alone therefore cannot tell midnight from an untouched
                ' interval. The duration, maximum flushing time and volume at index 4 are the
                ' other values this block writes for that interval.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) = main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value
                ' The duration is stored as a total number of seconds, unlike the start time
                ' above. For example, 2 min 30 s gives 2 * 60 + 30 = 150. Seconds entered as 60 or
                ' more are added as they are, so 1 min 75 s is stored as 135, the same value as 2
                ' min 15 s.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(0) = main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value
                ' Interval 2 duration goes to audiDauerSonntag(1). Index 1 describes the same
                ' interval in all four Sonntag arrays: start time, duration, maximum flushing time
                ' and volume all come from the "2Intervall" controls. Code that reads one interval
                ' has to use the same index in each array.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(1) = main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value
                ' Interval 3 duration, index 2. For example, 0 min 45 s gives 45 and 10 min 0 s
                ' gives 600. Durations are plain seconds, so reading one back uses \ 60 and Mod
                ' 60, not the \ 100 split of the start times. For 600 that gives 600 \ 60 = 10 min
                ' and 600 Mod 60 = 0 s.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(2) = main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value
                ' Interval 4 duration, index 3. The two encodings cannot be added directly. A
                ' start time of 73015 plus a duration of 150 s gives 73165, whose seconds group
                ' reads 65. An end time has to be computed after splitting the start time into
                ' hours, minutes and seconds.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(3) = main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value
                ' Interval 5 duration, index 4. Minutes are multiplied by 60 before the seconds
                ' are added. So 0 min 59 s gives 59 and 1 min 0 s gives 60, one second apart, and
                ' the total grows evenly across the minute boundary.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(4) = main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value
                ' The maximum flushing time uses the same seconds encoding as the duration, not
                ' the HHMMSS form of the start time. For example, 5 min 0 s gives 300. No
                ' comparison with the duration is made here, so a maximum shorter than the
                ' duration is stored as entered.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value
                ' Interval 2 maximum flushing time goes to audiSpuelzeitSonntag(1). It has the
                ' same seconds encoding as audiDauerSonntag(1), so the two can be compared without
                ' conversion. For example, a duration of 150 and a maximum of 300 mean the maximum
                ' is exactly twice the duration.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value
                ' Interval 3 maximum, index 2. For example, 3 min 20 s gives 3 * 60 + 20 = 200.
                ' The minute and second controls are separate from the duration controls of the
                ' same interval, so the two values are set independently on the form.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value
                ' Interval 4 maximum, index 3. A maximum of 0 min 0 s is stored as 0, like any
                ' other field left at zero. The value stored depends only on the two
                ' "maxSpuelzeit" controls of interval 4.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value
                ' Interval 5 maximum, index 4. After this line every time field of Sonntag has
                ' been written. Only the volumes follow, and they are the only fields in this
                ' block taken from a single control without arithmetic.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value
                ' The flushing volume is copied from the control without scaling or unit
                ' conversion. Whatever unit the control shows is the unit stored in the archive.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(0) = main.nud_Spuelmenge_1Intervall_B_Ventile.Value
                ' Interval 2 volume, index 1. Each volume comes from exactly one control. The time
                ' fields above each combine two or three controls.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(1) = main.nud_Spuelmenge_2Intervall_B_Ventile.Value
                ' Interval 3 volume, index 2. No conversion is applied, so the number shown on the
                ' form for interval 3 is the number stored.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(2) = main.nud_Spuelmenge_3Intervall_B_Ventile.Value
                ' Interval 4 volume, index 3. A volume of 0 is stored as 0 and overwrites any
                ' volume saved earlier for this interval of this valve and day.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(3) = main.nud_Spuelmenge_4Intervall_B_Ventile.Value
                ' All five intervals of the chosen day are always overwritten, including intervals
                ' the user left at zero. A zero start time, duration or volume is stored as 0 and
                ' is not skipped. Only the selected day of the selected valve changes; the other
                ' six days keep their stored values. This routine only fills the archive array in
                ' memory and sends nothing itself.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(4) = main.nud_Spuelmenge_5Intervall_B_Ventile.Value
            End If

            'Montag
            If main.iZaehler2 = 1 Then
                ' Montag, index 1. Same layout and encodings as the Sonntag block: start times as
                ' HHMMSS, durations and maximum flushing times in seconds, volumes copied
                ' unchanged, array index 0 to 4 for intervals 1 to 5. All seven blocks read the
                ' same form controls, so a change to one encoding has to be made in every block,
                ' or the days will be stored differently.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) = main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value
                ' Montag, interval 2, index 1. The same controls feed every day. Saving Montag
                ' right after Sonntag without touching the form therefore stores identical values
                ' in both days. The arrays stay separate, so editing one day later does not change
                ' the other.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) = main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value
                ' Interval 3 of Montag, index 2. For example, 5 h 0 min 30 s gives 5 * 10000 + 0 *
                ' 100 + 30 = 50030.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) = main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value
                ' Interval 4 of Montag, index 3. The value depends only on the three "4Intervall"
                ' start controls, whatever was stored before for this slot.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) = main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value
                ' Interval 5 of Montag, index 4. This is the last start-time write of the Montag
                ' block.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) = main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value
                ' Montag durations start here. They read the same duration controls as the Sonntag
                ' block. For a given form state the stored numbers are identical whichever day is
                ' chosen; only the target array name differs.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(0) = main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(1) = main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(2) = main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(3) = main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(4) = main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value
                ' Montag maximum flushing times, again in seconds. For example, 1 min 0 s gives
                ' 60.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value
                ' Montag volumes, copied one control per interval into indices 0 to 4.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(0) = main.nud_Spuelmenge_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(1) = main.nud_Spuelmenge_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(2) = main.nud_Spuelmenge_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(3) = main.nud_Spuelmenge_4Intervall_B_Ventile.Value
                ' This is the last Montag write. Control then passes the remaining If tests. Each
                ' compares main.iZaehler2 with a different constant, so none of them matches.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(4) = main.nud_Spuelmenge_5Intervall_B_Ventile.Value
            End If

            'Dienstag
            If main.iZaehler2 = 2 Then
                ' Dienstag, index 2. Same layout and encodings as the Sonntag block.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) = main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value
                ' Dienstag, interval 2, index 1. For example, 18 h 30 min 0 s gives 18 * 10000 +
                ' 30 * 100 + 0 = 183000, and splitting it back gives 18, 30 and 0.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) = main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) = main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) = main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) = main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value
                ' Dienstag durations. For example, 4 min 5 s gives 4 * 60 + 5 = 245.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(0) = main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(1) = main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(2) = main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(3) = main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(4) = main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value
                ' Dienstag maximum flushing times. They are written after the durations but read
                ' separate controls, so the order of these groups does not change any stored
                ' value.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value
                ' Dienstag volumes. A control left at 0 stores 0 at that index.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(0) = main.nud_Spuelmenge_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(1) = main.nud_Spuelmenge_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(2) = main.nud_Spuelmenge_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(3) = main.nud_Spuelmenge_4Intervall_B_Ventile.Value
                ' Last Dienstag write, interval 5 volume, index 4.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(4) = main.nud_Spuelmenge_5Intervall_B_Ventile.Value
            End If

            'Mittwoch
            If main.iZaehler2 = 3 Then
                ' Mittwoch, index 3. Same layout and encodings as the Sonntag block.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) = main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value
                ' Mittwoch, interval 2, index 1. Every line reads main.iZaehler again instead of a
                ' local copy. Nothing in this routine assigns that field after its first line, so
                ' every line targets the same valve.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) = main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) = main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) = main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) = main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value
                ' Mittwoch durations. For example, 2 min 0 s gives 120.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(0) = main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(1) = main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(2) = main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(3) = main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(4) = main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value
                ' Mittwoch maximum flushing times. For example, 2 min 0 s gives 120, equal to the
                ' duration example above, because both use seconds.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value
                ' Mittwoch volumes, indices 0 to 4 for intervals 1 to 5.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0) = main.nud_Spuelmenge_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1) = main.nud_Spuelmenge_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2) = main.nud_Spuelmenge_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3) = main.nud_Spuelmenge_4Intervall_B_Ventile.Value
                ' Last Mittwoch write.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4) = main.nud_Spuelmenge_5Intervall_B_Ventile.Value
            End If

            'Donnerstag
            If main.iZaehler2 = 4 Then
                ' Donnerstag, index 4. Same layout and encodings as the Sonntag block.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) = main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value
                ' Donnerstag, interval 2, index 1. The writes run top to bottom. If one assignment
                ' raises an exception, the lines before it in the block are already stored and the
                ' lines after it are not. The day can then be left partly updated.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) = main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) = main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) = main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) = main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value
                ' Donnerstag durations. For example, 0 min 0 s gives 0, stored like any other
                ' value.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(0) = main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(1) = main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(2) = main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(3) = main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(4) = main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value
                ' Donnerstag maximum flushing times.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value
                ' Donnerstag volumes.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0) = main.nud_Spuelmenge_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1) = main.nud_Spuelmenge_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2) = main.nud_Spuelmenge_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3) = main.nud_Spuelmenge_4Intervall_B_Ventile.Value
                ' Last Donnerstag write, interval 5 volume, index 4.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4) = main.nud_Spuelmenge_5Intervall_B_Ventile.Value
            End If

            'Freitag
            If main.iZaehler2 = 5 Then
                ' Freitag, index 5. Same layout and encodings as the Sonntag block.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) = main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value
                ' Freitag, interval 2, index 1. For example, 23 h 59 min 59 s gives 235959, the
                ' largest clock time whose minutes and seconds stay below 60.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) = main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) = main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) = main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) = main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value
                ' Freitag durations. For example, 59 min 59 s gives 59 * 60 + 59 = 3599.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(0) = main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(1) = main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(2) = main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(3) = main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(4) = main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value
                ' Freitag maximum flushing times, same seconds encoding as the durations above.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value
                ' Freitag volumes.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(0) = main.nud_Spuelmenge_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(1) = main.nud_Spuelmenge_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(2) = main.nud_Spuelmenge_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(3) = main.nud_Spuelmenge_4Intervall_B_Ventile.Value
                ' Last Freitag write.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(4) = main.nud_Spuelmenge_5Intervall_B_Ventile.Value
            End If

            'Samstag
            If main.iZaehler2 = 6 Then
                ' Samstag, index 6, the last entry of the weekday list. Same layout and encodings
                ' as the Sonntag block. The seven If blocks test distinct values of
                ' main.iZaehler2, so at most one of them runs per call.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) = main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value
                ' Samstag, interval 2, index 1. If main.iZaehler pointed past the end of the valve
                ' list, the first line of whichever day block runs would already fail. Nothing of
                ' that day would be written.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) = main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) = main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) = main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) = main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value
                ' Samstag durations. For example, 1 min 30 s gives 90.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(0) = main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(1) = main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(2) = main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(3) = main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(4) = main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value
                ' Samstag maximum flushing times.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value
                ' Samstag volumes.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(0) = main.nud_Spuelmenge_1Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(1) = main.nud_Spuelmenge_2Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(2) = main.nud_Spuelmenge_3Intervall_B_Ventile.Value
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(3) = main.nud_Spuelmenge_4Intervall_B_Ventile.Value
                ' This is the final write of the routine. After it, only the selected valve's
                ' Samstag arrays have changed, and main.iZaehler and main.iZaehler2 still hold the
                ' two indices used.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(4) = main.nud_Spuelmenge_5Intervall_B_Ventile.Value
            End If

        End If

    End Sub
#End Region

End Module
