' Copies schedule data into in-memory buffers for later pasting, and switches the paste buttons to
' match what was copied. The week copy for C valves fills slot 2 of
' astC_Ventil_ZeitenSpeicher_Tag. It takes the limit and lockout values from the on-screen numeric
' fields and the full seven-day schedule of the selected valve from ST_Archiv. The day copy for
' drainage fills slot 1 of astEntwaesserungen_ZeitenSpeicher_Tag with five start times packed from
' the entry fields. Both copies rely on form-level state (iZaehler, iZaehler2 and the buffer
' arrays) that outlives the click, and clock times are stored as HHMMSS integers, such as 63015
' for 06:30:15. A further handler only forwards its click to SensorenWW.einfuegen_T.
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Week copy for the C valves: puts the form into week-paste mode, then snapshots one valve's
    ''' settings and its whole weekly schedule into slot 2 of the buffer array.
    ''' </summary>
    Private Sub Button88_Click(sender As System.Object, e As System.EventArgs) Handles btKopieren_W_C.Click  'Zeiten Kopieren
        ' The paste buttons are switched before the selection check below, so they change state
        ' even when no valve is selected and the handler exits without copying anything.
        btEinfuegen_T_C.Enabled = False
        btEinfügen_W_C.Enabled = True

        ' iZaehler is a form-level field, not a local, so the selected valve index is still held
        ' by the form after this handler returns.
        iZaehler = cb_Ventil_Nummer_C_Ventile.SelectedIndex

        ' SelectedIndex is -1 when the combo box has no selection; exiting here leaves the buffer
        ' holding whatever an earlier copy stored. Only negative values are rejected, so the index
        ' must also lie within the bounds of ST_Archiv.astC_Ventil, or the reads below throw.
        If iZaehler < 0 Then Exit Sub

        ' NumericUpDown.Value is Decimal, so the sum is computed in Decimal and then converted; 2
        ' minutes and 30 seconds give 2*60 + 30 = 150 seconds. The Int16 conversion rounds a
        ' fraction to the nearest even integer and throws OverflowException above 32767, which is
        ' about 546 minutes.
        astC_Ventil_ZeitenSpeicher_Tag(2).iMaxSpuelzeit = CType(nud_maxSpuelzeit_Minuten_C_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_C_Ventile.Value, Int16)
        ' CByte accepts only 0 to 255. A field value outside that range raises OverflowException
        ' and stops the copy midway, after the maximum flush time above has already been
        ' overwritten in the buffer.
        astC_Ventil_ZeitenSpeicher_Tag(2).bStartdeltaTemperatur = CByte(nud_Temperatur_Start_C_Ventile.Value)
        astC_Ventil_ZeitenSpeicher_Tag(2).bStoppdeltaTemperatur = CByte(nud_Temperatur_Stopp_C_Ventile.Value)
        ' The lockout start is packed as HHMMSS in one Int32: 22 h, 15 min and 0 s give 22*10000 +
        ' 15*100 + 0 = 221500. The three parts stay distinct in this packing only while minutes
        ' and seconds are below 100.
        astC_Ventil_ZeitenSpeicher_Tag(2).iSperrzeit_start = CType(nud_Sperrzeit_Start_Stunden_C_Ventile.Value * 10000 + nud_Sperrzeit_Start_Minuten_C_Ventile.Value * 100 + nud_Sperrzeit_Start_Sekunden_C_Ventile.Value, Int32)
        ' The lockout end uses the same HHMMSS packing. Start and end are copied as they stand, so
        ' a window crossing midnight, such as start 221500 and end 60000, reaches the buffer
        ' unchanged.
        astC_Ventil_ZeitenSpeicher_Tag(2).iSperrzeit_stopp = CType(nud_Sperrzeit_End_Stunden_C_Ventile.Value * 10000 + nud_Sperrzeit_End_Minuten_C_Ventile.Value * 100 + nud_Sperrzeit_End_Sekunden_C_Ventile.Value, Int32)
        'Sonntag
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(0) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSonntag(0)
        ' The settings above come from the screen, but the schedule from here on comes from the
        ' stored record ST_Archiv.astC_Ventil(iZaehler). The buffer therefore combines screen
        ' values and stored values for the same valve.
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(1) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSonntag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(2) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSonntag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(3) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSonntag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(4) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSonntag(4)

        ' Element-by-element assignment keeps the buffer's existing arrays instead of replacing
        ' them with the ones in ST_Archiv. Both sides must already hold at least five entries
        ' (indices 0 to 4); otherwise the copy throws partway through.
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(0) = ST_Archiv.astC_Ventil(iZaehler).audiDauerSonntag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(1) = ST_Archiv.astC_Ventil(iZaehler).audiDauerSonntag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(2) = ST_Archiv.astC_Ventil(iZaehler).audiDauerSonntag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(3) = ST_Archiv.astC_Ventil(iZaehler).audiDauerSonntag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(4) = ST_Archiv.astC_Ventil(iZaehler).audiDauerSonntag(4)

        ' Seven days with four arrays of five entries each make 140 schedule values on top of the
        ' settings above. Adding a sixth entry or another per-day array means extending every day
        ' block in the same way.
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSonntag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSonntag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSonntag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSonntag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSonntag(4)

        ' Every day block keeps the same order: start times, durations, flush times, then flush
        ' amounts. Entry k of each buffer array always receives entry k of the matching source
        ' array.
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSonntag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSonntag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSonntag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSonntag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSonntag(4)


        'Montag
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(0) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMontag(0)
        ' The weekday is part of each field name, so every day is its own set of fields on both
        ' structures rather than an index into a shared array. The day must be spelled identically
        ' on both sides of each line.
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(1) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMontag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(2) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMontag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(3) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMontag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(4) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMontag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(0) = ST_Archiv.astC_Ventil(iZaehler).audiDauerMontag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(1) = ST_Archiv.astC_Ventil(iZaehler).audiDauerMontag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(2) = ST_Archiv.astC_Ventil(iZaehler).audiDauerMontag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(3) = ST_Archiv.astC_Ventil(iZaehler).audiDauerMontag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(4) = ST_Archiv.astC_Ventil(iZaehler).audiDauerMontag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMontag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMontag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMontag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMontag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMontag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMontag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMontag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMontag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMontag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMontag(4)

        'Dienstag
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(0) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDienstag(0)
        ' The day blocks are independent of one another. Their order only decides how much of the
        ' buffer is already filled if an exception interrupts the copy; for example, a failure in
        ' the Tuesday arrays leaves Sunday and Monday copied.
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(1) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDienstag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(2) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDienstag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(3) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDienstag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(4) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDienstag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(0) = ST_Archiv.astC_Ventil(iZaehler).audiDauerDienstag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(1) = ST_Archiv.astC_Ventil(iZaehler).audiDauerDienstag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(2) = ST_Archiv.astC_Ventil(iZaehler).audiDauerDienstag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(3) = ST_Archiv.astC_Ventil(iZaehler).audiDauerDienstag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(4) = ST_Archiv.astC_Ventil(iZaehler).audiDauerDienstag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDienstag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDienstag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDienstag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDienstag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDienstag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDienstag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDienstag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDienstag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDienstag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDienstag(4)

        'Mittwoch
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(0) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMittwoch(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(1) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMittwoch(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(2) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMittwoch(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(3) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMittwoch(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(4) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMittwoch(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(0) = ST_Archiv.astC_Ventil(iZaehler).audiDauerMittwoch(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(1) = ST_Archiv.astC_Ventil(iZaehler).audiDauerMittwoch(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(2) = ST_Archiv.astC_Ventil(iZaehler).audiDauerMittwoch(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(3) = ST_Archiv.astC_Ventil(iZaehler).audiDauerMittwoch(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(4) = ST_Archiv.astC_Ventil(iZaehler).audiDauerMittwoch(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMittwoch(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMittwoch(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMittwoch(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMittwoch(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMittwoch(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMittwoch(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMittwoch(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMittwoch(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMittwoch(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMittwoch(4)

        'Donnerstag
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(0) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDonnerstag(0)
        ' The source stays fixed at iZaehler for the whole handler, so all seven days come from
        ' the same archived valve.
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(1) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDonnerstag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(2) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDonnerstag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(3) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDonnerstag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(4) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDonnerstag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(0) = ST_Archiv.astC_Ventil(iZaehler).audiDauerDonnerstag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(1) = ST_Archiv.astC_Ventil(iZaehler).audiDauerDonnerstag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(2) = ST_Archiv.astC_Ventil(iZaehler).audiDauerDonnerstag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(3) = ST_Archiv.astC_Ventil(iZaehler).audiDauerDonnerstag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(4) = ST_Archiv.astC_Ventil(iZaehler).audiDauerDonnerstag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDonnerstag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDonnerstag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDonnerstag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDonnerstag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDonnerstag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDonnerstag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDonnerstag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDonnerstag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDonnerstag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDonnerstag(4)

        'Freitag
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(0) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenFreitag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(1) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenFreitag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(2) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenFreitag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(3) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenFreitag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(4) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenFreitag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(0) = ST_Archiv.astC_Ventil(iZaehler).audiDauerFreitag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(1) = ST_Archiv.astC_Ventil(iZaehler).audiDauerFreitag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(2) = ST_Archiv.astC_Ventil(iZaehler).audiDauerFreitag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(3) = ST_Archiv.astC_Ventil(iZaehler).audiDauerFreitag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(4) = ST_Archiv.astC_Ventil(iZaehler).audiDauerFreitag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitFreitag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitFreitag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitFreitag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitFreitag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitFreitag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeFreitag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeFreitag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeFreitag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeFreitag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeFreitag(4)

        'Samstag
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(0) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSamstag(0)
        ' Saturday is the last day copied, so in this buffer the week runs from Sunday through
        ' Saturday.
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(1) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSamstag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(2) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSamstag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(3) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSamstag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(4) = ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSamstag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(0) = ST_Archiv.astC_Ventil(iZaehler).audiDauerSamstag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(1) = ST_Archiv.astC_Ventil(iZaehler).audiDauerSamstag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(2) = ST_Archiv.astC_Ventil(iZaehler).audiDauerSamstag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(3) = ST_Archiv.astC_Ventil(iZaehler).audiDauerSamstag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(4) = ST_Archiv.astC_Ventil(iZaehler).audiDauerSamstag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSamstag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSamstag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSamstag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSamstag(3)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSamstag(4)

        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(0) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSamstag(0)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(1) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSamstag(1)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(2) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSamstag(2)
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(3) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSamstag(3)
        ' This assignment completes slot 2. Nothing in this handler writes to the other slots of
        ' astC_Ventil_ZeitenSpeicher_Tag, so they keep their contents.
        astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(4) = ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSamstag(4)

    End Sub

    ''' <summary>
    ''' This handler has no logic of its own: it only forwards the click to SensorenWW.einfuegen_T,
    ''' so any change to how this button pastes belongs in that method.
    ''' </summary>
    Private Sub btEinfuegen_T_S_Click(sender As System.Object, e As System.EventArgs) Handles btEinfuegen_T_S.Click
        Call SensorenWW.einfuegen_T()
    End Sub

    ''' <summary>
    ''' Day copy for drainage, the reverse of the week copy above. It enables the day paste,
    ''' disables the week paste, and then packs five start times from the entry fields into slot 1
    ''' of astEntwaesserungen_ZeitenSpeicher_Tag.
    ''' </summary>
    Private Sub Button80_Click_2(sender As System.Object, e As System.EventArgs) Handles btKopieren_T_H.Click
        ' As in the week copy, the buttons switch before the selection check. They therefore
        ' change even when the handler exits without copying.
        btEinfuegen_T_H.Enabled = True
        btEinfuegen_W_H.Enabled = False

        ' iZaehler2 is a different form-level field from iZaehler, so this copy leaves the valve
        ' index stored by the week copy untouched.
        iZaehler2 = cb_Geberit_Wochentag_Entwaesserung.SelectedIndex

        ' SelectedIndex is -1 without a selection. The index serves only as this check: the values
        ' below come from the entry fields and are written to the Sunday array of slot 1 whichever
        ' weekday is selected, so that array is where the copied day's times end up.
        If iZaehler2 < 0 Then Exit Sub

        'Sonntag
        astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0) = CType(nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value, Int32)
        ' Form interval k+1 goes to index k. For example, interval 2 at 07:45:30 becomes 7*10000 +
        ' 45*100 + 30 = 74530 in element 1. The Decimal sum is rounded when converted to Int32, as
        ' in the week copy.
        astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1) = CType(nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value, Int32)
        astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2) = CType(nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value, Int32)
        astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3) = CType(nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value, Int32)
        ' Only audiStartzeitenSonntag is filled here. No duration, flush time or flush amount is
        ' copied, so the other arrays of slot 1 keep whatever they held before.
        astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4) = CType(nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value, Int32)

    End Sub
End Class
