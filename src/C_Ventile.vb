Partial Module C_Ventile

#Region "Wochentage lesen"
    ''' <summary>
    ''' Copies the operator's entries for one valve and one weekday from the form into
    ''' main.ST_Archiv.astC_Ventil. The valve comes from cb_Ventil_Nummer_C_Ventile and the weekday
    ''' from nud_Wochentag_C_Ventile. Only the arrays of that one weekday are overwritten, so the
    ''' other six days keep whatever they held before. Nothing here sends the record anywhere; it is
    ''' only filled in.
    ''' </summary>
    Sub wochentag_lesen()


        '0 ... Sonntag
        '1 ... Montag
        '2 ... Dienstag...

        main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
        ' The valve's list index is used directly as the index into astC_Ventil, so the list
        ' entries must stay in the same order as the archive array. Both counters are fields on
        ' main, so they still hold this selection after the method returns.
        main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
        ' SelectedIndex is -1 when no weekday is picked. The chain below treats 0 as Sunday
        ' through 6 as Saturday, so the list order in the control must keep Sunday first. An index
        ' above 6 matches no block and writes no interval data.
        main.iZaehler2 = main.nud_Wochentag_C_Ventile.SelectedIndex

        '----------------Toleranz Start/Stoppzeiten --------
        If main.iZaehler >= 0 Then
            ' This runs whenever a valve is selected, even with no weekday picked, so the
            ' valve-wide limit can be saved on its own. Minutes and seconds are summed before the
            ' conversion, so 10 min 5 s becomes 605. A seconds value of 60 or more simply adds on:
            ' 1 min 75 s gives 135. If the sum passes 32767, CShort throws here, and the
            ' temperature deltas and all weekday arrays stay as they were.
            main.ST_Archiv.astC_Ventil(main.iZaehler).iMaxSpuelzeit = CShort(main.nud_maxSpuelzeit_Minuten_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_C_Ventile.Value)
            ' CByte throws an OverflowException below 0 or above 255, and it rounds a fraction to the
            ' nearest whole number with ties going to even. The control range must therefore stay
            ' within 0 to 255.
            main.ST_Archiv.astC_Ventil(main.iZaehler).bStartdeltaTemperatur = CByte(main.nud_Temperatur_Start_C_Ventile.Value)
            ' The stop delta follows the same byte range and rounding as the start delta.
            main.ST_Archiv.astC_Ventil(main.iZaehler).bStoppdeltaTemperatur = CByte(main.nud_Temperatur_Stopp_C_Ventile.Value)
        End If


        '-------------------sperrzeiten-----------------------------

        If main.iZaehler >= 0 And main.iZaehler2 >= 0 Then

            ' Times are packed as a decimal HHMMSS integer, so 13:45:30 becomes 13*10000 + 45*100
            ' + 30 = 134530. Minutes and seconds must stay below 100 or they run into the next
            ' field. The largest daily value, 235959, fits an Integer.
            main.ST_Archiv.astC_Ventil(main.iZaehler).Sperrzeit_start = CInt(main.nud_Sperrzeit_Start_Stunden_C_Ventile.Value * 10000 + main.nud_Sperrzeit_Start_Minuten_C_Ventile.Value * 100 + main.nud_Sperrzeit_Start_Sekunden_C_Ventile.Value)
            ' Stored with the same HHMMSS packing as the start. Nothing here requires the stop to
            ' come after the start, so a period that spans midnight is kept as entered, for
            ' example 220000 to 060000.
            main.ST_Archiv.astC_Ventil(main.iZaehler).iSperrzeit_stopp = CInt(main.nud_Sperrzeit_End_Stunden_C_Ventile.Value * 10000 + main.nud_Sperrzeit_End_Minuten_C_Ventile.Value * 100 + main.nud_Sperrzeit_End_Sekunden_C_Ventile.Value)


            ' Exactly one of the seven blocks can match, so a single call saves one day. Index 0
            ' of each five-element array holds interval 1, up to index 4 for interval 5, in step
            ' with the _1Intervall to _5Intervall controls.
            If main.iZaehler2 = 0 Then

                'Sonntag

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value)
                ' The hours for intervals 2 to 5 come from Startzeit_stunden_c_2 to
                ' Startzeit_stunden_c_5, not from the nud_ names used for interval 1. Renaming
                ' those controls means changing all seven day blocks.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(1) = CInt(main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value)
                ' Interval 3 of Sunday goes to index 2. A start at 06:30:00 packs to 6*10000 +
                ' 30*100 + 0 = 63000. Because the packed form has no leading zero, reading it back
                ' needs integer division: hours = 63000 \ 10000 = 6, minutes = (63000 \ 100) Mod
                ' 100 = 30, seconds = 63000 Mod 100 = 0.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(2) = CInt(main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value)
                ' Nothing here compares the five start times with each other. Interval 4 may be
                ' stored earlier than interval 3, or equal to it, and the order is kept exactly as
                ' entered.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(3) = CInt(main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value)
                ' Index 4 is the highest index written, so every weekday array must already hold
                ' at least five elements. An array that is Nothing or shorter raises an exception
                ' at this point, after indices 0 to 3 have already been overwritten.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(4) = CInt(main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' Duration is stored in whole seconds, so 2 min 15 s gives 2*60 + 15 = 135. CShort
                ' throws an OverflowException once the total passes 32767 s, which is 546 min 7 s.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(0) = CShort(main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value)
                ' For the interval 2 duration, 0 min 45 s is stored as 45 and 1 min 0 s as 60.
                ' This code does not limit the seconds, so 0 min 90 s and 1 min 30 s both store
                ' 90.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(1) = CShort(main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value)
                ' If this conversion throws, Sunday's five start times and its first two durations
                ' are already replaced, while the rest of Sunday keeps its old values. A failed
                ' save can therefore leave a day half updated.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(2) = CShort(main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value)
                ' The interval 4 duration uses the same packing, so 3 min 20 s gives 3*60 + 20 =
                ' 200.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(3) = CShort(main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value)
                ' A duration of zero is written as 0 like any other value. Unused intervals are
                ' not skipped, so all five slots are overwritten every time the day is saved.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(4) = CShort(main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value)

                ' This is the maximum flush time for each interval, packed in seconds like the
                ' duration. It is separate from the valve-wide iMaxSpuelzeit set above, and the
                ' same 32767 s limit applies.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value)
                ' These limits come from the maxSpuelzeit_..._nIntervall controls, not from the
                ' duration controls. A limit of 4 min 0 s is stored as 240 whatever the interval 2
                ' duration holds.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value)
                ' No check ties this value to the interval's own duration or to the valve-wide
                ' iMaxSpuelzeit. A per-interval limit larger than either is stored unchanged.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value)
                ' The interval 5 limit closes Sunday's flush-time array. An overflow here leaves
                ' Sunday's volumes at their previous contents, because they are written after
                ' this.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' The volume is taken as entered, without scaling. CShort rounds a fraction to the
                ' nearest whole number and throws outside -32768 to 32767.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(0) = CShort(main.nud_Spuelmenge_1Intervall_C_Ventile.Value)
                ' For interval 2, CShort rounds any fraction to the nearest whole number with ties
                ' going to even, so 12.5 stores 12 and 13.5 stores 14. Negative values convert
                ' without error down to -32768.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(1) = CShort(main.nud_Spuelmenge_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(2) = CShort(main.nud_Spuelmenge_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(3) = CShort(main.nud_Spuelmenge_4Intervall_C_Ventile.Value)
                ' This is the last write of the Sunday block. The six remaining day checks all
                ' fail for index 0, so nothing else changes before the method returns.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(4) = CShort(main.nud_Spuelmenge_5Intervall_C_Ventile.Value)

            End If

            ' Monday uses the same layout and conversions as the Sunday block, written to the
            ' Montag arrays.
            If main.iZaehler2 = 1 Then

                'Montag

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value)
                ' Monday reads the same controls as Sunday. Two days hold different arrays only if
                ' the form's values were changed between a save with index 0 and a save with index
                ' 1. Interval 2 at 12:05:09 packs to 120509.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(1) = CInt(main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(2) = CInt(main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value)
                ' A Monday interval 4 start of 18:00:00 packs to 18*10000 = 180000. Minutes and
                ' seconds of zero add nothing.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(3) = CInt(main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(4) = CInt(main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' Monday durations are whole seconds, so 5 min 0 s gives 300. Writing them leaves
                ' audiDauerSonntag and the other days' arrays untouched.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(0) = CShort(main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(1) = CShort(main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(2) = CShort(main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(3) = CShort(main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value)
                ' Interval 5 at 9 min 59 s gives 599. Since minutes are multiplied by 60, a total
                ' of 546 minutes still fits only when the seconds are 7 or fewer.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(4) = CShort(main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value)

                ' Monday's per-interval flush limits follow the same seconds packing, so 2 min 30
                ' s stores 150.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value)
                ' The interval 5 limit is converted independently of the interval 5 duration
                ' above. The two can differ in either direction.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' Monday volumes are stored as entered. A value of 0 is written as 0 rather than
                ' being left out.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(0) = CShort(main.nud_Spuelmenge_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(1) = CShort(main.nud_Spuelmenge_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(2) = CShort(main.nud_Spuelmenge_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(3) = CShort(main.nud_Spuelmenge_4Intervall_C_Ventile.Value)
                ' This ends the Monday block. The Tuesday to Saturday checks all fail for index 1.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(4) = CShort(main.nud_Spuelmenge_5Intervall_C_Ventile.Value)

            End If

            ' Tuesday uses the same layout and conversions as the Sunday block, written to the
            ' Dienstag arrays.
            If main.iZaehler2 = 2 Then

                'Dienstaq

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value)
                ' Interval 2 at 00:00:30 packs to just 30. Early-morning times therefore look like
                ' small plain numbers, and only the array they sit in marks them as packed times.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(1) = CInt(main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(2) = CInt(main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(3) = CInt(main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value)
                ' The highest start a 24-hour day allows, 23:59:59, packs to 235959. No check on
                ' the hour controls stops a larger packed value from being stored.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(4) = CInt(main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' The Tuesday interval 1 duration of 1 min 1 s stores 61.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(0) = CShort(main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(1) = CShort(main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(2) = CShort(main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(3) = CShort(main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value)
                ' Interval 5 closes Tuesday's durations. The flush limits and volumes are still
                ' written after this in the same call.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(4) = CShort(main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value)

                ' The Tuesday per-interval limit for interval 1 uses its own controls. 0 min 0 s
                ' stores 0.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value)
                ' After this line, all five Tuesday flush limits reflect the current form, even if
                ' a volume conversion below fails.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' A volume that rounds past 32767 throws here. By then, Tuesday's start times,
                ' durations and flush limits are already written.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(0) = CShort(main.nud_Spuelmenge_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(1) = CShort(main.nud_Spuelmenge_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(2) = CShort(main.nud_Spuelmenge_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(3) = CShort(main.nud_Spuelmenge_4Intervall_C_Ventile.Value)
                ' This ends the Tuesday block. The Wednesday to Saturday checks all fail for index
                ' 2.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(4) = CShort(main.nud_Spuelmenge_5Intervall_C_Ventile.Value)

            End If

            ' Wednesday uses the same layout and conversions as the Sunday block, written to the
            ' Mittwoch arrays.
            If main.iZaehler2 = 3 Then

                'Mittwoch

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value)
                ' Interval 2 at 07:15:00 packs to 71500. While minutes and seconds stay below 60,
                ' packed times sort in the same order as the clock times, because hours outweigh
                ' minutes and minutes outweigh seconds.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) = CInt(main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) = CInt(main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) = CInt(main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value)
                ' Wednesday interval 5 takes its hours from Startzeit_stunden_c_5, exactly as the
                ' other six day blocks do.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) = CInt(main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' The Wednesday interval 1 duration of 15 min 0 s stores 900.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(0) = CShort(main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(1) = CShort(main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(2) = CShort(main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(3) = CShort(main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value)
                ' An interval 5 duration of 546 min 7 s gives 32767, the largest value that fits.
                ' One more second makes CShort throw and stops Wednesday midway.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(4) = CShort(main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value)

                ' Wednesday flush limits overwrite only the Mittwoch array. The limits saved for
                ' other days stay as they were.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value)
                ' Interval 5 limit: 1 min 59 s stores 119.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' Wednesday volume for interval 1 goes straight into index 0, with no unit
                ' conversion.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0) = CShort(main.nud_Spuelmenge_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1) = CShort(main.nud_Spuelmenge_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2) = CShort(main.nud_Spuelmenge_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3) = CShort(main.nud_Spuelmenge_4Intervall_C_Ventile.Value)
                ' This ends the Wednesday block. The Thursday to Saturday checks all fail for
                ' index 3.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4) = CShort(main.nud_Spuelmenge_5Intervall_C_Ventile.Value)

            End If

            ' Thursday uses the same layout and conversions as the Sunday block, written to the
            ' Donnerstag arrays.
            If main.iZaehler2 = 4 Then

                'Donnerstag

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value)
                ' Interval 2 at 09:00:00 packs to 90000 and 10:00:00 packs to 100000. Packed
                ' values differ by 10000 per hour, not by 3600 seconds, so subtracting two of them
                ' does not give a time span in seconds.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) = CInt(main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) = CInt(main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) = CInt(main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value)
                ' Thursday interval 5 at 21:30:15 packs to 213015.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) = CInt(main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' The Thursday interval 1 duration of 30 min 0 s stores 1800.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(0) = CShort(main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(1) = CShort(main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(2) = CShort(main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(3) = CShort(main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value)
                ' Durations and start times share the same index per interval, so
                ' audiDauerDonnerstag(4) belongs to audiStartzeitenDonnerstag(4).
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(4) = CShort(main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value)

                ' Thursday flush limits match the durations index for index, from interval 1 at
                ' index 0 to interval 5 at index 4.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value)
                ' Interval 5 limit: 10 min 0 s stores 600.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' Thursday volumes use the same rounding as other days, so 7.5 stores 8 because of
                ' ties to even.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0) = CShort(main.nud_Spuelmenge_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1) = CShort(main.nud_Spuelmenge_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2) = CShort(main.nud_Spuelmenge_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3) = CShort(main.nud_Spuelmenge_4Intervall_C_Ventile.Value)
                ' This ends the Thursday block. The Friday and Saturday checks fail for index 4.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4) = CShort(main.nud_Spuelmenge_5Intervall_C_Ventile.Value)

            End If

            ' Friday uses the same layout and conversions as the Sunday block, written to the
            ' Freitag arrays.
            If main.iZaehler2 = 5 Then

                'Freitag

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value)
                ' Interval 2 at 16:45:00 packs to 164500. Reading it back gives 164500 \ 10000 =
                ' 16 hours and (164500 \ 100) Mod 100 = 45 minutes.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(1) = CInt(main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(2) = CInt(main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(3) = CInt(main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value)
                ' A Friday interval 5 start left at all zeros stores 0, which is the same packed
                ' value as midnight.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(4) = CInt(main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' The Friday interval 1 duration of 2 min 0 s stores 120.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(0) = CShort(main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(1) = CShort(main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(2) = CShort(main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(3) = CShort(main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value)
                ' All five Friday durations are rewritten on each save, including intervals whose
                ' controls are zero.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(4) = CShort(main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value)

                ' Friday per-interval flush limits: 3 min 15 s stores 195.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value)
                ' Interval 5 limit for Friday, converted with the same 32767-second ceiling.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' Friday volumes are written last for the day. An exception in any earlier Friday
                ' line leaves these at their previous values.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(0) = CShort(main.nud_Spuelmenge_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(1) = CShort(main.nud_Spuelmenge_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(2) = CShort(main.nud_Spuelmenge_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(3) = CShort(main.nud_Spuelmenge_4Intervall_C_Ventile.Value)
                ' This ends the Friday block. Only the Saturday check remains, and it fails for
                ' index 5.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(4) = CShort(main.nud_Spuelmenge_5Intervall_C_Ventile.Value)

            End If

            ' Saturday uses the same layout and conversions as the Sunday block, written to the
            ' Samstag arrays. It is the last valid index.
            If main.iZaehler2 = 6 Then

                'Samstag

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value)
                ' Saturday interval 2 at 08:00:00 packs to 80000, again taking its hours from
                ' Startzeit_stunden_c_2.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(1) = CInt(main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(2) = CInt(main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(3) = CInt(main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value)
                ' Interval 4 at 19:59:00 packs to 195900.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(4) = CInt(main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' The Saturday interval 1 duration of 45 s stores 45, and 1 min 0 s would store
                ' 60.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(0) = CShort(main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(1) = CShort(main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(2) = CShort(main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(3) = CShort(main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value)
                ' Interval 5 closes Saturday's durations. Like every other day, it is unaffected
                ' by the Sunday to Friday arrays.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(4) = CShort(main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value)

                ' Saturday flush limits: 6 min 40 s stores 400.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value)
                ' The interval 5 limit is stored even if it is shorter than the interval 5
                ' duration, because no comparison is made.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value)

                ' Saturday volume for interval 1, converted with the same rounding and range as
                ' every other day.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(0) = CShort(main.nud_Spuelmenge_1Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(1) = CShort(main.nud_Spuelmenge_2Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(2) = CShort(main.nud_Spuelmenge_3Intervall_C_Ventile.Value)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(3) = CShort(main.nud_Spuelmenge_4Intervall_C_Ventile.Value)
                ' This is the last assignment in the method. Afterwards iZaehler and iZaehler2
                ' still hold the valve and weekday indices on main, for any code that reads them
                ' later.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(4) = CShort(main.nud_Spuelmenge_5Intervall_C_Ventile.Value)

            End If
        End If

    End Sub
#End Region

End Module
