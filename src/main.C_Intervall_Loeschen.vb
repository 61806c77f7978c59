' Handlers for one part of the main form that edit the in-memory archive ST_Archiv and, when
' bOnline is 1, push values to the controller through adsClient.WriteAny. One handler resets a
' single schedule slot of a C valve for one weekday and resets the five interval inputs on screen.
' Another asks for confirmation and then sends a one-byte request. Two handlers switch drainage
' manual mode globally or for one selected entry. The last stores a routine start time and
' duration for a weekday. They share the class-level counters iZaehler and iZaehler2, which the
' drainage handlers also use as loop variables, so no handler can rely on a value left in them by
' another. User messages come from asSpracharray by fixed index.
Imports TwinCAT.Ads
Imports Microsoft.Office.Interop

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets one slot in memory only: no adsClient call is made here. The stored defaults match
    ''' what the input boxes show after the reset. Start 0 corresponds to 0 h 0 min 0 s. Dauer 60
    ''' corresponds to 1 min 0 s. Spuelzeit 600 corresponds to 10 min 0 s. Spuelmenge is 10. For
    ''' example, with valve 2, weekday 3 and slot 1 selected, only astC_Ventil(2)'s Mittwoch arrays
    ''' at index 1 are changed.
    ''' </summary>
    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click
        ' Only the values 0 to 4 match a block below, so at most five slots per weekday can be
        ' reset. Any other index leaves the archive untouched.
        Dim iStunden As Integer

        ' iZaehler and iZaehler2 are shared fields rather than locals. Their values here are
        ' overwritten later by the loops in the drainage handlers.
        iZaehler = cb_Ventil_Nummer_C_Ventile.SelectedIndex
        ' The weekday index selects the array family. 0 picks the Sonntag arrays and 6 picks the
        ' Samstag arrays, following the order of the blocks below.
        iZaehler2 = nud_Wochentag_C_Ventile.SelectedIndex
        ' Without a selection in Zeiten_c, iStunden is -1 and no slot in the archive is reset.
        iStunden = Zeiten_c.SelectedIndex


        ' A SelectedIndex of -1 means nothing is chosen. Both the valve and the weekday must be
        ' selected before any array is indexed.
        If iZaehler >= 0 And iZaehler2 >= 0 Then

            'Sonntag
            If iZaehler2 = 0 Then
                ' All four arrays are written together for the same index, so start time,
                ' duration, flush time and flush amount stay consistent for the slot.
                If iStunden = 0 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSonntag(0) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerSonntag(0) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSonntag(0) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSonntag(0) = 10
                End If
                If iStunden = 1 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSonntag(1) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerSonntag(1) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSonntag(1) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSonntag(1) = 10
                End If
                If iStunden = 2 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSonntag(2) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerSonntag(2) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSonntag(2) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSonntag(2) = 10
                End If
                If iStunden = 3 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSonntag(3) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerSonntag(3) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSonntag(3) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSonntag(3) = 10
                End If
                If iStunden = 4 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSonntag(4) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerSonntag(4) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSonntag(4) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSonntag(4) = 10
                End If
            End If

            'Montag
            If iZaehler2 = 1 Then
                ' Same pattern as the Sonntag block, applied to the Montag arrays.
                If iStunden = 0 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMontag(0) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerMontag(0) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMontag(0) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMontag(0) = 10
                End If
                If iStunden = 1 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMontag(1) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerMontag(1) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMontag(1) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMontag(1) = 10
                End If
                If iStunden = 2 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMontag(2) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerMontag(2) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMontag(2) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMontag(2) = 10
                End If
                If iStunden = 3 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMontag(3) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerMontag(3) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMontag(3) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMontag(3) = 10
                End If
                If iStunden = 4 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMontag(4) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerMontag(4) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMontag(4) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMontag(4) = 10
                End If
            End If

            'Dienstag
            If iZaehler2 = 2 Then
                ' Dienstag arrays, reset with the same default values.
                If iStunden = 0 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDienstag(0) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerDienstag(0) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDienstag(0) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDienstag(0) = 10
                End If
                If iStunden = 1 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDienstag(1) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerDienstag(1) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDienstag(1) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDienstag(1) = 10
                End If
                If iStunden = 2 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDienstag(2) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerDienstag(2) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDienstag(2) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDienstag(2) = 10
                End If
                If iStunden = 3 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDienstag(3) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerDienstag(3) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDienstag(3) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDienstag(3) = 10
                End If
                If iStunden = 4 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDienstag(4) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerDienstag(4) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDienstag(4) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDienstag(4) = 10
                End If
            End If

            'Mittwoch
            If iZaehler2 = 3 Then
                ' Mittwoch arrays. The slot index is used directly as the array index.
                If iStunden = 0 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMittwoch(0) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerMittwoch(0) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMittwoch(0) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMittwoch(0) = 10
                End If
                If iStunden = 1 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMittwoch(1) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerMittwoch(1) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMittwoch(1) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMittwoch(1) = 10
                End If
                If iStunden = 2 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMittwoch(2) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerMittwoch(2) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMittwoch(2) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMittwoch(2) = 10
                End If
                If iStunden = 3 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMittwoch(3) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerMittwoch(3) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMittwoch(3) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMittwoch(3) = 10
                End If
                If iStunden = 4 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenMittwoch(4) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerMittwoch(4) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitMittwoch(4) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeMittwoch(4) = 10
                End If
            End If

            'Donnerstag
            If iZaehler2 = 4 Then
                ' Donnerstag arrays, reset with the same default values.
                If iStunden = 0 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDonnerstag(0) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerDonnerstag(0) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDonnerstag(0) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDonnerstag(0) = 10
                End If
                If iStunden = 1 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDonnerstag(1) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerDonnerstag(1) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDonnerstag(1) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDonnerstag(1) = 10
                End If
                If iStunden = 2 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDonnerstag(2) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerDonnerstag(2) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDonnerstag(2) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDonnerstag(2) = 10
                End If
                If iStunden = 3 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDonnerstag(3) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerDonnerstag(3) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDonnerstag(3) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDonnerstag(3) = 10
                End If
                If iStunden = 4 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenDonnerstag(4) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerDonnerstag(4) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitDonnerstag(4) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeDonnerstag(4) = 10
                End If
            End If

            'Freitag
            If iZaehler2 = 5 Then
                ' Freitag arrays, reset with the same default values.
                If iStunden = 0 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenFreitag(0) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerFreitag(0) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitFreitag(0) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeFreitag(0) = 10
                End If
                If iStunden = 1 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenFreitag(1) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerFreitag(1) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitFreitag(1) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeFreitag(1) = 10
                End If
                If iStunden = 2 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenFreitag(2) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerFreitag(2) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitFreitag(2) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeFreitag(2) = 10
                End If
                If iStunden = 3 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenFreitag(3) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerFreitag(3) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitFreitag(3) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeFreitag(3) = 10
                End If
                If iStunden = 4 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenFreitag(4) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerFreitag(4) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitFreitag(4) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeFreitag(4) = 10
                End If
            End If


            'Samstag
            If iZaehler2 = 6 Then
                ' Samstag arrays. Weekday index 6 is the highest one handled, and any larger index
                ' changes nothing.
                If iStunden = 0 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSamstag(0) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerSamstag(0) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSamstag(0) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSamstag(0) = 10
                End If
                If iStunden = 1 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSamstag(1) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerSamstag(1) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSamstag(1) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSamstag(1) = 10
                End If
                If iStunden = 2 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSamstag(2) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerSamstag(2) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSamstag(2) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSamstag(2) = 10
                End If
                If iStunden = 3 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSamstag(3) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerSamstag(3) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSamstag(3) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSamstag(3) = 10
                End If
                If iStunden = 4 Then
                    ST_Archiv.astC_Ventil(iZaehler).audiStartzeitenSamstag(4) = 0
                    ST_Archiv.astC_Ventil(iZaehler).audiDauerSamstag(4) = 60
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelzeitSamstag(4) = 600
                    ST_Archiv.astC_Ventil(iZaehler).audiSpuelmengeSamstag(4) = 10
                End If
            End If
        End If

        ' The on-screen reset sits outside the selection check. It therefore runs even when
        ' nothing was selected, and it resets all five intervals, not just the slot that was
        ' cleared in the archive.
        nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = 0
        nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = 0
        nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = 0

        ' For intervals 2 to 5, the hour inputs are named Startzeit_stunden_c_N, unlike the first
        ' interval. All three start fields are set to 0, which encodes to 0 in the archive.
        Startzeit_stunden_c_2.Value = 0
        nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = 0
        nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = 0


        Startzeit_stunden_c_3.Value = 0
        nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = 0
        nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = 0


        Startzeit_stunden_c_4.Value = 0
        nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = 0
        nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = 0


        Startzeit_stunden_c_5.Value = 0
        nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = 0
        nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = 0

        ' One minute and zero seconds gives 1 * 60 + 0 = 60, which is the Dauer value stored
        ' above.
        nud_Dauer_Minuten_1Intervall_C_Ventile.Value = 1
        nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = 0


        nud_Dauer_Minuten_2Intervall_C_Ventile.Value = 1
        nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = 0


        nud_Dauer_Minuten_3Intervall_C_Ventile.Value = 1
        nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = 0


        nud_Dauer_Minuten_4Intervall_C_Ventile.Value = 1
        nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = 0


        nud_Dauer_Minuten_5Intervall_C_Ventile.Value = 1
        nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = 0


        ' Ten minutes plus the zero seconds set below gives 10 * 60 + 0 = 600, which matches the
        ' stored Spuelzeit.
        nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = 10
        nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = 10
        nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = 10
        nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = 10
        nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = 10

        nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = 0
        nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = 0
        nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = 0
        nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = 0
        nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = 0


        ' The amount inputs are reset to 10, matching the stored Spuelmenge default.
        nud_Spuelmenge_1Intervall_C_Ventile.Value = 10
        nud_Spuelmenge_2Intervall_C_Ventile.Value = 10
        nud_Spuelmenge_3Intervall_C_Ventile.Value = 10
        nud_Spuelmenge_4Intervall_C_Ventile.Value = 10
        nud_Spuelmenge_5Intervall_C_Ventile.Value = 10

    End Sub

    ''' <summary>
    ''' This only writes when the user answers Yes and bOnline is 1. When offline, the click does
    ''' nothing and shows no message.
    ''' </summary>
    Private Sub Werkseinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Werkseinstellungen.Click
        ' Declared as a Byte, so WriteAny sends a single byte. The stored value is always 1,
        ' whatever the name suggests.
        Dim B_Zyklen_aufzeichen As Byte

        If MessageBox.Show(asSpracharray(172), "", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

            If bOnline = 1 Then
                B_Zyklen_aufzeichen = 1
                Try
                    ' The value is written to the handle iWerkseinstellung_uebertragung. Any
                    ' exception from the write is replaced by message 78, and the exception
                    ' details are not shown.
                    adsClient.WriteAny(iWerkseinstellung_uebertragung, B_Zyklen_aufzeichen)
                Catch ex As Exception
                    MessageBox.Show(asSpracharray(78))
                End Try
            End If

        End If

    End Sub
    ''' <summary>
    ''' Checking the box turns on global manual mode on the controller and shows the drainage
    ''' selection controls. Unchecking it clears every drainage's bHand flag and turns the global
    ''' flag off.
    ''' </summary>
    Private Sub CheckBox20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        If CheckBox20.Checked = True Then

            ' When offline, setting Checked to False inside this handler raises CheckedChanged
            ' again. That nested call hides the controls, and then this call shows them again. The
            ' final Checked = False test in this same call then hides them, so they end up hidden.
            If bOnline = 0 Then
                CheckBox20.Checked = False
                MsgBox(asSpracharray(79), MsgBoxStyle.OkOnly, "")
            End If
            ComboBox59.Show()
            Label303.Show()
            Button1.Show()
            Panel72.Show()
            ' The global flag is written only online. bGlobal_Hand keeps the value 1 locally for
            ' later writes.
            If bOnline = 1 Then
                Try
                    bGlobal_Hand = 1
                    adsClient.WriteAny(iGlobalHand_uebertragung, bGlobal_Hand)
                Catch ex As Exception
                    MessageBox.Show(asSpracharray(78))
                End Try
            End If

        End If

        ' This branch also runs after the offline case above has unchecked the box. Because
        ' bOnline is 0 there, it only hides controls.
        If CheckBox20.Checked = False Then
            ComboBox59.Hide()
            Panel72.Hide()
            Label303.Hide()
            Button1.Hide()
            If bOnline = 1 Then
                Try
                    ' Drainages 1 to 50 are written one by one. An exception stops the loop, so
                    ' later entries are not sent. Index 0 is never touched. The loop also
                    ' overwrites the shared iZaehler.
                    For iZaehler = 1 To 50
                        ST_Archiv.astEntwaesserungen(iZaehler).bHand = 0
                        adsClient.WriteAny(aiEntwaesserungen_uebertragung(iZaehler), ST_Archiv.astEntwaesserungen(iZaehler))
                    Next iZaehler
                Catch ex As Exception
                    MessageBox.Show(asSpracharray(78))
                End Try
                ' This is in a separate Try, so the global flag is still cleared even when the
                ' drainage loop above failed.
                Try
                    bGlobal_Hand = 0
                    adsClient.WriteAny(iGlobalHand_uebertragung, bGlobal_Hand)
                Catch ex As Exception
                    MessageBox.Show(asSpracharray(78))
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts exactly one drainage into manual mode. The ComboBox59 index is used directly as the
    ''' astEntwaesserungen index, so item 3 selects astEntwaesserungen(3).
    ''' </summary>
    Private Sub Button1_Click_4(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Index 0 and the "------" entry are not valid choices in ComboBox59.
        If ComboBox59.SelectedIndex = 0 Or ComboBox59.SelectedItem = "------" Then
            MsgBox(asSpracharray(93), MsgBoxStyle.OkOnly, "")
        Else

            ' With no selection, SelectedIndex is -1. That passes the first test but fails this
            ' one, so the click does nothing and shows no message.
            If ComboBox59.SelectedIndex > 0 Then

                ' The button caption switches to text 92 once a valid drainage is chosen.
                Button1.Text = asSpracharray(92)

                ' Every flag in 1 to 50 is cleared before one is set, so at most one drainage
                ' stays in manual mode within that range.
                For iZaehler = 1 To 50
                    ST_Archiv.astEntwaesserungen(iZaehler).bHand = 0
                Next

                ' The flag is set in memory even when offline. It then waits there until a later
                ' write sends the whole array.
                ST_Archiv.astEntwaesserungen(ComboBox59.SelectedIndex).bHand = 1


                'Werte übertragen


                If bOnline = 1 Then
                    ' All 50 entries are sent, not just the changed one, so the controller also
                    ' receives the cleared flags. A failed write stops the remaining ones and
                    ' shows message 78.
                    Try
                        For iZaehler = 1 To 50
                            adsClient.WriteAny(aiEntwaesserungen_uebertragung(iZaehler), ST_Archiv.astEntwaesserungen(iZaehler))
                        Next iZaehler
                    Catch ex As Exception
                        MessageBox.Show(asSpracharray(78))
                    End Try
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the routine inputs for the valve and weekday selected at the time of the click. The
    ''' values are stored only in ST_Archiv, and nothing is sent to the controller here.
    ''' </summary>
    Private Sub cbRoutine_Wochentag_c_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_Routine_Wochentag_C_Ventile.Click

        iZaehler = cb_Ventil_Nummer_C_Ventile.SelectedIndex
        iZaehler2 = cb_Routine_Wochentag_C_Ventile.SelectedIndex

        ' Both indexes must be selected, with -1 meaning none, before the archive arrays are
        ' indexed.
        If iZaehler >= 0 And iZaehler2 >= 0 Then

            'Speicher sichern

            ST_Archiv.astC_Ventil(iZaehler).aiStartzeitRoutine(iZaehler2) = CInt(nud_Routine_Startzeit_Stunden_C_Ventile.Value * 10000 + nud_Routine_Startzeit_Minuten_C_Ventile.Value * 100 + nud_Routine_Startzeit_Sekunden_C_Ventile.Value)

            ' The duration is stored in seconds: 2 min 30 s gives 2 * 60 + 30 = 150. Unlike the
            ' start time line, there is no explicit conversion, so the Decimal result is converted
            ' implicitly to the array's element type.
            ST_Archiv.astC_Ventil(iZaehler).ashDauerRoutine(iZaehler2) = nud_Routine_Dauer_Minuten_C_Ventile.Value * 60 + nud_Routine_Dauer_Sekunden_C_Ventile.Value


        End If
    End Sub

    Public Sub baum2()



    End Sub
End Class
