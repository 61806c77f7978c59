' Checks and stores the settings of one hot-water temperature sensor when the OK button on the
' form is clicked. The handler reads the chosen sensor and weekday from two combo boxes. It checks
' that a channel is chosen and compares each pair of neighbouring start times, out of six, through
' TimeAdd, showing a message for each failed check. Only when no check failed does it write the
' name, comment, thresholds, channel, sensor type and the selected weekday's six HHMMSS-coded
' times into ST_Archiv.astTemperaturSensorWarmWasser at the sensor's index. It then steps the
' sensor and channel selections forward and calls SWWKanal, SensorWW_anzeigen and the sensor
' combo's change handler, in that order.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports TwinCAT.Ads

Partial Public Class main
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs every check before deciding anything, so one click can show several messages. Nothing
	''' is written to the archive unless all checks leave the error flag at zero and a sensor and
	''' weekday are chosen.
	''' </summary>
	Sub Button81_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK_SensorWW.Click
		' Error flag: 0 means no check has failed so far, and any failing check sets it to 1. It
		' is never reset within the click, so one failure is enough to block storing.
		Dim iFehler As Byte = 0

        ' iZaehler and iZaehler2 are not declared in this method, so the values set here stay
        ' visible outside it after the click. SelectedIndex is -1 when nothing is selected, and
        ' the store condition further down rejects that value.
        iZaehler = cb_SensorenWW_Nummer.SelectedIndex
        iZaehler2 = cb_SensorenWW_Wochentag.SelectedIndex

        ' An item reading as the dashes placeholder or an empty entry counts as no channel chosen.
        ' The red background set here is only turned back to white on a fully successful save.
        If cb_SensorenWW_Kanal.SelectedItem = "--------" Or cb_SensorenWW_Kanal.SelectedItem = "" Then
            ' The message text comes from entry 29 of the language table asSpracharray, so it
            ' follows the selected language.
            MsgBox(asSpracharray(29))
            cb_SensorenWW_Kanal.BackColor = Color.Red
            iFehler = 1
        End If


        ' Each start time is coded as one number, hours*10000 + minutes*100 + seconds, so 08:30:15
        ' becomes 83015. A slot whose three fields are all zero yields 0 and counts as unused,
        ' which skips the pair check. Because of this, slots 1 and 3 are never compared with each
        ' other when slot 2 is unused.
        If nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value > 0 Then
            If nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value > 0 Then
                ' The pair passes only if the value TimeAdd returns for the first time and 240 is
                ' strictly below the second time. For example, slot 1 at 08:00:00 (80000) and slot
                ' 2 at 08:03:00 (80300) pass only if TimeAdd(80000, 240) returns less than 80300.
                ' An equal value fails, and the empty Then branch means a passing pair does
                ' nothing.
                If TimeAdd(CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value), 240) < nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value Then
                Else
                    iFehler = 1
                    ' Entry 125 of the language table is followed by the slot numbers of the
                    ' failing pair, so the user can see which neighbours clash.
                    MsgBox(asSpracharray(125) & "1 & 2")
                End If
            End If
        End If
        ' Same check for slots 2 and 3: it runs only when both are non-zero and is independent of
        ' the result for slots 1 and 2.
        If nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value > 0 Then
            If nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value > 0 Then
                If TimeAdd(CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value), 240) < nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value Then
                Else
                    iFehler = 1
                    MsgBox(asSpracharray(125) & "2 & 3")
                End If
            End If
        End If
        ' Same check for slots 3 and 4.
        If nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value > 0 Then
            If nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value > 0 Then
                If TimeAdd(CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value), 240) < nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value Then
                Else
                    iFehler = 1
                    MsgBox(asSpracharray(125) & "3 & 4")
                End If
            End If
        End If
        ' Same check for slots 4 and 5.
        If nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value > 0 Then
            If nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value > 0 Then
                If TimeAdd(CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value), 240) < nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value Then
                Else
                    iFehler = 1
                    MsgBox(asSpracharray(125) & "4 & 5")
                End If
            End If
        End If
        ' Same check for slots 5 and 6, the last pair. Six slots give five neighbour checks in
        ' all.
        If nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value > 0 Then
            If nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value > 0 Then
                If TimeAdd(CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value), 240) < nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value Then
                Else
                    iFehler = 1
                    MsgBox(asSpracharray(125) & "5 & 6")
                End If
            End If
        End If

		' If no sensor (-1, or entry 0, which asks for one) or no weekday is selected, nothing is
		' stored and no message is shown.
		If iZaehler > 0 And iZaehler2 >= 0 And iFehler = 0 Then

            ' Reached only on success, so this is the one place where the red marking from a
            ' missing channel is cleared.
            cb_SensorenWW_Kanal.BackColor = Color.White

            ' All fields are written straight into the archive entry at the sensor's combo
            ' position. There is no separate commit step, so the entry changes as soon as these
            ' lines run.
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).sName = tb_Name_SensorWW.Text
			ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).sKommentar = tb_Kommentar_SensorWW.Text
			' The stored sensor number is the same index that selects the array entry, so entry
			' and number always agree. For example, saving combo position 7 writes bSensorNummer =
			' 7 into element 7.
			ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).bSensorNummer = CByte(iZaehler)
			' The threshold controls' Value is converted to Single before storing. Minimum and
			' maximum are taken as entered and are not compared with each other here.
			ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).bMinTemperaturschwelle = CSng(tb_Min_SensorWW.Value)
			ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).bMaxTemperaturschwelle = CSng(tb_Max_SensorWW.Value)
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).bThermischeDesinfektion = CSng(tb_Thermische_SensorWW.Value)
            ' The channel is stored as its position in the channel combo, not as the item's text.
            ' Position 0 is therefore a valid stored channel even if that item is a placeholder.
            ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).bKanalNummer = CByte(cb_SensorenWW_Kanal.SelectedIndex)

            ' Radio buttons map to type codes as follows: Pt1000=0, Pt100=1, Pt200=2, Pt500=3,
            ' Ni100=4, Ni120=5 and Ni1000=6. If none is checked, shSensortyp keeps its previous
            ' value. If several were checked, the last matching line in this order wins.
            If rbPt100.Checked Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 1
            If rbPt200.Checked Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 2
            If rbPt500.Checked Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 3
            If rbPt1000.Checked Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 0
            If rbNi100.Checked Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 4
            If rbNi120.Checked Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 5
            If rbNi1000.Checked Then ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).shSensortyp = 6

            ' Weekday index 0 is Sunday through 6 for Saturday, following the combo order. Only
            ' the selected day's six-slot array is overwritten, and the other six days keep their
            ' stored times, so each day must be saved with its own click.
            If iZaehler2 = 0 Then
                'Sonntag
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ' Slots with all-zero time fields are stored as 0, the same value the checks above
                ' treat as unused.
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)

            End If
            ' Monday: the same six HHMMSS values as for Sunday, written into the Monday array.
            If iZaehler2 = 1 Then

                'Montag
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)

            End If
            ' Tuesday: same layout, slot n of the form goes into array position n-1.
            If iZaehler2 = 2 Then
                'Dienstag
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)

            End If
            ' Wednesday: same layout as the other days.
            If iZaehler2 = 3 Then

                'Mittwoch
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)

            End If
            ' Thursday: same layout as the other days.
            If iZaehler2 = 4 Then

                'Donnerstag
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)

            End If
            ' Friday: same layout as the other days.
            If iZaehler2 = 5 Then

                'Freitag
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)
            End If
            ' Saturday, the last combo entry: same layout as the other days.
            If iZaehler2 = 6 Then

                'Samstag
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(0) = CInt(nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(1) = CInt(nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(2) = CInt(nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(3) = CInt(nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(4) = CInt(nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(5) = CInt(nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000 + nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100 + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)

            End If

            ' Moves the sensor selection to the next position, up to position 50. For example,
            ' saving sensor 49 moves to 50, while saving sensor 50 leaves the selection where it
            ' is. In WinForms, setting SelectedIndex in code raises SelectedIndexChanged, so any
            ' handler attached to that event runs at this point.
            If iZaehler <= 49 Then
                cb_SensorenWW_Nummer.SelectedIndex = cb_SensorenWW_Nummer.SelectedIndex + 1
            End If
            ' The channel advances together with the sensor, so sensors saved in a row get
            ' consecutive channel positions, up to position 110, the last in the list.
            If cb_SensorenWW_Kanal.SelectedIndex < 110 Then
                ' Setting SelectedIndex in code raises the channel combo's SelectedIndexChanged
                ' event, just as for the sensor combo.
                cb_SensorenWW_Kanal.SelectedIndex = cb_SensorenWW_Kanal.SelectedIndex + 1
            End If
            ' Called only after both indices have moved, so SWWKanal sees the new sensor and
            ' channel selection, not the one just saved.
            SWWKanal()
            ' Also runs after the selections have moved. The form's display is rebuilt for the now
            ' selected sensor, which is the just-saved one only when the sensor index could not
            ' advance.
            SensorWW_anzeigen()

            ' Calls the sensor combo's change handler directly, passing the button's sender and
            ' event arguments. It is the last step of a successful save, after SWWKanal and
            ' SensorWW_anzeigen.
            cb_SensorenWW_Nummer_SelectedIndexChanged(sender, e)


        End If



    End Sub

End Class
