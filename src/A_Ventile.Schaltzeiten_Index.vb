Partial Module A_Ventile


    ''' <summary>
    ''' Fills the valve settings form from the archived schedule of the valve picked in
    ''' cb_Ventil_Nummer_A_Ventile. The valve-wide values come first: maximum flush time and the
    ''' lock-out window. Then come the five intervals of the weekday picked in
    ''' cb_Wochentage_A_Ventile. The method only reads from ST_Archiv and never writes back to it.
    ''' </summary>
    Public Sub Schaltzeiten_Index_Aenderung()

        ' SelectedIndex is -1 when no valve is picked. The guard below relies on that. The value
        ' is kept in the shared field main.iZaehler, which every call overwrites.
        main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
        ' The weekday index maps 0 = Sonntag through 6 = Samstag, the same order as
        ' System.DayOfWeek. The items in the weekday combo box must stay in this order, or the
        ' wrong day's arrays are shown.
        main.iZaehler2 = main.cb_Wochentage_A_Ventile.SelectedIndex

        ' iMin and iSec are reused throughout. In the packed HHMMSS fields they hold hours and
        ' minutes, not minutes and seconds.
        Dim iMin As Integer
        ' Both locals are assigned before every read in the splits below, and VB starts Integer
        ' locals at 0 on each call, so nothing carries over from one call to the next; only
        ' main.iZaehler and main.iZaehler2 keep their values between calls.
        Dim iSec As Integer

        ' Both indices must be zero or more. A ComboBox reports SelectedIndex -1 when nothing is
        ' picked, and then nothing is loaded, so every control keeps the values of the previous
        ' selection. VB's And evaluates both sides, which is harmless here because both are plain
        ' field reads.
        Select Case main.iZaehler >= 0 And main.iZaehler2 >= 0
            ' main.iZaehler indexes astA_Ventil directly. The order of the valve combo items must
            ' match the array order, and the count must not exceed the array length, or the lookup
            ' throws IndexOutOfRangeException.
            Case True

                'Sollen die dauer angezeigt


                'neu A Ventile

                iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).iMaxSpuelzeit / 60)
                ' Setting NumericUpDown.Value outside the control's Minimum..Maximum throws
                ' ArgumentOutOfRangeException, so each control's range must cover every stored
                ' value this method can decode. Each assignment that changes the number also
                ' raises ValueChanged, so handlers on these controls run in the middle of loading,
                ' while later fields still show the previous selection.
                main.nud_maxSpuelzeit_Minuten_A_Ventile.Value = iMin

                ' The remainder after whole minutes is the seconds, so 125 Mod 60 = 5. VB's Mod
                ' keeps the sign of the dividend, so a negative stored value would give negative
                ' seconds.
                iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).iMaxSpuelzeit Mod 60)
                ' The valve-wide maximum flush time is shown split into minutes and seconds. The
                ' seconds control only needs a range of 0..59 for non-negative input.
                main.nud_maxSpuelzeit_Sekunden_A_Ventile.Value = iSec

                'Sperrzeit
                iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_start / 10000)
                ' The lock-out start is packed as HHMMSS in one number, so 143025 decodes to
                ' 14:30:25. Here iMin holds the hours: 143025 / 10000 = 14.3025, and Fix gives 14.
                main.nud_Sperrzeit_Start_Stunden_A_Ventile.Value = iMin
                ' Strip the hours, then divide by 100 to get the minutes. For 143025 the remainder
                ' is 3025, which gives 30. Here iSec holds minutes, not seconds.
                iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_start - (iMin * 10000)) / 100)
                ' The seconds line after this one subtracts both iMin * 10000 and iSec * 100, so
                ' iSec must already hold the start-time minutes here, not the flush-time seconds
                ' it held a moment ago. For 143025 the three start controls end up as 14, 30 and
                ' 25.
                main.nud_Sperrzeit_Start_MInuten_A_Ventile.Value = iSec
                ' What is left after removing hours and minutes is the seconds: 143025 - 140000 -
                ' 3000 = 25. For non-negative values this equals the stored value Mod 100.
                main.nud_Sperrzeit_Start_Sekunden_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_start - (iMin * 10000) - (iSec * 100)))

                ' The lock-out stop time is decoded the same way as the start time. It is decoded
                ' on its own, and nothing here compares start and stop.
                iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_stopp / 10000)
                ' The stop time reuses iMin and iSec and overwrites the start-time parts. That
                ' does no harm because the start controls are already filled. Example: 63000 /
                ' 10000 = 6.3, and Fix gives 6 hours.
                main.nud_Sperrzeit_End_Stunden_A_Ventile.Value = iMin
                ' The stop-time minutes depend on the iMin just computed from iSperrzeit_stopp:
                ' (63000 - 60000) / 100 = 30. If this line ran before the hours line, it would
                ' subtract the start time's hours instead.
                iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_stopp - (iMin * 10000)) / 100)
                ' No step normalizes the parts, so a middle pair above 59 passes straight through.
                ' For example 67000 gives 6 hours and (67000 - 60000) / 100 = 70 minutes, which
                ' the minute control's Maximum must allow or the assignment throws.
                main.nud_Sperrzeit_End_Minuten_A_Ventile.Value = iSec
                ' Seconds of the stop time: 63000 - 60000 - 3000 = 0, so the window shows
                ' 06:30:00. The difference is already whole, so Fix returns it unchanged. This is
                ' the last valve-wide field before the weekday blocks.
                main.nud_Sperrzeit_End_Sekunden_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_stopp - (iMin * 10000) - (iSec * 100)))

                'hier die variablen einordnen
                'Sonntag
                If main.iZaehler2 = 0 Then
                    ' Interval start times use the same HHMMSS packing as the lock-out window. For
                    ' example 60000 gives 6 hours, 0 minutes and 0 seconds, which is 06:00:00.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(0) / 10000)
                    ' Every access in this method reads main.iZaehler and main.iZaehler2 again
                    ' rather than a local copy. The whole load therefore relies on neither field
                    ' changing before the method returns, including while ValueChanged handlers
                    ' run.
                    main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iMin
                    ' Interval 1 example: 83015 gives 8 hours, then (83015 - 80000) / 100 = 30.15,
                    ' and Fix truncates that to 30 minutes. The dropped .15 is the seconds part,
                    ' which the next line recovers.
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iSec
                    ' Seconds for interval 1: 83015 - 80000 - 3000 = 15, so 08:30:15 is shown.
                    ' Because iMin and iSec come from element 0, this line must follow them
                    ' directly, or it would subtract parts of another interval.
                    main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (iMin * 10000) - (iSec * 100))

                    ' Array index 0..4 selects interval 1..5, and each index feeds one fixed row
                    ' of controls. Every per-day array must hold at least five elements, or this
                    ' read throws.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(1) / 10000)
                    ' Interval 2 reuses the same two locals and overwrites interval 1's parts once
                    ' its three controls are filled. Example: 120000 / 10000 = 12 exactly, so Fix
                    ' changes nothing and 12 hours are shown.
                    main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iMin
                    ' For 120000 nothing is left after the hours, so the minutes are 0 / 100 = 0.
                    ' A packed value below 10000, such as 4500, gives 0 hours and 4500 / 100 = 45
                    ' minutes.
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iSec
                    ' For 4500 the seconds are 4500 - 0 - 4500 = 0. Small numbers decode
                    ' consistently because each part is taken from what the larger parts leave
                    ' behind.
                    main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (iMin * 10000) - (iSec * 100))

                    ' Interval 3 reads element 2 of the Sunday start array. Its hours and minutes
                    ' go to nud_ controls, and its seconds go to Startzeit_sekunden_a_3 two lines
                    ' below.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(2) / 10000)
                    main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iMin
                    ' Example for interval 3: 175959 gives 17 hours, then (175959 - 170000) / 100
                    ' = 59.59, and Fix gives 59 minutes. The seconds line then yields 59.
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iSec
                    ' The seconds of the third interval's start go to the control named
                    ' Startzeit_sekunden_a_3. Its name does not follow the nud_ pattern, so a
                    ' rename has to be repeated in all seven weekday blocks.
                    main.Startzeit_sekunden_a_3.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (iMin * 10000) - (iSec * 100))

                    ' Interval 4 reads element 3. Because of the mixed control names, a search for
                    ' nud_Startzeit_Stunden_4Intervall_A_Ventile finds no assignment anywhere in
                    ' this method.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(3) / 10000)
                    ' The fourth interval's start hours and seconds go to Startzeit_stunden_a_4
                    ' and Startzeit_sekunden_a_4, while its minutes use the nud_ control. All
                    ' seven weekday blocks repeat this mix.
                    main.Startzeit_stunden_a_4.Value = iMin
                    ' The interval 4 minutes subtract the hours just written to
                    ' Startzeit_stunden_a_4. Example: 90500 gives 9 hours and (90500 - 90000) /
                    ' 100 = 5 minutes, with 0 seconds left over.
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iSec
                    ' The fifth interval's start seconds go to Startzeit_sekunden_a_5 in every
                    ' weekday block.
                    main.Startzeit_sekunden_a_4.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (iMin * 10000) - (iSec * 100))

                    ' Interval 5 reads element 4, the highest index this method touches. Elements
                    ' past index 4 in a per-day array are never shown here.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(4) / 10000)
                    ' The hours and minutes of interval 5 go to nud_ controls, while its seconds
                    ' go to Startzeit_sekunden_a_5.
                    main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iSec
                    ' These seconds finish the Sunday start times. The duration, flush-time and
                    ' volume rows for the same five intervals follow, each read from its own
                    ' Sunday array.
                    main.Startzeit_sekunden_a_5.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (iMin * 10000) - (iSec * 100))

                    'Sonntag
                    main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(0) / 60)
                    ' Durations are stored in seconds and split into minutes and seconds without a
                    ' temporary variable. For example 90 gives Fix(1.5) = 1 minute and 90 Mod 60 =
                    ' 30 seconds. Fix on a Mod result changes nothing, since Mod of whole numbers
                    ' is already whole.
                    main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(0) Mod 60)

                    ' There is no hours control for durations, so an hour or more shows only as
                    ' minutes. For example 3600 gives 60 minutes and 0 seconds, so the minute
                    ' control's Maximum must reach at least that high.
                    main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(1) / 60)
                    main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(1) Mod 60)

                    ' The / operator is VB's floating-point division, and Fix truncates the
                    ' quotient. For non-negative values this matches integer division with \. For
                    ' example 179 / 60 = 2.98 gives 2 minutes, and 179 Mod 60 = 59 seconds.
                    main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(2) / 60)
                    main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(2) Mod 60)

                    ' The fourth duration comes from element 3. Minutes are written before
                    ' seconds, the same as in every duration pair in this method.
                    main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(3) / 60)
                    main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(3) Mod 60)

                    ' The fifth and last Sunday duration comes from element 4. A stored 0 gives 0
                    ' minutes and 0 seconds, because both Fix(0 / 60) and 0 Mod 60 are 0.
                    main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(4) / 60)
                    main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(4) Mod 60)

                    'Aktuell A Ventile
                    'Eintrag von maxspüklzeit
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) / 60)
                    ' This is the per-interval maximum flush time for the chosen day. It is
                    ' separate from the valve-wide iMaxSpuelzeit loaded at the top, but uses the
                    ' same seconds-to-minutes split: 125 gives 2 min 5 s.
                    main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iMin
                    ' Seconds of the interval 1 flush time: 125 Mod 60 = 5. It is computed from
                    ' the same element as the minutes just above, so the pair always describes one
                    ' stored value.
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iSec

                    ' The interval 2 flush time comes from element 1. Example: 600 gives 600 / 60
                    ' = 10 minutes and 600 Mod 60 = 0 seconds.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) / 60)
                    main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iSec

                    ' Interval 3 flush time. In the flush splits iMin and iSec hold minutes and
                    ' seconds, unlike the start-time splits, where they hold hours and minutes.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) / 60)
                    main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iSec

                    ' The interval 4 flush time is read from element 3 of the Sunday flush array
                    ' and written to the fourth row of maxSpuelzeit controls.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    ' The interval 5 flush time comes from element 4. Example: 59 gives Fix(0.98)
                    ' = 0 minutes and 59 seconds, the largest value that still shows no whole
                    ' minute.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) / 60)
                    main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iSec

                    'Menge
                    main.nud_Spuelmenge_1Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(0)
                    ' Flush volumes are copied without scaling or unit conversion, so the form
                    ' shows exactly the stored number. NumericUpDown.Value is a Decimal, so the
                    ' stored value is widened, not rounded.
                    main.nud_Spuelmenge_2Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(1)
                    main.nud_Spuelmenge_3Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(2)
                    main.nud_Spuelmenge_4Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(3)
                    ' The interval 5 volume ends the Sunday block. At this point every control the
                    ' weekday blocks write has been filled from the selected valve's Sunday
                    ' arrays.
                    main.nud_Spuelmenge_5Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(4)
                End If

                ' Each weekday block writes the same set of interval controls, just from a
                ' different day's arrays. Only one block runs per call because iZaehler2 holds a
                ' single index. Controls a block does not set keep their earlier values.
                If main.iZaehler2 = 1 Then   'Montag

                    ' Montag uses the same HHMMSS decoding as the Sunday block. Any change to the
                    ' packing has to be made in all seven blocks.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(0) / 10000)
                    ' Montag interval 1 hours. For example 53000 / 10000 = 5.3, and Fix gives 5.
                    main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iMin
                    ' Minutes: (53000 - 50000) / 100 = 30. The subtraction needs the iMin just set
                    ' from the same Montag element, so these two lines must stay in this order.
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iSec
                    ' Seconds: 53000 - 50000 - 3000 = 0, so 05:30:00 is shown for the first Montag
                    ' interval.
                    main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (iMin * 10000) - (iSec * 100))

                    ' Interval 2 reads Montag element 1. Each weekday has its own array field for
                    ' every kind of value, so each day block names its own arrays, while the
                    ' target controls are the same for all days.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(1) / 10000)
                    main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iSec
                    main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (iMin * 10000) - (iSec * 100))

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(2) / 10000)
                    main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iSec
                    ' As on Sunday, the Montag interval 3 seconds go to Startzeit_sekunden_a_3,
                    ' which all seven day blocks share.
                    main.Startzeit_sekunden_a_3.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (iMin * 10000) - (iSec * 100))

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(3) / 10000)
                    ' The Montag interval 4 hours go to Startzeit_stunden_a_4, the same control
                    ' the other day blocks use for this field.
                    main.Startzeit_stunden_a_4.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iSec
                    main.Startzeit_sekunden_a_4.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (iMin * 10000) - (iSec * 100))

                    ' Interval 5 for Montag. Example: 235959 gives 23 hours, then (235959 -
                    ' 230000) / 100 = 59.59 becomes 59 minutes, and 59 seconds remain.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(4) / 10000)
                    main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iSec
                    ' The interval 5 seconds close the Montag start times. The durations are read
                    ' next from audiDauerMontag.
                    main.Startzeit_sekunden_a_5.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (iMin * 10000) - (iSec * 100))

                    'Montag
                    main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(0) / 60)
                    ' Montag durations, in seconds split into minutes and seconds. For example 300
                    ' shows as 5 min 0 s.
                    main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(0) Mod 60)

                    ' Montag interval 2 duration. Example: 61 gives Fix(1.0166) = 1 minute and 61
                    ' Mod 60 = 1 second.
                    main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(1) / 60)
                    main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(1) Mod 60)

                    ' Interval 3 duration from Montag element 2. Example: 7200 gives 120 minutes
                    ' and 0 seconds, since there is no hours control for durations.
                    main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(2) / 60)
                    main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(2) Mod 60)

                    main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(3) / 60)
                    main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(3) Mod 60)

                    ' The interval 5 duration comes from Montag element 4, the last one this block
                    ' reads for durations.
                    main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(4) / 60)
                    main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(4) Mod 60)


                    'Aktuell A Ventile
                    'Eintrag von maxspüklzeit
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(0) / 60)
                    ' The Montag per-interval maximum flush time is stored in seconds, and each
                    ' interval's value is written to its own row.
                    main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iMin
                    ' Seconds for the Montag interval 1 flush time. Example: 3599 Mod 60 = 59,
                    ' while 3599 / 60 = 59.98 gave 59 minutes just above.
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(0) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iSec

                    ' The Montag interval 2 flush time, split with the same divide-by-60 and Mod
                    ' 60 steps as every other flush value.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(1) / 60)
                    main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(1) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iSec

                    ' Interval 3 flush time from Montag element 2. Example: 90 gives 1 minute and
                    ' 30 seconds.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(2) / 60)
                    main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(2) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    ' Interval 5 flush time from Montag element 4, written to the fifth row of
                    ' maxSpuelzeit controls.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(4) / 60)
                    main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(4) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iSec

                    'Menge
                    main.nud_Spuelmenge_1Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(0)
                    ' The Montag volumes are copied unscaled, the same as on Sunday.
                    main.nud_Spuelmenge_2Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(1)
                    main.nud_Spuelmenge_3Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(2)
                    main.nud_Spuelmenge_4Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(3)
                    ' The Montag interval 5 volume is the last assignment of this day block.
                    main.nud_Spuelmenge_5Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(4)
                End If

                ' Index 2 is Dienstag. It reads the Dienstag arrays into the same controls the
                ' other days use.
                If main.iZaehler2 = 2 Then  'dienstag

                    ' Decoding example: 221505 gives hours 22, then 1505 / 100 gives minutes 15,
                    ' then 221505 - 220000 - 1500 gives seconds 5.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(0) / 10000)
                    ' Tuesday interval 1 hours. Example: 70030 / 10000 = 7.003, and Fix gives 7.
                    main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iMin
                    ' Minutes: (70030 - 70000) / 100 = 0.3, and Fix gives 0. A value whose middle
                    ' pair is 00 correctly shows zero minutes.
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iSec
                    ' Seconds: 70030 - 70000 - 0 = 30, so 07:00:30 is shown.
                    main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (iMin * 10000) - (iSec * 100))

                    ' Interval 2 from Dienstag element 1. Example: 100 gives 0 hours, (100 - 0) /
                    ' 100 = 1 minute and 0 seconds, which is 00:01:00.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(1) / 10000)
                    main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iSec
                    main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (iMin * 10000) - (iSec * 100))

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(2) / 10000)
                    main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iSec
                    ' The Dienstag interval 3 seconds go to Startzeit_sekunden_a_3, like every
                    ' other day's.
                    main.Startzeit_sekunden_a_3.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (iMin * 10000) - (iSec * 100))

                    ' Interval 4 from Dienstag element 3. Its hours and seconds go to the
                    ' Startzeit_*_a_4 controls, and its minutes go to the nud_ control.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(3) / 10000)
                    main.Startzeit_stunden_a_4.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iSec
                    main.Startzeit_sekunden_a_4.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (iMin * 10000) - (iSec * 100))

                    ' Interval 5 from Dienstag element 4, decoded with the same three steps:
                    ' hours, then minutes from the remainder, then seconds.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(4) / 10000)
                    main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iSec
                    main.Startzeit_sekunden_a_5.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (iMin * 10000) - (iSec * 100))

                    'Dienstag
                    main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(0) / 60)
                    ' The Dienstag durations use the same seconds-to-minutes split as the other
                    ' days.
                    main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(0) Mod 60)

                    ' Dienstag interval 2 duration from element 1. Example: 1 gives 0 minutes and
                    ' 1 second.
                    main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(1) / 60)
                    main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(1) Mod 60)

                    main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(2) / 60)
                    main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(2) Mod 60)

                    main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(3) / 60)
                    main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(3) Mod 60)

                    ' The Dienstag interval 5 duration is the last duration this block writes.
                    main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(4) / 60)
                    main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(4) Mod 60)


                    'Aktuell A Ventile
                    'Eintrag von maxspüklzeit
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) / 60)
                    ' The minutes of the Dienstag interval 1 flush time go into the first row of
                    ' maxSpuelzeit controls.
                    main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iMin
                    ' Example: 240 Mod 60 = 0, so 240 shows as 4 minutes and 0 seconds.
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iSec

                    ' Interval 2 flush time from Dienstag element 1, split into minutes and
                    ' seconds like the others.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) / 60)
                    main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) / 60)
                    main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    ' Interval 5 flush time from Dienstag element 4.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) / 60)
                    main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iSec

                    'Menge
                    main.nud_Spuelmenge_1Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(0)
                    ' The Dienstag volumes for intervals 2 to 5 are copied unscaled, the same as
                    ' on the other days.
                    main.nud_Spuelmenge_2Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(1)
                    main.nud_Spuelmenge_3Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(2)
                    main.nud_Spuelmenge_4Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(3)
                    ' The Dienstag interval 5 volume ends this day block.
                    main.nud_Spuelmenge_5Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(4)
                End If

                ' Index 3 is Mittwoch. Only the source arrays differ from the other days. The
                ' control layout and decoding are the same.
                If main.iZaehler2 = 3 Then   'Mittwoch

                    ' Mittwoch interval 1 hours. Example: 150045 / 10000 = 15.0045, and Fix gives
                    ' 15.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) / 10000)
                    main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iMin
                    ' Minutes: (150045 - 150000) / 100 = 0.45, and Fix gives 0. The 45 belongs to
                    ' the seconds, which the next line extracts.
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iSec
                    ' Seconds: 150045 - 150000 - 0 = 45, so 15:00:45 is shown.
                    main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (iMin * 10000) - (iSec * 100))

                    ' Interval 2 from Mittwoch element 1. The locals still hold interval 1's parts
                    ' until the next line overwrites iMin.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) / 10000)
                    main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iSec
                    main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (iMin * 10000) - (iSec * 100))

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) / 10000)
                    main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iSec
                    ' The Mittwoch interval 3 seconds go to the shared Startzeit_sekunden_a_3
                    ' control.
                    main.Startzeit_sekunden_a_3.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (iMin * 10000) - (iSec * 100))

                    ' Interval 4 from Mittwoch element 3, using the same mixed set of controls as
                    ' the other days.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) / 10000)
                    main.Startzeit_stunden_a_4.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iSec
                    main.Startzeit_sekunden_a_4.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (iMin * 10000) - (iSec * 100))

                    ' Interval 5 from Mittwoch element 4, the last start time of this day.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) / 10000)
                    main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iSec
                    main.Startzeit_sekunden_a_5.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (iMin * 10000) - (iSec * 100))

                    'Mittwoch
                    main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(0) / 60)
                    ' A value under 60 seconds shows as 0 minutes and the value itself as seconds.
                    ' For example 45 gives Fix(0.75) = 0 and 45 Mod 60 = 45.
                    main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(0) Mod 60)

                    ' Mittwoch interval 2 duration. Example: 600 gives 10 minutes and 0 seconds.
                    main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(1) / 60)
                    main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(1) Mod 60)

                    main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(2) / 60)
                    main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(2) Mod 60)

                    main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(3) / 60)
                    main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(3) Mod 60)

                    ' The Mittwoch interval 5 duration comes from element 4.
                    main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(4) / 60)
                    main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(4) Mod 60)


                    'Aktuell A Ventile
                    'Eintrag von maxspüklzeit
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) / 60)
                    ' This writes the minutes of the Mittwoch interval 1 flush time, which are
                    ' taken from audiSpuelzeitMittwoch, not from the duration array above.
                    main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iMin
                    ' Example: 150 gives Fix(2.5) = 2 minutes and 150 Mod 60 = 30 seconds.
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iSec

                    ' Interval 2 flush time from Mittwoch element 1.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) / 60)
                    main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) / 60)
                    main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    ' Interval 5 flush time from Mittwoch element 4.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) / 60)
                    main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iSec

                    'Menge
                    main.nud_Spuelmenge_1Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0)
                    ' The Mittwoch volumes for intervals 2 to 5 are written in interval order, one
                    ' control per element.
                    main.nud_Spuelmenge_2Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1)
                    main.nud_Spuelmenge_3Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2)
                    main.nud_Spuelmenge_4Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3)
                    ' The Mittwoch interval 5 volume is the last assignment of this day block.
                    main.nud_Spuelmenge_5Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4)

                End If

                ' Index 4 is Donnerstag. It is handled the same way as the days before it.
                If main.iZaehler2 = 4 Then  'Donnerstag

                    ' Donnerstag interval 1 hours. Example: 40510 / 10000 = 4.051, and Fix gives
                    ' 4.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) / 10000)
                    main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iMin
                    ' Minutes: (40510 - 40000) / 100 = 5.1, and Fix gives 5.
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iSec
                    ' A start time of 0 decodes to 00:00:00 in all three controls.
                    main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (iMin * 10000) - (iSec * 100))

                    ' Interval 2 from Donnerstag element 1. Example: 40510 would continue to 40510
                    ' - 40000 - 500 = 10 seconds, which is 04:05:10.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) / 10000)
                    main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iSec
                    main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (iMin * 10000) - (iSec * 100))

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) / 10000)
                    main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iSec
                    ' The Donnerstag interval 3 seconds go to Startzeit_sekunden_a_3.
                    main.Startzeit_sekunden_a_3.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (iMin * 10000) - (iSec * 100))

                    ' Interval 4 from Donnerstag element 3.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) / 10000)
                    main.Startzeit_stunden_a_4.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iSec
                    main.Startzeit_sekunden_a_4.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (iMin * 10000) - (iSec * 100))

                    ' Interval 5 from Donnerstag element 4, the last start time of this day.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) / 10000)
                    main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iSec
                    main.Startzeit_sekunden_a_5.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (iMin * 10000) - (iSec * 100))

                    'Donnerstag
                    main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(0) / 60)
                    ' Donnerstag interval 1 duration in seconds. Example: 95 gives Fix(1.58) = 1
                    ' minute and 95 Mod 60 = 35 seconds.
                    main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(0) Mod 60)

                    main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(1) / 60)
                    main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(1) Mod 60)

                    main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(2) / 60)
                    main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(2) Mod 60)

                    main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(3) / 60)
                    main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(3) Mod 60)

                    ' The Donnerstag interval 5 duration comes from element 4.
                    main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(4) / 60)
                    main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(4) Mod 60)

                    'Aktuell A Ventile
                    'Eintrag von maxspüklzeit
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) / 60)
                    ' The minutes of the Donnerstag interval 1 flush time go into the first
                    ' maxSpuelzeit row.
                    main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iMin
                    ' Example: 61 Mod 60 = 1, so 61 shows as 1 minute and 1 second.
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) / 60)
                    main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) / 60)
                    main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    ' Interval 5 flush time from Donnerstag element 4.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) / 60)
                    main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iSec

                    'Menge
                    main.nud_Spuelmenge_1Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0)
                    ' The Donnerstag volumes for intervals 2 to 5 are copied unscaled.
                    main.nud_Spuelmenge_2Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1)
                    main.nud_Spuelmenge_3Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2)
                    main.nud_Spuelmenge_4Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3)
                    ' The Donnerstag interval 5 volume is the last assignment of this day block.
                    main.nud_Spuelmenge_5Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4)

                End If

                ' Index 5 is Freitag. It reads the Freitag arrays into the shared interval
                ' controls.
                If main.iZaehler2 = 5 Then  'freitag

                    ' Freitag interval 1 hours. Example: 195000 / 10000 = 19.5, and Fix gives 19.
                    ' Fix drops the fraction and never rounds up to 20.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(0) / 10000)
                    main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iMin
                    ' Minutes: (195000 - 190000) / 100 = 50.
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iSec
                    ' Fix truncates toward zero, not downward. A negative packed value would
                    ' therefore give negative parts instead of borrowing from the next larger
                    ' unit.
                    main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (iMin * 10000) - (iSec * 100))

                    ' Interval 2 from Freitag element 1. For 195000 the seconds would be 195000 -
                    ' 190000 - 5000 = 0, which is 19:50:00.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(1) / 10000)
                    main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iSec
                    main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (iMin * 10000) - (iSec * 100))

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(2) / 10000)
                    main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iSec
                    ' The Freitag interval 3 seconds go to Startzeit_sekunden_a_3.
                    main.Startzeit_sekunden_a_3.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (iMin * 10000) - (iSec * 100))

                    ' Interval 4 from Freitag element 3.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(3) / 10000)
                    main.Startzeit_stunden_a_4.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iSec
                    main.Startzeit_sekunden_a_4.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (iMin * 10000) - (iSec * 100))

                    ' Interval 5 from Freitag element 4.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(4) / 10000)
                    main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iSec
                    main.Startzeit_sekunden_a_5.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (iMin * 10000) - (iSec * 100))

                    'Freitag
                    main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(0) / 60)
                    ' Freitag interval 1 duration. Example: 3599 gives 59 minutes and 59 seconds,
                    ' the largest value that stays under an hour.
                    main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(0) Mod 60)

                    main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(1) / 60)
                    main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(1) Mod 60)

                    main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(2) / 60)
                    main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(2) Mod 60)

                    main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(3) / 60)
                    main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(3) Mod 60)

                    ' The Freitag interval 5 duration comes from element 4.
                    main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(4) / 60)
                    main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(4) Mod 60)

                    'Aktuell A Ventile
                    'Eintrag von maxspüklzeit
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) / 60)
                    main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iMin
                    ' Example: 300 Mod 60 = 0, so 300 shows as 5 minutes and 0 seconds.
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) / 60)
                    main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) / 60)
                    main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    ' Interval 5 flush time from Freitag element 4.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) / 60)
                    main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iSec

                    'Menge
                    main.nud_Spuelmenge_1Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(0)
                    ' The Freitag volumes for intervals 2 to 5 follow the first, each from its
                    ' matching element.
                    main.nud_Spuelmenge_2Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(1)
                    main.nud_Spuelmenge_3Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(2)
                    main.nud_Spuelmenge_4Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(3)
                    ' The Freitag interval 5 volume ends this day block.
                    main.nud_Spuelmenge_5Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(4)
                End If

                ' Index 6, Samstag, is the last day handled. Any larger index matches none of the
                ' weekday blocks, so only the valve-wide fields above are refreshed.
                If main.iZaehler2 = 6 Then  'samstag

                    ' Samstag interval 1 hours. Example: 110101 / 10000 = 11.0101, and Fix gives
                    ' 11.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(0) / 10000)
                    main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iMin
                    ' Minutes: (110101 - 110000) / 100 = 1.01, and Fix gives 1.
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iSec
                    ' Fix already returns a whole number, so the implicit conversion to the
                    ' control's Decimal does not round anything.
                    main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (iMin * 10000) - (iSec * 100))

                    ' Interval 2 from Samstag element 1. For 110101 the seconds come out as 110101
                    ' - 110000 - 100 = 1, which is 11:01:01.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(1) / 10000)
                    main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iSec
                    main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (iMin * 10000) - (iSec * 100))

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(2) / 10000)
                    main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iSec
                    ' The Samstag interval 3 seconds go to Startzeit_sekunden_a_3.
                    main.Startzeit_sekunden_a_3.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (iMin * 10000) - (iSec * 100))

                    ' Interval 4 from Samstag element 3.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(3) / 10000)
                    main.Startzeit_stunden_a_4.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iSec
                    main.Startzeit_sekunden_a_4.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (iMin * 10000) - (iSec * 100))

                    ' Interval 5 from Samstag element 4, the last start time this method decodes.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(4) / 10000)
                    main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (iMin * 10000)) / 100)
                    main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iSec
                    main.Startzeit_sekunden_a_5.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (iMin * 10000) - (iSec * 100))

                    'Samstag
                    main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(0) / 60)
                    ' The Samstag durations are stored in seconds, the same as every other day.
                    main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(0) Mod 60)

                    ' Samstag interval 2 duration. Example: 120 gives 2 minutes and 0 seconds.
                    main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(1) / 60)
                    main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(1) Mod 60)

                    main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(2) / 60)
                    main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(2) Mod 60)

                    main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(3) / 60)
                    main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(3) Mod 60)

                    ' The Samstag interval 5 duration comes from element 4.
                    main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(4) / 60)
                    main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(4) Mod 60)

                    'Aktuell A Ventile
                    'Eintrag von maxspüklzeit
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) / 60)
                    ' The minutes of the Samstag interval 1 flush time go into the first row of
                    ' maxSpuelzeit controls.
                    main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iMin
                    ' Example: 45 Mod 60 = 45 and Fix(45 / 60) = 0, so 45 shows as 0 minutes and
                    ' 45 seconds.
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) / 60)
                    main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) / 60)
                    main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60)
                    main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iSec

                    ' Interval 5 flush time from Samstag element 4.
                    iMin = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) / 60)
                    main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iMin
                    iSec = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) Mod 60)
                    main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iSec

                    'Menge
                    main.nud_Spuelmenge_1Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(0)
                    ' The Samstag volumes for intervals 2 to 5 follow the first one, unscaled.
                    main.nud_Spuelmenge_2Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(1)
                    main.nud_Spuelmenge_3Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(2)
                    main.nud_Spuelmenge_4Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(3)
                    ' The Samstag interval 5 volume is the final assignment of the method. After
                    ' it, every control a weekday block writes shows the selected valve's Samstag
                    ' values.
                    main.nud_Spuelmenge_5Intervall_A_Ventile.Value = main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(4)

                End If
        End Select

    End Sub


End Module
