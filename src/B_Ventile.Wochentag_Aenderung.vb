' Fills the B-valve form from main.ST_Archiv: Wochentag_aenderung shows the selected valve's start
' time and duration for the chosen weekday, and zuB_Ventile rebuilds the checked list of A valves
' assignable to it. Both read the selected B valve from cb_Ventil_Nummer_B_Ventile and overwrite
' main's shared counters iZaehler and iZaehler2.
Partial Module B_Ventile

#Region "Laden"

    Public Sub Wochentag_aenderung()
        ' The valve combo index selects the record in astB_Ventil, and the weekday combo index
        ' selects the slot in that record's per-day arrays.
        main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        Dim iStunde As Integer
        Dim iMinute As Integer
        Dim index As Integer = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex
        Try
            ' The start time is packed as decimal HHMMSS, e.g. 143005 gives hour 143005/10000 =
            ' 14, minute (143005-140000)/100 = 30 and second 3005-3000 = 5; a value of zero or
            ' less clears all three fields.
            If main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(index) > 0 Then
                ' Values below 1000 have no hour digits.
                If main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(index) > 999 Then
                    iStunde = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(index) / 10000)
                    main.Routine_Startzeit_stunden_b.Value = iStunde
                Else
                    iStunde = 0
                    main.Routine_Startzeit_stunden_b.Value = 0
                End If
                ' Values up to 99 hold only seconds.
                If main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(index) > 99 Then
                    iMinute = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(index) - (iStunde * 10000)) / 100)
                    main.Routine_Startzeit_minuten_b.Value = iMinute
                Else
                    iMinute = 0
                    main.Routine_Startzeit_minuten_b.Value = 0
                End If
                If main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(index) > 0 Then
                    ' Seconds are the remainder after the hour and minute parts are subtracted.
                    main.Routine_Startzeit_sekunden_b.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(index) - (iStunde * 10000)) - iMinute * 100
                End If
            Else
                main.Routine_Startzeit_stunden_b.Value = 0
                main.Routine_Startzeit_minuten_b.Value = 0
                main.Routine_Startzeit_sekunden_b.Value = 0
            End If
            ' ashDauerRoutine holds seconds, e.g. 930 gives 15 min 30 s; iStunde carries the
            ' minutes here.
            If main.ST_Archiv.astB_Ventil(main.iZaehler).ashDauerRoutine(index) > 0 Then
                iStunde = 0
                ' Durations under 60 seconds set minutes to 0 and put the whole value into the
                ' seconds field.
                If main.ST_Archiv.astB_Ventil(main.iZaehler).ashDauerRoutine(index) > 59 Then
                    iStunde = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).ashDauerRoutine(index) / 60)
                    main.Routine_Dauer_minuten_b.Value = iStunde
                Else
                    iStunde = 0
                    main.Routine_Dauer_minuten_b.Value = 0
                End If
                main.Routine_Dauer_sekunden_b.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).ashDauerRoutine(index) - (iStunde * 60))
            Else
                main.Routine_Dauer_minuten_b.Value = 0
                main.Routine_Dauer_sekunden_b.Value = 0
            End If
        Catch
        End Try
    End Sub

    Public Sub zuB_Ventile()
        ' List entries 1 to 50 stand for the A valves with the same number, so each entry is
        ' replaced in place with RemoveAt and Insert to keep positions aligned.
        main.iZaehler2 = 1
        Do Until main.iZaehler2 > 50
            ' An A valve shows as dashes if it has no valve number or is already assigned to a
            ' different B valve; otherwise it is labelled with asSpracharray(4) and its number.
            If main.ST_Archiv.astA_Ventil(main.iZaehler2).bVentilNummer = 0 Or (main.ST_Archiv.astA_Ventil(main.iZaehler2).bzugeordnetesB_Ventil > 0 And main.ST_Archiv.astA_Ventil(main.iZaehler2).bzugeordnetesB_Ventil <> main.cb_Ventil_Nummer_B_Ventile.SelectedIndex) Then
                main.cb_zugeordnetes_AVentil_B_Ventile.Items.RemoveAt(main.iZaehler2)
                main.cb_zugeordnetes_AVentil_B_Ventile.Items.Insert(main.iZaehler2, "--------")
            Else
                main.cb_zugeordnetes_AVentil_B_Ventile.Items.RemoveAt(main.iZaehler2)
                main.cb_zugeordnetes_AVentil_B_Ventile.Items.Insert(main.iZaehler2, main.asSpracharray(4) + " " + CStr(main.iZaehler2))
            End If
            main.iZaehler2 = main.iZaehler2 + 1
        Loop
        Dim iMyIndex As Integer = 1
        Do Until iMyIndex > 50
            ' Only the A valves assigned to the selected B valve end up checked.
            If main.ST_Archiv.astA_Ventil(iMyIndex).bzugeordnetesB_Ventil = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex Then
                main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(iMyIndex, True)
            Else
                main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(iMyIndex, False)
            End If
            iMyIndex = iMyIndex + 1
        Loop
        ' Entry 51 is always shown as dashes, so the list must hold at least 52 items.
        main.cb_zugeordnetes_AVentil_B_Ventile.Items.RemoveAt(51)
        main.cb_zugeordnetes_AVentil_B_Ventile.Items.Insert(51, "--------")
    End Sub

#End Region

End Module
