''' <summary>
''' Parses the full path of a selected tree node to switch the main form to a matching tab,
''' combo-box entry and change routine, and rebuilds main.TreeView2 from the archived
''' astTemperaturSensorWarmWasser entries. Both selection handlers cut fixed, language-dependent
''' character counts off e.Node.FullPath. They then check which localized label from
''' main.asSpracharray opens the remaining text, and find a numbered entry by comparing prefixes.
''' SensorWW_anzeigen builds nodes at fixed child positions and relies on that order when it indexes
''' them. after_select and SensorWW_anzeigen both use the shared field main.iZaehler as a loop
''' counter, so after either call it holds only a leftover count.
''' </summary>
Module Treeview
    ''' <summary>
    ''' Handles a selection whose path contains "WW". e is late bound, so e.Node.FullPath is
    ''' resolved at run time. The path loses 10 characters twice, and its start is then compared
    ''' with the labels "WW " + main.asSpracharray(6) + n for n from 1 to 100. A hit selects entry n
    ''' in main.cb_SensorenWW_Nummer and runs SensorenWW.Ventil_Index_Aenderung. Without a hit the
    ''' method changes nothing.
    ''' </summary>
    Public Sub after_selectWW(ByVal e)
        ' This Byte keeps its default 0 until a label matches, so 0 also means "no match". The
        ' largest value stored is 100, which fits in a Byte.
        Dim Ventil_index As Byte
        Dim bKanal1, bKanal2 As Byte
        Dim a_Position1, a_Position2, i, i1 As Integer
        Dim kanal1 As String = ""


        ' Both branches set the same 10-character offsets, so the language does not change the
        ' result here. after_select uses the same Select shape, but there the offsets differ by
        ' language.
        Select Case main.bAktuelleSprache

            Case 2
                bKanal1 = 10
                bKanal2 = 10

            Case Else
                bKanal1 = 10
                bKanal2 = 10

        End Select


        ' Substring would throw if the start index were greater than the length. A path of 10
        ' characters or fewer leaves kanal1 empty, so the "WW" search below returns 0 and the
        ' method ends without changes.
        If e.Node.FullPath.Length > bKanal1 Then

            kanal1 = e.Node.FullPath.Substring(bKanal1)

        End If


        ' InStr with CompareMethod.Binary is case-sensitive. It returns the 1-based position of
        ' the first "WW", or 0 if there is none. Any position passes this test, so "WW" need not
        ' open the text.
        a_Position1 = InStr(kanal1, "WW", CompareMethod.Binary)



        If a_Position1 <> 0 Then


            ' Drops a second block of 10 characters so that the label text opens the string.
            ' Substring needs kanal1 to hold at least 10 characters, otherwise it raises
            ' ArgumentOutOfRangeException. A remainder of exactly 10 characters becomes empty and
            ' then matches no label.
            kanal1 = kanal1.Substring(bKanal2)

            ' The loop tries every number and does not stop at the first hit, so the last matching
            ' number wins. With L for the text of main.asSpracharray(6), a remainder starting "WW
            ' L12" matches both "WW L1" and "WW L12" as prefixes. Ventil_index ends as 12 because
            ' 12 is tried later.
            For i = 1 To 100

                Dim kanal2 As String = "WW " + main.asSpracharray(6) + CStr(i)

                a_Position2 = InStr(kanal1, kanal2, CompareMethod.Binary)

                ' Only a match at position 1 counts, which makes this a prefix test. A label found
                ' later in the text is ignored.
                If a_Position2 = 1 Then

                    Ventil_index = i
                End If

            Next i


            ' Zero means no label matched, and the current combo-box selection is left as it was.
            If Ventil_index > 0 Then

                ' The label number is used directly as the list index, so label n selects item n.
                ' The combo box must hold more than n items, because WinForms raises
                ' ArgumentOutOfRangeException for a SelectedIndex past the end.
                main.cb_SensorenWW_Nummer.SelectedIndex = Ventil_index

                ' Called only after SelectedIndex is set, so anything it reads from the combo box
                ' sees the new entry. Keep this order if steps are added between the two lines.
                Call SensorenWW.Ventil_Index_Aenderung()

            End If


        End If


    End Sub

    ''' <summary>
    ''' Handles selection in the main tree. After cutting a language-dependent prefix from the node
    ''' path, it runs six separate category tests, each checking whether the remaining text starts
    ''' with a localized label from main.asSpracharray. A matching category switches the toolbar
    ''' through Button_Leiste.toolbar and selects a main tab page. It then trims the text again,
    ''' finds the numbered entry by prefix and, if one is found, sets that category's selector and
    ''' calls the matching change routine. Paths with no "\" after the first cut are ignored.
    ''' </summary>
    Public Sub after_select(ByVal e)

        ' Shared by all six category blocks. Each matching block resets it to 0 at its end, so a
        ' number found in one category cannot carry into the next.
        Dim Ventil_index As Byte
        Dim bKanal1, bKanal2, bKanal3, bKanal4, bKanal5 As Byte
        Dim a_Position1, i, AnzeigeJahr As Integer
        Dim kanal1 As String = ""

        ' Character counts cut from the path, per language: language 2 uses 7, 9, 20, 20, 14, and
        ' all other languages use 8, 10, 20, 23, 15. bKanal1 is the first cut. bKanal2 serves the
        ' asSpracharray(4), (3) and (5) blocks, bKanal3 the (80) block, bKanal4 the (20) block and
        ' bKanal5 the (55) block. Each cut has to end where the next expected label begins,
        ' because the tests below demand a match at position 1.
        Select Case main.bAktuelleSprache

            Case 2


                bKanal1 = 7
                bKanal2 = 9
                bKanal3 = 20
                bKanal4 = 20
                bKanal5 = 14

            Case Else

                bKanal1 = 8
                bKanal2 = 10
                bKanal3 = 20
                bKanal4 = 23
                bKanal5 = 15

        End Select


        ' Skips the first bKanal1 characters of the node path. A path no longer than that leaves
        ' kanal1 empty, which fails the separator test below. For example, in language 2 a path of
        ' length 7 yields nothing, while a path of length 8 yields only its last character.
        If e.Node.FullPath.Length > bKanal1 Then
            kanal1 = e.Node.FullPath.Substring(bKanal1)

        End If

        ' The remainder must contain a "\", the TreeView's default path separator. That limits
        ' handling to nodes at least one level below the part already cut; without it the method
        ' does nothing.
        a_Position1 = InStr(kanal1, "\", CompareMethod.Binary)

        If a_Position1 <> 0 Then

            ' AnzeigeJahr simply holds an InStr position here. A value of 1 means kanal1 starts
            ' with the label main.asSpracharray(4).
            AnzeigeJahr = InStr(kanal1, main.asSpracharray(4), CompareMethod.Binary)

            If AnzeigeJahr = 1 Then

                ' The threshold is 10 in both languages, while the cut is bKanal2 (9 or 10). A
                ' remainder of 10 characters or fewer is therefore not trimmed and is compared
                ' whole against the numbered labels.
                If kanal1.Length > 10 Then

                    kanal1 = kanal1.Substring(bKanal2)


                End If

                ' The nested With blocks amount to main.tab.SelectedTab = main.TabPage3, which
                ' brings this category's page to the front.
                With main

                    With .tab
                        .SelectedTab = main.TabPage3
                    End With

                End With
                ' Calls toolbar with 2 after the tab change. The next two blocks call toolbar
                ' before changing the tab, so the order differs between categories.
                Call Button_Leiste.toolbar(2)


                ' main.iZaehler is a field of main shared with SensorWW_anzeigen, used here as the
                ' entry number. It counts 1 to 50 alongside i and is left at 51 after the loop.
                main.iZaehler = 1

                Dim kanal2 As String

                ' Prefix test against labels main.asSpracharray(11) + n for n from 1 to 50. As in
                ' after_selectWW, the loop runs to the end and the last match wins. Text starting
                ' with the label plus "23" matches both n = 2 and n = 23, giving 23.
                For i = 1 To 50

                    kanal2 = main.asSpracharray(11) + CStr(main.iZaehler)

                    a_Position1 = InStr(kanal1, kanal2, CompareMethod.Binary)

                    ' Only position 1 counts, so the number label must open the remaining text.
                    If a_Position1 = 1 Then


                        Ventil_index = main.iZaehler

                    End If

                    main.iZaehler = main.iZaehler + 1
                Next i


                ' Only a found entry moves the selector. Otherwise the tab and toolbar have still
                ' changed, but the selected entry stays as it was.
                If Ventil_index > 0 Then

                    ' Entry n selects list index n directly, so the list needs at least n + 1
                    ' items.
                    main.cb_Ventil_Nummer_A_Ventile.SelectedIndex = Ventil_index

                    ' Runs after the index is set, so it works with the newly selected entry.
                    Call A_Ventile.Ventil_Index_Aenderung()

                End If

                ' Reset so that the following category blocks start with no entry found.
                Ventil_index = 0
            End If


            ' This is not an ElseIf. The test runs even if the previous block matched, and it sees
            ' kanal1 as that block trimmed it. A path handled above normally no longer starts with
            ' this label, but a change to a label length or cut could let two blocks fire for one
            ' selection.
            AnzeigeJahr = InStr(kanal1, main.asSpracharray(3), CompareMethod.Binary)

            If AnzeigeJahr = 1 Then

                ' Here the toolbar call comes before the tab change, unlike the first block.
                Call Button_Leiste.toolbar(3)

                main.tab.SelectedTab = main.TabPage4

                ' Uses the same 10-character threshold and bKanal2 cut as the first block, so a
                ' remainder of 10 characters or fewer stays whole in both languages.
                If kanal1.Length > 10 Then

                    kanal1 = kanal1.Substring(bKanal2)


                End If


                ' Reset to 1 because the previous block may have left main.iZaehler at 51. Without
                ' this reset the loop would build labels for numbers 51 to 100.
                main.iZaehler = 1

                Dim kanal2 As String

                ' Uses the same numbering scheme as the first block, main.asSpracharray(11) + n,
                ' and the last match in 1..50 wins.
                For i = 1 To 50

                    kanal2 = main.asSpracharray(11) + CStr(main.iZaehler)

                    a_Position1 = InStr(kanal1, kanal2, CompareMethod.Binary)

                    If a_Position1 = 1 Then


                        Ventil_index = main.iZaehler

                    End If

                    main.iZaehler = main.iZaehler + 1

                Next i

                ' Sets the second block's combo box and calls B_Ventile.Ventil_Index_Aenderung
                ' only when a number matched.
                If Ventil_index > 0 Then

                    main.cb_Ventil_Nummer_B_Ventile.SelectedIndex = Ventil_index

                    Call B_Ventile.Ventil_Index_Aenderung()

                End If

                Ventil_index = 0


            End If

            ' The third category is keyed on main.asSpracharray(5), which, like the others, must
            ' open kanal1 as it stands after the earlier blocks.
            AnzeigeJahr = InStr(kanal1, main.asSpracharray(5), CompareMethod.Binary)

            If AnzeigeJahr = 1 Then

                ' Calls toolbar with 4 before showing TabPage5, the same order as the second
                ' block.
                Call Button_Leiste.toolbar(4)

                main.tab.SelectedTab = main.TabPage5

                If kanal1.Length > 10 Then

                    kanal1 = kanal1.Substring(bKanal2)

                End If


                main.iZaehler = 1

                Dim kanal2 As String

                ' Uses the same label prefix, main.asSpracharray(11), as the two blocks above. The
                ' category test, not the number label, therefore decides which selector receives
                ' the entry.
                For i = 1 To 50

                    kanal2 = main.asSpracharray(11) + CStr(main.iZaehler)

                    a_Position1 = InStr(kanal1, kanal2, CompareMethod.Binary)

                    If a_Position1 = 1 Then


                        Ventil_index = main.iZaehler

                    End If

                    main.iZaehler = main.iZaehler + 1

                Next i

                ' C_Ventile.Ventil_Index_Aenderung runs only when an entry was found, and only
                ' after its combo-box index is set.
                If Ventil_index > 0 Then

                    main.cb_Ventil_Nummer_C_Ventile.SelectedIndex = Ventil_index

                    Call C_Ventile.Ventil_Index_Aenderung()

                End If

                Ventil_index = 0


            End If


            ' Unlike the other tests, this one accepts the label anywhere in kanal1 (position 1 or
            ' later). A remainder that merely contains main.asSpracharray(80) enters this block.
            AnzeigeJahr = InStr(kanal1, main.asSpracharray(80), CompareMethod.Binary)

            If AnzeigeJahr >= 1 Then

                ' This block and the main.asSpracharray(20) block both call toolbar with 5 and
                ' show TabPage8, so they share one page.
                Call Button_Leiste.toolbar(5)

                main.tab.SelectedTab = main.TabPage8

                ' Setting Parent moves Panel17 out of its previous container and onto the page
                ' just selected.
                main.Panel17.Parent = main.tab.SelectedTab


                ' Threshold and cut are both 20 in every language, so only a remainder longer than
                ' 20 characters is trimmed; a shorter one is tested whole.
                If kanal1.Length > 20 Then

                    kanal1 = kanal1.Substring(bKanal3)

                End If


                ' Unlike the other loops, this one starts at 0. It builds labels of the form "T-"
                ' + main.asSpracharray(6) + " " + n, with a space before the number.
                For i = 0 To 50

                    Dim kanal2 As String = "T-" + main.asSpracharray(6) + " " + CStr(i)

                    a_Position1 = InStr(kanal1, kanal2, CompareMethod.Binary)

                    If a_Position1 = 1 Then
                        ' Entry number n maps to index n + 1. Text starting with "T-", the label,
                        ' a space and "3" gives index 4. If it starts with the same text and "30",
                        ' both 3 and 30 match, and the later 30 gives 31. The largest possible
                        ' index is 51, which fits in a Byte.
                        Ventil_index = CByte(i + 1)
                    End If

                Next



                If Ventil_index > 0 Then

                    ' The shifted index is used directly as SelectedIndex, so entry n needs at
                    ' least n + 2 items in the list.
                    main.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex = Ventil_index

                    ' Called after the index change, so it sees the new entry.
                    Call Temperatur_sensor.Index_änderung()


                End If
                Ventil_index = 0
            End If


            ' Prefix test for main.asSpracharray(20). kanal1 may already have been trimmed by the
            ' main.asSpracharray(80) block if that one matched.
            AnzeigeJahr = InStr(kanal1, main.asSpracharray(20), CompareMethod.Binary)

            If AnzeigeJahr = 1 Then

                Call Button_Leiste.toolbar(5)

                main.tab.SelectedTab = main.TabPage8

                ' Panel17 is moved to TabPage8 here as well, because this block can run without
                ' the previous one.
                main.Panel17.Parent = main.tab.SelectedTab

                ' When main.bTWK is 1, Panel16 and Panel17 are also shown. Any other value leaves
                ' their visibility untouched, so this block never hides them.
                If main.bTWK = 1 Then
                    main.Panel16.Show()
                    main.Panel17.Show()
                End If


                ' The threshold is 23, but the cut is bKanal4, which is 20 in language 2 and 23
                ' otherwise. In language 2, a remainder of 21 to 23 characters therefore stays
                ' whole.
                If kanal1.Length > 23 Then

                    kanal1 = kanal1.Substring(bKanal4)


                End If

                ' Counter restart, because main.iZaehler may hold 51 from an earlier block.
                main.iZaehler = 1

                Dim kanal2 As String

                For i = 1 To 50

                    ' Labels here are main.asSpracharray(6) + n, without the "T-" prefix or the
                    ' space used in the main.asSpracharray(80) block. The last prefix match in
                    ' 1..50 wins.
                    kanal2 = main.asSpracharray(6) + CStr(main.iZaehler)

                    a_Position1 = InStr(kanal1, kanal2, CompareMethod.Binary)

                    If a_Position1 = 1 Then

                        Ventil_index = main.iZaehler

                    End If

                    main.iZaehler = main.iZaehler + 1

                Next i


                If Ventil_index > 0 Then

                    ' Entry n selects index n, as in the first three blocks, not the n + 1 mapping
                    ' of the main.asSpracharray(80) block.
                    main.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex = Ventil_index

                    Call Volumen_Sensor.Index_aenderung()
                End If

                Ventil_index = 0
            End If

            ' Category test for main.asSpracharray(55), the same text that is used below as the
            ' prefix of the number labels.
            AnzeigeJahr = InStr(kanal1, main.asSpracharray(55), CompareMethod.Binary)

            If AnzeigeJahr = 1 Then

                'Geberit anzeigen

                Call Button_Leiste.toolbar(7)

                main.tab.SelectedTab = main.TabPage37

                ' Threshold 15 with a cut of bKanal5 (14 or 15). A remainder of 15 characters or
                ' fewer is compared untrimmed.
                If kanal1.Length > 15 Then

                    kanal1 = kanal1.Substring(bKanal5)

                End If


                main.iZaehler = 1

                Dim kanal2 As String

                For i = 1 To 50

                    ' The number labels reuse main.asSpracharray(55), so after the cut the text
                    ' must again start with that label followed by the number. The label plus "4"
                    ' gives entry 4, unless a later n such as 40 also matches.
                    kanal2 = main.asSpracharray(55) + CStr(main.iZaehler)

                    a_Position1 = InStr(kanal1, kanal2, CompareMethod.Binary)

                    If a_Position1 = 1 Then

                        Ventil_index = main.iZaehler

                    End If

                    main.iZaehler = main.iZaehler + 1

                Next i

                If Ventil_index > 0 Then

                    ' Entry n selects index n of this block's combo box, followed by the change
                    ' routine on the next line.
                    main.cb_Geberit_Nummer_Entwaesserung.SelectedIndex = Ventil_index

                    Call Geberit.Ventil_Index_Aenderung()

                End If

                ' Final reset. Ventil_index is a local, so the next call starts at 0 in any case.
                Ventil_index = 0
            End If


        End If


    End Sub


    ''' <summary>
    ''' Rebuilds main.TreeView2 from scratch. It creates one root node, one group node under it, and
    ''' under that one node for each astTemperaturSensorWarmWasser slot whose sensor number is above
    ''' 0. Each sensor node gets seven children in fixed order: sName, the channel entry,
    ''' sKommentar, a node holding per-day time lists, bMinTemperaturschwelle,
    ''' bMaxTemperaturschwelle and bThermischeDesinfektion. The later indexing depends on that
    ''' order.
    ''' </summary>
    Public Sub SensorWW_anzeigen()
        ' i walks the seven days. i1 and i2 receive copies of the hour and minute of the time
        ' being shown.
        Dim i, i1, i2, i3, i4, i5, i6 As Integer


        ' main.x6 is the position of the next sensor node under the group node. It starts at 0 and
        ' grows by one for each sensor shown.
        main.x6 = 0
        With main.TreeView2
            ' Clearing first keeps main.x6 in step with the child positions. Without it, new
            ' sensor nodes would follow the old ones, and Nodes(main.x6) would address stale
            ' nodes.
            .Nodes.Clear()
            .Nodes.Add(New TreeNode(main.asSpracharray(141)))
            ' Group node at Nodes(0).Nodes(0); all sensor nodes are added beneath it.
            .Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(108)))


            ' main.iZaehler, a field shared with after_select, serves as the loop variable over
            ' archive slots 1 to 100. Slot 0 is never read here.
            For main.iZaehler = 1 To 100
                ' A sensor number of 0 marks a slot that is skipped without moving main.x6.
                If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).bSensorNummer > 0 Then

                    With main.TreeView2
                        ' Within this method, only this loop adds children to the group after the
                        ' clear, so the new node lands at position main.x6. Its text is
                        ' main.asSpracharray(140) followed by the sensor number, not the slot
                        ' index.
                        .Nodes(0).Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(140) + CStr(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).bSensorNummer)))
                        ' Children 0 to 3 are added in this order so that the Nodes(0) to Nodes(3)
                        ' references below reach name, channel, comment and the day list.
                        .Nodes(0).Nodes(0).Nodes(main.x6).Nodes.Add(New TreeNode(main.asSpracharray(127)))
                        .Nodes(0).Nodes(0).Nodes(main.x6).Nodes(0).Nodes.Add(New TreeNode(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).sName))
                        .Nodes(0).Nodes(0).Nodes(main.x6).Nodes.Add(New TreeNode(main.asSpracharray(57)))
                        ' Shows main.iKanalVolumen at the slot's bKanalNummer, so the channel
                        ' number must be a valid index into that array.
                        .Nodes(0).Nodes(0).Nodes(main.x6).Nodes(1).Nodes.Add(New TreeNode(main.iKanalVolumen(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).bKanalNummer)))
                        .Nodes(0).Nodes(0).Nodes(main.x6).Nodes.Add(New TreeNode(main.asSpracharray(58)))
                        .Nodes(0).Nodes(0).Nodes(main.x6).Nodes(2).Nodes.Add(New TreeNode(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).sKommentar))
                        .Nodes(0).Nodes(0).Nodes(main.x6).Nodes.Add(New TreeNode(main.asSpracharray(62)))
                    End With

                    ' Days 0 to 6 go under child 3 in the order of main.asTage. Index 0 is paired
                    ' with the Sonntag array and index 6 with Samstag, so main.asTage must list
                    ' the days in that order for labels and times to match.
                    For i = 0 To 6
                        'Tage anzeigen
                        main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes.Add(New TreeNode(main.asTage(i)))

                        ' main.iZaehler2 counts the time nodes already added under the current
                        ' day. It indexes the node just added, because empty slots are skipped and
                        ' slot number and child position can differ.
                        main.iZaehler2 = 0


                        ' Each day block reads six slots, 0 to 5, of its own array. A value of 0
                        ' or less adds nothing, so a day can end up with no children.
                        If i = 0 Then
                            Dim Stunde, Minute, Sekunde As Integer
                            'Sonntag
                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(0) > 0 Then


                                ' Times are stored as decimal HHMMSS integers. For 143005, Stunde
                                ' = Fix(14.3005) = 14 and Minute = Fix((143005 - 140000) / 100) =
                                ' Fix(30.05) = 30.
                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(0) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(0) - Stunde * 10000) / 100))
                                i2 = Minute
                                ' Seconds are the remainder: 143005 - 140000 - 3000 = 5, so the
                                ' node shows "14:30:5". CStr adds no leading zeros, so 70500 shows
                                ' as "7:5:0".
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(0) - Stunde * 10000) - Minute * 100)

                                ' The label number is fixed by slot position. If slot 0 is empty
                                ' and slot 1 is set, the first child reads main.asSpracharray(61)
                                ' + " 2".
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 1")
                                ' The time text becomes a grandchild under the label node just
                                ' added, reached through main.iZaehler2 rather than the slot
                                ' number.
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            ' The same decode and two-node pattern repeats for every slot of every
                            ' day; only the array, slot and label number change. Because only
                            ' values above 0 are shown, a time of 00:00:00, stored as 0, looks the
                            ' same as an empty slot.
                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(1) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(1) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(1) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(1) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 2")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            ' Slot 2 follows the same rule; if the slots before it are empty, its
                            ' time node still becomes child 0 because iZaehler2 only counts added
                            ' nodes.
                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(2) > 0 Then

                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(2) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(2) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(2) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 3")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(3) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(3) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(3) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(3) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 4")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(4) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(4) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(4) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(4) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 5")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(5) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(5) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(5) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(5) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 6")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                        End If

                        ' Day index 1 reads audiMesszeitenMontag. main.iZaehler2 was reset to 0
                        ' just before, so this day's time nodes again start at child 0.
                        If i = 1 Then
                            Dim Stunde, Minute, Sekunde As Integer
                            'Montag
                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(0) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(0) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(0) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(0) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 1")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If


                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(1) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(1) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(1) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(1) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 2")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            ' Minute works on the remainder after the hour is removed. 235959
                            ' gives 23, then Fix(5959 / 100) = 59, then 5959 - 5900 = 59.
                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(2) > 0 Then

                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(2) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(2) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(2) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 3")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(3) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(3) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(3) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(3) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 4")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(4) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(4) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(4) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(4) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 5")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(5) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(5) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(5) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(5) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 6")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If


                            'Montag
                        End If

                        ' Day index 2 reads audiMesszeitenDienstag. Each day block declares its
                        ' own Stunde, Minute and Sekunde, which are scoped to the If block, so the
                        ' names can repeat.
                        If i = 2 Then
                            Dim Stunde, Minute, Sekunde As Integer
                            'Dienstag
                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(0) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(0) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(0) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(0) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 1")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(1) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(1) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(1) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(1) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 2")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            ' The decode does not check ranges. 9999 gives Stunde 0, Minute
                            ' Fix(99.99) = 99 and Sekunde 99, shown as "0:99:99".
                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(2) > 0 Then

                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(2) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(2) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(2) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 3")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(3) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(3) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(3) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(3) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 4")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(4) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(4) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(4) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(4) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 5")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(5) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(5) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(5) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(5) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 6")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If


                        End If

                        ' Day index 3 reads audiMesszeitenMittwoch and adds its nodes under child
                        ' 3 of the day list.
                        If i = 3 Then
                            Dim Stunde, Minute, Sekunde As Integer
                            'Mittwoch
                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(0) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(0) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(0) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(0) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 1")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(1) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(1) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(1) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(1) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 2")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(2) > 0 Then

                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(2) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(2) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(2) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 3")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(3) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(3) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(3) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(3) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 4")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(4) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(4) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(4) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(4) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 5")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(5) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(5) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(5) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(5) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 6")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If
                        End If

                        ' Day index 4 reads audiMesszeitenDonnerstag; labels again run " 1" to "
                        ' 6" by slot.
                        If i = 4 Then
                            Dim Stunde, Minute, Sekunde As Integer
                            'Donnerstag
                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(0) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(0) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(0) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(0) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 1")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(1) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(1) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(1) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(1) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 2")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(2) > 0 Then

                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(2) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(2) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(2) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 3")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            ' Fix truncates toward zero. The values reaching this point are above
                            ' 0, so it behaves like plain integer division.
                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(3) > 0 Then

                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(3) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(3) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(3) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 4")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(4) > 0 Then

                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(4) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(4) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(4) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 5")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(5) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(5) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(5) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(5) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 6")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                        End If

                        ' Day index 5 reads audiMesszeitenFreitag. Only one of the seven If blocks
                        ' matches a given i, so each day list is filled once.
                        If i = 5 Then
                            'Freitag
                            Dim Stunde, Minute, Sekunde As Integer

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(0) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(0) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(0) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(0) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 1")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(1) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(1) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(1) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(1) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 2")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            ' The text is built from i1, i2 and Sekunde. i1 and i2 are plain
                            ' copies of Stunde and Minute, so either pair could be used.
                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(2) > 0 Then

                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(2) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(2) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(2) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 3")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(3) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(3) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(3) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(3) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 4")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(4) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(4) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(4) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(4) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 5")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(5) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(5) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(5) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(5) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 6")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                        End If

                        ' Day index 6 reads audiMesszeitenSamstag. This is the last day, which
                        ' completes the seven day nodes under child 3.
                        If i = 6 Then
                            'Samstag
                            Dim Stunde, Minute, Sekunde As Integer

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(0) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(0) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(0) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(0) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 1")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(1) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(1) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(1) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(1) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 2")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(2) > 0 Then

                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(2) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(2) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(2) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 3")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(3) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(3) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(3) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(3) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 4")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(4) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(4) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(4) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(4) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 5")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If

                            ' Slot 5 is the last slot read, so a day shows at most six time nodes.
                            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(5) > 0 Then


                                Stunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(5) / 10000))
                                i1 = Stunde
                                Minute = CInt(Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(5) - Stunde * 10000) / 100))
                                i2 = Minute
                                Sekunde = CInt(Fix(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(5) - Stunde * 10000) - Minute * 100)

                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes.Add(main.asSpracharray(61) + " 6")
                                main.TreeView2.Nodes(0).Nodes(0).Nodes(main.x6).Nodes(3).Nodes(i).Nodes(main.iZaehler2).Nodes.Add(New TreeNode(CStr(i1) + ":" + CStr(i2) + ":" + CStr(Sekunde)))
                                main.iZaehler2 = main.iZaehler2 + 1

                            End If
                            'Samstag
                        End If

                    Next i

                    ' Back in the outer With on main.TreeView2. Children 4, 5 and 6 are added
                    ' after the day list, so the Nodes(4), Nodes(5) and Nodes(6) references hold
                    ' only while exactly four children come before them.
                    .Nodes(0).Nodes(0).Nodes(main.x6).Nodes.Add(New TreeNode(main.asSpracharray(142)))
                    ' The Byte value is passed to Nodes.Add, which takes text. It is converted
                    ' implicitly and shown as a plain number.
                    .Nodes(0).Nodes(0).Nodes(main.x6).Nodes(4).Nodes.Add(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).bMinTemperaturschwelle)
                    .Nodes(0).Nodes(0).Nodes(main.x6).Nodes.Add(New TreeNode(main.asSpracharray(143)))
                    .Nodes(0).Nodes(0).Nodes(main.x6).Nodes(5).Nodes.Add(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).bMaxTemperaturschwelle)
                    .Nodes(0).Nodes(0).Nodes(main.x6).Nodes.Add(New TreeNode(main.asSpracharray(144)))
                    ' bThermischeDesinfektion is shown the same way, as the number converted to
                    ' text, without translation into a label.
                    .Nodes(0).Nodes(0).Nodes(main.x6).Nodes(6).Nodes.Add(main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).bThermischeDesinfektion)
                    ' main.x6 advances only for shown sensors, so sensor nodes stay contiguous.
                    ' With slots 3 and 7 in use, they become nodes 0 and 1.
                    main.x6 = main.x6 + 1

                End If


            Next main.iZaehler

            ' Expands only the root and the group node. The newly added sensor nodes and their
            ' children stay collapsed.
            .Nodes(0).Expand()
            .Nodes(0).Nodes(0).Expand()

        End With



    End Sub


End Module
