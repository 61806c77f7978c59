' Copies one valve's stored settings for one weekday from main.ST_Archiv into the input controls
' on main. The SelectedIndex values of cb_Ventil_Nummer_A_Ventile and cb_Wochentage_A_Ventile
' serve as subscripts and are stored in main.iZaehler and main.iZaehler2. Nothing is written
' unless both are non-negative. The valve-wide maximum flush time and the Sperrzeit start and stop
' are filled first. Then at most one of seven day blocks fills five interval rows with start time,
' duration, flush time and flush amount. Clock times are packed HHMMSS digits split with / 10000
' and / 100, while durations are seconds split with / 60 and Mod 60.
Partial Module A_Ventile
    ''' <summary>
    ''' Takes no arguments and returns nothing. Its input is the current selection state on main
    ''' plus the data in main.ST_Archiv. Its output is the control values it overwrites and the two
    ''' index fields it stores. Calling it again after the archive data changes refreshes the
    ''' display from the same selection.
    ''' </summary>
    Public Sub Wochentag_Index_Aenderung()

        ' SelectedIndex is -1 when the box has no selection. The value is stored in the shared
        ' field main.iZaehler, so every later step in this method reads the valve index from
        ' there. It is used directly as the subscript into astA_Ventil, so the order of items in
        ' the valve box must match the order of entries in that array.
        main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
        ' The weekday index picks the day block below: 0 reads the Sonntag arrays, 1 Montag, 2
        ' Dienstag, 3 Mittwoch, 4 Donnerstag, 5 Freitag and 6 Samstag. An index above 6 passes the
        ' guard but matches no block, so only the valve-wide fields are refreshed.
        main.iZaehler2 = main.cb_Wochentage_A_Ventile.SelectedIndex


        ' Scratch value reused by every group in the method. In the HHMMSS splits it holds the
        ' hour digits. In the seconds-based splits of the flush times it holds whole minutes, so
        ' its meaning depends on which group last assigned it.
        Dim Stunden As Integer

        ' Second scratch value, always set right after Stunden within a group. In the HHMMSS
        ' splits it holds the minute digits, and in the seconds-based splits it holds the leftover
        ' seconds. Each group assigns both locals before reading them, so no value from an earlier
        ' group is ever used.
        Dim Minuten As Integer

        ' Both indices must be non-negative, which excludes the -1 of an empty selection and keeps
        ' astA_Ventil from being indexed with -1. If either is -1, no control is touched and
        ' whatever was on screen stays. Only the lower bound is checked, so the valve box must
        ' never hold more items than astA_Ventil has entries. And evaluates both comparisons,
        ' which makes no difference here because neither has side effects.
        If main.iZaehler >= 0 And main.iZaehler2 >= 0 Then

            ' iMaxSpuelzeit is treated as a total number of seconds. Dividing by 60 and truncating
            ' with Fix gives whole minutes, which are kept in Stunden: for 754 seconds, 754 / 60 =
            ' 12.57 and Fix yields 12. Fix must come before CInt, because CInt alone rounds to the
            ' nearest whole number and would show 13.
            Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).iMaxSpuelzeit / 60))
            ' The whole minutes go into the Minuten control of the valve-wide maximum flush time.
            ' The value in Stunden is a minute count here, so no hour field is involved.
            main.nud_maxSpuelzeit_Minuten_A_Ventile.Value = Stunden
            ' Mod 60 keeps the seconds left after the whole minutes: 754 Mod 60 = 34, so the two
            ' controls together show 12 minutes 34 seconds. Fix only changes the result if the
            ' stored value can carry a fractional part.
            Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).iMaxSpuelzeit Mod 60))
            ' The leftover seconds, held in Minuten, go to the seconds control. A stored 0 shows 0
            ' and 0. A value below 60 shows 0 minutes and the value itself as seconds.
            main.nud_maxSpuelzeit_Sekunden_A_Ventile.Value = Minuten

            ' Unlike the seconds count above, iSperrzeit_start packs a clock time as decimal
            ' digits HHMMSS. Dividing by 10000 and truncating drops the last four digits and
            ' leaves the hours: 143025 / 10000 = 14.3025, and Fix gives 14. Without Fix, CInt
            ' would round 145959 / 10000 = 14.5959 up to 15.
            Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_start / 10000))
            ' The hours are set before the minute step because that step subtracts Stunden *
            ' 10000. If the two computations were swapped, the minutes would be taken from the
            ' Stunden of the previous group.
            main.nud_Sperrzeit_Start_Stunden_A_Ventile.Value = Stunden
            ' Removing the hour digits leaves MMSS, and dividing that by 100 with truncation gives
            ' the minutes. For 143025: 143025 - 140000 = 3025, 3025 / 100 = 30.25, so Fix gives
            ' 30. Truncation matters here too, since for 3059 CInt alone would round 30.59 to 31.
            Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_start - (Stunden * 10000)) / 100))
            main.nud_Sperrzeit_Start_MInuten_A_Ventile.Value = Minuten
            ' The seconds are what remains after both the hour and the minute parts are
            ' subtracted: 143025 - 140000 - 3000 = 25. No division happens in this step. When the
            ' packed value follows HHMMSS the result is simply its last two digits, and Fix and
            ' CInt only convert it for the control.
            main.nud_Sperrzeit_Start_Sekunden_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_start - (Stunden * 10000) - Minuten * 100))

            ' iSperrzeit_stopp uses the same HHMMSS packing and the same three-step split as the
            ' start value, and it reuses Stunden and Minuten. For 63000 the hours come out as
            ' 63000 / 10000 = 6.3, truncated to 6.
            Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_stopp / 10000))
            ' The stop hours are written at once, so the minute step below subtracts the stop
            ' time's hours and not the start time's.
            main.nud_Sperrzeit_End_Stunden_A_Ventile.Value = Stunden
            ' Minute digits of the stop time: 63000 - 60000 = 3000, and 3000 / 100 = 30. A stored
            ' stop time of 0 makes every part 0.
            Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_stopp - (Stunden * 10000)) / 100))
            main.nud_Sperrzeit_End_Minuten_A_Ventile.Value = Minuten
            ' The stop seconds are the remainder after hours and minutes are removed: 63000 -
            ' 60000 - 3000 = 0. These three stop controls and the three start controls above are
            ' filled on every call, whatever weekday is selected.
            main.nud_Sperrzeit_End_Sekunden_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_stopp - (Stunden * 10000) - Minuten * 100))

            '------------------------------------------------------------Sonntag---------------------------------------------------------------
            If main.iZaehler2 = 0 Then

                'Startzeiten Sonntag
                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(0) / 10000))
                ' Sunday block, run only when the weekday index is 0. audiStartzeitenSonntag holds
                ' one packed HHMMSS start time per interval, read at subscripts 0 to 4 for
                ' intervals 1 to 5, so the array needs at least five elements. The hours of
                ' interval 1 come from the same divide-by-10000 step used for the Sperrzeit
                ' values.
                main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = Stunden
                ' Minutes of interval 1: remove the hour digits, divide by 100 and truncate. For
                ' 80515 (08:05:15): 80515 - 80000 = 515, and 515 / 100 = 5.15, which gives 5.
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = Minuten
                ' Seconds of interval 1: 80515 - 80000 - 500 = 15. Like every seconds step in this
                ' method, it relies on Stunden and Minuten having just been set from the same
                ' array element.
                main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (Stunden * 10000) - Minuten * 100))
                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(1) / 10000))
                ' Interval 2 repeats the split on element 1 of the Sunday array. Its three parts
                ' go to the nud_Startzeit controls whose names carry 2Intervall.
                main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = Minuten
                main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (Stunden * 10000) - Minuten * 100))
                '3. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(2) / 10000))
                ' Interval 3 reads element 2. Its hours and minutes go to nud_Startzeit controls,
                ' but its seconds go to a control with a different naming pattern below.
                main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = Minuten
                ' The seconds of interval 3 go to main.Startzeit_sekunden_a_3. All seven day
                ' blocks write this same control for this slot, so renaming it means changing
                ' every block.
                main.Startzeit_sekunden_a_3.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (Stunden * 10000) - Minuten * 100))
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(3) / 10000))
                ' Interval 4 reads element 3. Its hours go to Startzeit_stunden_a_4, its minutes
                ' to nud_Startzeit_Minuten_4Intervall_A_Ventile and its seconds to
                ' Startzeit_sekunden_a_4, so one time is spread over controls with two naming
                ' patterns.
                main.Startzeit_stunden_a_4.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = Minuten
                main.Startzeit_sekunden_a_4.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (Stunden * 10000) - Minuten * 100))
                '5. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(4) / 10000))
                ' Interval 5 reads element 4, the highest subscript this method uses. Its hours
                ' and minutes go to nud_ controls and its seconds to Startzeit_sekunden_a_5.
                main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = Minuten
                main.Startzeit_sekunden_a_5.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (Stunden * 10000) - Minuten * 100))

                'Dauer Minuten
                'Dauer Sekunden
                '1. Intervall
                main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(0) / 60)
                ' audiDauerSonntag holds plain seconds, not HHMMSS. The minute assignment just
                ' above passes Fix(x / 60) to the control without CInt, and this line keeps the
                ' remainder. So 754 shows as 12 minutes 34 seconds, and exactly 60 shows as 1 and
                ' 0.
                main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(0) Mod 60))
                '2.. Intervall
                main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(1) / 60)
                ' Duration of interval 2, element 1, split the same way. Fix truncates toward
                ' zero, so 119 seconds shows 1 minute 59 seconds rather than being rounded up to 2
                ' minutes.
                main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(1) Mod 60))
                '3. Intervall
                main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(2) / 60)
                ' Each duration row writes both its minute and seconds controls. If a row were
                ' skipped, its controls would keep whatever the previous call put there, possibly
                ' from another day or valve.
                main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(2) Mod 60))
                '4. Intervall
                main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(3) / 60)
                ' Interval 4 duration uses element 3. A duration of 3600 shows 60 minutes and 0
                ' seconds, because no hour part is split off.
                main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(3) Mod 60))
                '5. Intervall
                main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(4) / 60)
                ' The last duration row reads element 4, matching the five start-time rows above
                ' one for one.
                main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(4) Mod 60))

                'Spülzeit Minuten
                'Spülzeit Sekunden
                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) / 60))
                ' audiSpuelzeitSonntag holds each interval's flush time in seconds. As with
                ' iMaxSpuelzeit, Stunden receives the whole minutes computed just above and goes
                ' to the Minuten control, so 90 seconds gives 1 here.
                main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = Stunden
                ' Mod 60 stores the remaining seconds in Minuten: 90 Mod 60 = 30, so interval 1
                ' shows 1 minute 30 seconds.
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = Minuten
                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) / 60))
                ' Interval 2 flush time, element 1. Its split is independent of the duration of
                ' the same interval; the two are separate arrays and separate controls.
                main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = Minuten
                '3. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) / 60))
                ' Interval 3 flush time, element 2. A stored value of 59 gives 0 minutes and 59
                ' seconds, and 60 gives 1 minute and 0 seconds.
                main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = Minuten
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60))
                ' Interval 4 flush time comes from element 3 of the Sunday flush-time array.
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '5. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) / 60))
                ' Interval 5 flush time, element 4. The flush amounts after it are copied one to
                ' one with CInt and no unit split. CInt rounds any fractional value to the nearest
                ' whole number, with halves going to the even neighbour.
                main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = Minuten


                'Spülmenge
                '1. Intervall
                main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(0))
                '2. Intervall
                main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(1))
                '3.. Intervall
                main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(2))
                '4. Intervall
                main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(3))
                '5. Intervall
                main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(4))
            End If
            '--------------------------------------------------------------Montag----------------------------------------------------------
            If main.iZaehler2 = 1 Then

                'Startzeiten
                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(0) / 10000))
                ' Monday block, run only for index 1. It matches the Sunday block field for field
                ' but reads the Montag arrays. Every day block writes the same controls, so a
                ' layout change in one block must be repeated in the other six to keep the display
                ' consistent.
                main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = Stunden
                ' Minutes of Monday interval 1. For 235959, the hours are 23, then 235959 - 230000
                ' = 5959 and 5959 / 100 = 59.59, which truncates to 59.
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = Minuten
                ' Seconds for the same value: 235959 - 230000 - 5900 = 59, so the latest clock
                ' time of the day splits cleanly into 23, 59, 59.
                main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (Stunden * 10000) - Minuten * 100))

                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(1) / 10000))
                ' Interval 2 of Monday reads element 1 of audiStartzeitenMontag.
                main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = Minuten
                main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (Stunden * 10000) - Minuten * 100))

                '3. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(2) / 10000))
                ' Interval 3 reads element 2; its seconds again go to Startzeit_sekunden_a_3, the
                ' control the Sunday block uses for this slot.
                main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = Minuten
                main.Startzeit_sekunden_a_3.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (Stunden * 10000) - Minuten * 100))

                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(3) / 10000))
                ' Interval 4 hours go to Startzeit_stunden_a_4. For a packed value below 10000,
                ' such as 4530, the hours come out 0, the minutes 45 and the seconds 30.
                main.Startzeit_stunden_a_4.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = Minuten
                main.Startzeit_sekunden_a_4.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (Stunden * 10000) - Minuten * 100))

                '5. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(4) / 10000))
                ' Interval 5 of Monday reads element 4, the last of the five start times.
                main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = Minuten
                main.Startzeit_sekunden_a_5.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (Stunden * 10000) - Minuten * 100))


                'Dauer
                '1. Intervall
                main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(0) / 60)
                ' Monday durations come from audiDauerMontag, with whole minutes assigned just
                ' above and the remaining seconds here. 0 shows as 0 and 0.
                main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(0) Mod 60))
                '2.. Intervall
                main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(1) / 60)
                ' Interval 2 duration, element 1, same split.
                main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(1) Mod 60))
                '3.. Intervall
                main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(2) Mod 60))
                '4.. Intervall
                main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(3) Mod 60))
                '5.. Intervall
                main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(4) / 60)
                ' The last Monday duration, element 4. 61 seconds shows 1 minute 1 second.
                main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(4) Mod 60))

                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(0) / 60))
                ' Monday flush times use the same seconds-based split, with Stunden holding
                ' minutes: 150 seconds gives 2 here.
                main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(0) Mod 60))
                ' The remainder 150 Mod 60 = 30 fills the seconds control, so the row shows 2
                ' minutes 30 seconds.
                main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = Minuten
                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(1) / 60))
                ' Interval 2 flush time, element 1 of audiSpuelzeitMontag.
                main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = Minuten
                '3.. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(2) / 60))
                main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = Minuten
                '4.. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60))
                ' Interval 4 flush time from element 3.
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '4.. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '5.. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(4) / 60))
                ' Interval 5 flush time, element 4. The Monday flush amounts that follow are
                ' copied with CInt only.
                main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(4) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = Minuten

                'Spülmenge
                '1. Intervall
                main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(0))
                '2. Intervall
                main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(1))
                '3.. Intervall
                main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(2))
                '4. Intervall
                main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(3))
                '5. Intervall
                main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(4))
            End If

            '-------------------------------------------------------------------Dienstag------------------------------------------------
            If main.iZaehler2 = 2 Then

                'Startzeit
                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(0) / 10000))
                ' Tuesday block, run only for index 2; it reads the Dienstag arrays into the same
                ' controls.
                main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = Minuten
                ' In the Tuesday seconds expressions, Minuten * 100 is wrapped in parentheses.
                ' Multiplication binds tighter than subtraction anyway, so the result is the same
                ' as in the other days: 120000 gives 12, 0, 0.
                main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (Stunden * 10000) - (Minuten * 100)))
                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(1) / 10000))
                main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = Stunden
                ' Minutes of Tuesday interval 2. For 91500, the hours are 9, then 91500 - 90000 =
                ' 1500, and 1500 / 100 gives 15.
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = Minuten
                main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (Stunden * 10000) - (Minuten * 100)))
                '3. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(2) / 10000))
                main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = Minuten
                ' Seconds of Tuesday interval 3 go to Startzeit_sekunden_a_3.
                main.Startzeit_sekunden_a_3.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (Stunden * 10000) - (Minuten * 100)))
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(3) / 10000))
                ' Interval 4 hours go to Startzeit_stunden_a_4, and its seconds go to
                ' Startzeit_sekunden_a_4 below.
                main.Startzeit_stunden_a_4.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = Minuten
                main.Startzeit_sekunden_a_4.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (Stunden * 10000) - (Minuten * 100)))
                '5. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(4) / 10000))
                main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = Minuten
                ' Interval 5 seconds, from element 4, go to Startzeit_sekunden_a_5.
                main.Startzeit_sekunden_a_5.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (Stunden * 10000) - (Minuten * 100)))


                'Dauer
                '1. Intervall
                main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(0) / 60)
                ' Tuesday durations, again in seconds. 300 shows as 5 minutes and 0 seconds.
                main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(0) Mod 60))
                '2. Intervall
                main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(1) Mod 60))
                '3. Intervall
                main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(2) Mod 60))
                '4. Intervall
                main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(3) Mod 60))
                '5. Intervall
                main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(4) / 60)
                ' Last Tuesday duration, element 4.
                main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(4) Mod 60))

                'Spülzeit Minuten
                'Spülzeit Sekunden
                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) / 60))
                ' Tuesday flush times, with the minutes in Stunden. 45 seconds gives 0 minutes
                ' here.
                main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) Mod 60))
                ' and 45 Mod 60 = 45 seconds.
                main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = Minuten
                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) / 60))
                main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = Minuten
                '3. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) / 60))
                main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = Minuten
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60))
                ' Interval 4 flush time, element 3 of audiSpuelzeitDienstag.
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '5. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) / 60))
                ' Tuesday interval 5 flush time; the CInt copies of the flush amounts follow.
                main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = Minuten


                'Spülmenge
                '1. Intervall
                main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(0))
                '2. Intervall
                main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(1))
                '3.. Intervall
                main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(2))
                '4. Intervall
                main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(3))
                '5. Intervall
                main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(4))
            End If

            '-----------------------------------------------Mittwoch-------------------------------------------------------------
            If main.iZaehler2 = 3 Then

                'Startzeit
                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) / 10000))
                ' Wednesday block, run only for index 3; it reads the Mittwoch arrays.
                main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = Stunden
                ' Minutes of interval 1. For 173005: hours 17, then 173005 - 170000 = 3005, and
                ' 3005 / 100 = 30.05 gives 30.
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = Minuten
                ' Seconds: 173005 - 170000 - 3000 = 5.
                main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (Stunden * 10000) - Minuten * 100))
                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) / 10000))
                main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = Minuten
                main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (Stunden * 10000) - Minuten * 100))
                '3. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) / 10000))
                main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = Minuten
                ' Wednesday interval 3 seconds go to Startzeit_sekunden_a_3.
                main.Startzeit_sekunden_a_3.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (Stunden * 10000) - Minuten * 100))
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) / 10000))
                ' Interval 4 hours go to Startzeit_stunden_a_4.
                main.Startzeit_stunden_a_4.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = Minuten
                main.Startzeit_sekunden_a_4.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (Stunden * 10000) - Minuten * 100))
                '5. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) / 10000))
                main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = Minuten
                ' Wednesday interval 5 seconds go to Startzeit_sekunden_a_5.
                main.Startzeit_sekunden_a_5.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (Stunden * 10000) - Minuten * 100))


                'Dauer
                '1. Intervall
                main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(0) / 60)
                ' Wednesday durations, in seconds. 3599 shows 59 minutes 59 seconds.
                main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(0) Mod 60))
                '2. Intervall
                main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(1) Mod 60))
                '3. Intervall
                main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(2) Mod 60))
                '4. Intervall
                main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(3) Mod 60))
                '5. Intervall
                main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(4) / 60)
                ' Last Wednesday duration, element 4.
                main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(4) Mod 60))

                'Spülzeit Minuten
                'Spülzeit Sekunden
                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) / 60))
                ' Wednesday flush time of interval 1, with minutes in Stunden. For 600 seconds
                ' this gives 10.
                main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) Mod 60))
                ' 600 Mod 60 = 0, so the row shows 10 minutes and 0 seconds.
                main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = Minuten
                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) / 60))
                main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = Minuten
                '3. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) / 60))
                main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = Minuten
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60))
                ' Interval 4 flush time, element 3 of audiSpuelzeitMittwoch.
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '5. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) / 60))
                ' Wednesday interval 5 flush time; the flush amounts follow as CInt copies.
                main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = Minuten


                'Spülmenge
                '1. Intervall
                main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0))
                '2.. Intervall
                main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1))
                '3.. Intervall
                main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2))
                '4.. Intervall
                main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3))
                '5.. Intervall
                main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4))
            End If

            '--------------------------------------------------------Donnerstag-----------------------------------------------------
            If main.iZaehler2 = 4 Then

                'Startzeit
                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) / 10000))
                ' Thursday block, run only for index 4; it reads the Donnerstag arrays.
                main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = Stunden
                ' Minutes for 1000 (00:10:00): the hours are 0, so nothing is subtracted, and 1000
                ' / 100 gives 10.
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = Minuten
                ' Seconds: 1000 - 0 - 1000 = 0.
                main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (Stunden * 10000) - Minuten * 100))
                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) / 10000))
                main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = Minuten
                main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (Stunden * 10000) - Minuten * 100))
                '3. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) / 10000))
                main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = Minuten
                ' Thursday interval 3 seconds go to Startzeit_sekunden_a_3.
                main.Startzeit_sekunden_a_3.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (Stunden * 10000) - Minuten * 100))
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) / 10000))
                ' Interval 4 hours go to Startzeit_stunden_a_4.
                main.Startzeit_stunden_a_4.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = Minuten
                main.Startzeit_sekunden_a_4.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (Stunden * 10000) - Minuten * 100))
                '5. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) / 10000))
                main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = Minuten
                ' Thursday interval 5 seconds go to Startzeit_sekunden_a_5.
                main.Startzeit_sekunden_a_5.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (Stunden * 10000) - Minuten * 100))


                'Dauer
                '1. Intervall
                main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(0) / 60)
                ' Thursday durations, in seconds. 45 shows 0 minutes and 45 seconds.
                main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(0) Mod 60))
                '2. Intervall
                main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(1) Mod 60))
                '3. Intervall
                main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(2) Mod 60))
                '4. Intervall
                main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(3) Mod 60))
                '5. Intervall
                main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(4) / 60)
                ' Last Thursday duration, element 4.
                main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(4) Mod 60))

                'Spülzeit Minuten
                'Spülzeit Sekunden
                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) / 60))
                ' Thursday flush time, with the minutes in Stunden. 125 seconds gives 2 here.
                main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) Mod 60))
                ' 125 Mod 60 = 5 seconds.
                main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = Minuten
                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) / 60))
                main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = Minuten
                '3. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) / 60))
                main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = Minuten
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60))
                ' Interval 4 flush time, element 3 of audiSpuelzeitDonnerstag.
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '5. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) / 60))
                ' Thursday interval 5 flush time; the CInt copies of the amounts follow.
                main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = Minuten


                'Spülmenge
                '1. Intervall
                main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0))
                '2.. Intervall
                main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1))
                '3.. Intervall
                main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2))
                '4.. Intervall
                main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3))
                '5.. Intervall
                main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4))
            End If

            '----------------------------------------------------------------Freitag---------------------------------------------------
            If main.iZaehler2 = 5 Then

                'Startzeit
                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(0) / 10000))
                ' Friday block, run only for index 5; it reads the Freitag arrays.
                main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = Stunden
                ' Minutes for 64500: the hours are 6, then 64500 - 60000 = 4500, and 4500 / 100
                ' gives 45.
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = Minuten
                ' Seconds: 64500 - 60000 - 4500 = 0.
                main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (Stunden * 10000) - Minuten * 100))
                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(1) / 10000))
                main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = Minuten
                main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (Stunden * 10000) - Minuten * 100))
                '3. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(2) / 10000))
                main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = Minuten
                ' Friday interval 3 seconds go to Startzeit_sekunden_a_3.
                main.Startzeit_sekunden_a_3.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (Stunden * 10000) - Minuten * 100))
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(3) / 10000))
                ' Interval 4 hours go to Startzeit_stunden_a_4.
                main.Startzeit_stunden_a_4.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = Minuten
                main.Startzeit_sekunden_a_4.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (Stunden * 10000) - Minuten * 100))
                '5. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(4) / 10000))
                main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = Minuten
                ' Friday interval 5 seconds go to Startzeit_sekunden_a_5.
                main.Startzeit_sekunden_a_5.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (Stunden * 10000) - Minuten * 100))


                'Dauer
                '1. Intervall
                main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(0) / 60)
                ' Friday durations, in seconds. 90 shows 1 minute 30 seconds.
                main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(0) Mod 60))
                '2. Intervall
                main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(1) Mod 60))
                '3. Intervall
                main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(2) Mod 60))
                '4. Intervall
                main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(3) Mod 60))
                '5. Intervall
                main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(4) / 60)
                ' Last Friday duration, element 4.
                main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(4) Mod 60))

                'Spülzeit Minuten
                'Spülzeit Sekunden
                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) / 60))
                ' Friday flush time, with the minutes in Stunden. 240 seconds gives 4.
                main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) Mod 60))
                ' 240 Mod 60 = 0 seconds.
                main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = Minuten
                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) / 60))
                main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = Minuten
                '3. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) / 60))
                main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = Minuten
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60))
                ' Interval 4 flush time, element 3 of audiSpuelzeitFreitag.
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '5. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) / 60))
                ' Friday interval 5 flush time; the CInt copies of the amounts follow.
                main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = Minuten


                'Spülmenge
                '1. Intervall
                main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(0))
                '2. Intervall
                main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(1))
                '3. Intervall
                main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(2))
                '4. Intervall
                main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(3))
                '5. Intervall
                main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(4))
            End If

            '----------------------------------------------------------Samstag------------------------------------------------------------
            If main.iZaehler2 = 6 Then

                'Startzeit
                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(0) / 10000))
                ' Saturday block, run only for index 6, the highest weekday index handled; it
                ' reads the Samstag arrays.
                main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = Stunden
                ' Minutes for 220130: the hours are 22, then 220130 - 220000 = 130, and 130 / 100
                ' = 1.3 gives 1.
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = Minuten
                ' Seconds: 220130 - 220000 - 100 = 30.
                main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (Stunden * 10000) - Minuten * 100))
                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(1) / 10000))
                main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = Minuten
                main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (Stunden * 10000) - Minuten * 100))
                '3. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(2) / 10000))
                main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = Minuten
                ' Saturday interval 3 seconds go to Startzeit_sekunden_a_3.
                main.Startzeit_sekunden_a_3.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (Stunden * 10000) - Minuten * 100))
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(3) / 10000))
                ' Interval 4 hours go to Startzeit_stunden_a_4.
                main.Startzeit_stunden_a_4.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = Minuten
                main.Startzeit_sekunden_a_4.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (Stunden * 10000) - Minuten * 100))
                '5. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(4) / 10000))
                main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (Stunden * 10000)) / 100))
                main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = Minuten
                ' Saturday interval 5 seconds go to Startzeit_sekunden_a_5.
                main.Startzeit_sekunden_a_5.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (Stunden * 10000) - Minuten * 100))


                'Dauer
                '1. Intervall
                main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(0) / 60)
                ' Saturday durations, in seconds. 1 shows 0 minutes and 1 second.
                main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(0) Mod 60))
                '2. Intervall
                main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(1) Mod 60))
                '3. Intervall
                main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(2) Mod 60))
                '4. Intervall
                main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(3) Mod 60))
                '5. Intervall
                main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(4) / 60)
                ' Last Saturday duration, element 4.
                main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(4) Mod 60))

                'Spülzeit Minuten
                'Spülzeit Sekunden
                '1. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) / 60))
                ' Saturday flush time, with the minutes in Stunden. 330 seconds gives 5.
                main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) Mod 60))
                ' 330 Mod 60 = 30 seconds.
                main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = Minuten
                '2. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) / 60))
                main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = Minuten
                '3. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) / 60))
                main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = Minuten
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60))
                ' Interval 4 flush time, element 3 of audiSpuelzeitSamstag.
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '4. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = Minuten
                '5. Intervall
                Stunden = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) / 60))
                ' Saturday interval 5 flush time. The Saturday flush amounts that follow are the
                ' last values written before the method returns.
                main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = Stunden
                Minuten = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) Mod 60))
                ' This is the final seconds control written from the flush times. After the
                ' amounts that follow, control returns with every control for the chosen day and
                ' valve refreshed.
                main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = Minuten


                'Spülmenge
                '1. Intervall
                main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(0))
                '2. Intervall
                main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(1))
                '3. Intervall
                main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(2))
                '4. Intervall
                main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(3))
                '5. Intervall
                main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(4))
            End If
        End If
    End Sub


End Module
