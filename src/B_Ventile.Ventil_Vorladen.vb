Option Explicit On
Imports TwinCAT.Ads
Imports System.Runtime.InteropServices
Partial Module B_Ventile
    ''' <summary>
    ''' Fills the valve page of the form from main.ST_Archiv for the valve chosen in
    ''' cb_Ventil_Nummer_B_Ventile. It loads the name, comment and channel, then the sensors and the
    ''' five intervals of one weekday, then the routine start, routine duration and program type.
    ''' The shared fields main.iZaehler (valve) and main.iZaehler2 (day) are overwritten and keep
    ''' their last values after the call.
    ''' </summary>
    Public Sub Ventil_Vorladen()
        ' main.iZaehler is a field on main and is shared with the rest of the form code. This
        ' method leaves it at the selected valve index, and any code that reads the field after
        ' the call sees that value.
        main.iZaehler = 0
        ' SelectedIndex is -1 when no valve is chosen. The value is used directly as the index
        ' into astB_Ventil, so every read below sits behind a test for a value above 0, and entry
        ' 0 is never loaded.
        main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        ' end trallala geraffel Ventil soll gucken was gerade in Index steht
        'Kanalname effer array ziehen sonst überschrieben
        'Kanalnummer ziehen und suchen wieviel in Array Kanal hintereinander kommen sind
        If main.iZaehler > 0 Then
            ' A channel number of 0 leaves the channel list alone. Any other value is used
            ' directly as the list index, so it must be below Items.Count or SelectedIndex throws
            ' ArgumentOutOfRangeException.
            If main.ST_Archiv.astB_Ventil(main.iZaehler).bKanalNummer > 0 Then

                ' Setting SelectedIndex raises SelectedIndexChanged on the channel list while this
                ' method is still running.
                main.cb_Kanal_Nummer_B_Ventile.SelectedIndex = main.ST_Archiv.astB_Ventil(main.iZaehler).bKanalNummer
            End If
            'Name übernehmen
            main.tb_Ventil_Name_B_Ventile.Text = main.ST_Archiv.astB_Ventil(main.iZaehler).sName

            'Comment übernehmen
            main.tb_Kommentar_B_Ventile.Text = main.ST_Archiv.astB_Ventil(main.iZaehler).sKommentar

            'WochentagArray übernehmen
            main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
            ' When the routine weekday list has no selection, it is moved to its first entry so
            ' that a valid day index exists.
            If main.cb_Routine_Wochentag_B_Ventile.SelectedIndex >= 0 Then
                ' A routine weekday that is already selected is kept as it is. iZaehler2 takes its
                ' index, 0 for the first entry, and a few steps later the schedule weekday list
                ' replaces that value.
                main.iZaehler2 = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex
            Else
                ' Going from -1 to 0 selects the first entry, which also raises
                ' SelectedIndexChanged on that list.
                main.cb_Routine_Wochentag_B_Ventile.SelectedIndex = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex + 1
                ' The index is read back from the list instead of being assumed to be 0. If the
                ' list has no items, assigning 0 in the step before throws
                ' ArgumentOutOfRangeException, so the routine weekday list must be filled before
                ' this method runs.
                main.iZaehler2 = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex
            End If
            ' The valve index is read again from its list after the routine weekday assignment.
            ' That assignment may have raised a SelectedIndexChanged handler, and this re-read
            ' keeps the rest of the method tied to the list's current selection rather than to
            ' whatever the shared field holds.
            main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
            ' The day branches below are picked by the weekday list cb_Wochentag_B_Ventile, not by
            ' the routine weekday list. With nothing selected it returns -1, the test below fails,
            ' and no schedule, sensor or volume field is loaded.
            main.iZaehler2 = main.cb_Wochentag_B_Ventile.SelectedIndex
        End If

        ' Reached with iZaehler at 0 or -1 only when the block above was skipped, and then nothing
        ' is loaded here.
        If main.iZaehler > 0 And main.iZaehler2 >= 0 Then
            ' Each SelectedIndex assignment that changes the index raises SelectedIndexChanged.
            ' The ST_Archiv value assigned right after this one replaces it, and that value is
            ' what the overflow list shows once both statements have run.
            main.cb_Ueberlauf_B_Ventile.SelectedIndex = main.astB_Ventil_Fuer_Steuerung(main.iZaehler).bUeberlaufsensor
            'Überlaufsensor anzeigen lassen
            main.cb_Ueberlauf_B_Ventile.SelectedIndex = main.ST_Archiv.astB_Ventil(main.iZaehler).bUeberlauf
            ' This takes the volume sensor from astB_Ventil_Fuer_Steuerung. The routine part
            ' further down assigns the same list again from ST_Archiv.bSensor_Volumen, and both
            ' parts run for the same valve index.
            main.cb_Volumen_Sensor_B_Ventile.SelectedIndex = main.astB_Ventil_Fuer_Steuerung(main.iZaehler).bSensor_Volumen

            ' One branch per weekday. iZaehler2 = 0 reads the ...Sonntag arrays, 1 Montag and so
            ' on up to 6 Samstag. All seven branches have the same layout and differ only in the
            ' array names, so a change to the decoding has to be made in all seven. If the value
            ' is outside 0..6, no branch runs and the schedule fields keep what was shown before.
            If main.iZaehler2 = 0 Then
                'abfrage wochentag
                Dim aiStartzeitStunden As Integer
                ' Every day branch declares its own three locals. Their scope ends with the
                ' branch, so no hour, minute or second value carries over between days or between
                ' calls.
                Dim aiStartzeitMinuten As Integer
                ' In every branch, aiStartzeitSekunden is written only in the maximum flush time
                ' part. Start-time seconds are computed inline and go straight to their control
                ' without passing through a local.
                Dim aiStartzeitSekunden As Integer

                ' Start times are stored as one HHMMSS integer. For 143025, 143025 / 10000 =
                ' 14.3025 and Fix gives 14 hours. Fix is needed because / always yields a Double,
                ' and assigning that to an Integer would round instead: 195959 / 10000 = 19.5959
                ' would become 20 rather than 19.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) / 10000)
                ' NumericUpDown.Value is a Decimal, so the Integer hours convert implicitly. If
                ' the hours fall outside the control's Minimum..Maximum, the exception comes
                ' before the minutes for this interval are computed, and later controls keep their
                ' old values.
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = aiStartzeitStunden

                ' Minutes are what is left after removing the hours, divided by 100. For 143025:
                ' 143025 - 140000 = 3025, 3025 / 100 = 30.25, and Fix gives 30. The hours have to
                ' be worked out first, because this step uses them.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (aiStartzeitStunden * 10000)) / 100)
                ' The minutes use aiStartzeitStunden from the statement just above for the same
                ' array element. If the order were reversed, the subtraction would use the hours
                ' of the previous interval, or 0 for the first one.
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' Seconds are the rest after the hours and minutes are removed. For 143025: 3025 -
                ' 3000 = 25. The digits are not checked, so 126099 gives 12 h, 60 min and 99 s.
                ' NumericUpDown.Value throws ArgumentOutOfRangeException when a part lies outside
                ' the control's Minimum..Maximum, and that stops the load part way through.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Interval 2 overwrites both locals with values from element 1. Nothing from
                ' interval 1 is used again, so each interval decodes on its own.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) / 10000)
                ' For a stored 80500, Fix(8.05) gives 8, and that is the value shown in the hours
                ' control of interval 2.
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = aiStartzeitStunden

                ' For 80500 the hours part removed is 80000. That leaves 500, 500 / 100 = 5, so 5
                ' minutes.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' For 80500 the seconds are 80500 - 80000 - 500 = 0. Interval 2 then shows 8 h, 5
                ' min and 0 s.
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Interval 3 reads element 2. For a stored 235959, Fix(23.5959) gives 23 hours,
                ' the largest hour value a well-formed HHMMSS number can carry.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) / 10000)
                ' The hours control has to accept 23 for well-formed values. Larger stored numbers
                ' give larger hours, for example 999999 gives 99.
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = aiStartzeitStunden


                ' For 235959, 235959 - 230000 = 5959, 5959 / 100 = 59.59, and Fix gives 59
                ' minutes.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' For 235959 the seconds are 5959 - 5900 = 59. This is the last second of the day
                ' in this encoding.
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' A stored 0 gives 0 h, 0 min and 0 s, the same as midnight. No value is treated
                ' as meaning that the interval is empty.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) / 10000)
                ' Interval 4 reads element 3. The hours go to the fourth hours control in the same
                ' way as for the other intervals.
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = aiStartzeitStunden


                ' A value below 10000, such as 4530, gives 0 hours because Fix(0.453) is 0. The
                ' minutes are then 4530 / 100 = 45.3, which Fix turns into 45.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' For 4530 the seconds are 4530 - 0 - 4500 = 30. Interval 4 then shows 0 h, 45 min
                ' and 30 s.
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Element 4 is the highest start-time element read for any day. It fills the fifth
                ' and last set of interval controls.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (aiStartzeitStunden * 10000)) / 100)
                ' Minutes for interval 5 depend on the hours computed just before for element 4,
                ' not on any earlier interval.
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' After this statement all fifteen start-time controls hold the Sonntag values.
                ' The duration, flush time and volume parts below do not touch them.
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Flush durations are stored as whole seconds and split into minutes and seconds.
                ' For 754: 754 / 60 = 12.57 and Fix gives 12 minutes, 754 Mod 60 = 34 seconds.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(0) / 60)
                ' For 754, 754 Mod 60 = 34, and Fix leaves 34 unchanged. Together with the 12
                ' minutes from the previous statement, that makes 754 seconds in total.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(0) Mod 60)
                ' Interval 2 duration: 59 stored seconds give 0 minutes, because Fix(0.983) is 0,
                ' and 59 seconds. 60 stored seconds give 1 minute and 0 seconds.
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(1) / 60)
                ' The seconds part always comes from Mod 60. For non-negative stored durations it
                ' therefore lies in 0..59, unlike the start-time seconds, which are not limited.
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(1) Mod 60)
                ' 3600 stored seconds give 60 minutes and 0 seconds. Minutes are not split further
                ' into hours, so the minutes control must allow 60 or more for durations of an
                ' hour or longer.
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(2) Mod 60)
                ' Interval 4 duration comes from element 3 of audiDauerSonntag. This array is
                ' separate from the start-time array and from the flush time array.
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(3) Mod 60)
                ' 7200 stored seconds give Fix(120) = 120 minutes and 0 seconds for the fifth
                ' interval.
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(4) Mod 60)

                ' The maximum flush time is also stored in seconds. The locals named for start
                ' times are reused here only as scratch and are overwritten. For 615: 10 minutes
                ' and 15 seconds.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) / 60)
                ' The minutes pass through the local before reaching the control. The result is
                ' the same as assigning Fix(...) directly, which is how the durations above are
                ' written.
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) Mod 60)
                ' For 615, 615 Mod 60 = 15, so interval 1 shows 10 minutes and 15 seconds of
                ' maximum flush time.
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = aiStartzeitSekunden


                ' Interval 2 maximum flush time: 3599 stored seconds give Fix(59.98) = 59 minutes,
                ' and 3599 Mod 60 = 59 seconds.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = aiStartzeitSekunden

                ' Interval 3 maximum flush time comes from element 2. For 61 seconds this gives 1
                ' minute and 1 second.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = aiStartzeitSekunden

                ' Interval 4 maximum flush time comes from element 3. For 900 seconds this gives
                ' 15 minutes and 0 seconds.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden

                ' Interval 5 maximum flush time comes from element 4, the last element of
                ' audiSpuelzeitSonntag that is read.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = aiStartzeitSekunden

                ' Flush volumes are copied as stored, with no scaling, so the control's range has
                ' to cover every stored value or the assignment throws.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(0)
                ' Volumes go to the controls without a local and without arithmetic. The only
                ' conversion is the implicit one to Decimal for NumericUpDown.Value.
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(3)
                ' This is the last assignment of the Sonntag branch. The code in the branch does
                ' not change iZaehler2, so the six day tests that follow are all false.
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(4)
            End If
            ' Day 1 reads the ...Montag arrays into the same controls, using the same HHMMSS and
            ' seconds decoding.
            If main.iZaehler2 = 1 Then
                'abfrage wochentag
                Dim aiStartzeitStunden As Integer
                ' These are new locals scoped to the Montag branch. The same names in other
                ' branches are separate variables that start at 0.
                Dim aiStartzeitMinuten As Integer
                Dim aiStartzeitSekunden As Integer

                ' Array index 0..4 feeds the controls 1Intervall..5Intervall in order, in every
                ' day branch.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) / 10000)
                ' For a Montag start of 71500, Fix(7.15) gives 7 hours.
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = aiStartzeitStunden

                ' For 71500, 71500 - 70000 = 1500 and 1500 / 100 = 15, so 15 minutes.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' The extra parentheses do not change the value. For 71500 the seconds are 71500 -
                ' 70000 - 1500 = 0.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100)))

                ' Interval 2 on Montag reads element 1, and the hours computed here are reused by
                ' the next two statements.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = aiStartzeitStunden


                ' The minutes for element 1 subtract the hours just computed for element 1, so
                ' this step must stay after the hours step.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' For a stored 13045, the hours are 1, the minutes are (13045 - 10000) / 100 =
                ' 30.45, so 30, and the seconds are 3045 - 3000 = 45.
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100)))

                ' Interval 3 on Montag reads element 2. A stored 0 gives 0 for all three parts.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = aiStartzeitStunden


                ' For a stored 220000, the minutes are (220000 - 220000) / 100 = 0.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' For 220000 the seconds are 0 as well, so the interval shows exactly 22:00:00.
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100)))

                ' Interval 4 on Montag reads element 3 and writes only the fourth set of
                ' start-time controls.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = aiStartzeitStunden


                ' The minutes take no account of what the minutes control allows. If the middle
                ' two digits are 60 or more, the control receives that value unchanged.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' The seconds for element 3 are the stored value minus both earlier parts, so they
                ' rely on both locals being current for this element.
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100)))

                ' Interval 5 on Montag reads element 4, the last start time of the day.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = aiStartzeitStunden

                ' For a stored 95959, Fix(9.5959) is 9 hours, and the minutes are 5959 / 100,
                ' which Fix turns into 59.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' For 95959 the seconds are 5959 - 5900 = 59, so the interval shows 9 h, 59 min
                ' and 59 s.
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100)))

                ' The Montag durations are whole seconds as well, split into minutes and seconds.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(0) / 60)
                ' For a Montag interval 1 duration of 125 seconds, 125 Mod 60 = 5 seconds, and the
                ' minutes above are Fix(2.083) = 2.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(0) Mod 60)
                ' Interval 2 duration: 0 stored seconds give 0 minutes and 0 seconds.
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(1) Mod 60)
                ' Interval 3 duration: 599 stored seconds give Fix(9.983) = 9 minutes.
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(2) / 60)
                ' For 599 the seconds are 599 Mod 60 = 59.
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(3) Mod 60)
                ' Interval 5 duration comes from element 4 of audiDauerMontag.
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(4) Mod 60)

                ' The maximum flush times for Montag are in seconds. The start-time locals are
                ' reused here as scratch.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) / 60)
                ' For a Montag maximum flush time of 30 seconds, Fix(0.5) gives 0 minutes, and 30
                ' Mod 60 gives 30 seconds.
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = aiStartzeitSekunden


                ' Interval 2 maximum flush time reads element 1 of audiSpuelzeitMontag.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = aiStartzeitSekunden

                ' Interval 3 maximum flush time reads element 2. For 120 this gives 2 minutes and
                ' 0 seconds.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = aiStartzeitSekunden

                ' Interval 4 maximum flush time reads element 3 of audiSpuelzeitMontag.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden

                ' Interval 5 maximum flush time reads element 4. The scratch locals are not read
                ' after this.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = aiStartzeitSekunden


                ' The Montag volumes are copied as stored, without scaling.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(0)
                ' Interval 2 volume is element 1 of audiSpuelmengeMontag, copied unchanged.
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(3)
                ' This is the last assignment of the Montag branch. Control then only passes
                ' through the remaining day tests.
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(4)


            End If
            ' Day 2 reads the ...Dienstag arrays, with the same layout.
            If main.iZaehler2 = 2 Then
                ' These Dienstag locals are independent of those in other branches and start at 0.
                Dim aiStartzeitStunden As Integer
                Dim aiStartzeitMinuten As Integer
                Dim aiStartzeitSekunden As Integer

                ' For a Dienstag start of 90000, Fix(9) gives 9 hours.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = aiStartzeitStunden

                ' For 90000, (90000 - 90000) / 100 gives 0 minutes.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' For 90000 the seconds are 0, so the interval shows 09:00:00.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Interval 2 on Dienstag reads element 1, and the hours are reused by the next two
                ' steps.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' The seconds are shown without a Mod step. Any remainder the stored digits leave
                ' goes to the control as it is.
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Interval 3 on Dienstag reads element 2.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Interval 4 on Dienstag reads element 3.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = aiStartzeitStunden


                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Interval 5 on Dienstag reads element 4.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Dienstag durations are whole seconds. For 120, Fix(2) gives 2 minutes.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(0) / 60)
                ' For 120, 120 Mod 60 gives 0 seconds.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(4) Mod 60)

                ' Dienstag maximum flush times are whole seconds, split the same way as the
                ' durations.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = aiStartzeitSekunden


                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden

                ' Interval 5 maximum flush time reads element 4 of audiSpuelzeitDienstag.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = aiStartzeitSekunden

                ' Dienstag volumes are copied as stored, with element 0 going to interval 1.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(0)
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(3)
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(4)
            End If

            ' Day 3 reads the ...Mittwoch arrays, with the same layout.
            If main.iZaehler2 = 3 Then
                ' These Mittwoch locals are scoped to this branch and start at 0.
                Dim aiStartzeitStunden As Integer
                Dim aiStartzeitMinuten As Integer
                Dim aiStartzeitSekunden As Integer
                ' For a Mittwoch start of 120130, Fix(12.013) gives 12 hours.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = aiStartzeitStunden


                ' For 120130, 120130 - 120000 = 130 and 130 / 100 = 1.3, which Fix turns into 1
                ' minute.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' For 120130 the seconds are 130 - 100 = 30, so the interval shows 12:01:30.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Interval 2 on Mittwoch reads element 1.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Interval 4 on Mittwoch reads element 3.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = aiStartzeitStunden


                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Mittwoch durations: 1 stored second gives 0 minutes and, on the next line, 1
                ' second.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(4) Mod 60)

                ' Mittwoch maximum flush times: 61 gives Fix(1.016) = 1 minute.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten
                ' For 61 the seconds are 61 Mod 60 = 1.
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = aiStartzeitSekunden


                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = aiStartzeitSekunden

                ' Mittwoch volumes are copied element by element into intervals 1 to 5.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0)
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3)
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4)
            End If
            ' Day 4 reads the ...Donnerstag arrays, with the same layout.
            If main.iZaehler2 = 4 Then
                ' These Donnerstag locals are scoped to this branch.
                Dim aiStartzeitStunden As Integer
                Dim aiStartzeitMinuten As Integer
                Dim aiStartzeitSekunden As Integer
                ' For a Donnerstag start of 50505, Fix(5.0505) gives 5 hours.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = aiStartzeitStunden


                ' For 50505, 50505 - 50000 = 505 and 505 / 100 = 5.05, so 5 minutes.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' For 50505 the seconds are 505 - 500 = 5, so the interval shows 05:05:05.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Interval 4 on Donnerstag reads element 3.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = aiStartzeitStunden


                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Donnerstag durations: 300 stored seconds give 5 minutes and 0 seconds.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(4) Mod 60)

                ' Donnerstag maximum flush times: 900 gives 15 minutes.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = aiStartzeitSekunden


                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = aiStartzeitSekunden

                ' Donnerstag volumes are copied without scaling, element 0 to interval 1.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0)
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3)
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4)
            End If

            ' Day 5 reads the ...Freitag arrays, with the same layout.
            If main.iZaehler2 = 5 Then
                ' These Freitag locals are scoped to this branch.
                Dim aiStartzeitStunden As Integer
                Dim aiStartzeitMinuten As Integer
                Dim aiStartzeitSekunden As Integer
                ' For a Freitag start of 170045, Fix(17.0045) gives 17 hours.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = aiStartzeitStunden

                ' For 170045, 170045 - 170000 = 45 and 45 / 100 = 0.45, which Fix turns into 0
                ' minutes.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' For 170045 the seconds are 45 - 0 = 45, so the interval shows 17:00:45.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = aiStartzeitStunden


                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = aiStartzeitStunden


                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Interval 4 on Freitag reads element 3.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = aiStartzeitStunden


                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Freitag durations are split into minutes by Fix(/60) and into seconds by Mod 60.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(4) Mod 60)

                ' Freitag maximum flush times: 3599 gives 59 minutes and 59 seconds.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = aiStartzeitSekunden


                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = aiStartzeitSekunden
                ' Freitag volumes are copied without scaling. These statements follow directly
                ' after the flush times.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(0)
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(3)
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(4)
            End If
            ' Day 6 reads the ...Samstag arrays, with the same layout.
            If main.iZaehler2 = 6 Then
                ' These Samstag locals are scoped to this branch.
                Dim aiStartzeitStunden As Integer
                Dim aiStartzeitMinuten As Integer
                Dim aiStartzeitSekunden As Integer
                ' For a Samstag start of 100, Fix(0.01) gives 0 hours.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = aiStartzeitStunden


                ' For 100, 100 / 100 = 1, so 1 minute.
                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten

                ' For 100 the seconds are 100 - 0 - 100 = 0, so the interval shows 00:01:00.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Interval 4 on Samstag reads element 3.
                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = aiStartzeitStunden

                aiStartzeitMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (aiStartzeitStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten

                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (aiStartzeitStunden * 10000) - (aiStartzeitMinuten * 100))

                ' Samstag durations: 7200 stored seconds give 120 minutes.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(4) Mod 60)

                ' Samstag maximum flush times are split into minutes and seconds like the other
                ' days.
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = aiStartzeitSekunden


                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden
                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = aiStartzeitSekunden

                aiStartzeitMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = aiStartzeitMinuten
                aiStartzeitSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = aiStartzeitSekunden
                ' Samstag volumes are copied without scaling. This is the last schedule assignment
                ' in the method.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(0)
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(3)
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(4)
            End If
        End If

        ' The routine part needs only a valve above 0. It reads its day from the routine weekday
        ' list, not from the weekday list used for the interval schedules.
        If main.iZaehler > 0 Then
            ' The valve index is read from its list again rather than taken from the shared field.
            ' That way the routine part depends only on the current selection, even after the
            ' SelectedIndex and Value assignments above have raised their change events.
            main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
            ' bSensor_Volumen from the archive is used directly as the list index, so the stored
            ' value must match the order of the list items.
            main.cb_Volumen_Sensor_B_Ventile.SelectedIndex = main.ST_Archiv.astB_Ventil(main.iZaehler).bSensor_Volumen
            If main.iZaehler > 0 Then
            End If

            ' Same default as above: with no selection, the routine weekday list moves to its
            ' first entry before it is read.
            If main.cb_Routine_Wochentag_B_Ventile.SelectedIndex >= 0 Then
                ' When the routine weekday list has a selection, its index is taken over. A later
                ' check may still lower it to 6.
                main.iZaehler2 = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex
            Else
                ' This runs only when the list had no selection, and moves it from -1 to 0. With
                ' an empty item list, the assignment throws ArgumentOutOfRangeException.
                main.cb_Routine_Wochentag_B_Ventile.SelectedIndex = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex + 1
                ' The index is read back after the assignment, so iZaehler2 is 0 here whenever the
                ' list accepted the first entry.
                main.iZaehler2 = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex
            End If
            ' The routine arrays aiStartzeitRoutine and ashDauerRoutine are read with this index.
            ' A selection of 7 or above is forced to 6, so those entries read element 6 instead of
            ' going past it.
            If main.cb_Routine_Wochentag_B_Ventile.SelectedIndex < 7 Then
                ' For an index below 7, this repeats the value already taken from the same list,
                ' so iZaehler2 does not change.
                main.iZaehler2 = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex
            Else
                ' If the list has 8 or more entries and one from index 7 on is chosen, the routine
                ' arrays are read at element 6.
                main.iZaehler2 = 6
            End If
            'abfrage wochentag
            Dim aiStartzeitStunden, aistartzeitminuten As Integer
            ' Holds the routine start for the chosen valve and routine day, in HHMMSS form.
            Dim aiWert As Integer = main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2)

            ' The routine start uses the same HHMMSS form as the interval start times. For 63000:
            ' 6 h, (63000 - 60000) / 100 = 30 min, 0 s. A stored value of zero or less clears all
            ' three routine fields.
            If main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 0 Then
                ' Any value from 1 through 9999 gives 0 hours either way, because Fix(v / 10000)
                ' is 0 for these values. The test only decides how that 0 is produced.
                If main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 999 Then
                    ' The hours part of the routine start is the value divided by 10000, with Fix
                    ' so the result is truncated rather than rounded.
                    aiStartzeitStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) / 10000)
                    ' For a routine start of 63000, Fix(6.3) gives 6, and that value is shown.
                    main.Routine_Startzeit_stunden_b.Value = aiStartzeitStunden
                Else
                    ' With no hours part, the minutes step below subtracts nothing from the stored
                    ' value.
                    aiStartzeitStunden = 0
                    ' Example 945: the hours are 0, the minutes are Fix(945 / 100) = 9, and the
                    ' seconds are 945 - 900 = 45.
                    main.Routine_Startzeit_stunden_b.Value = 0
                End If
                ' Values up to 99 have no minutes part. For them, the formula below would also
                ' give Fix(v / 100) = 0.
                If main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 99 Then
                    ' The routine minutes are the remainder after the hours, divided by 100. For
                    ' 63000 that is 3000 / 100 = 30.
                    aistartzeitminuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) - (aiStartzeitStunden * 10000)) / 100)
                    ' For 123456: 12 hours, then 123456 - 120000 = 3456, and 3456 / 100 = 34.56,
                    ' so 34 minutes.
                    main.Routine_Startzeit_minuten_b.Value = aistartzeitminuten
                Else
                    ' With no minutes part, the seconds step subtracts only the hours part.
                    aistartzeitminuten = 0
                    ' Example 45: 0 hours, 0 minutes, and the seconds step gives 45 - 0 - 0 = 45.
                    main.Routine_Startzeit_minuten_b.Value = 0
                End If
                ' Inside the outer test the value is already above 0, so the seconds are written
                ' for every routine start that reaches this point.
                If main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 0 Then
                    ' The routine seconds are the remainder after both the hours and minutes parts
                    ' are removed.
                    main.Routine_Startzeit_sekunden_b.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) - (aiStartzeitStunden * 10000) - (aistartzeitminuten * 100))
                End If

            Else
                ' A routine start of zero or less means no start time is set, so hours, minutes
                ' and seconds are all shown as 0.
                main.Routine_Startzeit_stunden_b.Value = 0
                ' The minutes are reset too, so no value from a valve shown earlier stays visible.
                main.Routine_Startzeit_minuten_b.Value = 0
                ' The seconds are reset too. The routine duration below is loaded whatever the
                ' start time was.
                main.Routine_Startzeit_sekunden_b.Value = 0
            End If

            ' The same limit is applied again right before the duration lookup, which uses the
            ' same index.
            If main.cb_Routine_Wochentag_B_Ventile.SelectedIndex < 7 Then
                ' For index 3 this leaves iZaehler2 at 3. For index 8 it becomes 6, the same value
                ' the earlier check gave.
                main.iZaehler2 = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex
            Else
                ' The fallback of 6 matches the earlier check, so the start time and the duration
                ' come from the same element.
                main.iZaehler2 = 6
            End If
            ' The routine duration is stored in seconds. For 90: 1 minute and 30 seconds.
            main.Routine_Dauer_minuten_b.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler2) / 60)
            ' Both parts come from the same element. For 3661, Fix(61.01) gives 61 minutes and
            ' 3661 Mod 60 gives 1 second.
            main.Routine_Dauer_sekunden_b.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler2) Mod 60)

            ' bProgramm is used directly as the program type index, so the stored values must
            ' match the order of the combo items. A value outside the list throws
            ' ArgumentOutOfRangeException.
            main.cb_Programmtyp_B_Ventile.SelectedIndex = main.ST_Archiv.astB_Ventil(main.iZaehler).bProgramm
            If main.ST_Archiv.astB_Ventil(main.iZaehler).bLaufzeitOeffnen > 0 Then
            End If
            'Kanalname effer array ziehen sonst überschrieben
            'Kanalnummer ziehen und suchen wieviel in Array Kanal hintereinander kommen sind
            main.Kanal_Aktuallisieren()
            ' Runs after Kanal_Aktuallisieren, so this label is the last text written for the
            ' valve's channel entry in this method. Channel 0 means no channel and leaves the list
            ' as it is.
            If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bKanalNummer > 0 Then

                ' The entry is taken out and put back at the same index, so the list order stays
                ' the same. The channel number has to be a valid index in Items, or RemoveAt
                ' throws ArgumentOutOfRangeException.
                main.cb_Kanal_Nummer_B_Ventile.Items.RemoveAt(main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bKanalNummer)
                ' The new text is language entry 7, a space, and aiKanalnummern for that channel
                ' minus one.
                main.cb_Kanal_Nummer_B_Ventile.Items.Insert(main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bKanalNummer, main.asSpracharray(7) & " " & (main.aiKanalnummern(main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bKanalNummer) - 1))
            End If

            ' Replacing the entry can drop the current selection, so the valve's channel is
            ' selected again after the rebuild.
            If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bKanalNummer > 0 Then
                ' Setting SelectedIndex after the Insert raises SelectedIndexChanged on the
                ' channel list again, now with the rebuilt entry text at that index.
                main.cb_Kanal_Nummer_B_Ventile.SelectedIndex = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bKanalNummer
            End If

        End If

    End Sub


End Module
