' Clears one schedule interval of a B valve and resets the edit controls. The click handler reads
' the valve, weekday and interval slot from three selectors, passes them to
' LöscheZeitIntervallA_Ventil, and then writes default values into that slot of
' ST_Archiv.astB_Ventil for the chosen day. Each weekday has its own four parallel arrays (start
' time, duration, flush time, flush amount), and the same slot index is written in all four so an
' entry stays aligned across them. Finally, the numeric controls for all five interval rows are
' set to the matching defaults. iZaehler and iZaehler2 are not declared here, so they keep the
' last selection after the handler returns.
Partial Public Class main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on each click of Button54 in a fixed order: first the external delete call, then the
    ''' default values written into the archive, then the control reset. The control reset runs even
    ''' when the archive step is skipped.
    ''' </summary>
    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click
        ' Valve index into astB_Ventil. SelectedIndex is -1 when the combo box has no selection,
        ' and the check below relies on that value to skip the archive writes.
        iZaehler = cb_Ventil_Nummer_B_Ventile.SelectedIndex
        ' Weekday index. The branches below map 0 to the Sonntag arrays, 1 to Montag and so on up
        ' to 6 for Samstag, so the combo box order has to follow that sequence.
        iZaehler2 = cb_Wochentag_B_Ventile.SelectedIndex
        ' Interval slot within the chosen day. The If blocks below only handle values 0 through 4,
        ' which matches the five interval rows of controls reset at the end.
        Dim Zaehler3 As Byte = zeiten_b.SelectedIndex
        ' The arguments are passed as valve, slot, weekday, which is not the order in which they
        ' were read. The call comes before the index check, so it gets the indices exactly as
        ' read.
        LöscheZeitIntervallA_Ventil(iZaehler, Zaehler3, iZaehler2)

        ' Both indices must be non-negative before the archive is indexed. And evaluates both
        ' comparisons, which has no side effect here. If either index is -1, the archive is left
        ' unchanged, but the control reset after End If still runs.
        If (iZaehler >= 0) And (iZaehler2 >= 0) Then


            ' Sunday block. The seven day blocks share one pattern, and only one of them can match
            ' because iZaehler2 has a single value. A weekday index of 7 or more matches none, so
            ' nothing in the archive is written.
            If iZaehler2 = 0 Then
                ' Each slot has its own If rather than using Zaehler3 directly as the array index,
                ' so a slot value above 4 writes nothing. Example: iZaehler2 = 0 and Zaehler3 = 2
                ' write element 2 of the four Sonntag arrays of the selected valve and leave every
                ' other slot untouched.
                If Zaehler3 = 0 Then
                    ' Start time of the cleared slot is set to 0. This matches the start-time
                    ' controls below, which are reset to 0 hours, 0 minutes, 0 seconds.
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSonntag(0) = 0
                    ' Duration default 60. This matches the duration controls reset below to 1
                    ' minute 0 seconds, that is 60 when counted in seconds.
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerSonntag(0) = 60
                    ' Flush time default 600. This matches the max flush time controls reset below
                    ' to 10 minutes 0 seconds, that is 10 × 60 = 600 in seconds.
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSonntag(0) = 600
                    ' Flush amount default 10, the same number the flush amount controls receive
                    ' below. This value is not split into minute and second parts.
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSonntag(0) = 10
                End If
                If Zaehler3 = 1 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSonntag(1) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerSonntag(1) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSonntag(1) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSonntag(1) = 10
                End If
                If Zaehler3 = 2 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSonntag(2) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerSonntag(2) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSonntag(2) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSonntag(2) = 10
                End If
                If Zaehler3 = 3 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSonntag(3) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerSonntag(3) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSonntag(3) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSonntag(3) = 10
                End If
                If Zaehler3 = 4 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSonntag(4) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerSonntag(4) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSonntag(4) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSonntag(4) = 10
                End If
            End If
            ' Monday block, with the same four defaults written into the Montag arrays. A change
            ' to any default must be made in all seven day blocks and in the control reset below,
            ' or the archive and the display will disagree.
            If iZaehler2 = 1 Then
                If Zaehler3 = 0 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMontag(0) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerMontag(0) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMontag(0) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMontag(0) = 10
                End If
                If Zaehler3 = 1 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMontag(1) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerMontag(1) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMontag(1) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMontag(1) = 10
                End If
                If Zaehler3 = 2 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMontag(2) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerMontag(2) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMontag(2) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMontag(2) = 10
                End If
                If Zaehler3 = 3 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMontag(3) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerMontag(3) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMontag(3) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMontag(3) = 10
                End If
                If Zaehler3 = 4 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMontag(4) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerMontag(4) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMontag(4) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMontag(4) = 10
                End If
            End If
            ' Tuesday block, chosen by weekday index 2, writing into the Dienstag arrays.
            If iZaehler2 = 2 Then
                If Zaehler3 = 0 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDienstag(0) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerDienstag(0) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDienstag(0) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDienstag(0) = 10
                End If
                If Zaehler3 = 1 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDienstag(1) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerDienstag(1) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDienstag(1) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDienstag(1) = 10
                End If
                If Zaehler3 = 2 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDienstag(2) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerDienstag(2) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDienstag(2) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDienstag(2) = 10
                End If
                If Zaehler3 = 3 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDienstag(3) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerDienstag(3) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDienstag(3) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDienstag(3) = 10
                End If
                If Zaehler3 = 4 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDienstag(4) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerDienstag(4) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDienstag(4) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDienstag(4) = 10
                End If
            End If
            ' Wednesday block, chosen by weekday index 3, writing into the Mittwoch arrays.
            If iZaehler2 = 3 Then
                If Zaehler3 = 0 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMittwoch(0) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerMittwoch(0) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMittwoch(0) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMittwoch(0) = 10
                End If
                If Zaehler3 = 1 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMittwoch(1) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerMittwoch(1) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMittwoch(1) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMittwoch(1) = 10
                End If
                If Zaehler3 = 2 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMittwoch(2) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerMittwoch(2) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMittwoch(2) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMittwoch(2) = 10
                End If
                If Zaehler3 = 3 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMittwoch(3) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerMittwoch(3) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMittwoch(3) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMittwoch(3) = 10
                End If
                If Zaehler3 = 4 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMittwoch(4) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerMittwoch(4) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMittwoch(4) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMittwoch(4) = 10
                End If
            End If
            ' Thursday block, chosen by weekday index 4, writing into the Donnerstag arrays.
            If iZaehler2 = 4 Then
                If Zaehler3 = 0 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDonnerstag(0) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerDonnerstag(0) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDonnerstag(0) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDonnerstag(0) = 10
                End If
                If Zaehler3 = 1 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDonnerstag(1) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerDonnerstag(1) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDonnerstag(1) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDonnerstag(1) = 10
                End If
                If Zaehler3 = 2 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDonnerstag(2) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerDonnerstag(2) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDonnerstag(2) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDonnerstag(2) = 10
                End If
                If Zaehler3 = 3 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDonnerstag(3) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerDonnerstag(3) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDonnerstag(3) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDonnerstag(3) = 10
                End If
                If Zaehler3 = 4 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDonnerstag(4) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerDonnerstag(4) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDonnerstag(4) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDonnerstag(4) = 10
                End If
            End If
            ' Friday block, chosen by weekday index 5, writing into the Freitag arrays.
            If iZaehler2 = 5 Then
                If Zaehler3 = 0 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenFreitag(0) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerFreitag(0) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitFreitag(0) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeFreitag(0) = 10
                End If
                If Zaehler3 = 1 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenFreitag(1) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerFreitag(1) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitFreitag(1) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeFreitag(1) = 10
                End If
                If Zaehler3 = 2 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenFreitag(2) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerFreitag(2) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitFreitag(2) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeFreitag(2) = 10
                End If
                If Zaehler3 = 3 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenFreitag(3) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerFreitag(3) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitFreitag(3) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeFreitag(3) = 10
                End If
                If Zaehler3 = 4 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenFreitag(4) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerFreitag(4) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitFreitag(4) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeFreitag(4) = 10
                End If
            End If
            ' Saturday block, chosen by weekday index 6, the last case. Each day block repeats the
            ' same five slot checks, so slot handling stays limited to indices 0 through 4 for
            ' every day.
            If iZaehler2 = 6 Then
                If Zaehler3 = 0 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSamstag(0) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerSamstag(0) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSamstag(0) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSamstag(0) = 10
                End If
                If Zaehler3 = 1 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSamstag(1) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerSamstag(1) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSamstag(1) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSamstag(1) = 10
                End If
                If Zaehler3 = 2 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSamstag(2) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerSamstag(2) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSamstag(2) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSamstag(2) = 10
                End If
                If Zaehler3 = 3 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSamstag(3) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerSamstag(3) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSamstag(3) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSamstag(3) = 10
                End If
                If Zaehler3 = 4 Then
                    ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSamstag(4) = 0
                    ST_Archiv.astB_Ventil(iZaehler).audiDauerSamstag(4) = 60
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSamstag(4) = 600
                    ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSamstag(4) = 10
                End If
            End If

        End If
        ' The start-time controls of all five rows are set to 0:00:00, whichever slot was cleared
        ' and whether or not the index check passed. Setting Value raises ValueChanged when the
        ' value changes, so any handler attached to these controls runs during this reset. Each
        ' assigned value must lie within the control's Minimum and Maximum, or the setter throws
        ' ArgumentOutOfRangeException.
        nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = 0
        nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = 0
        nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = 0
        nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = 0
        nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = 0
        nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = 0
        nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = 0
        nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = 0
        nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = 0
        nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = 0
        nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = 0
        nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = 0
        nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = 0
        nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = 0
        nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = 0

        ' Duration is held in separate minute and second controls, so the archive default of 60
        ' appears here as 1 minute and 0 seconds for each of the five rows.
        nud_Dauer_Minuten_1Intervall_B_Ventile.Value = 1
        nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = 0
        nud_Dauer_Minuten_2Intervall_B_Ventile.Value = 1
        nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = 0
        nud_Dauer_Minuten_3Intervall_B_Ventile.Value = 1
        nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = 0
        nud_Dauer_Minuten_4Intervall_B_Ventile.Value = 1
        nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = 0
        nud_Dauer_Minuten_5Intervall_B_Ventile.Value = 1
        nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = 0

        ' The max flush time minute part is set to 10 for every row. Its second part is set
        ' separately below, and together they form the 600 written into the archive.
        nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = 10
        nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = 10
        nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = 10
        nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = 10
        nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = 10

        ' Seconds of max flush time are set to 0, completing 10 minutes 0 seconds, that is 10 × 60
        ' + 0 = 600, for each of the five rows.
        nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = 0
        nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = 0
        nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = 0
        nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = 0
        nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = 0

        ' Flush amount controls take the archive default of 10 directly, with no minute or second
        ' split. This is the last step, so all five rows end up showing the same defaults that a
        ' freshly cleared slot holds.
        nud_Spuelmenge_1Intervall_B_Ventile.Value = 10
        nud_Spuelmenge_2Intervall_B_Ventile.Value = 10
        nud_Spuelmenge_3Intervall_B_Ventile.Value = 10
        nud_Spuelmenge_4Intervall_B_Ventile.Value = 10
        nud_Spuelmenge_5Intervall_B_Ventile.Value = 10

    End Sub
End Class
