''' <summary>
''' Moves the values entered on the C-valve page into ST_Archiv.astC_Ventil. It validates the
''' selections and up to five daily intervals, then stores the entry for the selected valve and
''' weekday. Finally it advances the page to the next valve and channel and refreshes the display.
''' </summary>
Module C_Ventile
    '----------------------------
    'Auslesen der Bediensystemwerte und übertragen in das Structur-array der jeweiligen Programmzweige
    Public Sub Ventil_Werte_Uebernehmen()

        ' Used as a flag, not a count: every failed check sets it to 1. Nothing is written to
        ' ST_Archiv unless it is still 0 at the end. Each check reports through MsgBox and colours
        ' the offending control red.
        Dim Fehlerzaehler As Integer = 0 'Zählt Fehler
        ' These indices are reused. The C value first holds the volume-sensor index and later the
        ' valve index. The A value first holds the C-valve index and later the A-valve index.
        Dim iVentilNummer_auslesen_A, iVentilNummer_auslesen_B, iVentilNummer_auslesen_C As Integer
        ' Holds the overflow-sensor index first, then the selected valve index, and finally the C
        ' channel index. Each use overwrites the previous value.
        Dim bystNummer_C_Ventil As Integer
        ' True when the valve just saved is index 50, the last one. The page then stays on valve
        ' 50 instead of advancing.
        Dim bLetztesVentil As Boolean
        Dim iNameindex As String
        ' Local counterpart of the shared main.iZaehler. It is assigned from interval 5's packed
        ' start and later from main.iZaehler, but every ST_Archiv write below indexes with
        ' main.iZaehler or the valve list's index, never with this local.
        Dim iZaehler As Integer

        ' The flag is reset at the start of every call, so a page that failed on an earlier click
        ' is judged only on the values it holds now.
        Fehlerzaehler = 0
        ' Takes the channel list's selected item as text. The placeholder test below reads
        ' SelectedItem again rather than this copy, so changing this variable does not change what
        ' is checked.
        iNameindex = main.cb_Kanal_Nummer_C_Ventile.SelectedItem

        '----------------------------
        'Prüfung der Werte (ohne Fehlermeldung gehts nicht weiter)
        'Fehler, kein Kanal ausgewählt
        If main.cb_Kanal_Nummer_C_Ventile.SelectedItem = "-------" Or _
           main.cb_Kanal_Nummer_C_Ventile.SelectedItem = "------" Then
            ' Both dash placeholders in the channel list mean no channel was chosen. The sensor
            ' checks and the interval 1 check still run after this, so one pass can show several
            ' messages.
            MsgBox(main.asSpracharray(29), MsgBoxStyle.OkOnly, "")
            ' Colouring marks the list without leaving the method, so one click can leave several
            ' lists red at once, together with one message box per failed check.
            main.cb_Kanal_Nummer_C_Ventile.BackColor = Color.Red
            Fehlerzaehler = 1
        End If

        ' Index 0 of the volume-sensor list is treated as no sensor. Program type 2 needs an index
        ' of at least 1, whatever text is shown.
        iVentilNummer_auslesen_C = main.cb_Volumen_Sensor_C_Ventile.SelectedIndex
        '----------------------------
        'Fehler, kein Wert eingetragen: Impulse, Impuls
        If main.cb_Volumen_Sensor_C_Ventile.SelectedItem = "--------" Or _
           (iVentilNummer_auslesen_C < 1 And main.cb_Programmtyp_C_Ventile.SelectedIndex = 2) Then
            ' The message text comes from main.asSpracharray by index, so the placeholder case and
            ' the type 2 index case share one message. With program type 2 and the list on index
            ' 0, the message appears whatever text index 0 shows.
            MsgBox(main.asSpracharray(32), MsgBoxStyle.OkOnly, "")
            main.cb_Volumen_Sensor_C_Ventile.BackColor = Color.Red
            Fehlerzaehler = 1
        End If

        '----------------------------
        'Fehler, Temperatursensor nicht ausgewählt
        If main.cb_Programmtyp_C_Ventile.SelectedIndex = 3 Then
            ' Only program type 3 needs the temperature sensor. The empty text and "Sensor
            ' auswählen" are rejected as well as the dash placeholder.
            If main.cb_Temperatur_Sensor_C_Vetile.SelectedItem = "--------" Or _
               main.cb_Temperatur_Sensor_C_Vetile.SelectedItem = "" Or _
               main.cb_Temperatur_Sensor_C_Vetile.SelectedItem = "Sensor auswählen" Then
                ' Message 31 of main.asSpracharray is used only here. The list is coloured red in
                ' the same way as the channel, volume and overflow lists, and it keeps that colour
                ' until a later click passes every check.
                MsgBox(main.asSpracharray(31), MsgBoxStyle.OkOnly, "")
                main.cb_Temperatur_Sensor_C_Vetile.BackColor = Color.Red
                Fehlerzaehler = 1
            End If
        End If
        '----------------------------
        'Fehler, kein Ventil ausgewählt
        bystNummer_C_Ventil = main.cb_Ueberlauf_C_Ventile.SelectedIndex
        ' The overflow selection is required for every program type.
        If main.cb_Ueberlauf_C_Ventile.SelectedItem = "--------" Then
            ' Only the placeholder text is compared. No index is tested, so any real entry passes
            ' whatever program type is chosen. bystNummer_C_Ventil already holds the list's index
            ' but is not consulted by this check.
            MsgBox(main.asSpracharray(179), MsgBoxStyle.OkOnly, "")
            main.cb_Ueberlauf_C_Ventile.BackColor = Color.Red
            Fehlerzaehler = 1
        End If

        '----------------------------
        'Programmtyp 1: Intervalle mit Dauer
        If main.cb_Programmtyp_C_Ventile.SelectedIndex = 1 Then
            '----------------------------
            '1.Intervall Startzeit und Ende innerhalb des Tages
            If (main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value) > 100 And _
               (main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value + main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value + 130) < 235900 Then
                ' An interval counts as used only when its packed start is above 0. A start of
                ' 00:00:00 switches it off and skips all of its checks.
                If (main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value) > 0 Then
                    '2.Intervall Startzeit > Ende 1.Intervall
                    If (main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value + 60 + main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value) < (main.Startzeit_stunden_c_2.Value * 3600 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value) Then
                    Else
                        ' Reached when interval 2 does not start after the end of interval 1 plus
                        ' one minute, counted in seconds. With interval 1 at 06:00:00 lasting 10:30,
                        ' the limit is 06:11:30. Interval 2 must then start at 06:11:31 (61131) or
                        ' later.
                        Fehlerzaehler = 1
                        ' The asSpracharray(125) text is followed by the two interval numbers, so
                        ' the user learns which neighbouring pair clashes. At most one such pair
                        ' message can appear per click, because each later interval block first
                        ' requires the flag to be 0.
                        MsgBox(main.asSpracharray(125) & "1 & 2", MsgBoxStyle.OkOnly, "")
                    End If
                End If
            Else
                ' Interval 1 is the one interval that cannot be switched off. For program types 1
                ' and 2 its packed start must be above 100, so 00:00:00, which turns intervals 2
                ' to 5 off, makes interval 1 fail here. With 06:00:00 and 10 min 30 s the end test
                ' sums 60000 + 1030 + 130 = 61160, well below 235900.
                Fehlerzaehler = 1
                ' Shown when an interval starts at or before 00:01:00 or would end too close to
                ' midnight. The same message is used for every interval and both program types.
                MsgBox(main.asSpracharray(170))
            End If

            '----------------------------
            '2. Intervall aktiv
            If Fehlerzaehler = 0 And (main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value) > 0 Then
                ' Intervals 2 to 5 are checked only while no earlier check has failed, so at most
                ' one interval message appears per pass. Each used interval must meet the same day
                ' bounds as interval 1, and the next used interval must start more than one minute
                ' after it ends.
                If (main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value) > 100 And _
                   (main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value + main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value + 130) < 235900 Then
                    ' The ordering checks only run between neighbouring intervals that are both
                    ' used. If interval 3 is switched off, interval 4 is never compared with
                    ' interval 2.
                    If (main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value) > 0 Then
                        '3.Intervall Startzeit > Ende 2.Intervall
                        If (main.Startzeit_stunden_c_2.Value * 3600 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value + 60 + main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value) < (main.Startzeit_stunden_c_3.Value * 3600 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value) Then
                        Else
                            ' Example: interval 2 at 12:00:00 lasting 5 min gives 43200 + 60 + 300
                            ' = 43560 s. Interval 3 must start later than that, so 12:06:00 (43560
                            ' s) fails here and 12:06:01 passes.
                            Fehlerzaehler = 1
                            ' Because the flag is now 1, the blocks for intervals 3, 4 and 5 below
                            ' are skipped, and this pair message is the last interval message of
                            ' the click.
                            MsgBox(main.asSpracharray(125) & "2 & 3", MsgBoxStyle.OkOnly, "")
                        End If
                    End If
                Else
                    ' Interval 2 failed its day bounds. Example: 23:50:00 lasting 9 min gives
                    ' 235000 + 900 + 130 = 236030, which is not below 235900.
                    Fehlerzaehler = 1
                    MsgBox(main.asSpracharray(170))
                End If
            End If

            '----------------------------
            '3. Intervall aktiv
            If Fehlerzaehler = 0 And (main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value) > 0 Then
                ' Interval 3 gets the same bounds as interval 1. Example: 20:30:50 lasting 12 min
                ' 40 s gives 203050 + 1240 + 130 = 204420, inside the day, so the ordering test
                ' against interval 4 follows.
                If (main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value) > 100 And _
                   (main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value + main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value + 130) < 235900 Then
                    ' Interval 4 is compared with interval 3 only when interval 4's packed start
                    ' is above 0. Otherwise interval 3 is accepted on its day bounds alone.
                    If (main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value) > 0 Then
                        '4.Intervall Startzeit > Ende 3.Intervall
                        If (main.Startzeit_stunden_c_3.Value * 3600 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value + 60 + main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value) < (main.Startzeit_stunden_c_4.Value * 3600 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value) Then
                        Else
                            ' Reached when interval 4 starts at or before the end of interval 3
                            ' plus one minute. The comparison is in seconds, not in the packed
                            ' form used for the day bounds.
                            Fehlerzaehler = 1
                            MsgBox(main.asSpracharray(125) & "3 & 4", MsgBoxStyle.OkOnly, "")
                        End If
                    End If
                Else
                    ' Interval 3 failed its bounds. Intervals 4 and 5 are not examined on this
                    ' click, so a fault there only shows after this one is corrected.
                    Fehlerzaehler = 1
                    MsgBox(main.asSpracharray(170))
                End If
            End If

            '----------------------------
            '4. Intervall aktiv
            If Fehlerzaehler = 0 And (main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value) > 0 Then
                ' These are interval 4's day bounds, reached only when intervals 1 to 3 passed.
                ' Example: 00:00:59 packs to 59, which is not above 100, so an interval started in
                ' the first minute is refused.
                If (main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value) > 100 And _
                   (main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value + main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value + 130) < 235900 Then
                    ' Whether interval 5 is used is decided by the same packed > 0 test as
                    ' elsewhere. A start of 00:00:01 therefore counts as used and is then refused
                    ' by interval 5's own bounds check.
                    If (main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value) > 0 Then
                        '5.Intervall Startzeit > Ende 4.Intervall
                        If (main.Startzeit_stunden_c_4.Value * 3600 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value + 60 + main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value) < (main.Startzeit_stunden_c_5.Value * 3600 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value) Then
                        Else
                            ' Example: interval 4 at 18:00:00 for 30 min gives 64800 + 60 + 1800 =
                            ' 66660 s, so interval 5 must start at 18:31:01 or later.
                            Fehlerzaehler = 1
                            MsgBox(main.asSpracharray(125) & "4 & 5", MsgBoxStyle.OkOnly, "")
                        End If
                    End If
                Else
                    ' Interval 4 failed its bounds, so interval 5 is not examined on this click.
                    Fehlerzaehler = 1
                    MsgBox(main.asSpracharray(170))
                End If
            End If

            '----------------------------
            '5. Intervall aktiv
            If Fehlerzaehler = 0 And (main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value) > 0 Then
                ' Interval 5 has no successor, so only the day bounds apply to it.
                If (main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value) > 100 And _
                   (main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value + main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value + 130) < 235900 Then
                    ' The packed start of interval 5 is kept only in the local iZaehler. The save
                    ' block assigns that local again before anything reads it.
                    iZaehler = main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value 'zwischenspeichern für Übernahme des Arrays
                Else
                    ' Interval 5 failed its day bounds. Example: 23:57:00 lasting 2 min gives
                    ' 235700 + 200 + 130 = 236030, which fails, while 23:50:00 with the same
                    ' duration gives 235330 and passes.
                    Fehlerzaehler = 1
                    MsgBox(main.asSpracharray(170))
                End If
            End If
        End If

        '----------------------------
        'Programmtyp 2: Intervalle mit Spülzeit
        If main.cb_Programmtyp_C_Ventile.SelectedIndex = 2 Then
            '----------------------------
            '1.Intervall Startzeit und Ende der Spülzeit innerhalb des Tages
            If (main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value) > 100 And _
               (main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value + main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value + 130) < 235900 Then
                ' Type 2 repeats the type 1 checks, but uses each interval's maximum flush time
                ' instead of its duration to find where the interval ends. The same packing and
                ' the same margins apply.
                If (main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value) > 0 Then
                    '2.Intervall Startzeit > Ende 1.Intervall
                    If (main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 3600 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value + 60 + main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value) < (main.Startzeit_stunden_c_2.Value * 3600 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value) Then
                    Else
                        ' Example for type 2: interval 1 at 08:00:00 with a maximum flush time of
                        ' 3 min gives 28800 + 60 + 180 = 29040 s, so interval 2 must start after
                        ' 08:04:00.
                        Fehlerzaehler = 1
                        MsgBox(main.asSpracharray(125) & "1 & 2", MsgBoxStyle.OkOnly, "")
                    End If
                End If
            Else
                ' This is the same failure as in type 1, but the end is found from interval 1's
                ' nud_maxSpuelzeit controls. No type 2 check reads the Dauer controls.
                Fehlerzaehler = 1
                MsgBox(main.asSpracharray(170))
            End If

            '----------------------------
            '2. Intervall aktiv
            If Fehlerzaehler = 0 And (main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value) > 0 Then
                ' Interval 2 of type 2 must start after 00:01:00 and, with its maximum flush time
                ' plus 130, stay below 23:59:00.
                If (main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value) > 100 And _
                   (main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value + main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value + 130) < 235900 Then
                    ' The same packed > 0 test as in type 1 decides whether interval 3 exists
                    ' before it is ordered after interval 2.
                    If (main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value) > 0 Then
                        '3.Intervall Startzeit > Ende 2.Intervall
                        If (main.Startzeit_stunden_c_2.Value * 3600 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value + 60 + main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value) < (main.Startzeit_stunden_c_3.Value * 3600 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value) Then
                        Else
                            ' Interval 3 starts no more than one minute after interval 2's start
                            ' plus its maximum flush time, counted in seconds.
                            Fehlerzaehler = 1
                            MsgBox(main.asSpracharray(125) & "2 & 3", MsgBoxStyle.OkOnly, "")
                        End If
                    End If
                Else
                    ' Interval 2 of type 2 fails its bounds. Intervals 3 to 5 are left unchecked
                    ' for this click.
                    Fehlerzaehler = 1
                    MsgBox(main.asSpracharray(170))
                End If
            End If

            '----------------------------
            '3. Intervall aktiv
            If Fehlerzaehler = 0 And (main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value) > 0 Then
                ' This is interval 3 of type 2. Example: 12:00:00 with a flush time of 59 min 59 s
                ' gives 120000 + 5959 + 130 = 126089, inside the day.
                If (main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value) > 100 And _
                   (main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value + main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value + 130) < 235900 Then
                    If (main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value) > 0 Then
                        '4.Intervall Startzeit > Ende 3.Intervall
                        If (main.Startzeit_stunden_c_3.Value * 3600 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value + 60 + main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value) < (main.Startzeit_stunden_c_4.Value * 3600 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value) Then
                        Else
                            ' Example: interval 3 starts at 12:00:00 with a 10 min flush time,
                            ' which is 43800 s. Adding 60 gives 43860, so interval 4 starting at
                            ' 12:11:00 fails and 12:11:01 passes.
                            Fehlerzaehler = 1
                            MsgBox(main.asSpracharray(125) & "3 & 4", MsgBoxStyle.OkOnly, "")
                        End If
                    End If
                Else
                    Fehlerzaehler = 1
                    MsgBox(main.asSpracharray(170))
                End If
            End If

            '----------------------------
            '4. Intervall aktiv
            If Fehlerzaehler = 0 And (main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value) > 0 Then
                ' Interval 4 of type 2 follows the same pattern. Only the maximum flush controls
                ' change from interval to interval.
                If (main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value) > 100 And _
                   (main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value + main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value + 130) < 235900 Then
                    If (main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value) > 0 Then
                        '5.Intervall Startzeit > Ende 4.Intervall
                        If (main.Startzeit_stunden_c_4.Value * 3600 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value + 60 + main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value) < (main.Startzeit_stunden_c_5.Value * 3600 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value) Then
                        Else
                            Fehlerzaehler = 1
                            MsgBox(main.asSpracharray(125) & "4 & 5", MsgBoxStyle.OkOnly, "")
                        End If
                    End If
                Else
                    ' Reached when interval 4's start is at or before 00:01:00, or when its start
                    ' plus maximum flush time plus 130 reaches 235900.
                    Fehlerzaehler = 1
                    MsgBox(main.asSpracharray(170))
                End If
            End If

            '----------------------------
            '5. Intervall aktiv
            If Fehlerzaehler = 0 And (main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value) > 0 Then
                ' The Then branch is empty, so only a failure acts. With a flush time of 0, the
                ' latest start that passes is 23:57:59 (235759 + 130 = 235889). A start of
                ' 23:58:00 gives 235930 and fails.
                If (main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value) > 100 And _
                   (main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value + main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value + 130) < 235900 Then
                Else
                    Fehlerzaehler = 1
                    MsgBox(main.asSpracharray(170))
                End If
            End If
        End If

        '----------------------------
        'Übernahmen der Werte im Array
        If Fehlerzaehler = 0 Then

            ' The local takes whatever index the shared field still holds from an earlier call.
            ' The shared field itself is pointed at the selected valve a few statements later.
            iZaehler = main.iZaehler
            ' Written with the valve list's index directly, before main.iZaehler is pointed at it.
            ' The same field is written again further down with the same value.
            main.ST_Archiv.astC_Ventil(main.cb_Ventil_Nummer_C_Ventile.SelectedIndex).bUeberlauf = main.cb_Ueberlauf_C_Ventile.SelectedIndex
            ' The three interval 1 start controls are also returned to white, although the
            ' interval checks above report only by message and change no colours.
            main.nud_Startzeit_Stunden_1Intervall_C_Ventile.BackColor = Color.White
            main.nud_Startzeit_Minuten_1Intervall_C_Ventile.BackColor = Color.White
            main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.BackColor = Color.White
            ' Red markings from earlier failed attempts are cleared only here, once every check
            ' has passed.
            main.cb_Kanal_Nummer_C_Ventile.BackColor = Color.White
            main.cb_Temperatur_Sensor_C_Vetile.BackColor = Color.White
            main.cb_Volumen_Sensor_C_Ventile.BackColor = Color.White
            main.cb_Ueberlauf_C_Ventile.BackColor = Color.White
            '----------------------------
            'Ventilnummer aus der Auswahl übernehmen

            main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
            ' From here on the record index equals the selected valve index. The same index is
            ' stored in bVentilNummer.
            main.ST_Archiv.astC_Ventil(main.iZaehler).bVentilNummer = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
            '----------------------------
            'Kanal, Name und Kommentar dem Gruppenarray übermitteln
            main.ST_Archiv.astC_Ventil(main.iZaehler).bKanalNummer = main.cb_Kanal_Nummer_C_Ventile.SelectedIndex
            ' The name and the comment are copied as entered. No check above looks at either text
            ' box.
            main.ST_Archiv.astC_Ventil(main.iZaehler).sName = main.tb_Ventil_Name_C_Ventile.Text
            main.ST_Archiv.astC_Ventil(main.iZaehler).sKommentar = main.tb_Kommentar_C_Ventile.Text
            ' Both run-time copies are overwritten with 90 a few statements further on, so the
            ' saved record ends with 90 whichever size is chosen. The lookup still needs
            ' Nenngroesse_c to have a selection, because an index of -1 into astNenngroesse raises
            ' an exception first.
            main.ST_Archiv.astC_Ventil(main.iZaehler).bLaufzeitOeffnen = main.ST_Archiv.astNenngroesse(main.Nenngroesse_c.SelectedIndex).bLaufzeit1
            main.ST_Archiv.astC_Ventil(main.iZaehler).bLaufzeitSchliessen = main.ST_Archiv.astNenngroesse(main.Nenngroesse_c.SelectedIndex).bLaufzeit2
            ' This copy is unconditional. The later copies guarded by > 0 read the same controls,
            ' so a 0 entered here is stored by this line and the record ends with the controls'
            ' current values.
            main.ST_Archiv.astC_Ventil(main.iZaehler).bStartdeltaTemperatur = main.nud_Temperatur_Start_C_Ventile.Value
            main.ST_Archiv.astC_Ventil(main.iZaehler).bStoppdeltaTemperatur = main.nud_Temperatur_Stopp_C_Ventile.Value
            ' Program stores the list index, so 1, 2 and 3 match the program-type branches checked
            ' above.
            main.ST_Archiv.astC_Ventil(main.iZaehler).Program = main.cb_Programmtyp_C_Ventile.SelectedIndex
            main.ST_Archiv.astC_Ventil(main.iZaehler).bLaufzeitOeffnen = 90
            main.ST_Archiv.astC_Ventil(main.iZaehler).bLaufzeitSchliessen = 90
            main.ST_Archiv.astC_Ventil(main.iZaehler).bUeberlauf = main.cb_Ueberlauf_C_Ventile.SelectedIndex
            ' The list index is stored as it stands. Program type 2 cannot reach this point with
            ' index 0, but types 1 and 3 can, and 0 is then stored.
            main.ST_Archiv.astC_Ventil(main.cb_Ventil_Nummer_C_Ventile.SelectedIndex).bSensor_Volumen = main.cb_Volumen_Sensor_C_Ventile.SelectedIndex
            ' The inlet temperature sensor is always set to 1. Only the outlet sensor comes from
            ' the page.
            main.ST_Archiv.astC_Ventil(main.cb_Ventil_Nummer_C_Ventile.SelectedIndex).bSensor_Temperatur_Eingang = 1
            ' The temperature list is checked only for type 3. For the other types, whatever index
            ' the list shows is stored.
            main.ST_Archiv.astC_Ventil(main.cb_Ventil_Nummer_C_Ventile.SelectedIndex).bSensor_Temperatur_Ausgang = main.cb_Temperatur_Sensor_C_Vetile.SelectedIndex
            '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            ' Routine
            main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
            main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
            ' Chooses which weekday's arrays below receive the interval values. The routine
            ' further down uses its own weekday list.
            main.iZaehler2 = main.nud_Wochentag_C_Ventile.SelectedIndex

            ' Stored in seconds, unlike the packed start times: 2 min 30 s gives 150.
            main.ST_Archiv.astC_Ventil(main.iZaehler).iMaxSpuelzeit = main.nud_maxSpuelzeit_Minuten_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_C_Ventile.Value
            ' 1 marks the mode selected by rbDiffernzTempC, and 2 marks the other mode.
            If main.rbDiffernzTempC.Checked = True Then
                main.ST_Archiv.astC_Ventil(main.iZaehler).iTAbsolut = 1
            Else
                main.ST_Archiv.astC_Ventil(main.iZaehler).iTAbsolut = 2
            End If
            ' A 0 in either delta control skips its assignment here. The unconditional copy
            ' earlier in this block has already written that 0.
            If main.nud_Temperatur_Start_C_Ventile.Value > 0 Then
                main.ST_Archiv.astC_Ventil(main.iZaehler).bStartdeltaTemperatur = main.nud_Temperatur_Start_C_Ventile.Value
            End If
            If main.nud_Temperatur_Stopp_C_Ventile.Value > 0 Then
                main.ST_Archiv.astC_Ventil(main.iZaehler).bStoppdeltaTemperatur = main.nud_Temperatur_Stopp_C_Ventile.Value
            End If
            ' Guards against -1, which SelectedIndex returns when nothing is selected in a list.
            If main.iZaehler >= 0 And main.iZaehler2 >= 0 Then
                ' Lock start and end use the packed HHMMSS form, for example 22:00:00 as 220000.
                ' They are not checked against each other or against the intervals.
                main.ST_Archiv.astC_Ventil(main.iZaehler).Sperrzeit_start = main.nud_Sperrzeit_Start_Stunden_C_Ventile.Value * 10000 + main.nud_Sperrzeit_Start_Minuten_C_Ventile.Value * 100 + main.nud_Sperrzeit_Start_Sekunden_C_Ventile.Value
                ' Example: a lock ending at 06:30:00 packs to 63000. Both lock times are written
                ' only when the valve and weekday lists both have a selection, although neither
                ' lock value depends on the weekday.
                main.ST_Archiv.astC_Ventil(main.iZaehler).iSperrzeit_stopp = main.nud_Sperrzeit_End_Stunden_C_Ventile.Value * 10000 + main.nud_Sperrzeit_End_Minuten_C_Ventile.Value * 100 + main.nud_Sperrzeit_End_Sekunden_C_Ventile.Value
                ' Day index 0 is Sunday and 6 is Saturday, matching the array names. Only the
                ' chosen day's five slots are written; other days keep what they held.
                If main.iZaehler2 = 0 Then
                    '----------------------------------------
                    'Startzeiten 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(0) = main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value
                    ' Unused intervals are stored with start 0, which is how they are marked as
                    ' off.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(1) = main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value
                    ' Slots follow interval number minus one. A start of 14:05:30 entered for
                    ' interval 3 lands in audiStartzeitenSonntag(2) as 140530.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(2) = main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(3) = main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(4) = main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Dauer 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(0) = main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value
                    ' Durations are stored in whole seconds, not in the packed form used by the
                    ' checks. 10 min 30 s is stored as 630, although the check above added it as
                    ' 1030.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(1) = main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value
                    ' Durations are written for every slot, used or not. A switched-off interval
                    ' still carries whatever duration its controls show.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(2) = main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(3) = main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(4) = main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülzeit 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value
                    ' Maximum flush times and durations are both stored for every interval,
                    ' whichever program type is selected.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value
                    ' This uses the same minutes-times-60 conversion: 1 min 45 s becomes 105.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülmenge 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(0) = main.nud_Spuelmenge_1Intervall_C_Ventile.Value
                    ' Flush volumes are copied from the controls without conversion.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(1) = main.nud_Spuelmenge_2Intervall_C_Ventile.Value
                    ' Slots 2 to 4 take the flush-volume controls for intervals 3 to 5 in order.
                    ' No range is checked before storing.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(2) = main.nud_Spuelmenge_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(3) = main.nud_Spuelmenge_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(4) = main.nud_Spuelmenge_5Intervall_C_Ventile.Value

                End If
                ' Monday's block repeats Sunday's with the ...Montag arrays. A change to the
                ' layout of one day's block has to be made in all seven.
                If main.iZaehler2 = 1 Then
                    '----------------------------------------
                    'Startzeiten 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(0) = main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(1) = main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(2) = main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(3) = main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value
                    ' When interval 5's packed start is above 0, the checks above have already
                    ' kept it after 00:01:00 for types 1 and 2. Type 3 reaches this point without
                    ' any interval check.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(4) = main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Dauer 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(0) = main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(1) = main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(2) = main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(3) = main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(4) = main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülzeit 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value
                    ' Monday flush times use the same seconds conversion, so interval 2 set to 0
                    ' min 50 s stores 50.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülmenge 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(0) = main.nud_Spuelmenge_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(1) = main.nud_Spuelmenge_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(2) = main.nud_Spuelmenge_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(3) = main.nud_Spuelmenge_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(4) = main.nud_Spuelmenge_5Intervall_C_Ventile.Value
                End If
                ' The seven day tests are separate If statements, not an ElseIf chain. Because
                ' iZaehler2 holds a single value, at most one block writes. A value above 6
                ' matches none, so no interval data is stored, while the lock times above are
                ' still written.
                If main.iZaehler2 = 2 Then
                    '----------------------------------------
                    'Startzeiten 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(0) = main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(1) = main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(2) = main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(3) = main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(4) = main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Dauer 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(0) = main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(1) = main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(2) = main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(3) = main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(4) = main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülzeit 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülmenge 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(0) = main.nud_Spuelmenge_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(1) = main.nud_Spuelmenge_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(2) = main.nud_Spuelmenge_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(3) = main.nud_Spuelmenge_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(4) = main.nud_Spuelmenge_5Intervall_C_Ventile.Value
                End If
                ' Wednesday, index 3, is written only when the fourth entry of
                ' nud_Wochentag_C_Ventile is selected. Saving Wednesday leaves the other six days
                ' of this valve as they were.
                If main.iZaehler2 = 3 Then
                    '----------------------------------------
                    'Startzeiten 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) = main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) = main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) = main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) = main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) = main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Dauer 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(0) = main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(1) = main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(2) = main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(3) = main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(4) = main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülzeit 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülmenge 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0) = main.nud_Spuelmenge_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1) = main.nud_Spuelmenge_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2) = main.nud_Spuelmenge_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3) = main.nud_Spuelmenge_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4) = main.nud_Spuelmenge_5Intervall_C_Ventile.Value
                End If
                ' The checks above read the same page controls whatever day is chosen. Each day's
                ' five slots are therefore validated only at the moment that day is saved.
                If main.iZaehler2 = 4 Then
                    '----------------------------------------
                    'Startzeiten 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) = main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) = main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) = main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) = main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) = main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Dauer 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(0) = main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(1) = main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(2) = main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(3) = main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(4) = main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülzeit 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülmenge 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0) = main.nud_Spuelmenge_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1) = main.nud_Spuelmenge_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2) = main.nud_Spuelmenge_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3) = main.nud_Spuelmenge_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4) = main.nud_Spuelmenge_5Intervall_C_Ventile.Value
                End If
                ' For Friday, as for every day, the start, duration, flush-time and flush-volume
                ' arrays all use slots 0 to 4 for intervals 1 to 5.
                If main.iZaehler2 = 5 Then
                    '----------------------------------------
                    'Startzeiten 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(0) = main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(1) = main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(2) = main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(3) = main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(4) = main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Dauer 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(0) = main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(1) = main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(2) = main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(3) = main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(4) = main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülzeit 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülmenge 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(0) = main.nud_Spuelmenge_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(1) = main.nud_Spuelmenge_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(2) = main.nud_Spuelmenge_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(3) = main.nud_Spuelmenge_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(4) = main.nud_Spuelmenge_5Intervall_C_Ventile.Value
                End If
                ' Saturday is index 6, the highest value tested, and this is the last of the seven
                ' blocks.
                If main.iZaehler2 = 6 Then
                    '----------------------------------------
                    'Startzeiten 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(0) = main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(1) = main.Startzeit_stunden_c_2.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(2) = main.Startzeit_stunden_c_3.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(3) = main.Startzeit_stunden_c_4.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value
                    ' Slot 4 holds interval 5's start. A value of 0 here leaves the fifth interval
                    ' off for Saturday.
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(4) = main.Startzeit_stunden_c_5.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Dauer 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(0) = main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(1) = main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(2) = main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(3) = main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(4) = main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülzeit 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value
                    '----------------------------------------
                    'Spülmenge 5 Intervalle
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(0) = main.nud_Spuelmenge_1Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(1) = main.nud_Spuelmenge_2Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(2) = main.nud_Spuelmenge_3Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(3) = main.nud_Spuelmenge_4Intervall_C_Ventile.Value
                    main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(4) = main.nud_Spuelmenge_5Intervall_C_Ventile.Value
                End If

            End If
            ' Re-read from the valve list. The selection has not moved yet, so this is still the
            ' valve just saved.
            main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
            ' The routine weekday comes from cb_Routine_Wochentag_C_Ventile, independent of the
            ' interval weekday above. Only one day's routine is written per save.
            main.iZaehler2 = main.cb_Routine_Wochentag_C_Ventile.SelectedIndex
            ' This is the same guard as for the interval data, now applied with the routine
            ' weekday list. If either list has no selection, no routine is written, but the
            ' default check below still runs.
            If main.iZaehler >= 0 And main.iZaehler2 >= 0 Then
                ' Slot 4 is cleared before the chosen day is written, so a default placed there by
                ' an earlier save does not count as a routine the user set. If the chosen routine
                ' day is 4, the lines below write it again.
                main.ST_Archiv.astC_Ventil(main.iZaehler).ashDauerRoutine(4) = 0
                main.ST_Archiv.astC_Ventil(main.iZaehler).aiStartzeitRoutine(4) = 0
                ' The routine start is packed as HHMMSS. The routine duration below is in seconds:
                ' 1 min 15 s gives 75.
                main.ST_Archiv.astC_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) = (main.nud_Routine_Startzeit_Stunden_C_Ventile.Value * 10000) + (main.nud_Routine_Startzeit_Minuten_C_Ventile.Value * 100) + (main.nud_Routine_Startzeit_Sekunden_C_Ventile.Value)
                ' Example: a routine start of 03:15:00 packs to 31500, and 1 min 15 s stores 75 in
                ' the chosen day's slot. The other days' slots keep earlier values.
                main.ST_Archiv.astC_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler2) = (main.nud_Routine_Dauer_Minuten_C_Ventile.Value * 60) + main.nud_Routine_Dauer_Sekunden_C_Ventile.Value
            End If
            ' Counts how many of the seven routine durations are 0. Only the durations are
            ' checked, so a start time without a duration counts as no routine.
            Dim bAuswahl As Byte = 0
            ' The loop variable is the shared field main.iZaehler3, which is left at 7 afterwards.
            ' The count covers all seven routine days, 0 to 6.
            For main.iZaehler3 = 0 To 6
                ' Example: a routine saved for day 2 with 75 s and no other day set gives six
                ' zeros, so bAuswahl ends at 6 and no default is placed. The loop indexes with
                ' main.iZaehler, the valve just saved.
                If main.ST_Archiv.astC_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler3) = 0 Then bAuswahl += 1
            Next
            ' When all seven routine durations are 0, slot 4 receives the fixed default start and
            ' duration. A valve saved without any routine therefore still carries one.
            If bAuswahl = 7 Then
                ' Only slot 4's duration and start are filled from the main fixed values, and the
                ' other six slots stay 0. A later save that sets a routine on another day clears
                ' slot 4 first.
                main.ST_Archiv.astC_Ventil(main.iZaehler).ashDauerRoutine(4) = main.iRoutine_Dauer_fixwert
                main.ST_Archiv.astC_Ventil(main.iZaehler).aiStartzeitRoutine(4) = main.iRoutine_Startzeit_fixwert
            End If
            '----------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
            ' The index read here is still the valve just saved. The next block changes the
            ' selection.
            iVentilNummer_auslesen_A = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
            ' This test is always true here, because the enclosing block is entered only when
            ' Fehlerzaehler is 0.
            If Fehlerzaehler = 0 Then
                ' Index 50 is the last valve. Saving it leaves the selection where it is.
                If iVentilNummer_auslesen_A < 50 Then
                    ' Changing the selection moves the page to the next valve before the channel
                    ' logic below runs. Every later read of cb_Ventil_Nummer_C_Ventile sees the
                    ' new valve, not the one just saved.
                    main.cb_Ventil_Nummer_C_Ventile.SelectedIndex = iVentilNummer_auslesen_A + 1
                    ' False means the selection moved forward by one. After saving valve 12, index
                    ' 13 is now selected.
                    bLetztesVentil = False
                Else
                    ' Valve index 50 or above: the selection is not advanced, and this flag tells
                    ' the code further down to select 50 again.
                    bLetztesVentil = True
                End If
                ' Both refreshes run after the selection change, so they are called with the next
                ' valve selected rather than the one just saved.
                main.Kanal_Aktuallisieren()
                main.Baum_Aktuallisieren()
            End If
            '----------------------------
            'Kanalnummer automatisch bei Ventilnummer hochstellen
            If Fehlerzaehler = 0 Then

                ' The tree refresh runs a second time here, straight after the one above, before
                ' the channel lists are advanced.
                main.Baum_Aktuallisieren()
                ' This is now the next valve's index, not the one just saved.
                bystNummer_C_Ventil = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex

                ' After the advance, the valve index is at most 50 whenever it started at 50 or
                ' below. This test therefore passes unless the list was already above 50.
                If bystNummer_C_Ventil <= 50 Then
                    '--------------------------------------
                    'A Ventil inkrementieren
                    iVentilNummer_auslesen_A = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
                    ' The A and B channel lists also advance on every C save, each only while the
                    ' next A or B entry has no channel stored. A valves go up to 50, B valves up
                    ' to 10, and channel indices stop at 110.
                    If iVentilNummer_auslesen_A < 50 Then
                        ' A bKanalNummer of 0 means no channel has been assigned to that valve
                        ' yet.
                        If main.ST_Archiv.astA_Ventil(iVentilNummer_auslesen_A + 1).bKanalNummer = 0 Then
                            ' Example: with A valve 3 selected, channel index 7, and
                            ' astA_Ventil(4) holding channel 0, the A channel list moves to 8. The
                            ' A valve selection itself does not change.
                            If main.cb_Kanal_Nummer_A_Ventile.SelectedIndex < 110 Then main.cb_Kanal_Nummer_A_Ventile.SelectedIndex = main.cb_Kanal_Nummer_A_Ventile.SelectedIndex + 1
                        End If
                    End If
                    '--------------------------------------
                    'B Ventil inkrementieren
                    iVentilNummer_auslesen_B = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
                    ' B valves stop at index 10. The entry after the selected B valve is examined
                    ' in the same way as for A.
                    If iVentilNummer_auslesen_B < 10 Then
                        If main.ST_Archiv.astB_Ventil(iVentilNummer_auslesen_B + 1).bKanalNummer = 0 Then
                            If main.cb_Kanal_Nummer_B_Ventile.SelectedIndex < 110 Then main.cb_Kanal_Nummer_B_Ventile.SelectedIndex = main.cb_Kanal_Nummer_B_Ventile.SelectedIndex + 1
                        End If
                    End If
                    '--------------------------------------
                    'C Ventil inkrementieren
                    iVentilNummer_auslesen_C = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
                    ' Reused here for the C channel index.
                    bystNummer_C_Ventil = main.cb_Kanal_Nummer_C_Ventile.SelectedIndex
                    If iVentilNummer_auslesen_C <= 50 Then
                        ' Starts at 0 on each call, which the test below relies on when the valve
                        ' index is 50.
                        Dim bKanal_naechstes_Ventil As Byte
                        ' The valve index here is already the advanced one, so this reads the
                        ' entry after the newly selected valve.
                        If iVentilNummer_auslesen_C < 50 Then
                            ' Example: after saving valve 12 the selection is 13, so this reads
                            ' astC_Ventil(14).bKanalNummer. A value of 0 lets the C channel
                            ' advance by one.
                            bKanal_naechstes_Ventil = main.ST_Archiv.astC_Ventil(iVentilNummer_auslesen_C + 1).bKanalNummer
                        End If
                        ' bKanal_naechstes_Ventil stays 0 when the index is 50, because there is no entry 51 to read.
                        ' In that case the channel always advances.
                        If bKanal_naechstes_Ventil = 0 Or iVentilNummer_auslesen_C = 50 Then 'Kanal inkrementieren, wenn für das nächste Ventil noch keine Kanalnummer abgespeichert ist
                            ' The channel index stops at 110.
                            If bystNummer_C_Ventil < 110 Then main.cb_Kanal_Nummer_C_Ventile.SelectedIndex = bystNummer_C_Ventil + 1
                        End If
                    End If
                    '--------------------------------------
                    If bLetztesVentil = True Then main.cb_Ventil_Nummer_C_Ventile.SelectedIndex = 50
                End If
                '----------------------------
                'Grafik, ComboBoxen aktuallisieren
                Darstellung.grafik_anzeigen()
                ' These calls come after every selection change above, including the return to
                ' valve 50. They therefore run with the valve and channel lists as they now stand.
                main.Kanal_Aktuallisieren()
                VolumenSensoren_Aktuallisieren_C_Ventile()
                TemperaturSensoren_Aktuallisieren_CVentile()
                main.ÜberlaufSensoren_Aktuallisieren_C_Ventile()
                Hand()
                ' Index 0 means no volume sensor and is kept. Otherwise the choice is set one
                ' above the index selected in cb_Sensor_Nummer_Volumen_Sensoren, since index 0
                ' here stands for no sensor.
                If main.cb_Volumen_Sensor_C_Ventile.SelectedIndex <> 0 Then
                    ' Example: if cb_Sensor_Nummer_Volumen_Sensoren shows index 2, the C volume
                    ' list is set to 3. This runs after VolumenSensoren_Aktuallisieren_C_Ventile,
                    ' so it acts on the list as that call left it.
                    main.cb_Volumen_Sensor_C_Ventile.SelectedIndex = main.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex + 1
                End If
            End If
        End If
    End Sub

End Module
