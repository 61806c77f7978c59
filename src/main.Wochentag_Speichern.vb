' Copies the valve settings entered on the form into ST_Archiv.astA_Ventil when
' btn_A_Ventile_Wochentag_OK is clicked. The valve combo box picks the array element and the
' weekday combo box picks which set of per-day arrays is written. The maximum flush time and the
' start and stop temperature deltas apply to the whole valve and are written as soon as a valve is
' chosen. The lock window and the five interval slots need both a valve and a weekday. Clock times
' are packed as HHMMSS integers and durations are stored as total seconds, so every reader of
' these fields has to decode them the same way. Only the selected weekday's four arrays change,
' and the other six days keep their earlier values, so a week is built up by saving each day in
' turn.
Imports System.IO.Ports
Imports TwinCAT.Ads
Imports TwinCAT.TypeSystem
Imports TwinCAT
Imports System.Xml.Serialization
Imports System.Net.NetworkInformation
Imports Microsoft.Office.Interop

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads only control values and writes only into ST_Archiv. SelectedIndex is -1 when no valve
    ''' is selected, so both guards fail and nothing changes. The valve index is used directly as
    ''' the array index, so the order of the combo box items must match the order of astA_Ventil. An
    ''' index beyond the array's upper bound throws IndexOutOfRangeException on the first write.
    ''' </summary>
    Private Sub Button47_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_A_Ventile_Wochentag_OK.Click
        '=========================================================================================================================================================
        'Anlage
        '=========================================================================================================================================================
        iZaehler = cb_Ventil_Nummer_A_Ventile.SelectedIndex
        ' The weekday position is counted from 0, and the blocks below map 0 to Sonntag through 6
        ' to Samstag, so the list must keep that order and start with Sunday. An index of 7 or
        ' more still writes the lock window but reaches no day block.
        iZaehler2 = cb_Wochentage_A_Ventile.SelectedIndex
        '=========================================================================================================================================================

        If iZaehler >= 0 Then
            'Spülzeit
            ST_Archiv.astA_Ventil(iZaehler).iMaxSpuelzeit = nud_maxSpuelzeit_Minuten_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_A_Ventile.Value 'Umrechnung von Minuten und Sekunden in Sekunden

            'Temperaturdelta
            ST_Archiv.astA_Ventil(iZaehler).bStartdeltaTemperatur = nud_Temperatur_Start_A_Ventile.Value
            ' The start and stop deltas are copied from their controls without scaling. The flush
            ' time just above is converted to seconds, so 3 min 20 s is stored as 3*60 + 20 = 200.
            ' All three values are stored per valve, not per weekday, so saving any day overwrites
            ' them for every day of that valve.
            ST_Archiv.astA_Ventil(iZaehler).bStoppdeltaTemperatur = nud_Temperatur_Stopp_A_Ventile.Value
        End If

        ' The lock window needs both selections, but it is stored once per valve. Saving Monday
        ' with a lock from 22:00:00 to 06:00:00 therefore also changes it for Sunday through
        ' Saturday. With the hours*10000 + minutes*100 + seconds rule, 22:00:00 becomes 220000 and
        ' 06:00:00 becomes 60000. The leading zero disappears, so decoding must use integer
        ' division: v \ 10000 for hours, (v \ 100) Mod 100 for minutes and v Mod 100 for seconds.
        ' Decoding by string position would give wrong results.
        If iZaehler >= 0 And iZaehler2 >= 0 Then
            'Sperrzeit Anfang
            ST_Archiv.astA_Ventil(iZaehler).iSperrzeit_start = (nud_Sperrzeit_Start_Stunden_A_Ventile.Value * 10000) + (nud_Sperrzeit_Start_MInuten_A_Ventile.Value * 100) + nud_Sperrzeit_Start_Sekunden_A_Ventile.Value
            'Sperrzeit Ende
            ST_Archiv.astA_Ventil(iZaehler).iSperrzeit_stopp = (nud_Sperrzeit_End_Stunden_A_Ventile.Value * 10000) + (nud_Sperrzeit_End_Minuten_A_Ventile.Value * 100) + nud_Sperrzeit_End_Sekunden_A_Ventile.Value

            ' Sunday, index 0. Each day block fills slots 0 to 4 of four arrays from the controls
            ' of intervals 1 to 5. Slot n of the start time, duration, flush time and flush amount
            ' arrays belongs to the same interval. The blocks are separate Ifs, but iZaehler2
            ' holds a single value, so at most one of them runs.
            If iZaehler2 = 0 Then
                '=========================================================================================================================================================
                'Sonntag
                '=========================================================================================================================================================
                '1.Intervall
                'Intevallbereich 1-5
                'Startzeit
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSonntag(0) = (nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value
                ' The start of interval 2 follows the same packing: 7:05:30 becomes 7*10000 +
                ' 5*100 + 30 = 70530.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSonntag(1) = (nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value
                ' Interval 3 takes its seconds from Startzeit_sekunden_a_3 rather than a nud_
                ' control, so renaming the interval 3 controls has to include this one.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSonntag(2) = (nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_3.Value
                ' Interval 4 reads its hours from Startzeit_stunden_a_4 and its seconds from
                ' Startzeit_sekunden_a_4; only its minutes come from a nud_ control.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSonntag(3) = (Startzeit_stunden_a_4.Value * 10000) + (nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_4.Value
                ' Interval 5 likewise takes its seconds from Startzeit_sekunden_a_5. A slot left
                ' at 0:00:00 is stored as 0, the same value as a start exactly at midnight.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSonntag(4) = (nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_5.Value
                'Dauer
                ST_Archiv.astA_Ventil(iZaehler).audiDauerSonntag(0) = nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_1Intervall_A_Ventile.Value
                ' Durations are total seconds, not packed: 12 min 45 s gives 12*60 + 45 = 765.
                ' Seconds above 59 are not folded into minutes, so 1 min 75 s and 2 min 15 s both
                ' give 135.
                ST_Archiv.astA_Ventil(iZaehler).audiDauerSonntag(1) = nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerSonntag(2) = nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerSonntag(3) = nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerSonntag(4) = nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_5Intervall_A_Ventile.Value
                'Spühlzeit
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSonntag(0) = nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value
                ' The per-interval flush time uses the same minutes*60 + seconds rule as the
                ' valve-wide maximum, so 0 min 90 s and 1 min 30 s both store 90.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSonntag(1) = nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSonntag(2) = nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSonntag(3) = nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSonntag(4) = nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value
                'Spühlmenge
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSonntag(0) = nud_Spuelmenge_1Intervall_A_Ventile.Value
                ' The flush amount is copied as entered, with no unit conversion, so its unit is
                ' whatever the control shows.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSonntag(1) = nud_Spuelmenge_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSonntag(2) = nud_Spuelmenge_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSonntag(3) = nud_Spuelmenge_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSonntag(4) = nud_Spuelmenge_5Intervall_A_Ventile.Value
                '=========================================================================================================================================================
            End If
            ' Monday, index 1. The control-to-slot mapping is the same as for Sunday and only the
            ' target arrays differ. A change to the mapping has to be made in all seven blocks, or
            ' the days would read different controls for the same slot.
            If iZaehler2 = 1 Then
                '=========================================================================================================================================================
                'Montag
                '=========================================================================================================================================================
                '1.Intervall
                'Intevallbereich 1-5
                'Startzeit
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMontag(0) = (nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 13:45:00 in interval 2 is stored as 134500.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMontag(1) = (nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMontag(2) = (nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_3.Value
                ' With hours up to 23 and minutes and seconds up to 59, the largest packed value
                ' is 235959.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMontag(3) = (Startzeit_stunden_a_4.Value * 10000) + (nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_4.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMontag(4) = (nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_5.Value
                'Dauer
                ST_Archiv.astA_Ventil(iZaehler).audiDauerMontag(0) = nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 90 min 0 s in slot 1 stores 5400.
                ST_Archiv.astA_Ventil(iZaehler).audiDauerMontag(1) = nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerMontag(2) = nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerMontag(3) = nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerMontag(4) = nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_5Intervall_A_Ventile.Value
                'Spühlzeit
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMontag(0) = nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value
                ' A slot with 0 minutes and 0 seconds stores 0.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMontag(1) = nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMontag(2) = nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMontag(3) = nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMontag(4) = nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value
                'Spühlmenge
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMontag(0) = nud_Spuelmenge_1Intervall_A_Ventile.Value
                ' The Montag amounts are written in slot order 0 to 4 from the interval 1 to 5
                ' controls.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMontag(1) = nud_Spuelmenge_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMontag(2) = nud_Spuelmenge_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMontag(3) = nud_Spuelmenge_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMontag(4) = nud_Spuelmenge_5Intervall_A_Ventile.Value
                '=========================================================================================================================================================
            End If
            ' Tuesday, index 2. The slots are stored in the order of their controls, with no
            ' sorting or ordering between start times, so interval 2 may hold an earlier time than
            ' interval 1.
            If iZaehler2 = 2 Then
                '=========================================================================================================================================================
                'Dienstag
                '=========================================================================================================================================================
                '1.Intervall
                'Intevallbereich 1-5
                'Startzeit
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDienstag(0) = (nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 6:00:00 gives 60000, only five digits, because the hours term carries
                ' no leading zero.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDienstag(1) = (nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDienstag(2) = (nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_3.Value
                ' The interval 4 hours still come from Startzeit_stunden_a_4, so 18:30:00 entered
                ' there packs to 183000.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDienstag(3) = (Startzeit_stunden_a_4.Value * 10000) + (nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_4.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDienstag(4) = (nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_5.Value
                'Dauer
                ST_Archiv.astA_Ventil(iZaehler).audiDauerDienstag(0) = nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 3 min 0 s stores 180 in slot 1 of audiDauerDienstag.
                ST_Archiv.astA_Ventil(iZaehler).audiDauerDienstag(1) = nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerDienstag(2) = nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerDienstag(3) = nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerDienstag(4) = nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_5Intervall_A_Ventile.Value
                'Spühlzeit
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDienstag(0) = nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 0 min 45 s stores 45 in slot 1 of audiSpuelzeitDienstag.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDienstag(1) = nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDienstag(2) = nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDienstag(3) = nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDienstag(4) = nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value
                'Spühlmenge
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDienstag(0) = nud_Spuelmenge_1Intervall_A_Ventile.Value
                ' Each of the four arrays must hold at least five elements, indices 0 to 4. A
                ' shorter array throws IndexOutOfRangeException partway through the block, and the
                ' slots written before that point keep their new values.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDienstag(1) = nud_Spuelmenge_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDienstag(2) = nud_Spuelmenge_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDienstag(3) = nud_Spuelmenge_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDienstag(4) = nud_Spuelmenge_5Intervall_A_Ventile.Value
                '=========================================================================================================================================================
            End If
            ' Wednesday, index 3. The arithmetic on NumericUpDown.Value runs in Decimal, and the
            ' result is converted to the field's type on assignment. A control with decimal places
            ' therefore carries its fraction into the sum before that conversion.
            If iZaehler2 = 3 Then
                '=========================================================================================================================================================
                'Mittwoch
                '=========================================================================================================================================================
                '1.Intervall
                'Intevallbereich 1-5
                'Startzeit
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMittwoch(0) = (nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 9:15:30 packs to 91530.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMittwoch(1) = (nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMittwoch(2) = (nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_3.Value
                ' Interval 4 again combines Startzeit_stunden_a_4, a nud_ minutes control and
                ' Startzeit_sekunden_a_4.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMittwoch(3) = (Startzeit_stunden_a_4.Value * 10000) + (nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_4.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMittwoch(4) = (nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_5.Value
                'Dauer
                ST_Archiv.astA_Ventil(iZaehler).audiDauerMittwoch(0) = nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 25 min 10 s stores 1510.
                ST_Archiv.astA_Ventil(iZaehler).audiDauerMittwoch(1) = nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerMittwoch(2) = nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerMittwoch(3) = nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerMittwoch(4) = nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_5Intervall_A_Ventile.Value
                'Spühlzeit
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMittwoch(0) = nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 1 min 5 s stores 65.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMittwoch(1) = nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMittwoch(2) = nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMittwoch(3) = nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMittwoch(4) = nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value
                'Spühlmenge
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMittwoch(0) = nud_Spuelmenge_1Intervall_A_Ventile.Value
                ' The slot 1 amount is the raw control value, so a control left at 0 stores 0.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMittwoch(1) = nud_Spuelmenge_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMittwoch(2) = nud_Spuelmenge_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMittwoch(3) = nud_Spuelmenge_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMittwoch(4) = nud_Spuelmenge_5Intervall_A_Ventile.Value
                '=========================================================================================================================================================
            End If
            ' Thursday, index 4. Durations and flush times go into the arrays as entered, with no
            ' comparison against the next slot's start time.
            If iZaehler2 = 4 Then
                '=========================================================================================================================================================
                'Donnerstag
                '=========================================================================================================================================================
                '1.Intervall
                'Intevallbereich 1-5
                'Startzeit
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDonnerstag(0) = (nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 20:00:05 packs to 200005.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDonnerstag(1) = (nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDonnerstag(2) = (nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_3.Value
                ' Interval 4 hours and seconds come from the Startzeit_stunden_a_4 and
                ' Startzeit_sekunden_a_4 controls here as well.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDonnerstag(3) = (Startzeit_stunden_a_4.Value * 10000) + (nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_4.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDonnerstag(4) = (nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_5.Value
                'Dauer
                ST_Archiv.astA_Ventil(iZaehler).audiDauerDonnerstag(0) = nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 45 min 0 s stores 2700.
                ST_Archiv.astA_Ventil(iZaehler).audiDauerDonnerstag(1) = nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerDonnerstag(2) = nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerDonnerstag(3) = nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerDonnerstag(4) = nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_5Intervall_A_Ventile.Value
                'Spühlzeit
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDonnerstag(0) = nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value
                ' Slot 1 flush time follows minutes*60 + seconds: 2 min 30 s gives 150.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDonnerstag(1) = nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDonnerstag(2) = nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDonnerstag(3) = nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDonnerstag(4) = nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value
                'Spühlmenge
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDonnerstag(0) = nud_Spuelmenge_1Intervall_A_Ventile.Value
                ' The Donnerstag amounts use the same five amount controls as every other day.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDonnerstag(1) = nud_Spuelmenge_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDonnerstag(2) = nud_Spuelmenge_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDonnerstag(3) = nud_Spuelmenge_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDonnerstag(4) = nud_Spuelmenge_5Intervall_A_Ventile.Value
                '=========================================================================================================================================================
            End If
            ' Friday, index 5. The valve-wide flush time, temperature deltas and lock window are
            ' written before this block, so a Friday save sets them for all days as well.
            If iZaehler2 = 5 Then
                '=========================================================================================================================================================
                'Freitag
                '=========================================================================================================================================================
                '1.Intervall
                'Intevallbereich 1-5
                'Startzeit
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenFreitag(0) = (nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 0:30:00 packs to 3000; a time before 1:00 has no hour digits at all.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenFreitag(1) = (nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenFreitag(2) = (nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_3.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenFreitag(3) = (Startzeit_stunden_a_4.Value * 10000) + (nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_4.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenFreitag(4) = (nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_5.Value
                'Dauer
                ST_Archiv.astA_Ventil(iZaehler).audiDauerFreitag(0) = nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 1 min 1 s stores 61.
                ST_Archiv.astA_Ventil(iZaehler).audiDauerFreitag(1) = nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerFreitag(2) = nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerFreitag(3) = nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerFreitag(4) = nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_5Intervall_A_Ventile.Value
                'Spühlzeit
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitFreitag(0) = nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 10 min 0 s gives 600 for slot 1.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitFreitag(1) = nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitFreitag(2) = nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitFreitag(3) = nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitFreitag(4) = nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value
                'Spühlmenge
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeFreitag(0) = nud_Spuelmenge_1Intervall_A_Ventile.Value
                ' Slot 1 of audiSpuelmengeFreitag receives the interval 2 amount control.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeFreitag(1) = nud_Spuelmenge_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeFreitag(2) = nud_Spuelmenge_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeFreitag(3) = nud_Spuelmenge_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeFreitag(4) = nud_Spuelmenge_5Intervall_A_Ventile.Value
                '=========================================================================================================================================================
            End If
            ' Saturday, index 6, is the last value mapped to a day, and any higher index reaches
            ' no block.
            If iZaehler2 = 6 Then
                '=========================================================================================================================================================
                'Samstag
                '=========================================================================================================================================================
                '1.Intervall
                'Intevallbereich 1-5
                'Startzeit
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSamstag(0) = (nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 11:11:11 packs to 111111.
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSamstag(1) = (nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100) + nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSamstag(2) = (nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_3.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSamstag(3) = (Startzeit_stunden_a_4.Value * 10000) + (nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_4.Value
                ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSamstag(4) = (nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000) + (nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100) + Startzeit_sekunden_a_5.Value
                'Dauer
                ST_Archiv.astA_Ventil(iZaehler).audiDauerSamstag(0) = nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 59 min 59 s stores 3599.
                ST_Archiv.astA_Ventil(iZaehler).audiDauerSamstag(1) = nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerSamstag(2) = nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerSamstag(3) = nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiDauerSamstag(4) = nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_5Intervall_A_Ventile.Value
                'Spühlzeit
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSamstag(0) = nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value
                ' Example: 4 min 15 s gives 255 for slot 1.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSamstag(1) = nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSamstag(2) = nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSamstag(3) = nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSamstag(4) = nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value
                'Spühlmenge
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSamstag(0) = nud_Spuelmenge_1Intervall_A_Ventile.Value
                ' After the slot 1 amount, slots 2 to 4 follow from the interval 3 to 5 controls.
                ' The handler then ends without any further step, so whatever uses ST_Archiv next
                ' sees these values.
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSamstag(1) = nud_Spuelmenge_2Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSamstag(2) = nud_Spuelmenge_3Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSamstag(3) = nud_Spuelmenge_4Intervall_A_Ventile.Value
                ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSamstag(4) = nud_Spuelmenge_5Intervall_A_Ventile.Value
                '=========================================================================================================================================================
            End If
        End If
    End Sub

End Class
