Partial Module B_Ventile

    ''' <summary>
    ''' Pastes the day plan from the copy buffer over the chosen weekday of the chosen valve, then
    ''' refreshes the weekday view. All five slots of all four arrays are overwritten, so nothing of
    ''' the old day is kept or merged.
    ''' </summary>
    Public Sub einfuegen_T()
        'einespeichern Wochentag Tag
        main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        ' Both indices come from the combo boxes at call time, so the paste lands on whatever
        ' valve and weekday the two boxes show. A valve must be selected, because with
        ' SelectedIndex at -1 the lookup astB_Ventil(-1) is out of range as soon as any weekday
        ' case runs.
        main.iZaehler2 = main.cb_Wochentag_B_Ventile.SelectedIndex
        ' The weekday index order is fixed: 0 Sonntag, 1 Montag, 2 Dienstag, 3 Mittwoch, 4
        ' Donnerstag, 5 Freitag, 6 Samstag. The entries of cb_Wochentag_B_Ventile must keep that
        ' order, or the plan is pasted onto another day. With no weekday selected (-1), no case
        ' matches, nothing is written, and the view is still refreshed.
        Select Case main.iZaehler2
            ' Every case reads from astB_Ventil_ZeitenSpeicher_Tag(1) and always from its Sonntag
            ' arrays, whatever the target day is. The copied day must therefore sit in element 1
            ' of the buffer, in the Sonntag fields, before this runs. Sonntag is the only target
            ' whose field names match the source.
            Case 0
                '1. Sonntag
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                ' The four values of a slot (start time, duration, flushing time, flushing volume)
                ' are copied together. Slot n of one array belongs with slot n of the other three,
                ' so a slot must never be copied only in part.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                ' Each target element takes the buffer element with the same index, so the copied
                ' day keeps its slot order exactly. Start times are not shifted, sorted or merged
                ' with the day already stored.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
                ' Slot 1 begins here. The index is a literal on both sides of every line, so
                ' renumbering slots means changing the source index and the target index of each
                ' line together. If only one side changes, one slot's start time ends up beside
                ' another slot's duration.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                ' Only array elements are assigned here; the target arrays themselves are not
                ' replaced by the buffer's arrays. The valve keeps its own four arrays per
                ' weekday, and any code holding a reference to them sees the new values.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
                ' Slots 0 to 2 form the group marked by the "1." comment, and slots 3 and 4 form
                ' the "2" group below. The grouping is only a label and has no effect on what is
                ' written.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                ' Every line of a case reads only the buffer and writes only the valve entry. As
                ' long as the buffer and the target are not the same arrays, the order of the 20
                ' assignments makes no difference to the result.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
                '2 Sonntag
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                ' Slots 3 and 4 follow the same pattern as slots 0 to 2. Source and target arrays
                ' need at least five elements (indices 0 to 4), or these lines go out of range.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                ' If an assignment throws, for example because a target array has fewer than five
                ' elements, the lines before it in the case are already written and the rest are
                ' skipped. The day is then left partly pasted, and the refresh at the end does not
                ' run.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                ' Slot 4 is the highest index written, and there is no loop over the array length.
                ' If a target array is longer, its elements past index 4 keep their old values.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
            ' Montag to Samstag repeat the Sonntag block with only the target field names changed.
            ' Each case makes 20 assignments, 4 fields times 5 slots. A change to the slot count
            ' or a new field must be made in all seven cases alike, or some weekdays will be
            ' pasted incompletely.
            Case 1
                '1. Montag
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                ' Case 1 writes the Montag arrays from the buffer's Sonntag arrays. Example: with
                ' the valve box at index 2 and the weekday box at 1,
                ' astB_Ventil(2).audi...Montag(0) to (4) are written. The Montag arrays of the
                ' other valves, and the other weekdays of valve 2, stay unchanged.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
                ' In this case the source names end in Sonntag and the target names end in Montag.
                ' When copying a line to add a field, only the target half takes the weekday name.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                ' All four arrays of a weekday are written at one slot before the code moves to
                ' the next slot. The block therefore reads slot by slot, not array by array.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
                '2 Montag
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                ' Select Case in Visual Basic does not fall through. After the last Montag line,
                ' control goes straight past End Select to the refresh, so each call writes at
                ' most one weekday.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
            ' Case 2 targets Dienstag. Example: the weekday box at 2 with the valve box at 0
            ' writes the Dienstag arrays of astB_Ventil(0). The buffer is only read, so the same
            ' copied day can be pasted again onto another day or valve.
            Case 2
                '1. Dienstag
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                ' Here too, every right-hand side names a Sonntag field of element 1. Dienstag
                ' fields of the buffer, if filled, are never used as a source.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                ' Slots 0 to 2 of Dienstag are now written. The slot order inside the case matches
                ' the Sonntag and Montag blocks line for line, which lets the seven cases be
                ' compared side by side when one of them is edited.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
                '2 Dienstag
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
                ' Values are copied exactly as they are, with no range check or conversion. A
                ' start time or volume that is wrong in the buffer is pasted unchanged onto
                ' Dienstag.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
            ' Case 3 targets Mittwoch. Example: weekday index 3 and valve index 1 write the five
            ' Mittwoch slots of astB_Ventil(1). The valve index must also lie within the bounds of
            ' astB_Ventil, or the first line of the case goes out of range.
            Case 3
                '1. Mittwoch
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
                ' The valve index is read from the field main.iZaehler on every line, not held in
                ' a local. All 20 lines use the value set at the start, because nothing in between
                ' changes it.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                ' Suppose the buffer's Sonntag fields hold this valve's Mittwoch and it is pasted
                ' back onto Mittwoch of the same valve. The same values are then written again,
                ' and the day stays as it was.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
                '2 Mittwoch
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
                ' Buffer elements past index 4, if there are any, are never read by any case.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
            ' Case 4 targets Donnerstag. Example: with the valve box at 3, the start time pasted
            ' for slot 0 lands in astB_Ventil(3).audiStartzeitenDonnerstag(0). Its duration lands
            ' in audiDauerDonnerstag(0), at the same slot index.
            Case 4
                '1. Donnerstag
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
                ' ST_Archiv is reached through main on every line. The writes therefore go into
                ' whatever ST_Archiv instance main holds when the call runs.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                ' The case has no early exit or condition, so all 20 lines run whenever the
                ' weekday index is 4.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
                '2 Donnerstag
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
                ' Nothing in this case marks the valve as changed. The refresh after End Select is
                ' the only follow-up step the method takes.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
            ' Case 5 targets Freitag. Example: weekday index 5 and valve index 0 overwrite all 20
            ' Freitag values of astB_Ventil(0) with the 20 buffer values, one to one, with no
            ' arithmetic on any value.
            Case 5
                '1. Freitag
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
                ' The method does not check that a day was copied first. The Sonntag arrays of
                ' buffer element 1 must exist, or reading them fails on the first line of
                ' whichever case runs.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                ' Slots 0 to 2 now hold the buffer's first three entries. Slots 3 and 4 below
                ' complete the day, so none of the previous Freitag slots remain.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
                '2 Freitag
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
            ' Case 6 targets Samstag, the highest index that pastes anything. An index of 7 or
            ' more matches no case, and like -1 it writes nothing before the refresh.
            Case 6
                '1. Samstag
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2)
                ' All target field names in this case end in Samstag. A single line left with
                ' another weekday's name would write that slot into a different day.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2)
                '2 Samstag
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3)
                ' Slot 4 of Samstag is the last slot the method writes. Every slot has the same
                ' four fields, so adding a fifth field means five more lines per case, 35 in all.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4)
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4)
                ' Samstag's block ends with the flushing volume of slot 4, like the last line of
                ' the other six cases. A call writes 20 values for a valid weekday index and none
                ' otherwise.
                main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4)
        End Select
        ' The refresh runs after all the writes so the weekday view shows the pasted values. It
        ' also runs when no case matched.
        Wochentag_Index_Aenderung()
    End Sub


End Module
