Partial Module C_Ventile


    ''' <summary>
    ''' Copies the five-slot day plan held in astC_Ventil_ZeitenSpeicher_Tag(1) onto one weekday of
    ''' one valve in main.ST_Archiv, then refreshes the weekday view. Only the chosen day of the
    ''' chosen valve is written; the other six days and all other valves keep their values. Each
    ''' slot carries four values (start time, duration, flushing time, flushing volume), so one call
    ''' writes 20 fields.
    ''' </summary>
    Sub einfuegen_T()

        ' The combo box index is used directly as the index into astC_Ventil, so the item order in
        ' cb_Ventil_Nummer_C_Ventile must match the array order. With no valve selected the index
        ' is -1, and any branch below would then fail when it indexes astC_Ventil(-1).
        main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
        ' iZaehler and iZaehler2 are shared fields on main, so this call overwrites whatever other
        ' code last left in them. The weekday index runs from 0 = Sunday to 6 = Saturday, the same
        ' order as System.DayOfWeek. Any value outside 0..6, including -1 for no selection,
        ' matches no branch and nothing is copied.
        main.iZaehler2 = main.nud_Wochentag_C_Ventile.SelectedIndex

                ' These are separate If blocks rather than ElseIf, but iZaehler2 is not changed
                ' inside them, so at most one branch runs. All seven branches follow the same
                ' pattern of 20 assignments. A field added to the plan has to be added to every
                ' branch, or that weekday will keep its old value for the new field.
                If main.iZaehler2 = 0 Then
                ' The source is always the Sonntag fields of buffer element 1, whatever day is
                ' being written. Whatever fills the buffer therefore has to put the plan into
                ' those fields at index 1. Values are assigned element by element into the
                ' existing target arrays, which are not replaced. Both the source and target
                ' arrays must already hold at least five elements, indices 0 to 4.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                ' The duration of slot 0 is copied as a stored value on its own. No end time is
                ' computed here from start plus duration, so no derived end time is stored next to
                ' it.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                ' Flushing time and flushing volume are copied as two separate values. Neither is
                ' calculated from the other here, so the target day gets whatever pair the buffer
                ' holds, even if one of them is zero and the other is not.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                ' All four values of a slot come from the same buffer index, so they stay together
                ' as a set. Target slot 0 gets its start time, duration, flushing time and
                ' flushing volume all from buffer slot 0, never mixed with another slot.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)

                ' Slot k of the buffer always lands in slot k of the target, with no sorting or
                ' compaction. For example, if the buffer holds a plan only in slots 0 and 2,
                ' target slot 1 still gets whatever buffer slot 1 holds. Slot 2 does not move up
                ' into its place.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                ' The duration at slot 1 comes from buffer duration slot 1, the same index as the
                ' start time copied on the line above.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)

                ' Every target lies in ST_Archiv and every source lies in the buffer, and no line
                ' reads a field that another line writes. The 20 assignments can therefore be put
                ' in any order without changing the result, provided the buffer and archive arrays
                ' are separate array objects.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                ' This is the flushing volume for the middle slot, index 2, taken from the same
                ' index of the buffer.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)

                ' No Try block surrounds the copy. Suppose a target array holds only three
                ' elements: this line fails, slots 0 to 2 are already written, and slots 3 and 4
                ' keep their old values. The exception then leaves the method before
                ' Wochentag_Index_Aenderung runs, so the view is not refreshed.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                ' The flushing volume is the last value written for slot 3. If one of the three
                ' lines above threw an exception, this value keeps its old content while the
                ' slot's start time may already be new.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)

                ' Index 4 is the last of the five slots. A sixth slot would need its own group of
                ' four assignments in every branch.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                ' After this line the valve's Sunday plan equals buffer slots 0 to 4, value for
                ' value. Elements above index 4 in either array, if present, are neither read nor
                ' written.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)

                End If

                ' For Monday only the target fields change to the Montag arrays. The source stays
                ' on the buffer's Sonntag fields, and the same holds in every branch below.
                If main.iZaehler2 = 1 Then
                ' Worked example: with valve index 2 and weekday index 1, this group writes
                ' astC_Ventil(2).audiStartzeitenMontag(0) and its three neighbours from buffer
                ' slot 0. Meanwhile astC_Ventil(2).audiStartzeitenSonntag(0) keeps its old value.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)

                ' The valve index is read from main.iZaehler again on every line instead of being
                ' held in a local. Nothing between these lines calls other code or assigns it, so
                ' every line of a branch addresses the valve chosen at the top.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)

                ' Monday slot 2 gets buffer slot 2. The target field name changes from branch to
                ' branch while the source name does not. A branch built by copying another one
                ' therefore needs only the left-hand side of each line changed.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)

                ' This is the last Monday slot. Once this group has run, Monday of the selected
                ' valve matches the buffer in all five slots.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
                End If

                ' Tuesday, weekday index 2.
                If main.iZaehler2 = 2 Then
                ' This method only reads the buffer; it never clears or changes it. Calling the
                ' method again after picking another weekday writes the same plan to that day as
                ' well, so giving several days one plan takes one call per day.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                ' The Tuesday slot 1 duration is paired with the start time above through the
                ' shared index 1, and that pairing by index is what keeps a slot's timing intact.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)

                ' Buffer element 0 is not read anywhere in this method. Only element 1 supplies
                ' values, whatever element 0 holds.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)

                ' Tuesday's last slot. No branch checks whether the new values differ from the old
                ' ones, so the copy runs even when the day already held the same plan.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
                End If

                ' Wednesday, weekday index 3.
                If main.iZaehler2 = 3 Then
                ' Worked example: with weekday index 3 and valve index 0, this group writes
                ' audiStartzeitenMittwoch(0), audiDauerMittwoch(0), audiSpuelzeitMittwoch(0) and
                ' audiSpuelmengeMittwoch(0) of astC_Ventil(0) from buffer slot 0. The groups below
                ' do the same for slots 1 to 4.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)

                ' The weekday index is tested once, at the If. The 20 lines inside do not test it
                ' again, so either all of them run or none do, unless an exception cuts the block
                ' short.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                ' The duration for Wednesday slot 3 comes from the buffer's duration at index 3,
                ' the same index as the start time on the line above.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
                End If

                ' Thursday, weekday index 4.
                If main.iZaehler2 = 4 Then
                ' Thursday uses the same mapping as the other days: buffer Sonntag(k) goes to
                ' Donnerstag(k) for k from 0 to 4. Which day gets written is decided only by the
                ' If above, never by the source field names.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)

                ' Slots are written in ascending order from 0 to 4, and within a slot the start
                ' time comes first. After a failure, the part already written is therefore always
                ' a leading run of that order.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
                End If

                ' Friday, weekday index 5.
                If main.iZaehler2 = 5 Then
                ' If the valve index lies beyond the end of astC_Ventil, the first line of the
                ' branch already fails, so nothing of that day is written. A slot array that is
                ' too short fails only part way through.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                ' Flushing time for Friday slot 2, from buffer index 2. Nothing here scales or
                ' rounds the values; each one is assigned as read.
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)

                main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
                End If

                ' Saturday is index 6, the highest value that still matches a branch.
                If main.iZaehler2 = 6 Then
                    ' Worked example for the last branch: weekday index 6 and valve index 1 write
                    ' astC_Ventil(1).audiStartzeitenSamstag(0 to 4) and the matching duration,
                    ' flushing time and flushing volume arrays, 20 values in total. Sunday to
                    ' Friday of valve 1 stay as they were.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(0) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)

                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(1) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)

                    ' These lines are indented one level deeper than the other branches.
                    ' Indentation has no meaning in Visual Basic, so this block runs exactly like
                    ' the others.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(2) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)

                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(3) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)

                    ' Saturday slot 4. A weekday index of 7 or more skips this block as it skips
                    ' all the others, and the method then only redraws the view.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                    ' This is the last write in the method. It writes only into main.ST_Archiv;
                    ' whatever happens to the data afterwards depends on Wochentag_Index_Aenderung
                    ' and other code.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(4) = main.astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
                End If

        ' This refresh runs even when no branch matched, so the weekday view is redrawn in every
        ' case. It comes after the copy so that the view shows the values just written.
        Wochentag_Index_Aenderung()
    End Sub

End Module
