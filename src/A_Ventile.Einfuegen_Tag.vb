Partial Module A_Ventile
    ''' <summary>
    ''' Copies one stored day's flush schedule onto one weekday of the selected valve in
    ''' main.ST_Archiv. Each day has five slots, and each slot holds four values: start time,
    ''' duration, flush time and flush volume. Only the chosen day of the chosen valve is changed;
    ''' every other day and valve keeps its values.
    ''' </summary>
    Public Sub einfuegen_T()
        ' The valve combo index is used directly as the index into astA_Ventil. The combo items
        ' must therefore be listed in the same order as the archive entries. When no valve is
        ' selected, SelectedIndex is -1, and the method returns without copying anything.
        main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
        ' Both indices are kept in shared fields on main rather than in locals. They therefore
        ' keep these values after the method returns, and any other code that reads iZaehler or
        ' iZaehler2 afterwards sees the valve and weekday chosen here.
        main.iZaehler2 = main.cb_Wochentage_A_Ventile.SelectedIndex
        ' Only the lower bound is tested. Any index of 0 or more is used as it is, so astA_Ventil
        ' needs an element at that index whenever a weekday block matches. If the weekday index
        ' matches no block, the valve index is never read again and no index check applies.
        If main.iZaehler < 0 Then
            ' Leaving here also skips Wochentag_Index_Aenderung, so with no valve selected the
            ' call changes neither the archive nor the display. iZaehler2 was taken from the
            ' weekday combo before this test and keeps that value.
            Return
        End If
        ' The weekday combo index picks the target day: 0 Sonntag, 1 Montag, 2 Dienstag, 3
        ' Mittwoch, 4 Donnerstag, 5 Freitag, 6 Samstag. The combo items must start with Sunday and
        ' follow this order. If the items are reordered, the schedule is written to a different
        ' day than the one the user picked. Any other index matches no block and nothing is
        ' copied, including -1 when no weekday is selected.
        If main.iZaehler2 = 0 Then

            ' The source never changes: it is always element 1 of
            ' main.astA_Ventil_ZeitenSpeicher_Tag and always its Sonntag fields, whatever target
            ' day is chosen. Across the seven blocks only the left-hand day names differ. Copying
            ' onto Monday writes exactly the values the Sunday block would write onto Sunday. The
            ' fields are assigned one at a time. If one assignment throws, the fields before it in
            ' this day stay overwritten and the display refresh at the end is not reached.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            ' Slot 0 is finished once duration, flush time and volume below it are written. Within
            ' each slot the four arrays are written in one fixed order: start time, duration,
            ' flush time, volume. A new array added to the schedule has to be copied in every slot
            ' of all seven blocks, or a paste would leave that array unchanged on the target day.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
            ' Slot 1 begins here. Copying keeps the slot position: source slot n goes into target
            ' slot n. If the stored day holds start times in slots 0 and 1, they land in slots 0
            ' and 1 of the target day, and are never shifted or sorted.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
            ' Flush time and volume move together with the start time and duration of the same
            ' slot. A pasted day therefore never pairs the flush settings of one slot with the
            ' times of another.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
            ' Slot 4 is the last one copied. Only slots 0 to 4 are written, so any further slots
            ' in the target day arrays keep their previous values.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
            ' After the last Sunday assignment, control falls through to the six remaining day
            ' tests. They all fail because iZaehler2 is 0, and the refresh runs next.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
        End If
        ' The day checks are separate If statements rather than ElseIf. iZaehler2 is not changed
        ' inside any block, so at most one block runs per call. A new day branch must test a value
        ' not used by the others, or two days would be written in one call.
        If main.iZaehler2 = 1 Then

            ' With iZaehler2 = 1 the Sunday test above has already failed, so this is the only
            ' block that writes. On this path the valve's own Sunday arrays are left untouched,
            ' even though every value comes from the Sonntag fields of the store.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
            ' Writing a slot replaces all four of its values, with no merge. Whatever the stored
            ' slot holds overwrites the Monday slot completely, and no earlier Monday value
            ' survives in slots 0 to 4.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
            ' Once this assignment completes, all twenty Monday values of the valve equal the
            ' stored day's Sunday values. The tests for 2 to 6 still run but cannot match.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
        End If
        ' Reached with iZaehler2 = 2, the third combo entry. For example, picking Dienstag makes
        ' the tests for 0 and 1 fail. This block then writes twenty values into the Dienstag
        ' arrays, and the tests for 3 to 6 fail before the refresh runs.
        If main.iZaehler2 = 2 Then

            ' The Dienstag arrays are indexed 0 to 4 below, so each needs at least five elements.
            ' An array that is too short raises an exception partway through the block, after the
            ' lower slots are already written.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
        End If
        ' Mittwoch is index 3. Each block reads the store at the time of the call. Pasting onto
        ' Wednesday in one call and onto Thursday in a later call gives both days the same values,
        ' unless the store changes between the calls.
        If main.iZaehler2 = 3 Then

            ' The target record and day are fixed by the two shared fields read at the start. The
            ' combos themselves are not read again during the copy.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
        End If
        ' Donnerstag is index 4. Every block reads only element 1 of
        ' astA_Ventil_ZeitenSpeicher_Tag and never element 0. That array therefore needs at least
        ' two elements, and the day to paste must have been placed in element 1's Sonntag arrays
        ' before this method runs.
        If main.iZaehler2 = 4 Then

            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            ' Thursday slot 2 is the middle of the block. If an exception occurred here, Thursday
            ' slots 0 and 1 would already be replaced while slots 2 to 4 still held their old
            ' values.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
        End If
        ' Freitag is index 5. SelectedIndex 5 passes only this test and writes the Freitag arrays.
        ' If the combo list began with Monday, Saturday would sit at index 5, and picking it would
        ' still write the Friday arrays.
        If main.iZaehler2 = 5 Then

            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
            ' Last Friday assignment. As in every block, nothing here writes another valve's
            ' record or any other day of this valve.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
        End If
        ' Index 6 is the highest day handled. A seventh or later combo entry would select nothing
        ' here and only trigger the display refresh.
        If main.iZaehler2 = 6 Then

            ' Samstag, index 6, is the last day block. Its twenty assignments end the copy, and
            ' the refresh follows.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(0) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(1) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(2) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(3) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
            ' If this completes without an exception, the valve's Samstag arrays hold the stored
            ' day in slots 0 to 4 before Wochentag_Index_Aenderung runs.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(4) = main.astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
        End If
        ' The refresh comes after the copy so that it reads the values just written into
        ' ST_Archiv. It also runs when no block matched, so an unselected or out-of-range weekday
        ' still refreshes the display without changing any data.
        Wochentag_Index_Aenderung()
    End Sub


End Module
