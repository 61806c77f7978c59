Partial Module C_Ventile

    ''' <summary>
    ''' Pastes the weekly schedule held in slot 2 of main.astC_Ventil_ZeitenSpeicher_Tag onto the
    ''' valve chosen in cb_Ventil_Nummer_C_Ventile, then refreshes the weekday view. All seven days
    ''' are overwritten at once. For each day, four arrays are copied at indices 0 to 4: start
    ''' times, durations, flush times and flush volumes. That makes 7 days × 4 arrays × 5 entries =
    ''' 140 element assignments. Entries above index 4, if the arrays have any, keep their old
    ''' values on the valve. Only elements are assigned, so the valve's arrays are not replaced by
    ''' the arrays of the source slot.
    ''' </summary>
    Public Sub einfuegen_W()

        ' The valve index comes straight from the combo box, so entry i of the list selects
        ' astC_Ventil(i). With nothing selected, SelectedIndex is -1 and the first indexed write
        ' below throws IndexOutOfRangeException before anything is changed. An index past the end
        ' of astC_Ventil fails the same way.
        main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
        ' The selected weekday index is stored in the shared field main.iZaehler2 before the
        ' refresh; this method does not read it itself. Both counters are fields of main, so any
        ' value another routine left in them is overwritten here.
        main.iZaehler2 = main.nud_Wochentag_C_Ventile.SelectedIndex

        ' Slot 2 is the fixed source for every day and is read as it stands. Nothing here checks
        ' that a schedule was ever copied into it, so whatever the slot holds is pasted unchanged.
        ' Within a day the four values of one index are written together, so the start time,
        ' duration, flush time and flush volume of entry n stay paired on the valve.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(0)
        ' The right side always names the same day and the same index as the left, so a value
        ' never moves to another day or position. A wrong day suffix or index in one of these
        ' lines would still compile and would quietly copy one entry across days or positions.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(0)
        ' The writes run index by index through all four arrays. If the valve's start-time array
        ' had only one entry, this line would throw after entry 0 of all four Sunday arrays was
        ' pasted. The pasted part would then still hold whole sets of start time, duration, flush
        ' time and flush volume.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(1)
        ' The indices are literals, not a loop variable, so the range 0 to 4 is fixed in the code
        ' whatever length either array has. A sixth entry per day needs four new lines in each of
        ' the seven blocks, which is 28 lines in all.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(2)
        ' Suppose slot 2's array has only three entries. Reading index 3 on the right side then
        ' throws, and the valve's element on the left keeps its old value, because the store
        ' happens only after the right side has been read.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(3)
        ' Entry 4 is the last index copied. After these four lines, Sunday accounts for 20 of the
        ' 140 assignments.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(4)
        ' After this write, the valve's Sunday entries 0 to 4 equal slot 2's. A failure from here
        ' on leaves Sunday fully pasted.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(4)

        ' Each day is a separate set of fields, so the block order from Sunday to Saturday only
        ' sets the order of the writes, not the result. If a field is added to the per-day data,
        ' each of the seven blocks needs the matching line, or a paste leaves that field
        ' unchanged.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(0)
        ' Each line reads main.ST_Archiv and main.iZaehler again instead of holding the valve in a
        ' local. Nothing in this method changes those fields between writes, so every write lands
        ' on the valve picked by the combo box at the start.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(0)
        ' The source slot number 2 is a literal on every right side. Taking the week from another
        ' slot means changing all 140 source references; missing any of them would paste a mix of
        ' two slots.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(1)
        ' If either the valve's or slot 2's Monday start-time array is Nothing, this indexing
        ' throws NullReferenceException rather than IndexOutOfRangeException. At that point Sunday
        ' and Monday entries 0 and 1 are already pasted.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(2)
        ' Values go across without any check. Nothing tests that start times rise from index 0 to
        ' 4, or that a duration or flush volume lies in some range. Whatever order and values slot
        ' 2 holds, the valve receives.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(3)
        ' Monday entry 4 begins here. After these four lines, 40 of the 140 assignments are done.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(4)

        ' If an exception is thrown part way through, for example because a source array has fewer
        ' than five entries, the days already written stay overwritten and the later ones keep
        ' their old values. Wochentag_Index_Aenderung is then not called, so the weekday view can
        ' show older values than the data holds.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(0)
        ' Nothing reads or saves the valve's Tuesday values before they are overwritten. This
        ' method therefore keeps no copy to restore them from, and the old Tuesday schedule is
        ' gone once the block has run.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(0)
        ' Slot 2 is only read here, never cleared or changed. The same week can be pasted onto
        ' further valves by choosing another combo-box entry and calling this method again.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(1)
        ' Worked example: slot 2 holds Tuesday start times {360, 480, 600, 720, 840} and the
        ' valve's array is {0, 0, 0, 0, 0, 0}. The five start-time lines of this block leave the
        ' valve at {360, 480, 600, 720, 840, 0}.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(2)
        ' If slot 2 already holds this valve's own week, each line writes back an equal value, and
        ' the valve's data ends as it began.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(3)
        ' After this last Tuesday entry, 60 assignments are done and Tuesday is the third complete
        ' day.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(4)

        ' Wednesday starts at assignment 61. If this block fails at index n, Wednesday entries
        ' below n are pasted and Thursday to Saturday are untouched.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(0)
        ' Flush time and flush volume are copied like any other value. Beyond keeping the four
        ' values at the same index, this method sets no relation between them and the start time
        ' and duration of that entry.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(1)
        ' Each of a day's four arrays comes from its own source field, so the arrays may differ in
        ' length. For the block to finish, each of the four must still reach index 4 on both
        ' sides.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(2)
        ' Position is copied one to one. Slot entry 3 becomes valve entry 3 even when entries 0 to
        ' 2 hold zeros, because the method does not compact or reorder entries.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(3)
        ' After this last Wednesday entry, 80 assignments are done.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(4)

        ' Thursday begins at assignment 81. The method has no branch or early exit, so pasting can
        ' stop before Saturday only through an exception.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(0)
        ' No line is conditional. A slot whose Thursday entries are all zero still overwrites the
        ' valve's Thursday with zeros; an empty day in the slot is pasted, not skipped.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(1)
        ' The middle entry uses the same four-line pattern as every other index. Keeping the left
        ' and right sides in step here matters as much as anywhere else in the method.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(2)
        ' The same index appears on both sides of each line. An off-by-one edit on only one side
        ' would shift a single value and leave the other three at their own positions.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(3)
        ' After this last Thursday entry, 100 of the 140 assignments are done.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(4)

        ' Friday starts at assignment 101. Only Friday and Saturday remain, so a failure from here
        ' leaves Sunday to Thursday pasted.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(0)
        ' The four writes for Friday entry 1 come from slot 2's entry 1 only. A start time without
        ' a matching duration in the slot is pasted as that same incomplete set.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(1)
        ' Duplicate start times in the slot, for example 600 at both index 1 and index 2, are
        ' pasted as they are. The method does not detect or merge repeated entries.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(2)
        ' Friday entry 3 lands in valve entry 3. If the valve's Friday arrays are longer than
        ' five, the values after index 4 stay next to the pasted ones.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(3)
        ' After this last Friday entry, 120 assignments are done.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(4)

        ' Saturday is the final block, covering assignments 121 to 140. Nothing links it to
        ' Sunday's block, so it is pasted on its own like the other days.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(0)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(0)
        ' A failure anywhere in Saturday leaves the other six days already pasted, with some of
        ' Saturday's entries old and some new.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(1)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(1)
        ' Saturday entry 2 follows the same pattern. If an array is renamed, the Saturday lines
        ' need the same change as the other six days, or this block stops compiling.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(2)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(2)
        ' All of Saturday's arrays must be allocated and reach index 4 in both the valve and slot
        ' 2, as every other day's must.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(3)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(3)
        ' These four writes are the last index of the last day. Once they succeed, every copied
        ' position of the week has been assigned.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(4)
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(4)
        ' This is assignment 140, the final write. Only the refresh follows, so from here the
        ' valve holds slot 2's full week for entries 0 to 4.
        main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(4)

        ' This runs only after all seven days are written, so the weekday view is rebuilt from the
        ' pasted values. Called any earlier, it would show part of the old schedule.
        Wochentag_Index_Aenderung()
    End Sub

End Module
