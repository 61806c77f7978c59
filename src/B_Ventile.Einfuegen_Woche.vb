Partial Module B_Ventile


    ''' <summary>
    ''' Overwrites the whole week of the selected valve in ST_Archiv from entry 2 of
    ''' astB_Ventil_ZeitenSpeicher_Tag, then refreshes the weekday view. Each weekday field is
    ''' filled from the same weekday field of that entry, not from one shared day. Monday gets the
    ''' entry's Monday values, Tuesday its Tuesday values, and so on. The result therefore equals
    ''' the entry's stored week. Per day that is 5 slots times 4 fields, or 20 values; for the week,
    ''' 7 times 20 gives 140 writes.
    ''' </summary>
    Public Sub einfuegen_W()
        ' SelectedIndex is used directly as the array index, so the valve list must be in the same
        ' order as astB_Ventil. With no valve selected the index is -1, and the first write below
        ' throws before anything is changed.
        main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex                            'Aktuell angewählter Ventil-Index
        ' The weekday index goes into a shared field of main and is -1 when no weekday is
        ' selected. That does not throw here, because SelectedIndex only returns a number. None of
        ' the 140 writes below reads iZaehler2, so the copied week is the same whichever weekday
        ' is shown. Only the valve selection decides the target.
        main.iZaehler2 = main.cb_Wochentag_B_Ventile.SelectedIndex                               'Aktueller Tag
        ' The source is always entry 2, whatever valve or weekday is selected; the valve selection
        ' only picks the target. There is no rollback. If a write fails partway, for example
        ' because an array has fewer than five slots, the days already written keep their new
        ' values.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(0)
        ' Within a slot the four fields are copied in a fixed order: Startzeiten, Dauer,
        ' Spuelzeit, Spuelmenge. Count writes from 1, number the fields f from 0 to 3, and number
        ' the day blocks d with Sunday as block 0. Field f of slot s in block d is then write 20*d
        ' + 4*s + f + 1. This Sunday slot 0 Dauer value is therefore write 2, and Saturday slot 4
        ' Spuelmenge is write 120 + 16 + 3 + 1 = 140.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(0)
        ' Slot 1 begins. The slot literals are zero-based, so slots 0 to 4 need every target and
        ' source array to hold at least five elements, an upper bound of 4 or more. An array with
        ' upper bound 3 throws IndexOutOfRangeException at its slot-4 write.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(1)
        ' No value is checked or filtered anywhere in the method. A zero or any other number in
        ' entry 2 is written as it is, so a slot that holds zero there ends up zero for the valve
        ' instead of keeping its old setting.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(1)
        ' Each line evaluates main.iZaehler again instead of a local copy. All writes reach the
        ' same valve only because nothing between these statements changes that shared field. Code
        ' added inside these blocks that assigns main.iZaehler would split the week across two
        ' valves.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(3)
        ' Slot 4 is the highest index written. If an array is longer than five elements, the
        ' elements from index 5 upward are not touched, so they keep what the target held before
        ' and are not taken from entry 2.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(4)
        ' With this line the 20 Sunday writes, numbers 1 to 20, are done. A failure in any later
        ' block leaves Sunday already replaced.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(4)

        ' Every day block follows the same pattern: slots 0 to 4, and for each slot Startzeiten,
        ' Dauer, Spuelzeit and Spuelmenge. A change to the fields or slot count has to be made in
        ' all seven blocks alike, or the days no longer match.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(0)
        ' Monday covers writes 21 to 40. Target and source use the same day name in every line, so
        ' a value only moves between identical fields. Pairing a Montag target with a Dienstag
        ' source would copy one day onto another without any error.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(1)
        ' Monday slot 1 Dauer is write 20*1 + 4*1 + 1 + 1 = 26.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(3)
        ' Monday slot 4 Startzeiten is write 20 + 16 + 0 + 1 = 37, and the three lines after it
        ' finish Monday at write 40.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(4)

        ' Tuesday covers writes 41 to 60. Sunday and Monday are complete at this point. An
        ' exception from here on leaves a week whose first two days come from entry 2 and whose
        ' other days keep the old target values.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(2)
        ' Tuesday slot 3 begins at write 40 + 12 + 0 + 1 = 53. An exception at this write leaves
        ' Tuesday slots 0 to 2 new and slots 3 and 4 old.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(4)

        ' Wednesday covers writes 61 to 80, in the same slot 0 to 4 order as the blocks above. The
        ' day is part of each field name, not an index, so no loop runs over the days and every
        ' block repeats its 20 lines.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(1)
        ' A slot's four fields are written one by one. A failure between them, for example a Dauer
        ' array shorter than its Startzeiten array, can leave a slot whose Startzeiten is new
        ' while its Dauer still holds the old value.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(2)
        ' Wednesday slot 3 Startzeiten is write 60 + 12 + 0 + 1 = 73.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(4)

        ' Thursday covers writes 81 to 100. Sunday to Wednesday, 80 of the 140 values, are final
        ' by now.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(3)
        ' Suppose audiStartzeitenDonnerstag held only four elements. This slot-4 write, number 80
        ' + 16 + 0 + 1 = 97, would then throw after 96 writes. Sunday to Wednesday and Thursday
        ' slots 0 to 3 would already hold entry 2's values, while Thursday slot 4 and all of
        ' Friday and Saturday would stay as before.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(4)

        ' Friday covers writes 101 to 120. As for the other days, every Friday source field comes
        ' from entry 2, whichever weekday the view currently shows.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(2)
        ' Friday slot 2 Dauer is write 100 + 8 + 1 + 1 = 110.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(3)
        ' Friday slot 4 fills writes 117 to 120, after which only the Saturday block remains.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(4)

        ' Saturday is the last block; with Sunday first, the blocks run Sunday to Saturday. Each
        ' target field is written exactly once, and no target is read back as a source, so the
        ' order of the blocks does not change the result.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(0)
        ' Saturday covers writes 121 to 140, and this slot 0 Dauer value is write 122.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(0) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(0)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(1) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(1)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(2)
        ' Saturday slot 2 Spuelmenge is write 120 + 8 + 3 + 1 = 132, leaving eight writes before
        ' the refresh.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(2) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(2)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(3)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(3) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(3)
        ' This is the last slot of the last day. Once the Spuelmenge write below, number 140,
        ' finishes, all 35 slot positions of the selected valve (7 days times 5 slots) match entry
        ' 2.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(4)
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(4)
        ' If this last write succeeds, control reaches the refresh call with the full week in
        ' place. If it throws, the refresh call is skipped, so this method does not update the
        ' view even though 139 writes have already changed ST_Archiv.
        main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(4) = main.astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(4)

        ' Runs only after all 140 writes, so the weekday view shows the new values for the current
        ' selection. Moved higher up, it would show a half-updated week.
        Wochentag_Index_Aenderung()

    End Sub

End Module
