Partial Module C_Ventile

#Region "Programm Unterroutinen"
    ''' <summary>
    ''' Loads the stored schedule of the selected valve for the selected weekday into the form
    ''' controls. Nothing is written back to main.ST_Archiv here; the method only reads from it. The
    ''' top part sets overflow mode, maximum flush time and blocking window, which do not depend on
    ''' the weekday. After that, exactly one weekday block fills the shared interval controls.
    ''' </summary>
    Sub Wochentag_Index_Aenderung()

        ' These are scratch values for the hour part (or minute part) and the following part of
        ' the value currently being split. They carry no meaning from one field to the next.
        Dim iTemp As Integer
        ' iTemp and iTemp2 are Integers, so each CInt(Fix(...)) result stored in them is a whole
        ' number. The products iTemp * 10000 and iTemp2 * 100 used later for the same field are
        ' also computed in Integer arithmetic before they are subtracted from the stored value.
        Dim iTemp2 As Integer

        ' main.iZaehler and main.iZaehler2 are shared fields, not locals, and every call
        ' overwrites them with the current selections. All reads below go through these two
        ' fields. Code that changes them between these lines would make the method mix data from
        ' different valves or days.
        main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
        ' The weekday list is read by position, not by its text, so its item order decides which
        ' day's arrays are loaded. Position 0 selects the Sunday arrays and position 6 the
        ' Saturday arrays below. Reordering or relabelling the items without changing the If
        ' blocks would show one day's schedule under another day's name. The valve list works the
        ' same way: its position is used directly as the index into astC_Ventil.
        main.iZaehler2 = main.nud_Wochentag_C_Ventile.SelectedIndex

        ' SelectedIndex is -1 while nothing is selected, so this guard is needed. Without it the
        ' array access below would use index -1. Both indexes must be valid before any control is
        ' touched. If the guard fails, every control keeps whatever it showed before.
        If main.iZaehler >= 0 And main.iZaehler2 >= 0 Then
            ' The stored overflow value is used directly as the list position. The item order of
            ' cb_Ueberlauf_C_Ventile must therefore match the stored codes. A value outside the
            ' list range is not checked here.
            main.cb_Ueberlauf_C_Ventile.SelectedIndex = main.ST_Archiv.astC_Ventil(main.iZaehler).bUeberlauf
            ' iMaxSpuelzeit is split as a count of seconds into minutes and seconds. For example,
            ' 125 gives 2 minutes and 5 seconds. Fix is needed because 90 / 60 = 1.5, and CInt
            ' alone would round that to 2, showing 2:30 instead of 1:30.
            iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).iMaxSpuelzeit / 60))
            ' iTemp is already whole here, so CDec only changes the type for the control's Value.
            ' The minutes part is not capped at 59. A stored 3600 gives 60 minutes and 0 seconds,
            ' and 7265 gives 121 minutes and 5 seconds, so the minutes control receives values of
            ' that size whenever such counts are stored.
            main.nud_maxSpuelzeit_Minuten_C_Ventile.Value = CDec(iTemp)
            ' Mod gives the leftover seconds: 125 Mod 60 = 5. If a stored value were negative,
            ' both parts would come out negative. Fix truncates toward zero, and Mod keeps the
            ' sign of the dividend.
            iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).iMaxSpuelzeit Mod 60))
            ' For a whole-number count the Mod result is already whole, so Fix leaves it
            ' unchanged; it would only truncate a fractional remainder. Together with the line
            ' above, 59 gives 0 minutes and 59 seconds, and 0 gives 0 and 0. The two controls are
            ' filled independently, so getting back the stored count means computing minutes * 60
            ' + seconds.
            main.nud_maxSpuelzeit_Sekunden_C_Ventile.Value = CDec(iTemp2)

            ' Start and end of the blocking window are packed as one decimal number HHMMSS. For
            ' example, 134530 is 13:45:30. Dividing by 10000 and truncating gives the hours:
            ' 134530 / 10000 = 13.453, so 13. The "/" operator returns a Double, so Fix is what
            ' truncates it. Without Fix, CInt would round: 235959 / 10000 = 23.5959 would show
            ' hour 24.
            iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).Sperrzeit_start / 10000))
            ' A value below 10000 has no hour digits in the packed form, so the missing leading
            ' zeros do not shift the other digits. 4530 means 00:45:30: 4530 / 10000 = 0.453
            ' truncates to 0 hours, 4530 / 100 = 45.3 gives 45 minutes, and 30 is left as seconds.
            ' A stored 0 gives 0, 0 and 0.
            main.nud_Sperrzeit_Start_Stunden_C_Ventile.Value = CDec(iTemp)
            ' Subtracting the hours leaves MMSS. Dividing that by 100 and truncating gives the
            ' minutes: (134530 - 130000) / 100 = 45.3, so 45. Fix matters here too: for 235959,
            ' (235959 - 230000) / 100 = 59.59 would round to 60 without it.
            iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).Sperrzeit_start - iTemp * 10000) / 100))
            ' Nothing here checks that the minute and second parts stay below 60 or that the hour
            ' stays below 24. The digits are shown as they fall: a stored 137000 gives hour 13,
            ' minute 70 and second 0, and 250000 gives hour 25.
            main.nud_Sperrzeit_Start_Minuten_C_Ventile.Value = CDec(iTemp2)
            ' The seconds are what is left after removing hours and minutes: 134530 - 130000 -
            ' 4500 = 30. This line relies on iTemp and iTemp2 still holding the hours and minutes
            ' of this same field. The three steps must therefore stay together and in this order.
            main.nud_Sperrzeit_Start_Sekunden_C_Ventile.Value = CDec(CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).Sperrzeit_start - iTemp * 10000 - iTemp2 * 100))))

            ' The end of the blocking window uses the same HHMMSS packing as its start. iTemp and
            ' iTemp2 are reused, so they are overwritten here before the end time's seconds are
            ' computed.
            iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).iSperrzeit_stopp / 10000))
            ' The end time is decoded independently of the start, and the two are never compared.
            ' A start of 220000 and an end of 60000 are shown as 22:00:00 and 06:00:00 exactly as
            ' stored. A window that runs past midnight, or one whose end comes before its start,
            ' is displayed without adjustment.
            main.nud_Sperrzeit_End_Stunden_C_Ventile.Value = CDec(iTemp)
            ' Worked through for 60000: the hour is 60000 / 10000 = 6, then (60000 - 60000) / 100
            ' = 0 minutes. For 123456 the hour is 12, and (123456 - 120000) / 100 = 34.56, which
            ' Fix turns into 34 minutes.
            iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).iSperrzeit_stopp - iTemp * 10000) / 100))
            main.nud_Sperrzeit_End_Minuten_C_Ventile.Value = CDec(iTemp2)
            ' Continuing 123456: 123456 - 120000 - 3400 = 56 seconds. For whole-number stored
            ' values the difference is already whole, so Fix does not change it. The result
            ' depends on iTemp and iTemp2 having just been set from iSperrzeit_stopp, not from the
            ' start time decoded earlier.
            main.nud_Sperrzeit_End_Sekunden_C_Ventile.Value = CDec(CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).iSperrzeit_stopp - iTemp * 10000 - iTemp2 * 100))))

            ' Weekday index 0 reads the ...Sonntag arrays. Each weekday has its own If block
            ' rather than an Else chain. Exactly one block runs for an index from 0 to 6. Any
            ' other index leaves all interval controls unchanged while the settings above are
            ' still updated.
            If main.iZaehler2 = 0 Then
                ' Each weekday holds five intervals, at array positions 0 to 4. Start times use
                ' the same HHMMSS packing as the blocking window. For example, 61500 gives 6, 15,
                ' 0.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(0) / 10000))
                ' The minute and second parts of the first interval go to controls with the same
                ' ..._1Intervall naming. Every weekday block writes to these same controls. What
                ' the form shows after the call therefore depends only on which single weekday
                ' block ran during this call.
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = CDec(iTemp)
                ' For 61500 the hour is 6, so (61500 - 60000) / 100 = 15 minutes. An interval
                ' stored as 0 shows as 0:00:00, the same as a start at midnight; this code does
                ' not tell the two apart.
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp2)
                ' As for the blocking window, the seconds are the remainder after removing iTemp
                ' hours and iTemp2 minutes of this same start time.
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - iTemp * 10000 - iTemp2 * 100)))

                ' The hour parts of intervals 2 to 5 go to Startzeit_stunden_c_2 through
                ' Startzeit_stunden_c_5. Only interval 1 uses an nud_..._Stunden_1Intervall
                ' control. Every weekday block follows the same mapping, so a renamed control has
                ' to be changed in all seven blocks.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(1) / 10000))
                ' Array position 1 feeds the controls numbered 2, and position 4 feeds those
                ' numbered 5. In every weekday block the control number is the array position plus
                ' one.
                main.Startzeit_stunden_c_2.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp2)
                ' The parentheses on this line differ from the other seconds lines: Fix is applied
                ' to the value minus the hours, and the minutes are subtracted afterwards. For
                ' whole-number values this gives the same seconds. For example, 61530 - 60000 =
                ' 1530, then 1530 - 1500 = 30.
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - iTemp * 10000) - iTemp2 * 100))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(2) / 10000))
                main.Startzeit_stunden_c_3.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp2)
                ' Worked through for 143005: the hour is 14, the minutes are (143005 - 140000) /
                ' 100 = 30.05, truncated to 30, and the seconds are 143005 - 140000 - 3000 = 5.
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(3) / 10000))
                main.Startzeit_stunden_c_4.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - iTemp * 10000 - iTemp2 * 100)))

                ' Position 4 is the last of the five positions read. For whichever day is
                ' selected, the Startzeiten, Dauer, Spuelzeit and Spuelmenge arrays must each hold
                ' at least five elements. A shorter array makes this access throw an
                ' IndexOutOfRangeException when that weekday is chosen.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(4) / 10000))
                main.Startzeit_stunden_c_5.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - iTemp * 10000 - iTemp2 * 100)))

                ' Interval durations are stored in seconds and shown as minutes and seconds. For
                ' example, 330 gives 5 and 30. Fix again prevents rounding: 150 / 60 = 2.5 would
                ' otherwise depend on CInt's round-to-even.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(0) / 60)))
                ' Worked through for 330: 330 / 60 = 5.5 gives 5 minutes, and 330 Mod 60 gives 30
                ' seconds. The duration lines do not go through iTemp or iTemp2, so the scratch
                ' values left from the start times stay untouched until the flush-time lines
                ' overwrite them.
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(0) Mod 60)))

                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(1) / 60)))
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(1) Mod 60)))

                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(2) / 60)))
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(2) Mod 60)))

                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(3) / 60)))
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(3) Mod 60)))

                ' Durations of 3600 or more give minute counts of 60 or above, since nothing caps
                ' them. For example, 3725 shows as 62 minutes and 5 seconds. A duration of 0 shows
                ' as 0 and 0.
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(4) / 60)))
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(4) Mod 60)))

                ' The flush time of each interval is also a count of seconds, split into minutes
                ' and seconds like iMaxSpuelzeit. iTemp and iTemp2 are reused here, so their
                ' earlier start-time contents are gone.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) / 60))
                ' Worked through for 95: 95 / 60 = 1.583 is truncated by Fix to 1 minute, and 95
                ' Mod 60 leaves 35 seconds. Unlike the start times, the seconds here come from Mod
                ' rather than from subtracting iTemp. The minute and second lines of a flush time
                ' therefore do not depend on each other's order.
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) / 60))
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) / 60))
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Interval 5 reads position 4, the last flush time of the day. For 600 it shows 10
                ' minutes and 0 seconds, and for 59 it shows 0 and 59.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) / 60))
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Flush volumes are shown as they are stored, without a unit split. CInt is
                ' applied without Fix here. If the stored value had a fractional part, it would be
                ' rounded to the nearest whole number, with ties going to even, rather than
                ' truncated.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(0)))
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(1)))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(2)))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(3)))
                ' This is the last control the Sunday block sets. The If for index 1 that follows
                ' is still tested afterwards and simply fails, because this block does not change
                ' main.iZaehler2, so it cannot be 0 and 1 at once.
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(4)))
            End If
            ' Weekday index 1 reads the ...Montag arrays into the same controls that index 0 uses.
            ' Only the source arrays differ between the weekday blocks.
            If main.iZaehler2 = 1 Then
                ' For a Monday start of 73000, 73000 / 10000 = 7.3 truncates to hour 7. The
                ' minutes are (73000 - 70000) / 100 = 30 and the seconds 73000 - 70000 - 3000 = 0,
                ' giving 07:30:00.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(0) / 10000))
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(0) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(0) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(1) / 10000))
                ' The Monday block writes the same set of controls as the Sunday block. After
                ' switching from Sunday to Monday, each of these controls is overwritten, and none
                ' keeps the Sunday value.
                main.Startzeit_stunden_c_2.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(1) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp2)
                ' The seconds here use the usual bracket layout. For 81245 the hour is 8 and the
                ' minute is 12, so the seconds are 81245 - 80000 - 1200 = 45.
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(1) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(2) / 10000))
                main.Startzeit_stunden_c_3.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(2) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(2) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(3) / 10000))
                main.Startzeit_stunden_c_4.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(3) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(3) - iTemp * 10000 - iTemp2 * 100)))

                ' Worked through for 235900: the hour is 23, the minutes are (235900 - 230000) /
                ' 100 = 59, and the seconds are 0.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(4) / 10000))
                main.Startzeit_stunden_c_5.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(4) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(4) - iTemp * 10000 - iTemp2 * 100)))

                ' Monday durations use the same seconds-to-minutes split as the other days.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(0) / 60)))
                ' The seconds are the Mod remainder of the same stored duration used for the
                ' minutes just above. For example, 185 gives 3 minutes and 5 seconds.
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(0) Mod 60)))

                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(1) / 60)))
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(1) Mod 60)))

                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(2) / 60)))
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(2) Mod 60)))

                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(3) / 60)))
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(3) Mod 60)))

                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(4) / 60)))
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(4) Mod 60)))

                ' Monday flush times reuse iTemp and iTemp2 in the same way as Sunday; for
                ' example, 240 gives 4 minutes and 0 seconds. Each pair of assignments overwrites
                ' the scratch values before the next control is set, so nothing from an earlier
                ' interval leaks into a later one.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(0) / 60))
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(0) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(iTemp2)
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(1) / 60))
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(2) / 60))
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Position 4 gives the flush time of interval 5. For 61 it shows 1 minute and 1
                ' second.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(4) / 60))
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(4) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Monday flush volumes use the same conversion as the other days, with no Fix.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(0)))
                ' Position 1 feeds the second volume control. As with the other volumes, a stored
                ' 7 shows as 7.
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(1)))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(2)))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(3)))
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(4)))
            End If
            ' Weekday index 2 reads the ...Dienstag arrays into the shared interval controls.
            If main.iZaehler2 = 2 Then
                ' Tuesday reads the ...Dienstag arrays with the same decoding. For 54500 the hour
                ' is 5.45 truncated to 5 and the minutes are (54500 - 50000) / 100 = 45, so
                ' 05:45:00 is shown.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(0) / 10000))
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(1) / 10000))
                ' The hour of the second interval goes to Startzeit_stunden_c_2, as on the other
                ' days. For 100000 the three controls show 10, 0 and 0.
                main.Startzeit_stunden_c_2.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(2) / 10000))
                main.Startzeit_stunden_c_3.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(3) / 10000))
                main.Startzeit_stunden_c_4.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - iTemp * 10000 - iTemp2 * 100)))

                ' For 181059 the hour is 18. The minutes are (181059 - 180000) / 100 = 10.59,
                ' which Fix turns into 10; CInt alone would round it to 11. The seconds are 181059
                ' - 180000 - 1000 = 59.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(4) / 10000))
                main.Startzeit_stunden_c_5.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - iTemp * 10000 - iTemp2 * 100)))

                ' Tuesday durations: 45 gives 0 minutes because 45 / 60 = 0.75 truncates to 0, and
                ' 45 Mod 60 gives 45 seconds. CInt without Fix would have shown 1 minute.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(0) / 60)))
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(0) Mod 60)))

                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(1) / 60)))
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(1) Mod 60)))

                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(2) / 60)))
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(2) Mod 60)))

                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(3) / 60)))
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(3) Mod 60)))

                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(4) / 60)))
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(4) Mod 60)))

                ' For a flush time of 150, 150 / 60 = 2.5 truncates to 2 minutes, leaving 30
                ' seconds. CInt alone also gives 2 for 2.5, but 210 / 60 = 3.5 would round to 4,
                ' while Fix gives 3.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) / 60))
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) / 60))
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) / 60))
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Interval 5 uses position 4. For example, 300 shows as 5 minutes and 0 seconds.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) / 60))
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Tuesday's five volumes are written in position order 0 to 4 to the controls
                ' numbered 1 to 5, with the same CInt conversion as the other days.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(0)))
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(1)))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(2)))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(3)))
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(4)))
            End If
            ' Weekday index 3 reads the ...Mittwoch arrays into the shared interval controls.
            If main.iZaehler2 = 3 Then
                ' Wednesday reads the ...Mittwoch arrays. For 120000 the hour is exactly 12, the
                ' minutes are (120000 - 120000) / 100 = 0, and the seconds are 0.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) / 10000))
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) / 10000))
                ' As on every day, the second interval's hour goes to Startzeit_stunden_c_2 while
                ' its minutes and seconds use the nud_..._2Intervall controls.
                main.Startzeit_stunden_c_2.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) / 10000))
                main.Startzeit_stunden_c_3.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) / 10000))
                main.Startzeit_stunden_c_4.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - iTemp * 10000 - iTemp2 * 100)))

                ' Worked through for 5: the hour is 5 / 10000 = 0.0005, truncated to 0. The
                ' minutes are 5 / 100 = 0.05, truncated to 0, and the seconds are 5 - 0 - 0 = 5,
                ' giving 00:00:05.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) / 10000))
                main.Startzeit_stunden_c_5.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - iTemp * 10000 - iTemp2 * 100)))

                ' Wednesday durations: 600 gives 10 minutes and 0 seconds, and 61 gives 1 minute
                ' and 1 second.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(0) / 60)))
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(0) Mod 60)))

                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(1) / 60)))
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(1) Mod 60)))

                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(2) / 60)))
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(2) Mod 60)))

                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(3) / 60)))
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(3) Mod 60)))

                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(4) / 60)))
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(4) Mod 60)))

                ' For a Wednesday flush time of 119, 119 / 60 = 1.98 truncates to 1 minute,
                ' leaving 59 seconds. Rounding instead of truncating would have shown 2 minutes.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) / 60))
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) / 60))
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) / 60))
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Position 4 fills the fifth pair of flush-time controls. For example, 3599 shows
                ' as 59 minutes and 59 seconds.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) / 60))
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Wednesday's volumes pass through CInt only. A stored 10 shows as 10, and a
                ' stored 0 shows as 0.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0)))
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1)))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2)))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3)))
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4)))
            End If
            ' Weekday index 4 reads the ...Donnerstag arrays into the shared interval controls.
            If main.iZaehler2 = 4 Then
                ' Thursday reads the ...Donnerstag arrays. For 93015 the hour is 9.3015 truncated
                ' to 9, the minutes are (93015 - 90000) / 100 = 30.15 truncated to 30, and the
                ' seconds are 15.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) / 10000))
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) / 10000))
                ' Thursday's second interval also sends its hour to Startzeit_stunden_c_2. A
                ' stored 170000 shows as 17, 0 and 0.
                main.Startzeit_stunden_c_2.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) / 10000))
                main.Startzeit_stunden_c_3.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) / 10000))
                main.Startzeit_stunden_c_4.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) / 10000))
                main.Startzeit_stunden_c_5.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - iTemp * 10000 - iTemp2 * 100)))

                ' Thursday durations: 90 gives 1 minute (90 / 60 = 1.5 truncated) and 30 seconds.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(0) / 60)))
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(0) Mod 60)))

                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(1) / 60)))
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(1) Mod 60)))

                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(2) / 60)))
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(2) Mod 60)))

                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(3) / 60)))
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(3) Mod 60)))

                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(4) / 60)))
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(4) Mod 60)))

                ' Thursday flush times: 75 gives 1 minute and 15 seconds, and 0 gives 0 and 0.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) / 60))
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) / 60))
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) / 60))
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Interval 5 reads position 4. For example, 1200 shows as 20 minutes and 0
                ' seconds.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) / 60))
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Thursday volumes map positions 0 to 4 onto the controls numbered 1 to 5, as on
                ' the other days.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0)))
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1)))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2)))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3)))
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4)))
            End If
            ' Weekday index 5 reads the ...Freitag arrays into the shared interval controls.
            If main.iZaehler2 = 5 Then
                ' Friday reads the ...Freitag arrays. For 200000 the hour is exactly 20 and both
                ' the minutes and the seconds are 0.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(0) / 10000))
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(1) / 10000))
                ' For a second interval of 104510, the hour 10 goes to Startzeit_stunden_c_2, the
                ' minutes (104510 - 100000) / 100 = 45.1 truncate to 45, and 10 is left as
                ' seconds.
                main.Startzeit_stunden_c_2.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(2) / 10000))
                main.Startzeit_stunden_c_3.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(3) / 10000))
                main.Startzeit_stunden_c_4.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(4) / 10000))
                main.Startzeit_stunden_c_5.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - iTemp * 10000 - iTemp2 * 100)))

                ' Friday durations: 3599 gives 59 minutes (3599 / 60 = 59.98 truncated) and 59
                ' seconds. Rounding would have shown 60 minutes.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(0) / 60)))
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(0) Mod 60)))

                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(1) / 60)))
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(1) Mod 60)))

                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(2) / 60)))
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(2) Mod 60)))

                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(3) / 60)))
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(3) Mod 60)))

                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(4) / 60)))
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(4) Mod 60)))

                ' Friday flush times: 30 gives 0 minutes, because 30 / 60 = 0.5 truncates to 0,
                ' and 30 seconds.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) / 60))
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) / 60))
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) / 60))
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Position 4 feeds the flush-time controls of interval 5. For example, 125 shows
                ' as 2 minutes and 5 seconds.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) / 60))
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Friday's five volumes are converted with CInt alone, in position order from 0 to
                ' 4.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(0)))
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(1)))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(2)))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(3)))
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(4)))
            End If
            ' Weekday index 6 reads the ...Samstag arrays. This is the highest index any block
            ' handles, so the weekday list must not offer more than seven entries.
            If main.iZaehler2 = 6 Then
                ' Saturday reads the ...Samstag arrays. For 11100 the hour is 1.11 truncated to 1,
                ' the minutes are (11100 - 10000) / 100 = 11, and the seconds are 0, giving
                ' 01:11:00.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(0) / 10000))
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(1) / 10000))
                ' Saturday's second interval follows the same split: hour to
                ' Startzeit_stunden_c_2, minutes and seconds to the nud_..._2Intervall controls.
                main.Startzeit_stunden_c_2.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(2) / 10000))
                main.Startzeit_stunden_c_3.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(3) / 10000))
                main.Startzeit_stunden_c_4.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - iTemp * 10000 - iTemp2 * 100)))

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(4) / 10000))
                main.Startzeit_stunden_c_5.Value = CDec(iTemp)
                iTemp2 = CInt(Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - iTemp * 10000) / 100))
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp2)
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - iTemp * 10000 - iTemp2 * 100)))

                ' Saturday durations: 1 gives 0 minutes and 1 second, and 120 gives 2 minutes and
                ' 0 seconds.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(0) / 60)))
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(0) Mod 60)))

                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(1) / 60)))
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(1) Mod 60)))

                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(2) / 60)))
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(2) Mod 60)))

                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(3) / 60)))
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(3) Mod 60)))

                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(4) / 60)))
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = CDec(CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(4) Mod 60)))

                ' Saturday flush times: 181 gives 3 minutes (181 / 60 = 3.02 truncated) and 1
                ' second.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) / 60))
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) / 60))
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) / 60))
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)

                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60))
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Position 4 gives the fifth flush time. For example, 0 shows as 0 minutes and 0
                ' seconds, the same as for any interval without a stored flush time.
                iTemp = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) / 60))
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = CDec(iTemp)
                iTemp2 = CInt(Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) Mod 60))
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = CDec(iTemp2)

                ' Saturday's volumes go through CInt as on the other days. A stored 25 shows as
                ' 25.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(0)))
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(1)))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(2)))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(3)))
                ' This is the last assignment the method makes for index 6. No later block runs,
                ' so the controls keep Saturday's values until the next call overwrites them.
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CDec(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(4)))
            End If
        End If
    End Sub
#End Region

End Module
