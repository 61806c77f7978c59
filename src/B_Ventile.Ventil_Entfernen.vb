Partial Module B_Ventile
    ''' <summary>
    ''' Löschen eines Bventils aus dem Archiv
    ''' </summary>
    Public Sub Ventil_Entfernen()
        'veriable
        Dim i, LetzterEintrag As Int32
        'Deklaration
        LetzterEintrag = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        ' The combo index is used directly as the archive slot and as the value A valves store as
        ' their link. List position, slot number and link value must therefore agree, and a
        ' selection must exist when this runs.
        main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        '-------------------------------------------------------------------------
        'Löschen eines B_Ventils  
        main.ST_Archiv.astB_Ventil(main.iZaehler).bVentilNummer = 0
        ' These base fields are cleared for every slot, slot 0 included. Only the schedule reset
        ' that follows depends on the slot being above 0.
        main.ST_Archiv.astB_Ventil(main.iZaehler).bKanalNummer = 0
        ' Name and comment become empty strings in the archive. The name and comment text boxes
        ' are emptied to match near the end of this method, after the selection has moved.
        main.ST_Archiv.astB_Ventil(main.iZaehler).sName = ""
        main.ST_Archiv.astB_Ventil(main.iZaehler).sKommentar = ""
        ' Start and stop delta temperatures both go to 0, so the slot keeps no temperature
        ' thresholds from the deleted valve.
        main.ST_Archiv.astB_Ventil(main.iZaehler).bStartdeltaTemperatur = 0
        main.ST_Archiv.astB_Ventil(main.iZaehler).bStoppdeltaTemperatur = 0
        ' Program 0 is the same value that each A valve linked to this slot drops to in the loop
        ' further down. The program box on the form is later set to its first entry.
        main.ST_Archiv.astB_Ventil(main.iZaehler).bProgramm = 0
        ' The overflow sensor assignment is zeroed in the archive for every slot. The overflow
        ' combo box is only reset directly when the deleted slot was 0 or 1; for higher slots it
        ' goes through the refresh calls at the end.
        main.ST_Archiv.astB_Ventil(main.iZaehler).bUeberlauf = 0
        ' The volume sensor field is cleared here as well. For slots above 1 the volume sensor
        ' lists of both B and C valves are rebuilt afterwards, and for slots 0 and 1 the volume
        ' box is set straight to its first entry.
        main.ST_Archiv.astB_Ventil(main.iZaehler).bSensor_Volumen = 0
        ' Slot 0 only gets its base fields cleared. Its week arrays and the form's interval
        ' controls are left untouched.
        If main.iZaehler > 0 Then
            'Löschen Sonntag
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) = 0
            ' 60 matches the form default of 1 min 0 s set further down (1 × 60 + 0 = 60), and 600
            ' matches 10 min 0 s (10 × 60 + 0 = 600). Each day has five slots, 0 to 4, one per
            ' form interval 1 to 5.
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(0) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = 600
            ' Amount 10 matches the 10 written into each form amount control further down. For
            ' intervals 2 to 5, archive and form therefore agree once this method ends.
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(0) = 10
            ' Slots 1 to 4 repeat the slot 0 values one for one, so after this block all five
            ' Sunday intervals are identical: start 0, duration 60, flush time 600, amount 10.
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(1) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(1) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(2) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(2) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(3) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(3) = 10
            ' Slot 4 is the highest index written in any day array by this method.
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(4) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(4) = 10

            'Löschen Montag
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) = 0
            ' Monday and each later day repeat the Sunday block with the same four values per
            ' slot. Every write hits a different array element, so the order of the day blocks
            ' does not change the result.
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(0) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(0) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(1) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(1) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(2) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(2) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(3) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(3) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(4) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(4) = 10

            'Löschen Dienstag
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) = 0
            ' Tuesday gets the same defaults. To change a default for one field, every day block
            ' in this branch and the matching A valve block in the loop below need the same edit,
            ' or an unlinked A valve's week will differ from the cleared B valve's week.
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(0) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(0) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(1) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(1) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(2) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(2) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(3) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(3) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(4) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(4) = 10

            'Löschen Mittwoch
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) = 0
            ' Wednesday follows the same pattern. Each day block writes exactly 20 elements: four
            ' arrays times five slots.
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(0) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(1) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(2) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(3) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(4) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4) = 10

            'Löschen Donnerstag
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) = 0
            ' Thursday, like every day here, is written only when the deleted slot is above 0.
            ' Slot 0 keeps its Thursday values unchanged.
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(0) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(1) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(2) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(3) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(4) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4) = 10

            'Löschen Freitag
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) = 0
            ' In the Friday block, audiStartzeiten also gets 0 in every slot. That is the value
            ' the form start controls show after this branch, with hours, minutes and seconds all
            ' at 0.
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(0) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(0) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(1) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(1) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(2) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(2) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(3) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(3) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(4) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(4) = 10
            'Löschen Samstag
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) = 0
            ' Saturday is the seventh and last day written. The days run from Sonntag to Samstag,
            ' the same order the A valve reset in the loop below uses.
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(0) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(0) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(1) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(1) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(2) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(2) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(3) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(3) = 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) = 0
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(4) = 60
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(4) = 10


            'Reinigungs UND Wartungsintervall
            main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = 0
            ' All three start fields of interval 1 go to 0 here. They are set to 0 again after the
            ' branch, so for interval 1 these three lines do not change the final state.
            main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = 0
            main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = 0


            ' Intervals 2 to 5 get the same start of 0 h 0 min 0 s. This matches the 0 written
            ' into audiStartzeiten slots 1 to 4 for every day.
            main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = 0
            main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = 0
            main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = 0

            main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = 0
            main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = 0
            main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = 0


            main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = 0
            main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = 0
            main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = 0

            main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = 0
            main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = 0
            main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = 0
            '*************************
            main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = 1
            ' Seconds 0 with minutes 1 gives a duration of 1 min 0 s, the form side of the 60
            ' stored in audiDauer. For interval 1, both fields are later set to 0.
            main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = 0
            ' Intervals 2 to 5 keep 1 min 0 s, because only interval 1 is overwritten after the
            ' branch.
            main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = 1
            main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = 0
            main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = 1
            main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = 0
            main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = 1
            main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = 0
            main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = 1
            main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = 0
            '**************************
            main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = 10
            ' The maximum flush time minutes go to 10 for all five intervals. The seconds lines
            ' below complete each one to 10 min 0 s.
            main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = 10
            main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = 10
            main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = 10
            main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = 10
            ' Seconds are set to 0 for every interval. The minutes of interval 1 are later
            ' overwritten with 0, which gives 0 min 0 s there.
            main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = 0
            main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = 0
            main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = 0
            main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = 0
            main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = 0

            '***************************
            main.nud_Spuelmenge_1Intervall_B_Ventile.Value = 10
            ' Intervals 2 to 5 get amount 10, matching the 10 stored in audiSpuelmenge. Interval 1
            ' is set to 0 after the branch.
            main.nud_Spuelmenge_2Intervall_B_Ventile.Value = 10
            main.nud_Spuelmenge_3Intervall_B_Ventile.Value = 10
            main.nud_Spuelmenge_4Intervall_B_Ventile.Value = 10
            main.nud_Spuelmenge_5Intervall_B_Ventile.Value = 10
            '**********************************************
        End If
        '-------------------------------------------------------------------------
        'Wenn das B_Ventil einem A-Ventil zugeordnet ist, diese Zuordnung löschen (erst wenn ein B-Ventil gelöscht ist gehts weiter
        'Löschen des Programmtypes des zugeordneten A-Ventiles; wird auf Kreislaufstadt gesetzt
        For i = 1 To 50
            ' With iZaehler 0 this test also matches every A valve whose link is already 0,
            ' because 0 is the unlinked value written on the next line. All unassigned A valves
            ' then get their program and week reset as well.
            If main.ST_Archiv.astA_Ventil(i).bzugeordnetesB_Ventil = main.iZaehler Then
                ' Link value 0 is the unlinked state, so after this the A valve no longer points
                ' at the deleted slot.
                main.ST_Archiv.astA_Ventil(i).bzugeordnetesB_Ventil = 0
                ' An unlinked A valve drops to program 0 and gets the same default week as the
                ' deleted B valve.
                main.ST_Archiv.astA_Ventil(i).bProgramm = 0
                '--Schleife kompletten Wochenplan deaktivieren
                main.ST_Archiv.astA_Ventil(i).audiStartzeitenSonntag(0) = 0
                ' The loop carries on after a match. When several A valves point at the same slot,
                ' each of them gets this full reset, not only the first one found.
                main.ST_Archiv.astA_Ventil(i).audiDauerSonntag(0) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitSonntag(0) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeSonntag(0) = 10

                ' The link, the program and the week are the only fields of the A valve written
                ' here.
                main.ST_Archiv.astA_Ventil(i).audiStartzeitenSonntag(1) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerSonntag(1) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitSonntag(1) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeSonntag(1) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenSonntag(2) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerSonntag(2) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitSonntag(2) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeSonntag(2) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenSonntag(3) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerSonntag(3) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitSonntag(3) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeSonntag(3) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenSonntag(4) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerSonntag(4) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitSonntag(4) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeSonntag(4) = 10



                ' From Monday on, the Sunday block repeats for the A valve. The values match the B
                ' valve day blocks above one for one.
                main.ST_Archiv.astA_Ventil(i).audiStartzeitenMontag(0) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerMontag(0) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitMontag(0) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeMontag(0) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenMontag(1) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerMontag(1) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitMontag(1) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeMontag(1) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenMontag(2) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerMontag(2) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitMontag(2) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeMontag(2) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenMontag(3) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerMontag(3) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitMontag(3) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeMontag(3) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenMontag(4) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerMontag(4) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitMontag(4) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeMontag(4) = 10


                main.ST_Archiv.astA_Ventil(i).audiStartzeitenDienstag(0) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerDienstag(0) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitDienstag(0) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeDienstag(0) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenDienstag(1) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerDienstag(1) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitDienstag(1) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeDienstag(1) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenDienstag(2) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerDienstag(2) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitDienstag(2) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeDienstag(2) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenDienstag(3) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerDienstag(3) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitDienstag(3) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeDienstag(3) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenDienstag(4) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerDienstag(4) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitDienstag(4) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeDienstag(4) = 10


                main.ST_Archiv.astA_Ventil(i).audiStartzeitenMittwoch(0) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerMittwoch(0) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitMittwoch(0) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeMittwoch(0) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenMittwoch(1) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerMittwoch(1) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitMittwoch(1) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeMittwoch(1) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenMittwoch(2) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerMittwoch(2) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitMittwoch(2) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeMittwoch(2) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenMittwoch(3) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerMittwoch(3) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitMittwoch(3) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeMittwoch(3) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenMittwoch(4) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerMittwoch(4) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitMittwoch(4) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeMittwoch(4) = 10


                ' These A valve writes happen even when the deleted slot was 0. The B valve week,
                ' by contrast, is only reset for slots above 0.
                main.ST_Archiv.astA_Ventil(i).audiStartzeitenDonnerstag(0) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerDonnerstag(0) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitDonnerstag(0) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeDonnerstag(0) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenDonnerstag(1) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerDonnerstag(1) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitDonnerstag(1) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeDonnerstag(1) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenDonnerstag(2) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerDonnerstag(2) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitDonnerstag(2) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeDonnerstag(2) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenDonnerstag(3) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerDonnerstag(3) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitDonnerstag(3) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeDonnerstag(3) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenDonnerstag(4) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerDonnerstag(4) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitDonnerstag(4) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeDonnerstag(4) = 10

                ' The A valve index i comes from the loop counter, not from the selection. Each
                ' matched A valve from 1 to 50 gets this block, and index 0 of astA_Ventil is
                ' never tested or written.
                main.ST_Archiv.astA_Ventil(i).audiStartzeitenFreitag(0) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerFreitag(0) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitFreitag(0) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeFreitag(0) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenFreitag(1) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerFreitag(1) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitFreitag(1) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeFreitag(1) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenFreitag(2) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerFreitag(2) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitFreitag(2) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeFreitag(2) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenFreitag(3) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerFreitag(3) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitFreitag(3) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeFreitag(3) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenFreitag(4) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerFreitag(4) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitFreitag(4) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeFreitag(4) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenSamstag(0) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerSamstag(0) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitSamstag(0) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeSamstag(0) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenSamstag(1) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerSamstag(1) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitSamstag(1) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeSamstag(1) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenSamstag(2) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerSamstag(2) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitSamstag(2) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeSamstag(2) = 10

                main.ST_Archiv.astA_Ventil(i).audiStartzeitenSamstag(3) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerSamstag(3) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitSamstag(3) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeSamstag(3) = 10

                ' Saturday slot 4 closes the A valve week. The loop then moves on to the next A
                ' valve up to index 50, so astA_Ventil needs at least 51 entries.
                main.ST_Archiv.astA_Ventil(i).audiStartzeitenSamstag(4) = 0
                main.ST_Archiv.astA_Ventil(i).audiDauerSamstag(4) = 60
                main.ST_Archiv.astA_Ventil(i).audiSpuelzeitSamstag(4) = 600
                main.ST_Archiv.astA_Ventil(i).audiSpuelmengeSamstag(4) = 10

            End If
        Next


        ' Deleting slot 3 selects index 2, and deleting slot 0 leaves the selection at 0.
        ' LetzterEintrag still holds the original index, so the later test for slots above 1 uses
        ' the deleted slot and not this new selection.
        If main.iZaehler > 0 Then
            'cb_Ventile_Nummer wurde verändert. Wechselt die Anzeige zum nächsten Balken
            main.cb_Ventil_Nummer_B_Ventile.SelectedIndex = main.iZaehler - 1
        End If
        '--------------------------------------
        'Ventile Kanal & Name, usw. auf Leer setzen
        main.cb_Kanal_Nummer_B_Ventile.SelectedIndex = 0
        ' Together with the channel box set to its first entry just above, the name and comment
        ' boxes are emptied. These are the last writes to these three controls in this method, so
        ' they hold after the selection change.
        main.tb_Ventil_Name_B_Ventile.Text = ""
        main.tb_Kommentar_B_Ventile.Text = ""

        ' These run after the interval defaults above, so interval 1 ends at 0 for start,
        ' duration, maximum flush time and amount, instead of 1 min, 10 min and 10. Intervals 2 to
        ' 5 keep what was set in the slot-above-0 branch.
        main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = 0
        main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = 0
        main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = 0

        ' Interval 1 now shows a duration of 0 min 0 s, replacing the 1 min 0 s set in the branch.
        ' The archive still holds 60 in slot 0 of each day when the deleted slot was above 0.
        main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = 0
        main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = 0

        ' The maximum flush time of interval 1 becomes 0 min 0 s here. When the deleted slot was
        ' 0, the branch above was skipped, so these interval 1 lines are the only interval resets
        ' that run.
        main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = 0
        main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = 0

        ' The program box also goes back to its first entry, and the amount of interval 1 to 0.
        main.cb_Programmtyp_B_Ventile.SelectedIndex = 0
        ' The amount of interval 1 ends at 0 for every slot. Intervals 2 to 5 are only set to 10
        ' when the deleted slot was above 0, so for slot 0 they keep whatever they showed before.
        main.nud_Spuelmenge_1Intervall_B_Ventile.Value = 0
        '--------------------------------------
        'Baum Aktuallisieren
        'Aktuallisieren des B_Ventil-Baumes (ListBox)
        main.Baum_Aktuallisieren()
        ' grafik--------------------------------------
        grafik_anzeigen()
        '-------------------------------------- 
        'abfrage, ob Ventile noch vorhanden sind um 
        'anzuzeigen oder direkten Zugriff auf Archiv haben
        zuB_Ventile()

        'Aktuallisieren des Kanal-Baumes (ListBox)
        main.Kanal_Aktuallisieren()
        '-------------------------------------- 
        'Im Bereich der Ventile-Verkettung
        If LetzterEintrag > 1 Then
            ' This runs only when the deleted slot was above 1, and only after the tree and
            ' channel lists have been rebuilt.
            Ventil_Index_Aenderung()
            ' Overflow sensor lists are refreshed for both B and C valves, not only for the screen
            ' of the deleted valve.
            main.ÜberlaufSensoren_Aktuallisieren_B_Ventile()
            ' The C valve overflow sensors are refreshed right after the B valve ones, both
            ' through the main form.
            main.ÜberlaufSensoren_Aktuallisieren_C_Ventile()
            'Volumen_Sensor
            VolumenSensoren_Aktuallisieren_B_Ventile()
            ' The volume sensor lists follow the overflow lists, again B first and then C. None of
            ' these four refresh calls run when the deleted slot was 0 or 1.
            VolumenSensoren_Aktuallisieren_C_Ventile()
        Else
            'nur einen Bventil vorhanden wird die Zuordung der A-Ventile gelöscht
            For i = 1 To 50
                ' Items 1 to 50 are unchecked to match the A valve range scanned above. Item 0
                ' stays as it is, and the list must hold at least 51 items or SetItemChecked
                ' throws.
                main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(i, False)
            Next
            ' On this path both sensor boxes go straight back to their first entry. For slots
            ' above 1 they are refreshed through the calls above instead.
            main.cb_Volumen_Sensor_B_Ventile.SelectedIndex = 0
            ' Setting SelectedIndex to 0 throws if a combo box has no items, so both sensor boxes
            ' need at least one entry when this path runs.
            main.cb_Ueberlauf_B_Ventile.SelectedIndex = 0
        End If
        '--------------------------------------
    End Sub

End Module
