' Validates the edit form for one entry of the A valve table and, only when every check passes,
' writes the form values into main.ST_Archiv.astA_Ventil at the selected valve index and advances
' the editor. The checks run from top to bottom. The channel and the temperature sensor selection
' come first. Then, for program type 1 or 2, up to five start slots are each tested against a
' time-of-day window and against the slot that follows. Every failure sets one shared error flag
' and shows a text taken from main.asSpracharray. Start times are stored as packed HHMMSS integers
' (hours*10000 + minutes*100 + seconds) and most durations as plain seconds, and the weekday combo
' decides which of seven per-day array sets receives the five slots. After a successful save the
' method steps the valve combo forward, calls routines of main and of this module to refresh the
' tree, graphics, sensor list and channel data, and may step the A, B and C channel combos forward
' for the next unassigned entry.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Data.OleDb
Imports System.String


Partial Module A_Ventile

    ''' <summary>
    ''' Reads every value from controls on main, so it can only be called once that form exists with
    ''' the valve, channel, program, slot and routine controls filled in. With Option Strict Off,
    ''' the Decimal values of the numeric controls and the Object returned by SelectedItem are
    ''' converted implicitly when they are compared or stored in the archive fields. There is no
    ''' return value: success shows only as a changed archive entry and an advanced valve selection.
    ''' </summary>
    Public Sub Ventil_Werte_Uebernehmen()

        ' Single error flag for the whole method: any check sets it to 1 and nothing resets it
        ' later. The save block and every slot check after the first one test it for 0, so once a
        ' problem is found, no later slot check runs and at most one slot message appears per
        ' call.
        Dim iFehler As Integer = 0
        Dim iZaehler As Integer
        Dim iZaehler2 As Integer
        Dim iZeitA As Integer

        iFehler = 0

        ' "-------" is the no-channel entry 0 that Kanal() writes, "------" a channel in use.
        If main.cb_Kanal_Nummer_A_Ventile.SelectedItem = "------" Or main.cb_Kanal_Nummer_A_Ventile.SelectedItem = "-------" Then
            ' The user-facing texts are looked up by index in main.asSpracharray, so the wording
            ' depends on the active language table and not on this method.
            MsgBox(main.asSpracharray(29), MsgBoxStyle.OkOnly, "")
            ' The red background stays until a later call passes all checks, because the colours
            ' are reset to white only inside the save block.
            main.cb_Kanal_Nummer_A_Ventile.BackColor = Color.Red
            iFehler = 1
        End If
        ' Program type index 3 needs a real temperature sensor. Index 0 or the placeholder item
        ' counts as none. VB And/Or evaluate both sides, which is harmless here because both sides
        ' only read combo state.
        If main.cb_Programmtyp_A_Ventile.SelectedIndex = 3 And (main.cb_Temperatur_Sensor_A_Ventile.SelectedIndex = 0 Or main.cb_Temperatur_Sensor_A_Ventile.SelectedItem = "--------") Then
            MsgBox(main.asSpracharray(31), MsgBoxStyle.OkOnly, "")
            main.cb_Temperatur_Sensor_A_Ventile.BackColor = Color.Red
            iFehler = 1

        End If


        'Startzeiten auslesen

        If main.cb_Programmtyp_A_Ventile.SelectedIndex = 1 Then
            'Intervall

            If (main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value * 1) > 100 And (main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value * 1 + main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 100 + main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value * 1 + 145) < 235900 Then

                ' Slot 2 counts as present whenever its packed start is above 0, while the range
                ' rule further down needs more than 100. A slot 2 start of 00:00:30 (packed 30) is
                ' therefore treated as present and is then rejected by the range rule with message
                ' 170.
                If (main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1) > 0 Then

                    ' The next slot must start more than one minute after the
                    ' previous one ends. For example, start 60000 (06:00:00) with a duration of 10
                    ' min 0 s ends at 06:11:00 including that minute. Slot 2 must therefore be at least
                    ' 61101. The times are compared in seconds, so seconds carry into minutes
                    ' and minutes into hours: 60050 plus 30 s gives 06:01:20.
                    If (main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value * 1 + 60 + main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value * 1) < (main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1) Then
                        'alles OK
                    Else
                        'Startzeiten überlappen
                        iFehler = 1
                        ' The suffix names the pair of slots that collided, so the same translated
                        ' text serves all four overlap cases.
                        MsgBox(main.asSpracharray(125) + "1 & 2", MsgBoxStyle.OkOnly, "")

                    End If
                End If


            Else
                'Zeitdifferenz bis zum Start zu gering.

                iFehler = 1

                ' Reached when slot 1 starts at 00:01:00 or earlier (packed value not above 100),
                ' or when packed start plus packed duration plus 145 reaches 235900. The sum is
                ' done on packed digits without carry. For example, start 23:55:00 (235500) with 3
                ' min 30 s (330) gives 235975, which is not below 235900, so it fails. A zero slot
                ' 1 start always lands here, so in this program type slot 1 must be filled.
                MsgBox(main.asSpracharray(170))
            End If


            ' Slot 2 is checked only if nothing has failed so far and its packed start is
            ' non-zero. An empty slot 2 is skipped and later stored as 0, and slots 3 to 5 are
            ' still checked on their own.
            If (iFehler = 0 And (main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1) > 0) Then

                ' Same window rule as for slot 1: the start must be after 00:01:00, and packed
                ' start plus packed duration plus 145 must stay below 235900.
                If (main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1) > 100 And (main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1 + main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value * 1 + 145) < 235900 Then

                    ' The seconds of slot 3 come from a control named Startzeit_sekunden_a_3, not
                    ' from the nud_ naming pattern used for slots 1 and 2. A change to the slot 3
                    ' seconds field must use that control in every expression here and in the
                    ' weekday copies.
                    If (main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1) > 0 Then

                        ' Worked case in seconds: slot 2 at 12:00:00 with 2 min 30 s gives 43200 +
                        ' 150 + 60 = 43410, which is 12:03:30. A slot 3 start of 12:03:30 is not
                        ' greater and fails, while 12:03:31 (43411) passes.
                        If (main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1 + 60 + main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value * 1) < (main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 60 + main.Startzeit_sekunden_a_3.Value * 1) Then
                            'alles OK
                        Else
                            'Startzeiten überlappen
                            iFehler = 1
                            ' Only the overlap is reported here. The start fields keep their
                            ' entered values, so the user has to change them before the next
                            ' attempt.
                            MsgBox(main.asSpracharray(125) + "2 & 3", MsgBoxStyle.OkOnly, "")

                        End If
                    End If


                Else
                    'Zeitdifferenz bis zum Start zu gering.
                    iFehler = 1

                    ' Slot 2 failed the window rule. The flag now stops the checks of slots 3, 4
                    ' and 5.
                    MsgBox(main.asSpracharray(170))

                End If

            End If


            ' Same pattern for slot 3: it must be non-zero to be checked, must pass the range
            ' rule, and must end more than one minute before slot 4 starts.
            If (iFehler = 0 And (main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1) > 0) Then

                ' Slot 3 uses the same window test, with its seconds again read from
                ' Startzeit_sekunden_a_3.
                If (main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1) > 100 And (main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1 + main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 100 + main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value * 1 + 145) < 235900 Then

                    ' The hours of slot 4 come from Startzeit_stunden_a_4 and its seconds from
                    ' Startzeit_sekunden_a_4, while its minutes use the nud_ control. All three
                    ' must stay in step across the range, overlap and storage expressions.
                    If (main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1) > 0 Then

                        ' Overlap test between slots 3 and 4 in seconds: the end of slot 3 plus
                        ' the one-minute gap must be strictly earlier than the start of slot 4.
                        If (main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 60 + main.Startzeit_sekunden_a_3.Value * 1 + 60 + main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value * 1) < (main.Startzeit_stunden_a_4.Value * 3600 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 60 + main.Startzeit_sekunden_a_4.Value * 1) Then
                            'alles OK
                        Else
                            'Startzeiten überlappen
                            iFehler = 1
                            ' Reported with the suffix for slots 3 and 4. Nothing is reset.
                            MsgBox(main.asSpracharray(125) + "3 & 4", MsgBoxStyle.OkOnly, "")

                        End If
                    End If


                Else
                    'Zeitdifferenz bis zum Start zu gering.
                    iFehler = 1

                    MsgBox(main.asSpracharray(170))

                End If

            End If


            ' Slot 4 is validated only if no error occurred earlier and its packed start is
            ' non-zero.
            If (iFehler = 0 And (main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1) > 0) Then

                ' Window rule for slot 4 with its own duration fields, mirroring the slot 1 to 3
                ' checks.
                If (main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1) > 100 And (main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1 + main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 100 + main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value * 1 + 145) < 235900 Then

                    ' Slot 5 is compared only if it is present. An empty slot 5 leaves slot 4
                    ' limited by the window rule alone.
                    If (main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1) > 0 Then

                        ' The conversion to seconds carries across minutes and hours. Slot 4 at
                        ' 09:59:30 (35970 s) with 1 min 0 s plus the 60 s gap gives 36090 s, which
                        ' is 10:01:30, so slot 5 must start at 10:01:31 or later.
                        If (main.Startzeit_stunden_a_4.Value * 3600 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 60 + main.Startzeit_sekunden_a_4.Value * 1 + 60 + main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value * 1) < (main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 60 + main.Startzeit_sekunden_a_5.Value * 1) Then
                            'alles OK
                        Else
                            'Startzeiten überlappen
                            iFehler = 1
                            MsgBox(main.asSpracharray(125) + "4 & 5", MsgBoxStyle.OkOnly, "")

                        End If
                    End If


                Else
                    'Zeitdifferenz bis zum Start zu gering.
                    iFehler = 1

                    ' Slot 4 is outside the allowed window. Slot 5 is then not examined in this
                    ' call.
                    MsgBox(main.asSpracharray(170))

                End If

            End If


            ' Slot 5 is the last slot, so it has no successor to compare with. Only the present
            ' test and the window rule apply.
            If (iFehler = 0 And (main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1) > 0) Then

                ' The Then branch is empty on purpose: passing the window rule is all slot 5
                ' needs.
                If (main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1) > 100 And (main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1 + main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 100 + main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value * 1 + 145) < 235900 Then
                    'alles OK
                Else
                    'Zeitdifferenz bis zum Start zu gering.
                    iFehler = 1

                    ' The same message text is used for every window failure, whichever slot
                    ' caused it.
                    MsgBox(main.asSpracharray(170))

                End If

            End If

        End If


        ' Program type 2 runs the same chain of window and overlap checks, but with the max rinse
        ' time fields (nud_maxSpuelzeit_*) in place of the duration fields. Program types 0 and 3
        ' skip slot validation entirely, yet the save block still copies all five slots.
        If main.cb_Programmtyp_A_Ventile.SelectedIndex = 2 Then
            'Maximale Spülzeit

            'Spülzeiten prüfen
            If (main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value * 1) > 100 And (main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value * 1 + main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value * 1 + 145) < 235900 Then

                ' Overlap with slot 2 is tested only when slot 2 has a non-zero packed start.
                If (main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1) > 0 Then

                    ' End of slot 1 is start plus max rinse time plus 60 s, all in seconds. It
                    ' must be strictly before the start of slot 2, exactly as in the interval
                    ' branch.
                    If (main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value * 1 + 60 + main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value * 1) < (main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1) Then
                        'alles OK
                    Else
                        'Startzeiten überlappen
                        main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = 0
                        ' Together with the hours field above and the seconds field below, this
                        ' resets the slot 1 start to 00:00:00 in the form.
                        main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = 0
                        main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = 0

                        ' With slot 1 now at 00:00:00, the next attempt fails slot 1's window rule
                        ' (0 is not above 100) with message 170 until the user enters a new start.
                        iFehler = 1
                        MsgBox(main.asSpracharray(125) + "1 & 2", MsgBoxStyle.OkOnly, "")

                    End If


                End If


            Else
                'Zeitdifferenz bis zum Start zu gering.
                iFehler = 1

                ' Slot 1 failed the window rule. In this branch its start fields are left as
                ' entered, unlike the overlap case above.
                MsgBox(main.asSpracharray(170))
            End If


            ' Slot 2 in program type 2 is checked only when no error has occurred yet and its
            ' packed start is non-zero.
            If (iFehler = 0 And (main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1) > 0) Then

                ' Window rule for slot 2 using its max rinse time minutes and seconds.
                If (main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1) > 100 And (main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1 + main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value * 1 + 145) < 235900 Then

                    If (main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1) > 0 Then

                        ' Overlap test between slots 2 and 3 in seconds, using slot 2's max rinse
                        ' time.
                        If (main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1 + 60 + main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value * 1) < (main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 60 + main.Startzeit_sekunden_a_3.Value * 1) Then
                            'alles OK
                        Else
                            'Startzeiten überlappen
                            main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = 0
                            ' Clears the slot 2 start together with the neighbouring hours and
                            ' seconds assignments.
                            main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = 0
                            main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = 0

                            ' Because the slot 2 start is now zero, the next attempt skips slot 2
                            ' entirely: both the present test and the overlap test with slot 1 see
                            ' 0. A save then stores slot 2 with start 0.
                            iFehler = 1
                            MsgBox(main.asSpracharray(125) + "2 & 3", MsgBoxStyle.OkOnly, "")

                        End If
                    End If


                Else
                    'Zeitdifferenz bis zum Start zu gering.
                    iFehler = 1

                    ' Window failure for slot 2 leaves its fields as entered. Only the overlap
                    ' case clears them.
                    MsgBox(main.asSpracharray(170))

                End If

            End If

            ' Slot 3 is checked only if no error has occurred and its packed start is non-zero.
            If (iFehler = 0 And (main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1) > 0) Then

                ' Window rule for slot 3 with its max rinse time fields.
                If (main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1) > 100 And (main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1 + main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value * 1 + 145) < 235900 Then


                    ' Overlap with slot 4 is tested only when slot 4 is present.
                    If (main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1) > 0 Then

                        If (main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 60 + main.Startzeit_sekunden_a_3.Value * 1 + 60 + main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value * 1) < (main.Startzeit_stunden_a_4.Value * 3600 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 60 + main.Startzeit_sekunden_a_4.Value * 1) Then
                            'alles OK
                        Else
                            'Startzeiten überlappen
                            iFehler = 1
                            ' Unlike the overlaps of slots 1 & 2 and 2 & 3, the start fields stay
                            ' as entered here.
                            MsgBox(main.asSpracharray(125) + "3 & 4", MsgBoxStyle.OkOnly, "")

                        End If
                    End If


                Else
                    'Zeitdifferenz bis zum Start zu gering.
                    main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = 0
                    ' In this branch a window failure of slot 3 clears its start to 00:00:00, so
                    ' the next attempt treats slot 3 as absent.
                    main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = 0
                    main.Startzeit_sekunden_a_3.Value = 0

                    ' The flag prevents the checks of slots 4 and 5 in this call.
                    iFehler = 1

                    MsgBox(main.asSpracharray(170))

                End If

            End If

            ' Slot 4 is checked under the same gate of no earlier error and a non-zero packed
            ' start.
            If (iFehler = 0 And (main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1) > 0) Then

                ' Window rule for slot 4 with its max rinse time fields.
                If (main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1) > 100 And (main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1 + main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value * 1 + 145) < 235900 Then


                    If (main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1) > 0 Then

                        ' Overlap test between slots 4 and 5 in seconds, with the same one-minute
                        ' gap as the other pairs.
                        If (main.Startzeit_stunden_a_4.Value * 3600 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 60 + main.Startzeit_sekunden_a_4.Value * 1 + 60 + main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value * 1) < (main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 60 + main.Startzeit_sekunden_a_5.Value * 1) Then
                            'alles OK
                        Else
                            'Startzeiten überlappen
                            iFehler = 1
                            ' No field is cleared for this pair.
                            MsgBox(main.asSpracharray(125) + "4 & 5", MsgBoxStyle.OkOnly, "")

                        End If
                    End If


                Else
                    'Zeitdifferenz bis zum Start zu gering.
                    main.Startzeit_stunden_a_4.Value = 0
                    ' Clears slot 4's start minutes. The hours and seconds of slot 4 are cleared
                    ' by the lines around it.
                    main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = 0
                    main.Startzeit_sekunden_a_4.Value = 0

                    ' Slot 5 is not checked after this failure.
                    iFehler = 1

                    MsgBox(main.asSpracharray(170))

                End If

            End If


            ' Slot 5 in program type 2 has only the window rule.
            If (iFehler = 0 And (main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1) > 0) Then

                ' The empty Then branch means slot 5 passed.
                If (main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1) > 100 And (main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1 + main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value * 1 + 145) < 235900 Then

                Else
                    'Zeitdifferenz bis zum Start zu gering.
                    main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = 0
                    ' Clears the slot 5 start minutes. The hours above and the seconds below are
                    ' cleared as well.
                    main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = 0
                    main.Startzeit_sekunden_a_5.Value = 0

                    iFehler = 1

                    ' After a window failure of slot 5, its start is cleared to 00:00:00, so slot
                    ' 5 is skipped on the next attempt.
                    MsgBox(main.asSpracharray(170))

                End If

            End If


        End If

        ' Nothing is written to the archive, and the selection does not move, unless every check
        ' above left the flag at 0.
        If iFehler = 0 Then

            ' keine Fehler, Parameter übernehmen

            main.cb_Temperatur_Sensor_A_Ventile.BackColor = Color.White
            ' These fields are reset to white on success. The temperature sensor colour is reset
            ' just above.
            main.cb_Ventil_Nummer_A_Ventile.BackColor = Color.White
            main.nud_Startzeit_Stunden_2Intervall_A_Ventile.BackColor = Color.White
            main.nud_Startzeit_Minuten_2Intervall_A_Ventile.BackColor = Color.White
            main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.BackColor = Color.White
            ' Clears the red marking set by the channel check at the top of the method.
            main.cb_Kanal_Nummer_A_Ventile.BackColor = Color.White


            ' main.iZaehler is a field shared with the rest of main. It is set to the selected
            ' valve index here and set to the same index again further down before each block that
            ' uses it.
            main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex

            ' The radio button chooses between the two temperature modes, which are stored as 1
            ' when checked and 2 otherwise.
            If (main.rbDiffernzTempA.Checked) Then
                main.ST_Archiv.astA_Ventil(main.iZaehler).iTAbsolut = 1
            Else
                main.ST_Archiv.astA_Ventil(main.iZaehler).iTAbsolut = 2
            End If

            ' The stored valve number equals the array slot it is written to, because both come
            ' from the same combo index.
            main.ST_Archiv.astA_Ventil(main.iZaehler).bVentilNummer = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
            ' The channel is stored as the combo index. The channel check at the top only rejected
            ' the two placeholder items.
            main.ST_Archiv.astA_Ventil(main.iZaehler).bKanalNummer = main.cb_Kanal_Nummer_A_Ventile.SelectedIndex
            main.ST_Archiv.astA_Ventil(main.iZaehler).sName = main.tb_Ventil_Name_A_Ventile.Text
            main.ST_Archiv.astA_Ventil(main.iZaehler).sKommentar = main.tb_Kommentar_A_Ventile.Text
            main.ST_Archiv.astA_Ventil(main.iZaehler).bzugeordnetesB_Ventil = main.cb_zugeordnetes_BVentil_A_Ventile.SelectedIndex
            ' The nominal size index selects a row of astNenngroesse, and its two run times are
            ' copied into the valve. The size index itself is not stored, so a later edit of the
            ' size table does not reach valves that were saved earlier.
            main.ST_Archiv.astA_Ventil(main.iZaehler).bLaufzeitOeffnen = main.ST_Archiv.astNenngroesse(main.cb_Nenngroesse_A_Ventile.SelectedIndex).bLaufzeit1
            main.ST_Archiv.astA_Ventil(main.iZaehler).bLaufzeitSchliessen = main.ST_Archiv.astNenngroesse(main.cb_Nenngroesse_A_Ventile.SelectedIndex).bLaufzeit2
            main.ST_Archiv.astA_Ventil(main.iZaehler).bSensorVolumen = main.cb_Volumen_Sensor_A_Ventile.SelectedIndex
            main.ST_Archiv.astA_Ventil(main.iZaehler).bProgramm = main.cb_Programmtyp_A_Ventile.SelectedIndex
            ' The inlet temperature sensor is set to 1 on every successful save, whatever the form
            ' shows.
            main.ST_Archiv.astA_Ventil(main.cb_Ventil_Nummer_A_Ventile.SelectedIndex).bSensor_Temperatur_Eingang = 1
            ' Indexed by the combo directly, which here equals main.iZaehler. Stores the outlet
            ' sensor as the combo index, so 0 is stored when nothing was chosen in the other
            ' program types.
            main.ST_Archiv.astA_Ventil(main.cb_Ventil_Nummer_A_Ventile.SelectedIndex).bSensor_Temperatur_Ausgang = main.cb_Temperatur_Sensor_A_Ventile.SelectedIndex


            main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
            ' main.iZaehler2 now holds the routine weekday index. It is replaced by the schedule
            ' weekday index further down.
            main.iZaehler2 = main.CbRoutine_Wochentag_a.SelectedIndex

            ' SelectedIndex is -1 when nothing is selected, so the routine values are written only
            ' when both a valve and a routine weekday are chosen.
            If (main.iZaehler >= 0 And main.iZaehler2 >= 0) Then

                ' Routine start is packed HHMMSS. For example, 05:30:15 becomes 53015.
                main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) = main.nud_Routine_Startzeit_Stunden_A_Ventile.Value * 10000 + main.nud_Routine_Startzeit_Minuten_A_Ventile.Value * 100 + main.nud_Routine_Startzeit_Sekunden_A_Ventile.Value * 1
                ' Stored here as packed MMSS (minutes*100 + seconds). The routine block after the
                ' weekday copy writes the same element again as minutes*60 + seconds, and that
                ' later value remains when the method ends. For example, 2 min 30 s is 230 here
                ' and 150 afterwards.
                main.ST_Archiv.astA_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler2) = main.nud_Routine_Dauer_Minuten_A_Ventile.Value * 100 + main.nud_Routine_Dauer_Sekunden_A_Ventile.Value * 1

            End If

            main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
            ' From here on main.iZaehler2 is the schedule weekday that chooses which per-day
            ' arrays receive the five slots.
            main.iZaehler2 = main.cb_Wochentage_A_Ventile.SelectedIndex


            ' The general max rinse time is stored in seconds. For example, 4 min 10 s becomes
            ' 250.
            main.ST_Archiv.astA_Ventil(main.iZaehler).iMaxSpuelzeit = main.nud_maxSpuelzeit_Minuten_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_A_Ventile.Value * 1

            ' A value of 0 is not written, so the previously stored start delta stays. This path
            ' cannot set it back to 0.
            If (main.nud_Temperatur_Start_A_Ventile.Value > 0) Then
                main.ST_Archiv.astA_Ventil(main.iZaehler).bStartdeltaTemperatur = main.nud_Temperatur_Start_A_Ventile.Value
            End If

            ' Same rule for the stop delta: only positive form values replace the stored one.
            If (main.nud_Temperatur_Stopp_A_Ventile.Value > 0) Then
                main.ST_Archiv.astA_Ventil(main.iZaehler).bStoppdeltaTemperatur = main.nud_Temperatur_Stopp_A_Ventile.Value
            End If

            ' If no schedule weekday is selected (-1), the lock times and all per-day arrays stay
            ' unchanged, while the fields above have already been written.
            If (main.iZaehler >= 0 And main.iZaehler2 >= 0) Then

                ' Lock start and end are stored as packed HHMMSS and do not depend on the weekday,
                ' but they are written only under the weekday guard.
                main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_start = main.nud_Sperrzeit_Start_Stunden_A_Ventile.Value * 10000 + main.nud_Sperrzeit_Start_MInuten_A_Ventile.Value * 100 + main.nud_Sperrzeit_Start_Sekunden_A_Ventile.Value * 1
                main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_stopp = main.nud_Sperrzeit_End_Stunden_A_Ventile.Value * 10000 + main.nud_Sperrzeit_End_Minuten_A_Ventile.Value * 100 + main.nud_Sperrzeit_End_Sekunden_A_Ventile.Value * 1

                ' Weekday index 0 fills the ...Sonntag arrays, 1 the ...Montag arrays and so on up
                ' to 6 for ...Samstag. Exactly one of the seven blocks runs for indexes 0 to 6.
                If (main.iZaehler2 = 0) Then
                    ' Slot starts are stored packed. For example, 07:05:30 becomes 70530, and an
                    ' unused slot is stored as 0.
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(0) = main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(1) = main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(2) = main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(3) = main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(4) = main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1

                    ' Durations are stored as seconds, not packed. For example, 3 min 20 s becomes
                    ' 200, so readers of these arrays must not treat them like the packed start
                    ' values.
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(0) = main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(1) = main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(2) = main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(3) = main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(4) = main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value * 1

                    ' Max rinse times are stored in seconds like the durations. They are copied in
                    ' every program type, not only type 2.
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value * 1

                    ' Rinse quantities are copied straight from the numeric controls with no unit
                    ' conversion.
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(0) = main.nud_Spuelmenge_1Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(1) = main.nud_Spuelmenge_2Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(2) = main.nud_Spuelmenge_3Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(3) = main.nud_Spuelmenge_4Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(4) = main.nud_Spuelmenge_5Intervall_A_Ventile.Value
                End If

                ' The Monday arrays receive the same layout: packed starts, durations in seconds,
                ' max rinse times in seconds and raw quantities.
                If (main.iZaehler2 = 1) Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(0) = main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(1) = main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(2) = main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(3) = main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(4) = main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(0) = main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(1) = main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(2) = main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(3) = main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(4) = main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(0) = main.nud_Spuelmenge_1Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(1) = main.nud_Spuelmenge_2Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(2) = main.nud_Spuelmenge_3Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(3) = main.nud_Spuelmenge_4Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(4) = main.nud_Spuelmenge_5Intervall_A_Ventile.Value
                End If

                ' The Tuesday block mirrors the Sunday layout element by element.
                If (main.iZaehler2 = 2) Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(0) = main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(1) = main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(2) = main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(3) = main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(4) = main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(0) = main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(1) = main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(2) = main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(3) = main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(4) = main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(0) = main.nud_Spuelmenge_1Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(1) = main.nud_Spuelmenge_2Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(2) = main.nud_Spuelmenge_3Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(3) = main.nud_Spuelmenge_4Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(4) = main.nud_Spuelmenge_5Intervall_A_Ventile.Value
                End If


                ' The Wednesday block mirrors the Sunday layout. Slot 3 seconds and slot 4 hours
                ' again come from the ..._a_3 and ..._a_4 controls.
                If (main.iZaehler2 = 3) Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) = main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) = main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) = main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) = main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) = main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(0) = main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(1) = main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(2) = main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(3) = main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(4) = main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0) = main.nud_Spuelmenge_1Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1) = main.nud_Spuelmenge_2Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2) = main.nud_Spuelmenge_3Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3) = main.nud_Spuelmenge_4Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4) = main.nud_Spuelmenge_5Intervall_A_Ventile.Value
                End If

                ' The Thursday block mirrors the Sunday layout.
                If (main.iZaehler2 = 4) Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) = main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) = main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) = main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) = main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) = main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(0) = main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(1) = main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(2) = main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(3) = main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(4) = main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value * 1


                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0) = main.nud_Spuelmenge_1Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1) = main.nud_Spuelmenge_2Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2) = main.nud_Spuelmenge_3Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3) = main.nud_Spuelmenge_4Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4) = main.nud_Spuelmenge_5Intervall_A_Ventile.Value
                End If

                ' The Friday block mirrors the Sunday layout.
                If (main.iZaehler2 = 5) Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(0) = main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(1) = main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(2) = main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(3) = main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(4) = main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(0) = main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(1) = main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(2) = main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(3) = main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(4) = main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(0) = main.nud_Spuelmenge_1Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(1) = main.nud_Spuelmenge_2Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(2) = main.nud_Spuelmenge_3Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(3) = main.nud_Spuelmenge_4Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(4) = main.nud_Spuelmenge_5Intervall_A_Ventile.Value
                End If

                ' The Saturday block mirrors the Sunday layout. An index above 6 would match none
                ' of the blocks and store no slots.
                If (main.iZaehler2 = 6) Then
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(0) = main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(1) = main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(2) = main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_3.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(3) = main.Startzeit_stunden_a_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_4.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(4) = main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + main.Startzeit_sekunden_a_5.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(0) = main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(1) = main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(2) = main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(3) = main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(4) = main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value * 1
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value * 1

                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(0) = main.nud_Spuelmenge_1Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(1) = main.nud_Spuelmenge_2Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(2) = main.nud_Spuelmenge_3Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(3) = main.nud_Spuelmenge_4Intervall_A_Ventile.Value
                    main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(4) = main.nud_Spuelmenge_5Intervall_A_Ventile.Value

                End If

            End If

            ' Restores main.iZaehler2 to the routine weekday, because the weekday copy above used
            ' it for the schedule day.
            main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
            main.iZaehler2 = main.CbRoutine_Wochentag_a.SelectedIndex


            ' Same guard as before: both a valve and a routine weekday must be selected.
            If (main.iZaehler >= 0 And main.iZaehler2 >= 0) Then

                ' Element 4 is cleared first. If the routine weekday is 4, the input is written
                ' back into it straight away. For any other day it stays 0 unless the all-empty
                ' rule below fills it.
                main.ST_Archiv.astA_Ventil(main.iZaehler).ashDauerRoutine(4) = 0    ' Routine_Dauer Sonntag_Donnerstag nicht zulässig
                main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(4) = 0    ' Routine_Startzeit Sonntag_Donnerstag nicht zulässig

                ' Eingabewert wieder zugewiesen
                main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) = main.nud_Routine_Startzeit_Stunden_A_Ventile.Value * 10000 + main.nud_Routine_Startzeit_Minuten_A_Ventile.Value * 100 + main.nud_Routine_Startzeit_Sekunden_A_Ventile.Value * 1
                ' Overwrites the packed MMSS value stored earlier with plain seconds. For example,
                ' 1 min 5 s is stored as 65.
                main.ST_Archiv.astA_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler2) = main.nud_Routine_Dauer_Minuten_A_Ventile.Value * 60 + main.nud_Routine_Dauer_Sekunden_A_Ventile.Value * 1

            End If

            ' Counts how many of the seven routine durations are 0. The same variable is reused
            ' later to hold a channel index.
            Dim izaehler3 As Integer = 0


            ' Routinefelder irregelmäßiges Laufzeitverhalten des Ventils beseitigen, wenn 7 leere Felder vorhanden sind

            For iZaehler2 = 0 To 6 Step 1
                ' main.iZaehler still holds the valve index set just above, while the local
                ' iZaehler2 runs over the seven routine days.
                If main.ST_Archiv.astA_Ventil(main.iZaehler).ashDauerRoutine(iZaehler2) = 0 Then
                    izaehler3 = izaehler3 + 1

                End If


            Next

            ' Only when all seven routine durations are 0 does element 4 get the fixed values from
            ' main. A single non-zero day leaves all seven as they are.
            If izaehler3 = 7 Then
                ' For example, with every routine duration left at 0 min 0 s, element 4 receives
                ' main.iRoutine_Dauer_fixwert and main.iRoutine_Startzeit_fixwert instead of
                ' zeros.
                main.ST_Archiv.astA_Ventil(main.iZaehler).ashDauerRoutine(4) = main.iRoutine_Dauer_fixwert
                main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(4) = main.iRoutine_Startzeit_fixwert

            End If


            iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex

            For main.iZaehler2 = 0 To 6 Step 1
                iZeitA = main.ST_Archiv.astA_Ventil(iZaehler).aiStartzeitRoutine(main.iZaehler2) + main.ST_Archiv.astA_Ventil(iZaehler).ashDauerRoutine(main.iZaehler2)

            Next

            ' erhöhen der Anzahl Ventile

            iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex

            ' Inside the save block the flag is 0 at this point, so the valve selection is
            ' advanced after each save.
            If iFehler = 0 Then
                ' Ventilauswahl nur erhöhen, wenn zuvor kein Fehler aufgetreten ist
                If main.cb_Ventil_Nummer_A_Ventile.SelectedIndex < 50 Then
                    ' Moves the editor to the next valve. For example, after saving valve 7 the
                    ' combo shows 8, while valve 50 stays selected. Setting SelectedIndex raises
                    ' the combo's SelectedIndexChanged event, so its handlers run before the next
                    ' line.
                    main.cb_Ventil_Nummer_A_Ventile.SelectedIndex = iZaehler + 1

                End If

                ' Runs after the selection has moved, so it sees the newly selected valve index.
                Call main.Baum_Aktuallisieren()

            End If

            If iFehler = 0 Then

                ' The refresh calls below run in a fixed order after the archive write, so each of
                ' them sees the values just stored.
                Call Darstellung.grafik_anzeigen()

                ' Anzeige der Temperatursensoren im Combo
                Call TemperaturSensoren_Aktuallisieren_AVentile()
                ' Aktualisieren der Ventileparameter
                Call Hand()

                ' Verwaltung der Kanalnummer

                If main.cb_Ventil_Nummer_A_Ventile.SelectedIndex <= 50 Then

                    ' iZaehler now holds the newly selected valve index, not the one that was just
                    ' saved.
                    iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
                    ' Index 50 is reached after saving valve 49 or 50. In that case the A channel
                    ' combo simply steps forward by one.
                    If iZaehler = 50 Then

                        izaehler3 = main.cb_Kanal_Nummer_A_Ventile.SelectedIndex
                        ' The channel combo is never moved past index 110.
                        If main.cb_Kanal_Nummer_A_Ventile.SelectedIndex < 110 Then
                            main.cb_Kanal_Nummer_A_Ventile.SelectedIndex = main.cb_Kanal_Nummer_A_Ventile.SelectedIndex + 1
                        End If
                    End If
                    ' For a lower index, the channel steps forward only if the entry one past the
                    ' new selection has channel 0. For example, saving valve 3 selects 4, and
                    ' astA_Ventil(5) is then examined.
                    If iZaehler < 50 And main.cb_Ventil_Nummer_A_Ventile.SelectedIndex <> 50 Then
                        ' A channel number of 0 marks an entry without a channel, which is why the
                        ' combo is advanced only in that case.
                        If main.ST_Archiv.astA_Ventil(iZaehler + 1).bKanalNummer = 0 Then
                            If main.cb_Kanal_Nummer_A_Ventile.SelectedIndex < 110 Then
                                main.cb_Kanal_Nummer_A_Ventile.SelectedIndex = main.cb_Kanal_Nummer_A_Ventile.SelectedIndex + 1
                            End If
                        End If
                    End If

                    ' The B channel combo follows the same rule, based on the current B valve
                    ' selection, which this method does not change. It applies up to B index 9 and
                    ' only while the A selection is not 50.
                    iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
                    If iZaehler < 10 And main.cb_Ventil_Nummer_A_Ventile.SelectedIndex <> 50 Then
                        ' Reads astB_Ventil one past the current B selection. If that entry has no
                        ' channel yet, the B channel combo steps forward up to index 110.
                        If main.ST_Archiv.astB_Ventil(iZaehler + 1).bKanalNummer = 0 Then
                            If main.cb_Kanal_Nummer_B_Ventile.SelectedIndex < 110 Then
                                main.cb_Kanal_Nummer_B_Ventile.SelectedIndex = main.cb_Kanal_Nummer_B_Ventile.SelectedIndex + 1
                            End If
                        End If
                    End If

                    ' The C valves use the same rule with an index limit of 50 and their own
                    ' channel combo.
                    iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
                    If iZaehler < 50 And main.cb_Ventil_Nummer_A_Ventile.SelectedIndex <> 50 Then
                        If main.ST_Archiv.astC_Ventil(iZaehler + 1).bKanalNummer = 0 Then
                            If main.cb_Kanal_Nummer_C_Ventile.SelectedIndex < 110 Then
                                main.cb_Kanal_Nummer_C_Ventile.SelectedIndex = main.cb_Kanal_Nummer_C_Ventile.SelectedIndex + 1
                            End If
                        End If
                    End If

                End If

                ' Runs last, after the A, B and C channel combos have been adjusted, so it sees
                ' their final selections.
                Call main.Kanal_Aktuallisieren()


            End If

        End If

    End Sub

End Module
