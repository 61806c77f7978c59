Partial Module A_Ventile

    ''' <summary>
    ''' Resets the selected valve's record in ST_Archiv and the A_Ventile input fields to defaults.
    ''' The slot stays in the array; only its contents are overwritten.
    ''' </summary>
    Sub Ventil_Entfernen()

        ' The combo box position doubles as the array index, so the list order must match
        ' astA_Ventil. iZaehler is a shared field on main, so anything that writes it while this
        ' runs changes which record the later steps touch.
        main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
        ' As in einfuegen_T, only the lower bound is tested. An index of 0 or more must exist in
        ' astA_Ventil, because the record is written right after this check with no further test.
        ' An exception at that first write would leave both the record and the form unchanged.
        If main.iZaehler < 0 Then
            ' Exiting here also skips Handsteuerung.Hand and Baum_Aktuallisieren, so with no valve
            ' selected nothing is reset or refreshed. By this point iZaehler has already been set
            ' to -1.
            Exit Sub
        End If

        ' The identity and link fields are cleared first. Nothing in this method catches
        ' exceptions, so if a later step throws, these fields stay cleared while the schedule,
        ' temperatures and form may keep their old values.
        main.ST_Archiv.astA_Ventil(main.iZaehler).bVentilNummer = 0               'Ventilnummer im Array gelöscht
        main.ST_Archiv.astA_Ventil(main.iZaehler).bKanalNummer = 0 'Kanalnummer und Kanalreferenz am zugeordneten Ventil gelöscht
        main.ST_Archiv.astA_Ventil(main.iZaehler).bSensor_Temperatur_Ausgang = 0
        main.ST_Archiv.astA_Ventil(main.iZaehler).bSensor_Temperatur_Eingang = 0
        main.ST_Archiv.astA_Ventil(main.iZaehler).sName = ""           'Name in Array gelöscht
        main.ST_Archiv.astA_Ventil(main.iZaehler).sKommentar = ""         'Kommentar in Array gelöscht
        ' The assigned B valve becomes 0 in the record. Further down, the form's matching combo is
        ' set to its first entry, as are the channel and program type combos for bKanalNummer and
        ' bProgramm.
        main.ST_Archiv.astA_Ventil(main.iZaehler).bzugeordnetesB_Ventil = 0
        ' To 6 is inclusive, so seven entries of each routine array are cleared, and both arrays
        ' need at least seven elements.
        For main.iZaehler2 = 0 To 6 Step 1
            ' The loop counter is the shared field main.iZaehler2, not a local. After the loop it
            ' holds 7, one past the limit, and nothing later in this method writes it. einfuegen_T
            ' sets it again from the weekday combo before using it.
            main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) = 0
            ' Both arrays are cleared in step by the same counter. If either has fewer than seven
            ' elements, the loop throws at the first missing index, and the entries below that
            ' index are already zeroed.
            main.ST_Archiv.astA_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler2) = 0
        Next
        ' Start and stop deltas return to 25 and 23, which keeps start two above stop.
        main.ST_Archiv.astA_Ventil(main.iZaehler).bStartdeltaTemperatur = 25
        ' CheckEinstellungTemperatur loads these same values, 25 and 23, into the start and stop
        ' controls in °C mode when iTAbsolut is not 2. iTAbsolut itself is not written here and
        ' keeps its previous value.
        main.ST_Archiv.astA_Ventil(main.iZaehler).bStoppdeltaTemperatur = 23
        ' bProgramm 0 pairs with the program type combo, which is set to its first entry below.
        main.ST_Archiv.astA_Ventil(main.iZaehler).bProgramm = 0

        ' Index 0 is left as it is; any other position is assigned back to itself.
        If main.iZaehler > 0 Then
            main.cb_Ventil_Nummer_A_Ventile.SelectedIndex = main.iZaehler
        End If

        ' The form is reset after the record. The channel, name, comment and B valve controls get
        ' the same cleared state as the fields above. Index 0 needs at least one item in each of
        ' these combos, or the setter throws.
        main.cb_Kanal_Nummer_A_Ventile.SelectedIndex = 0
        main.tb_Ventil_Name_A_Ventile.Text = ""
        main.tb_Kommentar_A_Ventile.Text = ""
        main.cb_zugeordnetes_BVentil_A_Ventile.SelectedIndex = 0
        ' The second-interval start, duration, max-flush and volume fields set here are set again
        ' in the block below (duration 1 min, max flush 10 min, volume 10). Whenever that block
        ' runs, its values are what the form ends up showing.
        main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = 0
        ' NumericUpDown throws when Value is set outside Minimum to Maximum. Each control set to 0
        ' here needs a Minimum of 0 or less. An exception would stop the method with the record
        ' reset but the rest of the form and both refreshes left undone.
        main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = 0
        main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = 0
        main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = 0
        main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = 0


        main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = 0

        main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = 0

        main.cb_Programmtyp_A_Ventile.SelectedIndex = 0

        main.nud_Spuelmenge_2Intervall_A_Ventile.Value = 0


        ' The weekly schedule has seven days, Sunday first, with five slots each (indices 0 to 4),
        ' so every day array needs at least five entries. Each slot gets start 0, duration 60,
        ' flush time 600 and volume 10. Read as seconds, these match the form defaults below: 60
        ' is 1 min 0 s and 600 is 10 min 0 s.
        If main.iZaehler >= 0 Then
            ' Seven days times five slots times four arrays gives 140 assignments. They are
            ' grouped Sunday to Saturday, and slot by slot within each day, covering the same
            ' twenty fields per day that einfuegen_T writes. A new schedule array needs one line
            ' per slot in every day here as well.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(0) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(0) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(0) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(1) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(1) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(1) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(2) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(2) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(2) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(3) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(3) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(3) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(4) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(4) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(4) = 10
            ' Monday receives exactly the values Sunday got. Every day is reset the same way, so
            ' after these blocks all seven days of the valve are equal.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(0) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(0) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(0) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(1) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(1) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(1) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(2) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(2) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(2) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(3) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(3) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(3) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(4) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(4) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(4) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(0) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(0) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(0) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(1) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(1) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(1) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(2) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(2) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(2) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(3) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(3) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(3) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(4) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(4) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(4) = 10
            ' Mittwoch is the fourth day block. Like the others it writes only slots 0 to 4 and
            ' leaves any higher indices of the day arrays as they were.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(0) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(1) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(2) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(3) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(4) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(0) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(1) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(2) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(3) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(4) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(0) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(0) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(0) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(1) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(1) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(1) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(2) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(2) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(2) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(3) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(3) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(3) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(4) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(4) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(4) = 10
            ' Samstag closes the schedule reset. The interval controls below are reset only after
            ' this, so the whole record is complete before any control assignment can throw.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(0) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(0) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(0) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(1) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(1) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(1) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(2) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(2) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(2) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(3) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(3) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(3) = 10
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(4) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(4) = 60
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(4) = 10
            ' There are five intervals on the form, the same count as the slots per day above, and
            ' all start times return to 00:00:00. The third to fifth intervals partly use controls
            ' named Startzeit_sekunden_a_n and Startzeit_stunden_a_4.
            main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = 0
            ' The earlier block set only the second interval. The first interval's start time is
            ' reset here, so the first and second intervals both end at 00:00:00, and the second
            ' is set twice.
            main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = 0
            main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = 0
            main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = 0
            main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = 0
            main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = 0
            main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = 0
            main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = 0
            main.Startzeit_sekunden_a_3.Value = 0
            main.Startzeit_stunden_a_4.Value = 0
            main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = 0
            main.Startzeit_sekunden_a_4.Value = 0
            main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = 0
            main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = 0
            main.Startzeit_sekunden_a_5.Value = 0
            ' Durations go to 1 min 0 s, equal to the 60 stored per slot.
            main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = 1
            ' Minutes 1 and seconds 0 give 1 × 60 + 0 = 60 seconds, the duration stored per slot.
            ' Each minutes control therefore needs a Maximum of at least 1.
            main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = 0
            main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = 1
            main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = 0
            main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = 1
            main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = 0
            main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = 1
            main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = 0
            main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = 1
            main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = 0
            ' Max flush time goes to 10 min 0 s, equal to the 600 stored per slot.
            main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = 10
            ' Ten minutes and zero seconds give 10 × 60 + 0 = 600, the flush time stored per slot.
            ' The minutes controls need a Maximum of at least 10.
            main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = 10
            main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = 10
            main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = 10
            main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = 10
            main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = 0
            main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = 0
            main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = 0
            main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = 0
            main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = 0
            ' Volume 10 equals the audiSpuelmenge default stored per slot.
            main.nud_Spuelmenge_1Intervall_A_Ventile.Value = 10
            ' Each volume control needs a Maximum of at least 10. Otherwise the assignment throws
            ' and skips the reselection and both refreshes.
            main.nud_Spuelmenge_2Intervall_A_Ventile.Value = 10
            main.nud_Spuelmenge_3Intervall_A_Ventile.Value = 10
            main.nud_Spuelmenge_4Intervall_A_Ventile.Value = 10
            main.nud_Spuelmenge_5Intervall_A_Ventile.Value = 10


        End If
        
        ' Reads SelectedIndex again rather than iZaehler, and steps back one entry only above
        ' index 1. Removing entry 3 leaves entry 2 selected; removing entry 1 or 0 keeps that
        ' entry selected.
        If main.cb_Ventil_Nummer_A_Ventile.SelectedIndex > 1 Then
            ' Setting SelectedIndex raises the combo's SelectedIndexChanged event when the index
            ' changes, so any handler on it runs here, before Hand and Baum_Aktuallisieren. This
            ' method does not update iZaehler afterwards, so it still holds the index of the
            ' cleared record.
            main.cb_Ventil_Nummer_A_Ventile.SelectedIndex = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex - 1
        End If

        ' Both refreshes run last so they see the cleared record and the final selection.
        Handsteuerung.Hand()
        ' Baum_Aktuallisieren runs after Hand. Neither is reached when an earlier step throws,
        ' because nothing here catches exceptions.
        main.Baum_Aktuallisieren()

    End Sub
End Module
