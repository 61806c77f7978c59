''' <summary>
''' Moves drainage valve settings between the form main and the archive array
''' main.ST_Archiv.astEntwaesserungen, one record per valve index chosen in
''' cb_Geberit_Nummer_Entwaesserung. wochentag_lesen checks the channel choice, writes name,
''' comment, channel and the selected weekday's five start times into the record, then moves the
''' valve and channel selections forward; Ventil_Index_Aenderung fills the controls back from the
''' record. Times are stored as integers packed as hours*10000 + minutes*100 + seconds. einfuegen_T
''' and einfuegen_W paste times from main.astEntwaesserungen_ZeitenSpeicher_Tag into the record and
''' then redisplay it. All procedures share main.iZaehler (valve index) and main.iZaehler2 (weekday
''' index, 0 = Sunday to 6 = Saturday).
''' </summary>
Module Geberit

    ''' <summary>
    ''' Eintrag beim Ventilindexwechsel auf der Webseite in die Textfelder Namen und 
    ''' Wochen
    ''' </summary>
    Public Sub Wochentag_Index_Aenderung()

    End Sub

    ''' <summary>
    ''' Variablen zum nächsten Ventilindex kopieren
    ''' </summary>
    Public Sub wochentag_lesen()
        ' Set to 1 when the channel combobox holds no usable entry, otherwise 0; only the value 0
        ' lets the storing block below run, so a rejected call writes nothing to the record and
        ' moves no selection.
        Dim bKeineAuswahl As Byte
        'hole Name, Kommentar und Kanal aus Webseite
        If (main.cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedItem = "--------") _
          Or (main.cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedItem = "") Then
            ' The placeholder entry "--------" and an empty item both count as no channel chosen;
            ' the user gets entry 29 of main.asSpracharray as the message text.
            MsgBox(main.asSpracharray(29), MsgBoxStyle.OkOnly, "")
            ' The red background marks the combobox as needing a choice until a later call passes
            ' the check and sets it back to white.
            main.cb_Geberit_Kanal_Nummer_Entwaesserung.BackColor = Color.Red
            bKeineAuswahl = 1
        Else
            bKeineAuswahl = 0
        End If
        ' Everything from here on, including stepping to the next valve and channel, depends on a
        ' valid channel choice.
        If bKeineAuswahl = 0 Then
            ' Clears a red marking left by an earlier rejected attempt.
            main.cb_Geberit_Kanal_Nummer_Entwaesserung.BackColor = Color.White

            ' The valve combobox index doubles as the record index: with entry 3 selected, record
            ' astEntwaesserungen(3) is written, and 3 is also stored as its valve number.
            main.iZaehler = main.cb_Geberit_Nummer_Entwaesserung.SelectedIndex
            ' Name and comment are copied from the text boxes as they are, with no trimming or
            ' length check.
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).sName = main.tb_Geberit_Name_Entwaesserung.Text
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).sKommentar = main.tb_Geberit_Kommentar_Entwaesserung.Text
            ' CByte needs the index to lie in 0 to 255; a larger index raises an OverflowException
            ' before anything further is stored.
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).bVentilNummer = CByte(main.iZaehler)
            ' The channel is kept as the combobox index, not its text; Ventil_Index_Aenderung
            ' later sets SelectedIndex back from this byte, so the channel list must keep the same
            ' order between saving and loading.
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).bKanalNummer = CByte(main.cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedIndex)

            ' Only weekday indexes 0 to 6 match one of the seven blocks below; any other value,
            ' including -1 for no selection, stores no times at all.
            main.iZaehler2 = main.cb_Geberit_Wochentag_Entwaesserung.SelectedIndex

            'Eintrag Startuhrzeiten auf der Webseite
            If main.iZaehler >= 0 And main.iZaehler2 >= 0 Then

                'Beginn der Datenerfassung auf den einzelnen Wochentagen (immer Start 5 Ereignisse)
                If main.iZaehler2 = 0 Then ' Einlesen Daten Sonntag
                    ' Each row is packed as hours*10000 + minutes*100 + seconds: 6 h 45 min 30 s
                    ' gives 60000 + 4500 + 30 = 64530. NumericUpDown values are Decimal, and
                    ' Convert.ToInt32 rounds the Decimal sum to the nearest integer if a control
                    ' allows fractions.
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(0) = Convert.ToInt32((main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value)
                    ' Row n of the controls always goes to array element n-1, here the second row
                    ' into element 1.
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(1) = Convert.ToInt32((main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(2) = Convert.ToInt32((main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(3) = Convert.ToInt32((main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value)
                    ' Element 4 is the fifth slot; each day array needs at least five elements,
                    ' otherwise this write throws an IndexOutOfRangeException.
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(4) = Convert.ToInt32((main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value)
                End If
                ' Same packing into audiStartzeitenMontag; the fifteen time controls are shared by
                ' all weekdays, so only the day chosen in the weekday combobox is overwritten and
                ' the other six keep their stored values.
                If main.iZaehler2 = 1 Then ' Einlesen Daten Montag
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(0) = Convert.ToInt32((main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(1) = Convert.ToInt32((main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(2) = Convert.ToInt32((main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(3) = Convert.ToInt32((main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(4) = Convert.ToInt32((main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value)
                End If
                ' The packing keeps time order for integer comparison while minutes and seconds
                ' stay below 100: 7:05:00 packs to 70500 and 7:30:00 to 73000.
                If main.iZaehler2 = 2 Then ' Einlesen Daten Dienstag
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(0) = Convert.ToInt32((main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(1) = Convert.ToInt32((main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(2) = Convert.ToInt32((main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(3) = Convert.ToInt32((main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(4) = Convert.ToInt32((main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value)
                End If
                ' The largest clock time 23:59:59 packs to 235959, far inside the Int32 range, so
                ' the conversion cannot overflow for clock times.
                If main.iZaehler2 = 3 Then ' Einlesen Daten Mittwoch
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(0) = Convert.ToInt32((main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(1) = Convert.ToInt32((main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(2) = Convert.ToInt32((main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(3) = Convert.ToInt32((main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(4) = Convert.ToInt32((main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value)
                End If
                ' Rows left at 0 h 0 min 0 s are stored as 0 like any other time; the packing
                ' itself gives no separate mark for an unused row.
                If main.iZaehler2 = 4 Then ' Einlesen Daten Donnerstag
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(0) = Convert.ToInt32((main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(1) = Convert.ToInt32((main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(2) = Convert.ToInt32((main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(3) = Convert.ToInt32((main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(4) = Convert.ToInt32((main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value)
                End If
                ' Two digits each for minutes and seconds make the packing reversible only while
                ' both stay below 100; 1 h 120 min would pack to 10000 + 12000 = 22000, which
                ' unpacks as 2 h 20 min.
                If main.iZaehler2 = 5 Then ' Einlesen Daten Freitag
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(0) = Convert.ToInt32((main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(1) = Convert.ToInt32((main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(2) = Convert.ToInt32((main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(3) = Convert.ToInt32((main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(4) = Convert.ToInt32((main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value)
                End If
                ' The seven blocks are separate If statements rather than ElseIf, but iZaehler2
                ' holds a single value, so at most one of them runs per call.
                If main.iZaehler2 = 6 Then ' Einlesen Daten Samstag
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(0) = Convert.ToInt32((main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(1) = Convert.ToInt32((main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(2) = Convert.ToInt32((main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(3) = Convert.ToInt32((main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value)
                    main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(4) = Convert.ToInt32((main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000) + (main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100) + main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value)
                End If

            End If


            ' Moves the valve combobox to the next entry so the next call edits the next valve:
            ' after saving valve 7 the selection becomes 8. At index 50 and above the selection
            ' stays where it is. Changing SelectedIndex raises the combobox's SelectedIndexChanged
            ' event.
            If main.iZaehler <= 49 Then main.cb_Geberit_Nummer_Entwaesserung.SelectedIndex += 1 'Nr.Ventil
            ' GKanal runs between the two steps, so it sees the new valve selection but still the
            ' old channel selection.
            main.GKanal()

            ' The channel selection also rises by one while below 50, so saving valve after valve
            ' without touching the channel combobox gives rising channel indexes: valve 4 on
            ' channel 4 leaves valve 5 preset to channel 5.
            If main.cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedIndex < 50 Then _
            main.cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedIndex += 1

            ' Hand runs after both selections have moved on, so it sees the new valve and channel
            ' indexes rather than the ones just stored.
            Call Hand()

            ' main.Baum_Aktuallisieren runs last, after the record and both selections have been
            ' updated.
            main.Baum_Aktuallisieren()
        End If
    End Sub
    ''' <summary>
    ''' Wechsel des Ventilindex
    ''' </summary>
    Public Sub Ventil_Index_Aenderung()
        ' Reads the target from the two comboboxes; the record at the valve index is shown, and of
        ' its seven day arrays only the one for the selected weekday.
        main.iZaehler = main.cb_Geberit_Nummer_Entwaesserung.SelectedIndex
        ' This procedure only reads the record and writes controls; it never changes the archive.
        main.iZaehler2 = main.cb_Geberit_Wochentag_Entwaesserung.SelectedIndex
        ' A selection of 0 is never left standing: the valve combobox is moved to entry 1.
        If main.iZaehler = 0 Then main.cb_Geberit_Nummer_Entwaesserung.SelectedIndex = 1  ' weil '0' ungültig
        ' Both indexes must be 0 or more; -1, meaning no selection in a combobox, skips all
        ' loading, and only the GKanal call at the end runs.
        If (main.iZaehler >= 0 And main.iZaehler2 >= 0) Then
            ' iZaehler = Index Ventile   iZaehler2 Index Tage

            main.tb_Geberit_Name_Entwaesserung.Text = main.ST_Archiv.astEntwaesserungen(main.iZaehler).sName
            ' Name and comment text boxes are overwritten from the record, so unsaved edits in
            ' them are lost when this runs.
            main.tb_Geberit_Kommentar_Entwaesserung.Text = main.ST_Archiv.astEntwaesserungen(main.iZaehler).sKommentar
            ' A stored channel of 0 is not restored, so the channel combobox keeps whatever it
            ' showed before; any positive byte becomes the SelectedIndex and must exist in the
            ' channel list.
            If main.ST_Archiv.astEntwaesserungen(main.iZaehler).bKanalNummer > 0 Then _
            main.cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedIndex = main.ST_Archiv.astEntwaesserungen(main.iZaehler).bKanalNummer

            ' Uhrzeiten für die anzuzeigende Wochentagtabelle hier
            Dim iFix1 As Integer
            ' iFix1 and iFix2 hold the hours and minutes of the time being unpacked; each row
            ' overwrites both, so no row uses a value left from the row before.
            Dim iFix2 As Integer
            ' Unpacks each stored time by the reverse rule: hours = Fix(v / 10000.0), minutes = (v
            ' - hours*10000) \ 100, seconds = what is left. For v = 143005: hours 14, remainder
            ' 3005, minutes 30, seconds 3005 - 3000 = 5.
            If main.iZaehler2 = 0 Then '   Sonntag
                ' Dividing by 10000.0 gives a Double and Fix drops the fraction toward zero:
                ' 143005 becomes 14.3005 and then 14.
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(0) / 10000.0))
                main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value = iFix1
                ' Removing the hours first and then integer-dividing by 100 yields the minutes:
                ' 3005 \ 100 = 30.
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(0) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value = iFix2
                ' Seconds are the remainder after hours and minutes are taken off;
                ' NumericUpDown.Value throws an ArgumentOutOfRangeException if a result lies
                ' outside the control's Minimum to Maximum.
                main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(0) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(1) / 10000.0))
                main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(1) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(1) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(2) / 10000.0))
                main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(2) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(2) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(3) / 10000.0))
                main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(3) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(3) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(4) / 10000.0))
                main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(4) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(4) - (iFix1 * 10000)) - (iFix2 * 100)
            End If
            ' Same unpacking from audiStartzeitenMontag into the same fifteen controls; choosing
            ' another weekday and running this again replaces what they show.
            If main.iZaehler2 = 1 Then '   Montag
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(0) / 10000.0))
                main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(0) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(0) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(1) / 10000.0))
                main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(1) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(1) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(2) / 10000.0))
                main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(2) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(2) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(3) / 10000.0))
                main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(3) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(3) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(4) / 10000.0))
                main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(4) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(4) - (iFix1 * 10000)) - (iFix2 * 100)
            End If
            ' Example for one row: 70500 gives hours 7, remainder 500, minutes 500 \ 100 = 5,
            ' seconds 0, so the row shows 7 h 5 min 0 s.
            If main.iZaehler2 = 2 Then '   Dienstag
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(0) / 10000.0))
                main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(0) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(0) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(1) / 10000.0))
                main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(1) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(1) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(2) / 10000.0))
                main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(2) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(2) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(3) / 10000.0))
                main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(3) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(3) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(4) / 10000.0))
                main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(4) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(4) - (iFix1 * 10000)) - (iFix2 * 100)
            End If
            ' A stored 0 unpacks to 0 h 0 min 0 s in all three controls of its row.
            If main.iZaehler2 = 3 Then '   Mittwoch
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(0) / 10000.0))
                main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(0) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(0) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(1) / 10000.0))
                main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(1) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(1) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(2) / 10000.0))
                main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(2) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(2) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(3) / 10000.0))
                main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(3) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(3) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(4) / 10000.0))
                main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(4) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(4) - (iFix1 * 10000)) - (iFix2 * 100)
            End If
            ' A value packed by wochentag_lesen comes back unchanged as long as each field was
            ' below 100 when packed: 235959 gives 23, 59 and 59.
            If main.iZaehler2 = 4 Then '   Donnerstag
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(0) / 10000.0))
                main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(0) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(0) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(1) / 10000.0))
                main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(1) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(1) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(2) / 10000.0))
                main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(2) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(2) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(3) / 10000.0))
                main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(3) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(3) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(4) / 10000.0))
                main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(4) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(4) - (iFix1 * 10000)) - (iFix2 * 100)
            End If
            ' Each row repeats the same three steps on its own element 0 to 4, so the five rows
            ' map one to one onto the five array slots.
            If main.iZaehler2 = 5 Then '   Freitag
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(0) / 10000.0))
                main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(0) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(0) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(1) / 10000.0))
                main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(1) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(1) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(2) / 10000.0))
                main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(2) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(2) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(3) / 10000.0))
                main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(3) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(3) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(4) / 10000.0))
                main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(4) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(4) - (iFix1 * 10000)) - (iFix2 * 100)
            End If
            ' Saturday is the last weekday block; like the others it reads only the selected day's
            ' array and leaves the rest of the record untouched.
            If main.iZaehler2 = 6 Then  '   Samstag
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(0) / 10000.0))
                main.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(0) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(0) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(1) / 10000.0))
                main.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(1) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(1) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(2) / 10000.0))
                main.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(2) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(2) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(3) / 10000.0))
                main.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(3) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(3) - (iFix1 * 10000)) - (iFix2 * 100)
                iFix1 = (Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(4) / 10000.0))
                main.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value = iFix1
                iFix2 = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(4) - (iFix1 * 10000)) \ 100
                main.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value = iFix2
                main.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value = Fix(main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(4) - (iFix1 * 10000)) - (iFix2 * 100)
            End If
        End If
        ' GKanal runs even when the index check above failed, and otherwise after all fields have
        ' been filled.
        main.GKanal()
    End Sub
    ''' <summary>
    ''' Übernahme der Werte aus den Textfeldern in das gewählte Feld Variable
    ''' </summary>
    Public Sub Ventil_Werte_Uebernehmen()
    End Sub
    ''' <summary>
    ''' Einfügen der Werte des  vorher  kopierten Tages in den aktuellen Tag  macht die Prozedur wochentag_lesen erst sinnvoll
    ''' </summary>
    Public Sub einfuegen_T()
        ' Target is the currently selected valve and weekday, and neither index is checked: a
        ' weekday of -1 or above 6 matches no block and the call only redisplays, while a valve
        ' index of -1 with a valid weekday raises an IndexOutOfRangeException at the first
        ' assignment.
        main.iZaehler = main.cb_Geberit_Nummer_Entwaesserung.SelectedIndex
        main.iZaehler2 = main.cb_Geberit_Wochentag_Entwaesserung.SelectedIndex
        ' The source is always buffer entry 1 and always its audiStartzeitenSonntag array,
        ' whatever day is the target: pasting into Wednesday copies buffer(1).Sonntag(0..4) into
        ' Mittwoch(0..4).
        If main.iZaehler2 = 0 Then ' Einlesen Daten Sonntag
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
        End If
        ' The copy assigns Integer values element by element, not an array reference, so this
        ' paste sets up no sharing between the record and the buffer.
        If main.iZaehler2 = 1 Then ' Einlesen Daten Montag
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
        End If
        If main.iZaehler2 = 2 Then ' Einlesen Daten Dienstag
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
        End If
        ' Only the five times of one day are pasted; name, comment, valve number and channel of
        ' the target record stay as they were.
        If main.iZaehler2 = 3 Then ' Einlesen Daten Mittwoch
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
        End If
        If main.iZaehler2 = 4 Then ' Einlesen Daten Donnerstag
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
        End If
        ' The source buffer is only read, so the same copied day can be pasted into any number of
        ' days or valves in turn.
        If main.iZaehler2 = 5 Then ' Einlesen Daten Freitag
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
        End If
        If main.iZaehler2 = 6 Then ' Einlesen Daten Samstag
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3)
            main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4)
        End If
        ' Refreshes the controls from the record so the pasted times appear;
        ' Ventil_Index_Aenderung reads both indexes again itself.
        Ventil_Index_Aenderung()
    End Sub
    ''' <summary>
    ''' Einfügen der Werte des  vorher  kopierten Wochentages in den aktuellen Wochentag 
    ''' macht die Prozedur wochentag_lesen erst sinnvoll
    ''' </summary>
    Public Sub einfuegen_W()
        ' Pastes a whole week: all seven day arrays of buffer entry 2 overwrite those of the
        ' selected valve, each day into the same day, whatever weekday is selected.
        main.iZaehler = main.cb_Geberit_Nummer_Entwaesserung.SelectedIndex
        main.iZaehler2 = main.cb_Geberit_Wochentag_Entwaesserung.SelectedIndex
        ' Entry 2 is read in all seven day arrays, unlike entry 1, of which einfuegen_T reads only
        ' the Sunday array.
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(0)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(1)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(2)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(3)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSonntag(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(4)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(0)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(1)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(2)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(3)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMontag(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(4)
        ' Thirty-five values are copied in all, five per day; nothing checks the valve index here,
        ' so -1 raises an IndexOutOfRangeException at the very first assignment.
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(0)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(1)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(2)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(3)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDienstag(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(4)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(0)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(1)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(2)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(3)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenMittwoch(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(4)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(0)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(1)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(2)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(3)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenDonnerstag(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(4)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(0)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(1)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(2)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(3)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenFreitag(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(4)
        ' Saturday is copied last; if an assignment fails partway, the days before it are already
        ' overwritten, since nothing is undone.
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(0) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(0)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(1) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(1)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(2) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(2)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(3) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(3)
        main.ST_Archiv.astEntwaesserungen(main.iZaehler).audiStartzeitenSamstag(4) = main.astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(4)
        ' Shows the selected weekday of the record just updated.
        Ventil_Index_Aenderung()
    End Sub


End Module
