Partial Module C_Ventile
    ''' <summary>
    ''' Fills the valve page from main.ST_Archiv for the valve chosen in cb_Ventil_Nummer_C_Ventile
    ''' and the weekday chosen in nud_Wochentag_C_Ventile. It only reads the archive. Nothing is
    ''' written back; the only other state it changes is main.iZaehler and main.iZaehler2.
    ''' </summary>
    Sub Schaltzeiten_Index_Aenderung()
        ' The combo index is used directly as the index into astC_Ventil. The item order of the
        ' combo must therefore match the array order. An index beyond the array's upper bound
        ' throws IndexOutOfRangeException on the first access below.
        main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
        ' The weekday index selects one of the branches further down: 0 is Sunday, 1 Monday and so
        ' on up to 6 for Saturday. Any other value fills only the per-valve fields and leaves the
        ' five interval rows unchanged.
        main.iZaehler2 = main.nud_Wochentag_C_Ventile.SelectedIndex
        ' Temp holds the larger unit (hours, or minutes) and Temp2 the next smaller one. Both are
        ' reused for every decoded value. Temp must always be set before Temp2, because the Temp2
        ' expressions subtract Temp.
        Dim Temp As Integer
        ' Both locals are Integer, so each Fix result, a Double that already holds a whole number,
        ' converts back without rounding. The products Temp * 10000 and Temp2 * 100 used for the
        ' remainders are therefore whole numbers too.
        Dim Temp2 As Integer
        ' SelectedIndex is -1 while nothing is selected. In that case the whole form is left as it
        ' was, rather than indexing the archive with -1.
        If (main.iZaehler >= 0 And main.iZaehler2 >= 0) Then
            ' The stored overflow value is used as the item index, so the items of
            ' cb_Ueberlauf_C_Ventile must stay in the order of the stored coding. Each assignment
            ' below that changes a control's value raises that control's change event. Any handler
            ' on these controls therefore runs while the form is only partly filled.
            main.cb_Ueberlauf_C_Ventile.SelectedIndex = main.ST_Archiv.astC_Ventil(main.iZaehler).bUeberlauf
            ' iMaxSpuelzeit is in seconds and is shown as minutes plus seconds, e.g. 754 gives 12
            ' min and 34 s. The "/" operator divides as Double. Fix drops the fraction before the
            ' conversion to Integer. Without Fix that conversion would round, so 119 s would show
            ' as 2 min instead of 1.
            Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).iMaxSpuelzeit / 60)
            ' Setting Value outside the control's Minimum..Maximum throws
            ' ArgumentOutOfRangeException. Nothing here catches it, so one stored value out of
            ' range stops the fill. The later fields then keep the values of the previously shown
            ' valve or day.
            main.nud_maxSpuelzeit_Minuten_C_Ventile.Value = Temp
            ' Mod gives the seconds left over after whole minutes, 0 to 59 for a non-negative
            ' input. A negative stored time would give negative minutes and seconds.
            Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).iMaxSpuelzeit Mod 60)
            ' The minutes control has already taken its new value when this line runs. If the
            ' seconds value falls outside this control's range, the form shows the new minutes
            ' beside the seconds of the valve that was shown before.
            main.nud_maxSpuelzeit_Sekunden_C_Ventile.Value = Temp2
            ' The lock-out start is a packed decimal time HHMMSS, e.g. 221530 for 22:15:30.
            ' Dividing by 10000 and truncating gives the hours, 22.
            Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).Sperrzeit_start / 10000)
            ' A start before 10:00 simply has a one-digit hour: 91500 / 10000 = 9.15, truncated to
            ' 9, so no leading zero has to be stored. A stored 0 gives 0 in all three fields.
            main.nud_Sperrzeit_Start_Stunden_C_Ventile.Value = Temp
            ' The hours are removed before dividing by 100 so that only MMSS is left: 221530 -
            ' 220000 = 1530, which gives 15 minutes. This relies on Temp still holding the hours
            ' from the line above.
            Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).Sperrzeit_start - (Temp * 10000)) / 100)
            ' Continuing 91500: 91500 - 90000 = 1500, and 1500 / 100 = 15 minutes. A whole hour
            ' such as 220000 leaves 0 here and 0 for the seconds.
            main.nud_Sperrzeit_Start_Minuten_C_Ventile.Value = Temp2
            ' What is left after removing hours and minutes is the seconds, 30 in the example. No
            ' digit pair is range-checked. A stored 7500 would come out as 0 h, 75 min, 0 s, and
            ' reaches the control only if its Maximum allows it.
            main.nud_Sperrzeit_Start_Sekunden_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).Sperrzeit_start - (Temp * 10000) - (Temp2 * 100))
            ' The lock-out end uses the same HHMMSS packing and the same three steps, read from
            ' iSperrzeit_stopp.
            Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).iSperrzeit_stopp / 10000)
            ' End hours, traced with 61045: 61045 / 10000 = 6.1045, truncated to 6. Start and end
            ' are decoded separately and nothing here compares them, so an end earlier than the
            ' start is shown exactly as stored.
            main.nud_Sperrzeit_End_Stunden_C_Ventile.Value = Temp
            ' 61045 - 60000 = 1045, and 1045 / 100 = 10.45, truncated to 10 minutes. Temp must
            ' hold the end hours from the line above at this point, not the start hours, which is
            ' why the end block recomputes Temp first.
            Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).iSperrzeit_stopp - (Temp * 10000)) / 100)
            main.nud_Sperrzeit_End_Minuten_C_Ventile.Value = Temp2
            ' 1045 - 1000 = 45 seconds. For a whole stored value the subtraction is already whole,
            ' so Fix passes it through unchanged. This is the last per-valve field before the
            ' weekday rows.
            main.nud_Sperrzeit_End_Sekunden_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).iSperrzeit_stopp - (Temp * 10000) - (Temp2 * 100))
            ' Sunday. Each weekday keeps its own five-element arrays for start times, durations,
            ' flush times and flush volumes. Array index 0 to 4 maps to interval 1 to 5 on the
            ' form. The weekday tests are separate If blocks, but at most one can match a given
            ' index.
            If (main.iZaehler2 = 0) Then
                ' Start time of interval 1, packed as HHMMSS like the lock-out window, e.g. 63000
                ' gives 6 h, 30 min, 0 s.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(0) / 10000)
                ' 63000 / 10000 = 6.3, truncated to 6 hours. Every weekday branch writes into
                ' these same interval controls, so once a branch completes, the rows hold only the
                ' chosen day's values.
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = Temp
                ' 63000 - 60000 = 3000, and 3000 / 100 = 30 minutes. The subtraction uses Temp as
                ' just set from element 0, so these three lines have to stay in this order.
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = Temp2
                ' 3000 - 3000 = 0 seconds; a stored 63045 follows the same path and gives 45 here.
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 2 reads element 1. With 140000 the hours are 14 and both remainders are
                ' 0, so minutes and seconds show 0.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(1) / 10000)
                ' From interval 2 on, the hour field is Startzeit_stunden_c_N. The minute and
                ' second fields follow the nud_..._NIntervall_C_Ventile pattern. A rename has to
                ' cover both patterns in all seven weekday branches.
                main.Startzeit_stunden_c_2.Value = Temp
                ' Temp here is the interval 2 hour computed two lines up. If that line were moved
                ' below this one, the subtraction would use interval 1's hours: with 63000 and
                ' 140000 the minutes would become (140000 - 60000) / 100 = 800.
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 3, element 2. With 235959, the largest valid HHMMSS, the hours are 23,
                ' then 5959 / 100 = 59.59 gives 59 minutes, leaving 59 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(2) / 10000)
                main.Startzeit_stunden_c_3.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 4, element 3. A value holding only seconds, such as 45, gives 45 /
                ' 10000 = 0.0045, truncated to 0 hours, then 45 / 100 = 0.45, truncated to 0
                ' minutes, leaving 45 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(3) / 10000)
                main.Startzeit_stunden_c_4.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 5 uses element 4, the highest index read from any Startzeiten array.
                ' Each of them therefore needs at least five elements, or this line throws
                ' IndexOutOfRangeException after intervals 1 to 4 were already filled.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(4) / 10000)
                main.Startzeit_stunden_c_5.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = Temp2
                ' This is the last start-time field for the day. Durations, flush times and
                ' volumes for the same five intervals follow in that order, all read from the same
                ' valve and day.
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (Temp * 10000) - (Temp2 * 100))

                ' Interval durations are seconds, split into minutes and seconds. The result goes
                ' straight into the Decimal Value. Without Fix, 90 s would put 1.5 into the
                ' minutes field instead of 1.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(0) / 60)
                ' Mod already yields a whole number for whole-number input, so Fix does not change
                ' the value here.
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(0) Mod 60)
                ' Interval 2 duration, for example 3600 s: 3600 / 60 = 60 minutes and 0 seconds.
                ' Nothing carries minutes into hours, so long durations need a minutes control
                ' whose Maximum allows them.
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(1) / 60)
                ' 3600 Mod 60 = 0. Like the minutes, this reads the stored element directly and
                ' does not depend on any earlier line.
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(1) Mod 60)
                ' Interval 3, for example 59 s: 59 / 60 = 0.983, truncated to 0 minutes, with 59
                ' seconds on the next line. A rounding conversion would have shown 1 minute 59
                ' seconds instead.
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(2) Mod 60)
                ' Interval 4. For a negative stored value such as -90, Fix truncates toward zero,
                ' so -1.5 becomes -1 minute. -90 Mod 60 = -30, because Mod takes the sign of the
                ' dividend.
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(3) Mod 60)
                ' Interval 5 reads element 4, so each Dauer array also needs at least five
                ' elements.
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(4) / 60)
                ' The duration lines bypass Temp and Temp2, so these locals still hold the
                ' interval 5 start time here. The flush-time block below assigns them again before
                ' using them.
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(4) Mod 60)

                ' Flush times per interval are also in seconds and are split like iMaxSpuelzeit,
                ' e.g. 150 gives 2 min and 30 s. Temp and Temp2 are reused; each pair is set right
                ' before use.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) / 60)
                ' With 150 s: 150 / 60 = 2.5, truncated by Fix to 2, which Temp keeps as an
                ' Integer.
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = Temp
                ' 150 Mod 60 = 30 seconds. Unlike the HHMMSS decoding, this remainder does not use
                ' Temp, so in the flush-time pairs the two computations could run in either order.
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = Temp2
                ' Interval 2 flush time from element 1; a stored 0 gives 0 minutes and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = Temp2
                ' Interval 3, element 2. For example, 61 s gives 61 / 60 = 1.0167, truncated to 1
                ' minute, and 61 Mod 60 = 1 second.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = Temp2
                ' Interval 4 flush time from element 3. For example, 600 s gives 600 / 60 = 10
                ' minutes and 600 Mod 60 = 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2
                ' Interval 5, element 4; each Spuelzeit array needs at least five elements as
                ' well, or the fill stops here with IndexOutOfRangeException.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = Temp2

                ' Flush volumes are copied as stored, without splitting or unit conversion. The
                ' form shows whatever unit the archive holds.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(0)
                ' Interval 2 volume from element 1. The stored value is converted implicitly to
                ' the control's Value type, and a value outside the control's range stops the fill
                ' here just as with the time fields.
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(1)
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(2)
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(3)
                ' Interval 5 volume is the last Sunday field. The six If blocks below still test
                ' iZaehler2, but none matches when it is 0.
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(4)
            End If
            ' Monday. It has the same layout and decoding as the Sunday branch, reading the
            ' ...Montag arrays.
            If (main.iZaehler2 = 1) Then
                ' Monday interval 1 start, for example 73015: 73015 / 10000 = 7.3015, truncated to
                ' 7 hours.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = Temp
                ' 73015 - 70000 = 3015, and 3015 / 100 = 30.15, truncated to 30 minutes.
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = Temp2
                ' 3015 - 3000 = 15 seconds. The same three-step decoding is repeated for every
                ' interval of every day, so any change to the time packing has to be made in all
                ' of them and in the lock-out lines.
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 2 reads element 1 of the Monday array. main.iZaehler is read again on
                ' every access rather than kept in a local, so the whole fill relies on nothing
                ' changing it until the branch ends.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(1) / 10000)
                main.Startzeit_stunden_c_2.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 3; a stored 120000 shows as 12 hours, 0 minutes and 0 seconds, since
                ' both remainders are exactly 0.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(2) / 10000)
                main.Startzeit_stunden_c_3.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 4, for example 181500: 18 hours, then 1500 / 100 = 15 minutes, and 0
                ' seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(3) / 10000)
                main.Startzeit_stunden_c_4.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 5, element 4. The intervals are filled strictly in order, so if an
                ' earlier one throws, this and the later rows keep the values of the previously
                ' shown day.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(4) / 10000)
                main.Startzeit_stunden_c_5.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (Temp * 10000) - (Temp2 * 100))
                ' Durations for Monday, in seconds, split into minutes and seconds as for Sunday.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(0) Mod 60)
                ' Interval 2, for example 125 s: 125 / 60 = 2.083, truncated to 2 minutes, and 125
                ' Mod 60 = 5 seconds.
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(1) Mod 60)
                ' Interval 3 duration from element 2. Each duration line computes its value from
                ' the stored element alone, so these ten lines can be reordered without changing
                ' any result.
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(2) Mod 60)
                ' Interval 4, for example 1799 s: 1799 / 60 = 29.983, truncated to 29 minutes, and
                ' 1799 - 1740 = 59 seconds.
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(3) Mod 60)
                ' Interval 5 duration from element 4; a stored 0 shows as 0 minutes and 0 seconds.
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(4) Mod 60)

                ' Flush times for Monday, in seconds, split into minutes and seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = Temp2
                ' Interval 2 flush time, element 1. For example, 90 s gives 1.5, truncated to 1
                ' minute, and 30 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = Temp2
                ' Interval 3 flush time, element 2. For example, 3599 s gives 59.983, truncated to
                ' 59 minutes, and 3599 - 3540 = 59 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = Temp2
                ' Interval 4 flush time from element 3. For example, 420 s gives exactly 7 minutes
                ' and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2
                ' Interval 5 flush time from element 4, the last index of the Monday flush-time
                ' array.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = Temp2

                ' Flush volumes for Monday, copied unchanged.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(0)
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(1)
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(2)
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(3)
                ' Interval 5 volume ends the Monday branch; the remaining If tests fail when
                ' iZaehler2 is 1.
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(4)
            End If
            ' Tuesday. It has the same layout and decoding as the Sunday branch, reading the
            ' ...Dienstag arrays.
            If (main.iZaehler2 = 2) Then
                ' Tuesday interval 1 start, for example 100000: 100000 / 10000 is exactly 10, so
                ' truncation changes nothing and both remainders are 0.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = Temp
                ' The parentheses make the subtraction happen before the division. For 100000 this
                ' gives 0 / 100 = 0 minutes, whereas dividing first would give 100000 - 1000 =
                ' 99000.
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 2, for example 5959, which is 00:59:59: 0 hours, then 5959 / 100 =
                ' 59.59, truncated to 59 minutes, and 59 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(1) / 10000)
                main.Startzeit_stunden_c_2.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 3. A stored 240000 gives 24 hours and is accepted only if the hour
                ' control's Maximum is at least 24.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(2) / 10000)
                main.Startzeit_stunden_c_3.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 4, for example 154530: 15 hours, then 4530 / 100 = 45.3, truncated to
                ' 45 minutes, and 30 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(3) / 10000)
                main.Startzeit_stunden_c_4.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 5. A value with more than six digits, such as 1000000, gives 100 hours
                ' here, since the hours take every digit above the last four.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(4) / 10000)
                main.Startzeit_stunden_c_5.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (Temp * 10000) - (Temp2 * 100))
                ' Durations for Tuesday, in seconds, split into minutes and seconds.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(0) Mod 60)
                ' Interval 2 duration, for example 2 s: 2 / 60 = 0.033, truncated to 0 minutes,
                ' and 2 seconds.
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(1) Mod 60)
                ' Interval 3, for example 61 s: 1 minute and 1 second.
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(2) Mod 60)
                ' Interval 4, for example 900 s: 900 / 60 = 15 minutes exactly and 0 seconds.
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(3) Mod 60)
                ' Interval 5, for example 3661 s: 3661 / 60 = 61.017, truncated to 61 minutes, and
                ' 3661 Mod 60 = 1 second.
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(4) Mod 60)

                ' Flush times for Tuesday, in seconds, split into minutes and seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = Temp2
                ' Interval 2 flush time, for example 135 s: 2.25, truncated to 2 minutes, and 135
                ' - 120 = 15 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = Temp2
                ' Interval 3 flush time, for example 1200 s: 20 minutes and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = Temp2
                ' Interval 4 flush time, for example 95 s: 1.583, truncated to 1 minute, and 35
                ' seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2
                ' Interval 5 flush time, for example 181 s: 3 minutes and 1 second.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = Temp2

                ' Flush volumes for Tuesday, copied unchanged.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(0)
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(1)
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(2)
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(3)
                ' Last Tuesday field; the remaining If tests fail when iZaehler2 is 2.
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(4)
            End If

            ' Wednesday. It has the same layout and decoding as the Sunday branch, reading the
            ' ...Mittwoch arrays.
            If (main.iZaehler2 = 3) Then
                ' Wednesday interval 1 start, for example 80500: 80500 / 10000 = 8.05, truncated
                ' to 8 hours. A one-digit minute needs no special case because the packed value
                ' just has a 0 in that place.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = Temp
                ' 80500 - 80000 = 500, and 500 / 100 = 5 minutes, with 0 seconds left.
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 2, for example 123456: 12 hours, then 3456 / 100 = 34.56, truncated to
                ' 34 minutes, and 56 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) / 10000)
                main.Startzeit_stunden_c_2.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 3, for example 1, that is 00:00:01: 0 hours, 0 minutes and 1 second.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) / 10000)
                main.Startzeit_stunden_c_3.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 4, for example 200000: 20 hours, with 0 minutes and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) / 10000)
                main.Startzeit_stunden_c_4.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 5, for example 45000, that is 04:50:00: 4 hours, then 5000 / 100 = 50
                ' minutes, and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) / 10000)
                main.Startzeit_stunden_c_5.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (Temp * 10000) - (Temp2 * 100))
                ' Durations for Wednesday, in seconds, split into minutes and seconds.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(0) Mod 60)
                ' Interval 2 duration, for example 1 s: 0 minutes and 1 second.
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(1) Mod 60)
                ' Interval 3, for example 179 s: 179 / 60 = 2.983, truncated to 2 minutes, and 59
                ' seconds; a rounding conversion would have given 3 minutes.
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(2) Mod 60)
                ' Interval 4, for example 240 s: 4 minutes and 0 seconds.
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(3) Mod 60)
                ' Interval 5, for example 1000 s: 16.667, truncated to 16 minutes, and 1000 - 960
                ' = 40 seconds.
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(4) Mod 60)

                ' Flush times for Wednesday, in seconds, split into minutes and seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = Temp2

                ' Interval 2 flush time, for example 75 s: 1 minute and 15 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = Temp2

                ' Interval 3 flush time, for example 330 s: 5.5, truncated to 5 minutes, and 30
                ' seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = Temp2

                ' Interval 4 flush time, for example 60 s: exactly 1 minute and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2

                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2

                ' Interval 5 flush time, element 4; after this pair Temp and Temp2 hold its
                ' minutes and seconds and are not read again.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = Temp2

                ' Flush volumes for Wednesday, copied unchanged.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0)
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1)
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2)
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3)
                ' Last Wednesday field; the remaining If tests fail when iZaehler2 is 3.
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4)
            End If
            ' Thursday. It has the same layout and decoding as the Sunday branch, reading the
            ' ...Donnerstag arrays.
            If (main.iZaehler2 = 4) Then
                ' Thursday interval 1 start, for example 50505: 5 hours, then 505 / 100 = 5.05,
                ' truncated to 5 minutes, and 5 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 2, for example 113000: 11 hours, then 3000 / 100 = 30 minutes, and 0
                ' seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) / 10000)
                main.Startzeit_stunden_c_2.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 3, for example 170015: 17 hours, then 15 / 100 = 0.15, truncated to 0
                ' minutes, and 15 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) / 10000)
                main.Startzeit_stunden_c_3.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 4, for example 210000: 21 hours, with 0 minutes and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) / 10000)
                main.Startzeit_stunden_c_4.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 5, for example 3000, that is 00:30:00: 0 hours, then 30 minutes, and 0
                ' seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) / 10000)
                main.Startzeit_stunden_c_5.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (Temp * 10000) - (Temp2 * 100))
                ' Durations for Thursday, in seconds, split into minutes and seconds.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(0) Mod 60)
                ' Interval 2 duration, for example 900 s: 15 minutes and 0 seconds.
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(1) Mod 60)
                ' Interval 3, for example 330 s: 5.5, truncated to 5 minutes, and 30 seconds.
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(2) Mod 60)
                ' Interval 4, for example 2 s: 0 minutes and 2 seconds.
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(3) Mod 60)
                ' Interval 5, for example 1000 s: 16 minutes and 40 seconds.
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(4) Mod 60)
                ' Flush times for Thursday, in seconds, split into minutes and seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = Temp2
                ' Interval 2 flush time, for example 360 s: 6 minutes and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = Temp2
                ' Interval 3 flush time, for example 599 s: 9.983, truncated to 9 minutes, and 599
                ' - 540 = 59 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = Temp2
                ' Interval 4 flush time, for example 60 s: 1 minute and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2
                ' Interval 5 flush time, for example 2400 s: 40 minutes and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = Temp2
                ' Flush volumes for Thursday, copied unchanged.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0)
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1)
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2)
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3)
                ' Last Thursday field; the remaining If tests fail when iZaehler2 is 4.
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4)
            End If
            ' Friday. It has the same layout and decoding as the Sunday branch, reading the
            ' ...Freitag arrays.
            If (main.iZaehler2 = 5) Then
                ' Friday interval 1 start, for example 94500: 9 hours, then 4500 / 100 = 45
                ' minutes, and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 2. The value 10000 means 01:00:00, not 10:00: 10000 / 10000 = 1 hour,
                ' with 0 minutes and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(1) / 10000)
                main.Startzeit_stunden_c_2.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 3, for example 130530: 13 hours, then 530 / 100 = 5.3, truncated to 5
                ' minutes, and 30 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(2) / 10000)
                main.Startzeit_stunden_c_3.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 4, for example 230000: 23 hours, with 0 minutes and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(3) / 10000)
                main.Startzeit_stunden_c_4.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 5, for example 59: 0 hours, 0 minutes and 59 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(4) / 10000)
                main.Startzeit_stunden_c_5.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (Temp * 10000) - (Temp2 * 100))
                ' Durations for Friday, in seconds, split into minutes and seconds.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(0) Mod 60)
                ' Interval 2 duration, for example 75 s: 1 minute and 15 seconds.
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(1) Mod 60)
                ' Interval 3, for example 3599 s: 59 minutes and 59 seconds.
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(2) Mod 60)
                ' Interval 4, for example 10 s: 0 minutes and 10 seconds.
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(3) Mod 60)
                ' Interval 5, for example 7199 s: 119.983, truncated to 119 minutes, and 7199 -
                ' 7140 = 59 seconds.
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(4) Mod 60)
                ' Flush times for Friday, in seconds, split into minutes and seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = Temp2
                ' Interval 2 flush time, for example 100 s: 1.667, truncated to 1 minute, and 40
                ' seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = Temp2
                ' Interval 3 flush time, for example 30 s: 0 minutes and 30 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = Temp2
                ' Interval 4 flush time, for example 725 s: 12.083, truncated to 12 minutes, and 5
                ' seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2
                ' Interval 5 flush time, for example 61 s: 1 minute and 1 second.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = Temp2
                ' Flush volumes for Friday, copied unchanged.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(0)
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(1)
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(2)
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(3)
                ' Last Friday field; the Saturday test below fails when iZaehler2 is 5.
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(4)
            End If
            ' Saturday, the highest weekday index. It has the same layout and decoding as the
            ' Sunday branch, reading the ...Samstag arrays.
            If (main.iZaehler2 = 6) Then
                ' Saturday interval 1 start, for example 120030: 12 hours, then 30 / 100 = 0.3,
                ' truncated to 0 minutes, and 30 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 2, for example 60000: 6 hours, with 0 minutes and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(1) / 10000)
                main.Startzeit_stunden_c_2.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 3, for example 134500: 13 hours, then 4500 / 100 = 45 minutes, and 0
                ' seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(2) / 10000)
                main.Startzeit_stunden_c_3.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 4, for example 500: 0 hours, then 5 minutes, and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(3) / 10000)
                main.Startzeit_stunden_c_4.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (Temp * 10000) - (Temp2 * 100))
                ' Interval 5, for example 224559: 22 hours, then 4559 / 100 = 45.59, truncated to
                ' 45 minutes, and 59 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(4) / 10000)
                main.Startzeit_stunden_c_5.Value = Temp
                Temp2 = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (Temp * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = Temp2
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (Temp * 10000) - (Temp2 * 100))
                ' Durations for Saturday, in seconds, split into minutes and seconds.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(0) Mod 60)
                ' Interval 2 duration, for example 3600 s: 60 minutes and 0 seconds.
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(1) Mod 60)
                ' Interval 3, for example 15 s: 0 minutes and 15 seconds.
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(2) Mod 60)
                ' Interval 4, for example 605 s: 10.083, truncated to 10 minutes, and 5 seconds.
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(3) Mod 60)
                ' Interval 5, for example 119 s: 1 minute and 59 seconds.
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(4) Mod 60)
                ' Flush times for Saturday, in seconds, split into minutes and seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = Temp2
                ' Interval 2 flush time, for example 0 s: 0 minutes and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = Temp2
                ' Interval 3 flush time, for example 245 s: 4.083, truncated to 4 minutes, and 5
                ' seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = Temp2
                ' Interval 4 flush time, for example 1800 s: 30 minutes and 0 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = Temp2
                ' Interval 5 flush time, for example 59 s: 0 minutes and 59 seconds.
                Temp = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = Temp
                Temp2 = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = Temp2

                ' Flush volumes for Saturday, copied unchanged.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(0)
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(1)
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(2)
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(3)
                ' Last field written when Saturday is chosen. Nothing after it checks or restores
                ' the values, and iZaehler and iZaehler2 keep the valve and weekday indexes after
                ' the procedure returns.
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(4)

            End If
        End If
    End Sub
End Module
