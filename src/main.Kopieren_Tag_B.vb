' Copies the B valve schedule shown in the form's numeric inputs into a day buffer and connects
' the day and week paste buttons. The copy handler reads the selected weekday. It then converts
' the start time, duration, maximum flush time and flush amount of each of five intervals into the
' Sonntag arrays of element 1 of astB_Ventil_ZeitenSpeicher_Tag. The two paste handlers do nothing
' but call einfuegen_T and einfuegen_W on B_Ventile.
Imports ObroRa.DCCrane
Imports System.IO.Ports
Imports System
Imports System.Threading.Thread
Imports System.Globalization.CultureInfo


Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the day copy button. It switches the paste buttons so that day paste is enabled and
    ''' week paste is disabled, then fills the buffer from the current inputs.
    ''' </summary>
    Private Sub Button85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btKopieren_T_B.Click

        ' Both button states change before the selection check. Day paste therefore becomes
        ' enabled and week paste disabled even when no weekday is selected and nothing is copied.
        btEinfuegen_T_B.Enabled = True
        btEinfuegen_W_B.Enabled = False

        ' The index is kept in the form-level iZaehler2, not a local. A value of -1 means the
        ' combo box has no selection.
        iZaehler2 = Me.cb_Wochentag_B_Ventile.SelectedIndex
        Select Case iZaehler2
            ' With no weekday selected, the buffer keeps its previous contents.
            Case Is < 0
            Case Else
                ' Start times are packed as decimal HHMMSS. For example, 7 h, 30 min and 15 s
                ' gives 7*10000+30*100+15 = 73015. Whatever weekday is selected, the values go
                ' into the Sonntag arrays of element 1.
                astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0) = nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1) = nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2) = nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3) = nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4) = nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value

                ' Durations are stored as total seconds. For example, 2 min 5 s gives 2*60+5 =
                ' 125.
                astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0) = nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + nud_Dauer_Sekunden_1Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1) = nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + nud_Dauer_Sekunden_2Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2) = nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + nud_Dauer_Sekunden_3Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3) = nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + nud_Dauer_Sekunden_4Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4) = nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + nud_Dauer_Sekunden_5Intervall_B_Ventile.Value

                ' Maximum flush times use the same minutes*60+seconds conversion. For example, 10
                ' min 0 s gives 600.
                astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0) = nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1) = nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2) = nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3) = nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4) = nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value

                ' Flush amounts are copied unconverted.
                astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0) = nud_Spuelmenge_1Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1) = nud_Spuelmenge_2Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2) = nud_Spuelmenge_3Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3) = nud_Spuelmenge_4Intervall_B_Ventile.Value
                astB_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4) = nud_Spuelmenge_5Intervall_B_Ventile.Value
        End Select
    End Sub

    ''' <summary>
    ''' Day paste is passed to B_Ventile. The day copy handler enables this button.
    ''' </summary>
    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEinfuegen_T_B.Click
        B_Ventile.einfuegen_T()
    End Sub

    ''' <summary>
    ''' Week paste is passed to B_Ventile. The day copy handler disables this button.
    ''' </summary>
    Private Sub Button47_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEinfuegen_W_B.Click
        B_Ventile.einfuegen_W()
    End Sub

End Class
