' Moves the selected valve's routine to the weekday chosen in the combo box and shows its start
' time and duration in the numeric controls. The seven day slots are scanned and cleared before
' the kept values are written to the chosen slot, so afterwards at most one day has a nonzero
' start time.
Imports System.Math
Partial Module A_Ventile

#Region "Koordinator"

    Public Sub Wochentag_aenderung()
        Dim TagOffset As Integer
        Dim StartzeitRoutine As Integer
        Dim DauerRoutine As Integer
        Dim Stunden As Integer
        Dim Minuten As Integer
        Dim WT As Integer

        ' Every later array access uses this shared index, so the valve combo box must already
        ' hold a selection.
        main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex

        '************************************************************
        ' Grundstellung für "TagOffset" min. 0, max.6
        '************************************************************

        If main.CbRoutine_Wochentag_a.SelectedIndex < 7 Then
            TagOffset = main.CbRoutine_Wochentag_a.SelectedIndex
        Else
            ' Indexes of 7 or more fall back to the last day slot, which keeps TagOffset inside
            ' the seven-element arrays.
            TagOffset = 6
        End If

        '************************************************************
        ' Startzeit und Dauer eruieren
        '************************************************************
        StartzeitRoutine = 0
        DauerRoutine = 0
        ' When several days have a start time, the later day wins. The duration is copied only
        ' from a day that has a start time.
        For WT = 0 To 6
            If main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(WT) > 0 Then
                StartzeitRoutine = main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(WT)
                DauerRoutine = main.ST_Archiv.astA_Ventil(main.iZaehler).ashDauerRoutine(WT)
            End If

            ' Clearing every day, including the target, leaves only the slot written below.
            main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(WT) = 0
            main.ST_Archiv.astA_Ventil(main.iZaehler).ashDauerRoutine(WT) = 0
        Next


        '************************************************************
        ' einstellen
        '************************************************************
        main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(TagOffset) = StartzeitRoutine
        main.ST_Archiv.astA_Ventil(main.iZaehler).ashDauerRoutine(TagOffset) = DauerRoutine

        ' The start time is stored as one HHMMSS integer. For example, 143005 splits into 14
        ' hours, 30 minutes and 5 seconds.
        If main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(TagOffset) > 0 Then

            If main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(TagOffset) > 999 Then
                ' Values of 999 or less have no hour digits, so hours stay 0.
                Stunden = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(TagOffset) / 10000)
                main.nud_Routine_Startzeit_Stunden_A_Ventile.Value = Stunden
            Else
                Stunden = 0
                main.nud_Routine_Startzeit_Stunden_A_Ventile.Value = 0
            End If

            If main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(TagOffset) > 99 Then
                ' Hours are removed first. For example, (143005 - 140000) / 100 = 30.05, which Fix
                ' truncates to 30.
                Minuten = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(TagOffset) - Stunden * 10000) / 100)
                main.nud_Routine_Startzeit_Minuten_A_Ventile.Value = Minuten
            Else
                Minuten = 0
                main.nud_Routine_Startzeit_Minuten_A_Ventile.Value = 0
            End If

            If main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(TagOffset) > 0 Then
                main.nud_Routine_Startzeit_Sekunden_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(TagOffset) - Stunden * 10000 - Minuten * 100)
            End If
        Else
            main.nud_Routine_Startzeit_Stunden_A_Ventile.Value = 0
            main.nud_Routine_Startzeit_Minuten_A_Ventile.Value = 0
            main.nud_Routine_Startzeit_Sekunden_A_Ventile.Value = 0
        End If


        Stunden = 0
        ' The duration is held in seconds. For example, 125 splits into Fix(2.08) = 2 minutes and
        ' 125 Mod 60 = 5 seconds.
        main.nud_Routine_Dauer_Minuten_A_Ventile.Value = Fix(CDbl(main.ST_Archiv.astA_Ventil(main.iZaehler).ashDauerRoutine(TagOffset)) / 60)
        main.nud_Routine_Dauer_Sekunden_A_Ventile.Value = Fix(main.ST_Archiv.astA_Ventil(main.iZaehler).ashDauerRoutine(TagOffset) Mod 60)

    End Sub

#End Region

End Module
