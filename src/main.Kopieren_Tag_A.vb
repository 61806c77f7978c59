' Copies the A-valve schedule currently shown on the form into the day clipboard slot
' astA_Ventil_ZeitenSpeicher_Tag(1), so that the day paste button can later apply it elsewhere.
' Each numeric control is read and converted before it is stored. Times of day are packed into one
' integer as HHMMSS. Durations become total seconds in a Short. Temperature deltas become Bytes.
Imports System.IO.Ports
Imports ATM0_PCWorx.ASmsCtrl
Imports TwinCAT.Ads
Imports Utilities.FTP

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read as temperature deltas and stored through CByte, which rounds the Decimal value and
    ''' throws OverflowException outside 0 to 255.
    ''' </summary>
    Friend WithEvents nud_Temperatur_Stopp_A_Ventile As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Temperatur_Start_A_Ventile As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Copying only happens after a weekday is selected, and only that case switches the paste
    ''' buttons. Any conversion overflow throws partway, leaving the slot partly overwritten.
    ''' </summary>
    Private Sub Button47_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btKopieren_T_A.Click

        ' iZaehler2 keeps the selected weekday index for other handlers. SelectedIndex is -1 when
        ' nothing is chosen, so the handler leaves both the slot and the buttons untouched.
        iZaehler2 = cb_Wochentage_A_Ventile.SelectedIndex
        If iZaehler2 < 0 Then Exit Sub

        ' Enabling day paste while disabling week paste makes the day clipboard the only pasteable
        ' source after this copy.
        btEinfügen_T_A.Enabled = True
        btEinfügen_W_A.Enabled = False

        ' Minutes and seconds become total seconds, for example 2 min 15 s gives 135. CShort caps
        ' this at 32767 s, about 546 minutes.
        astA_Ventil_ZeitenSpeicher_Tag(1).iMaxSpuelzeit = CShort(nud_maxSpuelzeit_Minuten_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).bStartdeltaTemperatur = CByte(nud_Temperatur_Start_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).bStoppdeltaTemperatur = CByte(nud_Temperatur_Stopp_A_Ventile.Value)

        ' Time of day is packed as HHMMSS, for example 6 h 30 min 5 s gives 60000 + 3000 + 5 =
        ' 63005.
        astA_Ventil_ZeitenSpeicher_Tag(1).iSperrzeit_start = CInt(nud_Sperrzeit_Start_Stunden_A_Ventile.Value * 10000 + nud_Sperrzeit_Start_MInuten_A_Ventile.Value * 100 + nud_Sperrzeit_Start_Sekunden_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).iSperrzeit_stopp = CInt(nud_Sperrzeit_End_Stunden_A_Ventile.Value * 10000 + nud_Sperrzeit_End_Minuten_A_Ventile.Value * 100 + nud_Sperrzeit_End_Sekunden_A_Ventile.Value)
        ' The five interval start times always land in the Sonntag-named array, whatever weekday
        ' is selected, since iZaehler2 is not used as an index here.
        astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0) = CInt(nud_Startzeit_Stunden_1Intervall_A_Ventile.Value * 10000 + nud_Startzeit_Minuten_1Intervall_A_Ventile.Value * 100 + nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1) = CInt(nud_Startzeit_Stunden_2Intervall_A_Ventile.Value * 10000 + nud_Startzeit_Minuten_2Intervall_A_Ventile.Value * 100 + nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2) = CInt(nud_Startzeit_Stunden_3Intervall_A_Ventile.Value * 10000 + nud_Startzeit_Minuten_3Intervall_A_Ventile.Value * 100 + Startzeit_sekunden_a_3.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3) = CInt(Startzeit_stunden_a_4.Value * 10000 + nud_Startzeit_Minuten_4Intervall_A_Ventile.Value * 100 + Startzeit_sekunden_a_4.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4) = CInt(nud_Startzeit_Stunden_5Intervall_A_Ventile.Value * 10000 + nud_Startzeit_Minuten_5Intervall_A_Ventile.Value * 100 + Startzeit_sekunden_a_5.Value)
        ' Interval durations are stored as total seconds, for example 1 min 30 s gives 90.
        astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0) = CShort(nud_Dauer_Minuten_1Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_1Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1) = CShort(nud_Dauer_Minuten_2Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_2Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2) = CShort(nud_Dauer_Minuten_3Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_3Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3) = CShort(nud_Dauer_Minuten_4Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_4Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4) = CShort(nud_Dauer_Minuten_5Intervall_A_Ventile.Value * 60 + nud_Dauer_Sekunden_5Intervall_A_Ventile.Value)
        ' Per-interval maximum flush times use the same minutes-times-60 plus seconds conversion
        ' as the overall limit.
        astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0) = CShort(nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1) = CShort(nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2) = CShort(nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3) = CShort(nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4) = CShort(nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value)
        ' Flush quantities are stored unscaled. CShort rounds fractional values and throws above
        ' 32767.
        astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0) = CShort(nud_Spuelmenge_1Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1) = CShort(nud_Spuelmenge_2Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2) = CShort(nud_Spuelmenge_3Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3) = CShort(nud_Spuelmenge_4Intervall_A_Ventile.Value)
        astA_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4) = CShort(nud_Spuelmenge_5Intervall_A_Ventile.Value)

    End Sub
End Class
