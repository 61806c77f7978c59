' Resets one interval slot of one valve's weekly schedule to default values, then returns the
' schedule editor's input controls to those same defaults. Three controls on main supply the
' valve, the weekday and the slot through their selection indices. The valve and weekday indices
' are kept in main.iZaehler and main.iZaehler2, which are shared fields that other code may read
' afterwards. The slot is written into main.ST_Archiv.astA_Ventil, where each weekday has four
' parallel arrays (start time, duration, Spuelzeit and Spuelmenge) addressed by the same slot
' index. The control reset runs whether or not an archive slot was written.
Partial Module A_Ventile
    ''' <summary>
    ''' A valve and a weekday must both be selected before the archive changes, and the slot
    ''' selection picks which of the indices 0 to 4 is reset. Only the four arrays of the chosen
    ''' weekday at the chosen index change, so other slots, days and valves keep their values.
    ''' Nothing is returned: the effects are the archive write, the two shared counters and the
    ''' control values.
    ''' </summary>
    Public Sub wochentag_entfernen()

        ' The index goes into a shared field rather than a local, so the chosen valve stays on
        ' main after this call returns. A combo box reports -1 when nothing is selected, which the
        ' check below rejects.
        main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
        main.iZaehler2 = main.cb_Wochentage_A_Ventile.SelectedIndex
        ' The slot index from the third control is tested only by the equality checks below. A
        ' value of -1, or any value above 4, matches no branch and leaves the archive unchanged,
        ' but the controls are still reset.
        Dim bZaehler As Integer = main.Zeiten_A_Ventile.SelectedIndex

        ' The VB And operator does not short-circuit, so both comparisons are always evaluated,
        ' which is harmless for two plain integer tests. A weekday index above 6 passes this check
        ' but matches none of the seven day branches.
        If main.iZaehler >= 0 And main.iZaehler2 >= 0 Then

            ' Weekday index 0 selects the Sonntag arrays, and indices 1 to 6 follow in order from
            ' Montag through Samstag. The weekday control must keep that order, or the wrong day's
            ' arrays get written.
            If main.iZaehler2 = 0 Then

                ' Each slot branch writes the same four defaults at one index. Example: valve 2,
                ' weekday 0 and slot 3 set audiStartzeitenSonntag(3) to 0, audiDauerSonntag(3) to
                ' 60, audiSpuelzeitSonntag(3) to 600 and audiSpuelmengeSonntag(3) to 10, all on
                ' astA_Ventil(2).
                If bZaehler = 0 Then
                    ' These values match what the controls receive further down. Counted in
                    ' seconds, 60 equals the duration of 1 minute 0 seconds and 600 equals the
                    ' maximum Spuelzeit of 10 minutes 0 seconds, and 10 equals the Spuelmenge of
                    ' 10.
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(0) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(0) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(0) = 10
                End If

                ' The branches are separate If blocks rather than ElseIf, but bZaehler holds a
                ' single value, so at most one of them runs. Adding a sixth slot would need a new
                ' branch in every weekday block plus matching controls below.
                If bZaehler = 1 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(1) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(1) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(1) = 10
                End If

                If bZaehler = 2 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(2) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(2) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(2) = 10
                End If

                If bZaehler = 3 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(3) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(3) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(3) = 10
                End If

                If bZaehler = 4 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(4) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(4) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(4) = 10
                End If

            End If      'Sonntag

            ' The Montag block has the same shape as the Sonntag block, and only the array names
            ' differ. Any change to the default values has to be repeated in all seven day blocks
            ' to keep the days consistent.
            If main.iZaehler2 = 1 Then
                If bZaehler = 0 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(0) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(0) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(0) = 10
                End If

                If bZaehler = 1 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(1) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(1) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(1) = 10
                End If

                If bZaehler = 2 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(2) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(2) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(2) = 10
                End If

                If bZaehler = 3 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(3) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(3) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(3) = 10
                End If

                If bZaehler = 4 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(4) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(4) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(4) = 10
                End If
            End If

            ' Index 2 maps to the Dienstag arrays. The mapping rests only on the position in the
            ' weekday control, not on any date calculation.
            If main.iZaehler2 = 2 Then
                If bZaehler = 0 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(0) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(0) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(0) = 10
                End If

                If bZaehler = 1 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(1) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(1) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(1) = 10
                End If

                If bZaehler = 2 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(2) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(2) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(2) = 10
                End If

                If bZaehler = 3 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(3) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(3) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(3) = 10
                End If

                If bZaehler = 4 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(4) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(4) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(4) = 10
                End If

            End If

            ' Mittwoch is index 3. Like every day block, it touches only
            ' astA_Ventil(main.iZaehler), so the schedules of other valves are untouched.
            If main.iZaehler2 = 3 Then
                If bZaehler = 0 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(0) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0) = 10
                End If

                If bZaehler = 1 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(1) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1) = 10
                End If

                If bZaehler = 2 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(2) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2) = 10
                End If

                If bZaehler = 3 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(3) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3) = 10
                End If

                If bZaehler = 4 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(4) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4) = 10
                End If

            End If

            ' Donnerstag is index 4. Slot indices up to 4 are written, so every day array needs
            ' room for at least five entries; otherwise the assignment throws an
            ' IndexOutOfRangeException.
            If main.iZaehler2 = 4 Then
                If bZaehler = 0 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(0) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0) = 10
                End If

                If bZaehler = 1 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(1) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1) = 10
                End If

                If bZaehler = 2 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(2) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2) = 10
                End If

                If bZaehler = 3 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(3) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3) = 10
                End If

                If bZaehler = 4 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(4) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4) = 10
                End If

            End If

            ' Freitag is index 5. The valve index must also lie within the bounds of astA_Ventil,
            ' but this method only checks that it is not negative.
            If main.iZaehler2 = 5 Then
                If bZaehler = 0 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(0) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(0) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(0) = 10
                End If

                If bZaehler = 1 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(1) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(1) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(1) = 10
                End If

                If bZaehler = 2 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(2) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(2) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(2) = 10
                End If

                If bZaehler = 3 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(3) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(3) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(3) = 10
                End If

                If bZaehler = 4 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(4) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(4) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(4) = 10
                End If

            End If

            ' Samstag, at index 6, is the last day branch, so a weekday index of 7 or more falls
            ' through all of them.
            If main.iZaehler2 = 6 Then
                If bZaehler = 0 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(0) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(0) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(0) = 10
                End If

                If bZaehler = 1 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(1) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(1) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(1) = 10
                End If

                If bZaehler = 2 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(2) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(2) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(2) = 10
                End If

                If bZaehler = 3 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(3) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(3) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(3) = 10
                End If

                If bZaehler = 4 Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(4) = 0
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(4) = 60
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = 600
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(4) = 10
                End If

            End If

        End If  'iZaehler2 

        ' From here on, the start-time controls of all five intervals go back to 0 regardless of
        ' the selected slot, day or valve, and even when no archive entry was written. Setting
        ' NumericUpDown.Value raises ValueChanged when the value actually changes, so any handlers
        ' on these controls run during this reset.
        main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = 0        'Starstunden Feld entleeren
        main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = 0        'Starstunden Feld entleeren
        main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = 0       'Starstunden Feld entleeren
        main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = 0        'Starstunden Feld entleeren
        main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = 0        'Starstunden Feld entleeren
        main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = 0       'Starstunden Feld entleeren
        main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = 0        'Starstunden Feld entleeren
        main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = 0        'Starstunden Feld entleeren
        ' Some start-time controls do not follow the nud_ naming pattern: Startzeit_sekunden_a_3
        ' for interval 3, Startzeit_stunden_a_4 and Startzeit_sekunden_a_4 for interval 4, and
        ' Startzeit_sekunden_a_5 for interval 5. A search by the nud_ names alone misses them.
        main.Startzeit_sekunden_a_3.Value = 0                            'Starstunden Feld entleeren
        main.Startzeit_stunden_a_4.Value = 0                             'Starstunden Feld entleeren
        main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = 0        'Starstunden Feld entleeren
        main.Startzeit_sekunden_a_4.Value = 0                            'Starstunden Feld entleeren
        main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = 0        'Starstunden Feld entleeren
        main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = 0        'Starstunden Feld entleeren
        main.Startzeit_sekunden_a_5.Value = 0                            'Starstunden Feld entleeren

        ' The duration resets to 1 minute 0 seconds rather than zero, matching the 60 written into
        ' the Dauer arrays above. A NumericUpDown throws ArgumentOutOfRangeException when the
        ' assigned value lies outside its Minimum and Maximum, so each of these controls must
        ' allow 1.
        main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = 1       'Dauerminuten Feld entleeren
        main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = 0      'Dauersekunden Feld entleeren
        main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = 1       'Dauerminuten Feld entleeren
        main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = 0      'Dauersekunden Feld entleeren
        main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = 1       'Dauerminuten Feld entleeren 
        main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = 0      'Dauersekunden Feld entleeren 
        main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = 1       'Dauerminuten Feld entleeren 
        main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = 0      'Dauersekunden Feld entleeren 
        main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = 1       'Dauerminuten Feld entleeren 
        main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = 0      'Dauersekunden Feld entleeren 

        ' The maximum Spuelzeit resets to 10 minutes. With the seconds set to 0 below, this equals
        ' the 600 written into the Spuelzeit arrays when counted in seconds.
        main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = 10   'maxspüelzeitminuten Feld entleeren 
        main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = 10   'maxspüelzeitminuten Feld entleeren 
        main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = 10   'maxspüelzeitminuten Feld entleeren 
        main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = 10   'maxspüelzeitminuten Feld entleeren 
        main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = 10   'maxspüelzeitminuten Feld entleeren 

        ' These are the seconds parts of the maximum Spuelzeit. Together with the minutes above,
        ' each of the five intervals shows 10 minutes 0 seconds after the reset.
        main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = 0 'maxspüelzeitsekunden Feld entleeren 
        main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = 0 'maxspüelzeitsekunden Feld entleeren
        main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = 0 'maxspüelzeitsekunden Feld entleeren
        main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = 0 'maxspüelzeitsekunden Feld entleeren
        main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = 0 'maxspüelzeitsekunden Feld entleeren

        ' The Spuelmenge controls get 10, the same value written into the Spuelmenge arrays, so
        ' the editor and the reset slot show matching numbers.
        main.nud_Spuelmenge_1Intervall_A_Ventile.Value = 10      'spuelmenge Feld entleeren
        main.nud_Spuelmenge_2Intervall_A_Ventile.Value = 10      'spuelmenge Feld entleeren
        main.nud_Spuelmenge_3Intervall_A_Ventile.Value = 10      'spuelmenge Feld entleeren
        main.nud_Spuelmenge_4Intervall_A_Ventile.Value = 10      'spuelmenge Feld entleeren
        main.nud_Spuelmenge_5Intervall_A_Ventile.Value = 10      'spuelmenge Feld entleeren

    End Sub
End Module
