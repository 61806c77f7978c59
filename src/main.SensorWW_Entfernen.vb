Imports System.Threading.Thread
Imports System.Data.OleDb
Imports ObroRa.ST_Archiv

Imports System.Drawing.Printing
Imports System.Drawing

Partial Public Class main
    Inherits System.Windows.Forms.Form


#Region "Temperatur Sensoren Warm Wasser (Menüleiste Tree_view)"

    ''' <summary>
    ''' Picking another sensor hands over to SensorenWW.Ventil_Index_Aenderung. The handler also
    ''' runs when the remove button changes SelectedIndex in code.
    ''' </summary>
    Private Sub cb_SensorenWW_Nummer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_SensorenWW_Nummer.SelectedIndexChanged
        ' The sender and event arguments are not passed on. The call runs on every change of
        ' SelectedIndex, including a change to 0 (the prompt entry) or to -1.
        SensorenWW.Ventil_Index_Aenderung()
    End Sub

    ''' <summary>
    ''' Stores the sensor type and the six start times of one weekday for the selected warm-water
    ''' sensor. Both the sensor box and the weekday box need a selection; otherwise nothing is
    ''' written. The other six weekdays of the sensor keep their stored times.
    ''' </summary>
    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK_Wochentag_SensorWW.Click

        ' iZaehler and iZaehler2 are form-wide fields, so this overwrites whatever they held.
        ' SelectedIndex is -1 when nothing is chosen and 0 for the entry that asks for a sensor,
        ' which the check below filters out.
        iZaehler = cb_SensorenWW_Nummer.SelectedIndex
        ' Values 0 to 6 each match one of the seven weekday blocks below. Any higher index matches
        ' none of them, so no start time is written, while the sensor type lines still run.
        iZaehler2 = cb_SensorenWW_Wochentag.SelectedIndex

        ' And evaluates both sides without short-circuiting, which does no harm here because both
        ' sides are plain comparisons. For example, sensor 3 with weekday 2 passes, while sensor 0
        ' with any weekday, or any sensor with weekday -1, skips every write.
        If iZaehler > 0 And iZaehler2 >= 0 Then


            ' Sensor type codes: Pt1000 = 0, Pt100 = 1, Pt200 = 2, Pt500 = 3, Ni100 = 4, Ni120 =
            ' 5, Ni1000 = 6. The codes do not follow the order of the buttons, so any reader of
            ' shSensortyp must use this same table. If no button is checked, shSensortyp keeps its
            ' previous value. If several are checked, the last matching line wins.
            If rbPt100.Checked = True Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 1
            ' The seven radio tests are separate If lines, not an ElseIf chain. For example, if
            ' rbPt200 and rbNi120 were both checked, 2 is written first and then replaced by 5.
            If rbPt200.Checked = True Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 2
            If rbPt500.Checked = True Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 3
            ' Pt1000 gets code 0, which is also the default value of a numeric field that was
            ' never assigned. A sensor whose type was never written therefore reads the same as
            ' one set to Pt1000.
            If rbPt1000.Checked = True Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 0

            ' The Ni codes 4 to 6 follow straight after the Pt codes, so every code this handler
            ' writes lies in the range 0 to 6.
            If rbNi100.Checked = True Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 4
            If rbNi120.Checked = True Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 5
            If rbNi1000.Checked = True Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 6

            ' Weekday index 0 is Sunday, 1 Monday, and so on up to 6 for Saturday. This must match
            ' the order of the items in cb_SensorenWW_Wochentag.
            If iZaehler2 = 0 Then
                ' Each start time is packed as a decimal HHMMSS number. For example, 6 h 30 min 15
                ' s gives 6*10000 + 30*100 + 15 = 63015. The largest value, 23:59:59, gives
                ' 235959, which fits an Integer. CInt turns the Decimal control values into
                ' Integer and rounds any fraction.
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ' Slot n of each weekday array always takes control row n+1. Here slot 1 is filled
                ' from the second row, with the same HHMMSS packing as slot 0.
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ' Slot 5 is the highest index written, so each weekday array needs at least six
                ' elements. A shorter array throws IndexOutOfRangeException at this line.
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)
            End If

            ' The Monday block matches the Sunday block except for the target array. Only one
            ' block runs per click, because iZaehler2 holds a single value.
            If iZaehler2 = 1 Then
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ' For example, a third row showing 14 h 5 min 0 s stores 140500. The factor 100
                ' keeps 5 minutes apart from 50 minutes, which would give 145000.
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)
            End If

            ' The weekday blocks are separate If statements, not a Select Case, so all seven
            ' conditions are tested on each click, but at most one of them matches.
            If iZaehler2 = 2 Then
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)
            End If

            ' The Wednesday block reads the six control rows at click time. What is stored is
            ' whatever the controls show when the button is pressed.
            If iZaehler2 = 3 Then
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)
            End If

            ' Value is Decimal, so the multiply and add run in Decimal, and only the final CInt
            ' turns the result into an Integer. For example, 23 * 10000 = 230000 is computed as a
            ' Decimal before the conversion.
            If iZaehler2 = 4 Then
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)
            End If

            ' Apart from shSensortyp and the six slots of one weekday, this handler writes
            ' nothing. The name, comment, channel and temperature thresholds of the entry stay as
            ' they were.
            If iZaehler2 = 5 Then
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)
            End If

            ' Saturday is index 6, the last index handled. Any item in the weekday box past the
            ' seventh reaches none of these blocks.
            If iZaehler2 = 6 Then
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ' No redraw or other call follows in this handler, so the new times exist only in
                ' the ST_Archiv entry once the last slot is written.
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)
            End If


        End If


    End Sub

    ''' <summary>
    ''' Clears the selected warm-water sensor: name, comment, sensor and channel numbers, and all 42
    ''' start times (6 per weekday). It resets the temperature thresholds to 55/60/70 and then
    ''' redraws the sensor tree. shSensortyp is not touched here.
    ''' </summary>
    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntfernen_SensorWW.Click

        ' Unlike the save button, only the sensor box is checked here. Removal does not depend on
        ' a weekday selection, and it clears all seven days at once.
        iZaehler = cb_SensorenWW_Nummer.SelectedIndex
        ' Index 0 (the prompt entry) and -1 (no selection) both skip the clearing. For example,
        ' with sensor 4 selected, entry 4 of astTemperaturSensorWarmWasser is emptied.
        If iZaehler > 0 Then
            ' The text boxes are cleared on screen as well as in the stored entry below, so the
            ' form matches ST_Archiv without reloading the entry.
            tb_Name_SensorWW.Text = ""
            tb_Kommentar_SensorWW.Text = ""

            ' This sets the channel box to index 1, while the stored bKanalNummer becomes 0.
            cb_SensorenWW_Kanal.SelectedIndex = 1
            ' sName and sKommentar become empty strings, not Nothing.
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).sName = ""
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).sKommentar = ""
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).bSensorNummer = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).bKanalNummer = 0

            ' Zero is 00:00:00 in the HHMMSS packing used by the save button.
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(0) = 0
            ' Every weekday array is cleared slot by slot from 0 to 5, which matches the six slots
            ' the save button fills.
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(1) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(2) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(3) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(4) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(5) = 0

            ' Monday through Saturday follow the same pattern as Sunday. Each write goes to a
            ' different array, so the order of the days makes no difference to the result.
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(0) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(1) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(2) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(3) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(4) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(5) = 0

            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(0) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(1) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(2) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(3) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(4) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(5) = 0

            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(0) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(1) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(2) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(3) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(4) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(5) = 0


            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(0) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(1) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(2) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(3) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(4) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(5) = 0

            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(0) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(1) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(2) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(3) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(4) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(5) = 0

            ' Saturday is cleared last. After this line every packed start time of the entry reads
            ' 0, on every day.
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(0) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(1) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(2) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(3) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(4) = 0
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(5) = 0

        End If

        ' The guard keeps a missing selection (-1 or 0) from indexing the array. The values are
        ' written to the entry cleared above, before the selection change below sets iZaehler to
        ' the entry it moves to.
        If iZaehler > 0 Then
            ' Default thresholds: minimum 55, maximum 60, thermal disinfection 70. They must stay
            ' equal to the values put into the controls below.
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).bMinTemperaturschwelle = 55
            ' Only the entry cleared above gets these thresholds; the other sensors keep their own
            ' values. The defaults keep the order 55 < 60 < 70 between minimum, maximum and
            ' disinfection.
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).bMaxTemperaturschwelle = 60
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).bThermischeDesinfektion = 70
        End If

        ' This runs whether or not a sensor was selected, and before the selection change below. It
        ' overwrites what the controls showed at that point. The controls for all six start times
        ' are reset here.
        nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = 0
        nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = 0
        nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = 0


        ' Rows 2 to 6 are zeroed in the same way as row 1. When a sensor was selected, the
        ' controls now match the zeros just stored in every slot of that entry.
        nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = 0
        nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = 0
        nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = 0

        nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = 0
        nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = 0
        nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = 0

        nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = 0
        nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = 0
        nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = 0

        nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = 0
        nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = 0
        nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = 0

        ' After the sixth row, every hour, minute and second control reads 0. Pressing the save
        ' button next would pack each of them to 0 for the chosen weekday.
        nud_Startzeit_6Intervall_Stunden_SensorenWW.Value = 0
        nud_Startzeit_6Intervall_Minuten_SensorenWW.Value = 0
        nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value = 0

        ' The controls get the defaults even when no sensor was selected.
        tb_Min_SensorWW.Value = 55
        ' If a handler is attached to the ValueChanged events of these controls, it runs here when
        ' the value actually changes, before the selection change below.
        tb_Max_SensorWW.Value = 60
        tb_Thermische_SensorWW.Value = 70

        ' Moves the selection one entry back, but only from index 2 upward; indexes 0 and 1 stay
        ' selected. Setting SelectedIndex raises SelectedIndexChanged, so Ventil_Index_Aenderung
        ' runs before the lines below.
        If cb_SensorenWW_Nummer.SelectedIndex > 1 Then
            ' For example, removing the entry at index 5 selects index 4 and shows that entry.
            ' Removing the entry at index 1 leaves index 1 selected, so the cleared entry stays on
            ' screen. No item is removed from the combo box, so the number of entries stays the
            ' same.
            cb_SensorenWW_Nummer.SelectedIndex -= 1
        End If

        ' Redraws the sensor tree so that the cleared name and data show there.
        Treeview.SensorWW_anzeigen()


    End Sub
#End Region

End Class
