''' <summary>
''' The routines here share state with the main form. The selected sensor and weekday go into
''' main.iZaehler and main.iZaehler2, which each routine overwrites from the two combo boxes before
''' use. Other code reading those fields afterwards sees the values set here.
''' </summary>
Module SensorenWW


    ''' <summary>
    ''' Has an empty body, so calling it reads neither combo and leaves main.iZaehler,
    ''' main.iZaehler2 and every control as they were. Changing the weekday refreshes the time
    ''' controls only through Ventil_Index_Aenderung, which reads cb_SensorenWW_Wochentag itself.
    ''' </summary>
    Public Sub Wochentag_Index_Aenderung()

    End Sub

    ''' <summary>
    ''' Fills the hot-water sensor controls from main.ST_Archiv for the sensor chosen in
    ''' cb_SensorenWW_Nummer and the weekday chosen in cb_SensorenWW_Wochentag. It only reads the
    ''' archive and never writes back to it.
    ''' </summary>
    Public Sub Ventil_Index_Aenderung()

        ' For each of the six start-time slots, one packed value is split into hours, minutes and
        ' seconds. Slots 1 to 6 read array indices 0 to 5.
        Dim SekIntervall1, MinIntervall1, StunIntervall1 As Integer
        ' In VB.NET a trailing As Integer applies to every name in the list, so all three
        ' variables on each of these lines are Integer. Locals start at 0 on every call. Each slot
        ' computes hours before minutes and minutes before seconds, because each later part is
        ' derived from the earlier ones.
        Dim SekIntervall2, MinIntervall2, StunIntervall2 As Integer
        ' Slot 3 variables. Each weekday test compares iZaehler2 with a different constant, so at
        ' most one branch runs per call and fills these. No value carries over from an earlier
        ' call.
        Dim SekIntervall3, MinIntervall3, StunIntervall3 As Integer
        ' Slot 4 variables. Assigning an Integer to NumericUpDown.Value widens it to Decimal, so
        ' no rounding happens between these variables and the controls.
        Dim SekIntervall4, MinIntervall4, StunIntervall4 As Integer
        ' Slot 5 variables. After the hours value is shown it is used twice more: once to remove
        ' the hours before the minutes are divided out, and once more when the seconds are formed.
        Dim SekIntervall5, MinIntervall5, StunIntervall5 As Integer
        ' Slot 6 variables, the last of the six sets. Another start-time slot would need its own
        ' set here, a matching triple of controls, and a new block in each of the seven weekday
        ' branches.
        Dim SekIntervall6, MinIntervall6, StunIntervall6 As Integer


        ' The combo index is used directly as the array index, so the order of the combo items
        ' must match the order of astTemperaturSensorWarmWasser.
        main.iZaehler = main.cb_SensorenWW_Nummer.SelectedIndex
        ' Weekday index 0 is Sunday and 6 is Saturday, matching the Sonntag to Samstag arrays used
        ' in the branches below.
        main.iZaehler2 = main.cb_SensorenWW_Wochentag.SelectedIndex

        ' Sensor index 0 is never loaded, and no selection (-1) on either combo skips all loading.
        ' In those cases the controls keep whatever they showed before.
        If main.iZaehler > 0 And main.iZaehler2 >= 0 Then


            ' This is the first archive read. If the sensor combo has more items than
            ' astTemperaturSensorWarmWasser has elements, this line raises
            ' IndexOutOfRangeException before any control changes. Assigning Nothing to
            ' TextBox.Text shows an empty box.
            main.tb_Name_SensorWW.Text = main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).sName
            ' A text box accepts any string, so these two lines fail only on the index and never
            ' on the stored text. A sensor with no comment clears the box instead of keeping the
            ' previous sensor's text.
            main.tb_Kommentar_SensorWW.Text = main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).sKommentar
            ' Setting NumericUpDown.Value outside the control's Minimum to Maximum range raises
            ' ArgumentOutOfRangeException. The ranges of the threshold and disinfection controls
            ' must therefore cover every value the archive can hold.
            main.tb_Max_SensorWW.Value = main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).bMaxTemperaturschwelle
            ' The minimum is written after the maximum and the two are never compared, so the pair
            ' is shown exactly as stored, even when the minimum is above the maximum. If this line
            ' throws, the maximum control already shows the new sensor.
            main.tb_Min_SensorWW.Value = main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).bMinTemperaturschwelle
            ' Sensor type codes are 0 Pt1000, 1 Pt100, 2 Pt200, 3 Pt500, 4 Ni100, 5 Ni120 and 6
            ' Ni1000. Any other code checks none of these buttons, so the previous selection stays
            ' visible.
            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).shSensortyp = 1 Then main.rbPt100.Checked = True
            ' Each of these seven lines is a separate If, not ElseIf. All seven comparisons run on
            ' every load, and at most one assigns, because the tested codes are all different.
            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).shSensortyp = 2 Then main.rbPt200.Checked = True
            ' Only Checked = True is ever assigned here. Windows Forms unchecks the other radio
            ' buttons in the same container when one is checked, so the seven buttons must share a
            ' container for only one to stay checked.
            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).shSensortyp = 3 Then main.rbPt500.Checked = True
            ' Code 0 is tested fourth, after 1, 2 and 3. The order has no effect, because no two
            ' of the seven tests can match the same value.
            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).shSensortyp = 0 Then main.rbPt1000.Checked = True
            ' Setting Checked raises CheckedChanged when the state changes. Handlers on these
            ' buttons therefore run in the middle of this load, after the thresholds are shown but
            ' before the disinfection value, the channel and the start times of the new sensor.
            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).shSensortyp = 4 Then main.rbNi100.Checked = True
            ' Example: a stored shSensortyp of 5 fails the tests for 1, 2, 3, 0 and 4. It checks
            ' rbNi120 here, and the Ni1000 test on the next line does not match.
            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).shSensortyp = 5 Then main.rbNi120.Checked = True
            ' A code of 7 or higher, or a negative code, matches none of the seven lines. Nothing
            ' else in this routine reacts to it, and the remaining fields of the sensor still
            ' load.
            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).shSensortyp = 6 Then main.rbNi1000.Checked = True
            ' The disinfection value is set after the sensor type and before the channel. If this
            ' assignment throws, the name, comment, thresholds and type already show the new
            ' sensor, while the channel and all start times still show the previous one.
            main.tb_Thermische_SensorWW.Value = main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).bThermischeDesinfektion

            ' A channel of 0 is not applied, so the combo keeps the channel of the previously
            ' shown sensor. A value above 0 must be a valid index of cb_SensorenWW_Kanal, or
            ' SelectedIndex raises ArgumentOutOfRangeException.
            If main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).bKanalNummer > 0 Then
                ' The stored channel number is used as the combo index without change, so channel
                ' 3 selects the fourth item. Assigning SelectedIndex raises SelectedIndexChanged
                ' when the index changes, so any handler on cb_SensorenWW_Kanal runs here, before
                ' the start times are loaded.
                main.cb_SensorenWW_Kanal.SelectedIndex = main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).bKanalNummer
            End If

            ' Each start time is stored as one decimal number of the form hhmmss. For 143015:
            ' 143015 / 10000 = 14.3015, and Fix gives 14 hours. Then (143015 - 140000) / 100 =
            ' 30.15, and Fix gives 30 minutes. Finally 3015 - 3000 = 15 seconds. The seven weekday
            ' branches differ only in the array they read, so any change to this decoding must be
            ' made in all seven.
            If main.iZaehler2 = 0 Then
                'optic
                StunIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(0)) / 10000)
                ' Example 083000, stored as the number 83000: 83000 / 10000 = 8.3, and Fix gives
                ' 8. The / operator yields a correctly rounded Double. The quotient therefore
                ' never reaches the next whole number, and Fix always returns the exact whole
                ' hours.
                main.nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = StunIntervall1
                ' Fix truncates toward zero, so subtracting the whole hours leaves only the mmss
                ' digits before dividing by 100.
                MinIntervall1 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(0)) - (StunIntervall1 * 10000)) / 100)
                ' Continuing with 83000: 83000 - 8 * 10000 = 3000, and 3000 / 100 = 30 minutes.
                ' With the hours already removed, the quotient stays below 100, so the minutes are
                ' always the two digits in the middle.
                main.nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = MinIntervall1
                ' The seconds are what remains after removing hours and minutes. The outer Fix has
                ' nothing to cut here, since its operand is already a whole number.
                SekIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(0)) - (StunIntervall1 * 10000)) - (MinIntervall1 * 100)
                ' A digit pair above 59, such as 127599, is shown as 75 minutes and 99 seconds
                ' without any correction. Whether that value is accepted depends on the control's
                ' Maximum.
                main.nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = SekIntervall1

                ' Slot 2 reads index 1 and uses the same decoding as slot 1.
                StunIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(1)) / 10000)
                ' For 61545, which is 06:15:45 without its leading zero, the hours line above
                ' gives Fix(6.1545) = 6. A missing leading zero never matters, because the
                ' decoding works on the number's value, not on its digits as text.
                main.nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = StunIntervall2
                ' Continuing with 61545: 61545 - 60000 = 1545, and 1545 / 100 = 15.45, so Fix
                ' gives 15 minutes.
                MinIntervall2 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(1)) - (StunIntervall2 * 10000)) / 100)
                main.nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = MinIntervall2
                ' 61545 - 60000 - 1500 = 45 seconds. The seconds need no division, so they are
                ' exact whenever the hours and minutes are.
                SekIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(1)) - (StunIntervall2 * 10000)) - (MinIntervall2 * 100)
                ' Each Value assignment takes effect at once. If one of them throws, the controls
                ' of the earlier slots keep the newly loaded values, while the later slots still
                ' show the previous sensor or weekday.
                main.nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = SekIntervall2

                ' Slot 3 reads index 2.
                StunIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(2)) / 10000)
                ' Slot 3 example 0: every part comes out 0. An empty start time is therefore shown
                ' as 0, 0, 0 and looks the same as a start at exactly midnight.
                main.nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = StunIntervall3
                ' Example 235959: the hours are 23, 235959 - 230000 = 5959, and 5959 / 100 =
                ' 59.59, so Fix gives 59 minutes.
                MinIntervall3 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(2)) - (StunIntervall3 * 10000)) / 100)
                main.nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = MinIntervall3
                ' 5959 - 5900 = 59 seconds. For a well-formed hhmmss number, 23, 59 and 59 are the
                ' largest parts the decoding can produce.
                SekIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(2)) - (StunIntervall3 * 10000)) - (MinIntervall3 * 100)
                main.nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = SekIntervall3

                ' Slot 4 reads index 3.
                StunIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(3)) / 10000)
                ' Slot 4 example 1000000 gives 100 hours. The hours part has no two-digit limit,
                ' so any value of 240000 or more yields an hour of 24 or higher, which the control
                ' accepts or rejects according to its Maximum.
                main.nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = StunIntervall4
                ' For 1000000, nothing is left after the hours are removed, so the minutes here
                ' and the seconds below both come out 0.
                MinIntervall4 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(3)) - (StunIntervall4 * 10000)) / 100)
                main.nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = MinIntervall4
                SekIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(3)) - (StunIntervall4 * 10000)) - (MinIntervall4 * 100)
                main.nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = SekIntervall4

                ' Slot 5 reads index 4.
                StunIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(4)) / 10000)
                ' Slot 5 example 1200, that is 00:12:00: 1200 / 10000 = 0.12, and Fix gives 0
                ' hours.
                main.nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = StunIntervall5
                ' 1200 - 0 = 1200, and 1200 / 100 = 12, so 12 minutes. The seconds line then gives
                ' 1200 - 1200 = 0.
                MinIntervall5 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(4)) - (StunIntervall5 * 10000)) / 100)
                main.nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = MinIntervall5
                SekIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(4)) - (StunIntervall5 * 10000)) - (MinIntervall5 * 100)
                main.nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = SekIntervall5

                ' Slot 6 reads index 5, the last element read in each branch.
                StunIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(5)) / 10000)
                ' Slot 6 reads the last Sunday element. After this block, control passes the tests
                ' for Monday through Saturday, and none of them matches while iZaehler2 is 0.
                main.nud_Startzeit_6Intervall_Stunden_SensorenWW.Value = StunIntervall6
                MinIntervall6 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(5)) - (StunIntervall6 * 10000)) / 100)
                main.nud_Startzeit_6Intervall_Minuten_SensorenWW.Value = MinIntervall6
                SekIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(5)) - (StunIntervall6 * 10000)) - (MinIntervall6 * 100)
                ' Once this control is set, all eighteen time controls (six slots of hours,
                ' minutes and seconds) show Sunday's schedule for the selected sensor.
                main.nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value = SekIntervall6

            End If

            ' Monday reads audiMesszeitenMontag and uses the same decoding as the Sunday branch.
            If main.iZaehler2 = 1 Then
                'optic
                StunIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(0)) / 10000)
                ' Monday fills the same eighteen controls as Sunday. The controls themselves do
                ' not record which day they show; only the weekday combo does.
                main.nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = StunIntervall1
                ' Monday slot 1 example 71500, that is 07:15:00: the hours line gives 7, 71500 -
                ' 70000 = 1500, and 1500 / 100 = 15 minutes.
                MinIntervall1 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(0)) - (StunIntervall1 * 10000)) / 100)
                main.nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = MinIntervall1
                ' 1500 - 1500 = 0 seconds, so 71500 is shown as 7, 15 and 0.
                SekIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(0)) - (StunIntervall1 * 10000)) - (MinIntervall1 * 100)
                main.nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = SekIntervall1

                ' Each array element is read three times, once for each part of the time. This
                ' routine never writes to the archive, so all three reads see the same value.
                StunIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(1)) / 10000)
                main.nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = StunIntervall2
                MinIntervall2 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(1)) - (StunIntervall2 * 10000)) / 100)
                main.nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = MinIntervall2
                SekIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(1)) - (StunIntervall2 * 10000)) - (MinIntervall2 * 100)
                main.nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = SekIntervall2

                ' If audiMesszeitenMontag has fewer than six elements, the first missing index
                ' raises IndexOutOfRangeException, and the Monday slots already shown keep their
                ' new values.
                StunIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(2)) / 10000)
                main.nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = StunIntervall3
                MinIntervall3 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(2)) - (StunIntervall3 * 10000)) / 100)
                main.nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = MinIntervall3
                SekIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(2)) - (StunIntervall3 * 10000)) - (MinIntervall3 * 100)
                main.nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = SekIntervall3

                StunIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(3)) / 10000)
                main.nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = StunIntervall4
                MinIntervall4 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(3)) - (StunIntervall4 * 10000)) / 100)
                main.nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = MinIntervall4
                SekIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(3)) - (StunIntervall4 * 10000)) - (MinIntervall4 * 100)
                main.nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = SekIntervall4

                ' Monday slot 5 reads index 4. The slot number is always one more than the array
                ' index, in this branch and in every other one.
                StunIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(4)) / 10000)
                main.nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = StunIntervall5
                MinIntervall5 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(4)) - (StunIntervall5 * 10000)) / 100)
                main.nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = MinIntervall5
                SekIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(4)) - (StunIntervall5 * 10000)) - (MinIntervall5 * 100)
                main.nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = SekIntervall5

                StunIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(5)) / 10000)
                main.nud_Startzeit_6Intervall_Stunden_SensorenWW.Value = StunIntervall6
                MinIntervall6 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(5)) - (StunIntervall6 * 10000)) / 100)
                main.nud_Startzeit_6Intervall_Minuten_SensorenWW.Value = MinIntervall6
                SekIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(5)) - (StunIntervall6 * 10000)) - (MinIntervall6 * 100)
                ' This is the last Monday control. The tests for 2 to 6 that follow cannot match
                ' while iZaehler2 is 1.
                main.nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value = SekIntervall6

            End If

            ' Tuesday reads audiMesszeitenDienstag and uses the same decoding as the Sunday
            ' branch.
            If main.iZaehler2 = 2 Then
                ' optic 
                StunIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(0)) / 10000)
                ' Tuesday reads audiMesszeitenDienstag. iZaehler2 is set once before the tests and
                ' no branch changes it, so only this branch runs when the combo shows index 2.
                main.nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = StunIntervall1
                ' Example 130500, that is 13:05:00: the hours line gives 13, 130500 - 130000 =
                ' 500, and 500 / 100 = 5 minutes.
                MinIntervall1 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(0)) - (StunIntervall1 * 10000)) / 100)
                main.nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = MinIntervall1
                ' 500 - 500 = 0 seconds, so 130500 is shown as 13, 5 and 0.
                SekIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(0)) - (StunIntervall1 * 10000)) - (MinIntervall1 * 100)
                main.nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = SekIntervall1

                ' Tuesday slot 2. A stored 59 decodes as 0 hours, 0 minutes and 59 seconds,
                ' because both divisions give quotients below 1.
                StunIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(1)) / 10000)
                main.nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = StunIntervall2
                ' Example 5930: 5930 - 0 = 5930, and 5930 / 100 = 59.3, so Fix gives 59 minutes.
                ' The seconds line then gives 30.
                MinIntervall2 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(1)) - (StunIntervall2 * 10000)) / 100)
                main.nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = MinIntervall2
                SekIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(1)) - (StunIntervall2 * 10000)) - (MinIntervall2 * 100)
                main.nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = SekIntervall2

                StunIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(2)) / 10000)
                main.nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = StunIntervall3
                MinIntervall3 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(2)) - (StunIntervall3 * 10000)) / 100)
                main.nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = MinIntervall3
                SekIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(2)) - (StunIntervall3 * 10000)) - (MinIntervall3 * 100)
                main.nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = SekIntervall3

                StunIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(3)) / 10000)
                main.nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = StunIntervall4
                MinIntervall4 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(3)) - (StunIntervall4 * 10000)) / 100)
                main.nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = MinIntervall4
                SekIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(3)) - (StunIntervall4 * 10000)) - (MinIntervall4 * 100)
                main.nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = SekIntervall4

                ' Tuesday slot 5 reads index 4, decoded as in the Sunday branch.
                StunIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(4)) / 10000)
                main.nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = StunIntervall5
                MinIntervall5 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(4)) - (StunIntervall5 * 10000)) / 100)
                main.nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = MinIntervall5
                SekIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(4)) - (StunIntervall5 * 10000)) - (MinIntervall5 * 100)
                main.nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = SekIntervall5

                StunIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(5)) / 10000)
                main.nud_Startzeit_6Intervall_Stunden_SensorenWW.Value = StunIntervall6
                MinIntervall6 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(5)) - (StunIntervall6 * 10000)) / 100)
                main.nud_Startzeit_6Intervall_Minuten_SensorenWW.Value = MinIntervall6
                SekIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(5)) - (StunIntervall6 * 10000)) - (MinIntervall6 * 100)
                ' This is the last Tuesday control. The remaining tests for 3 to 6 are still
                ' evaluated but do not match.
                main.nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value = SekIntervall6

            End If

            ' Wednesday reads audiMesszeitenMittwoch and uses the same decoding as the Sunday
            ' branch.
            If main.iZaehler2 = 3 Then
                'optic
                StunIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(0)) / 10000)
                ' Wednesday reads audiMesszeitenMittwoch. The branch has the same structure as the
                ' others, so a change to one slot's decoding must be repeated here.
                main.nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = StunIntervall1
                ' Example 101010: the hours line gives 10, 101010 - 100000 = 1010, and 1010 / 100
                ' = 10.1, so Fix gives 10 minutes.
                MinIntervall1 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(0)) - (StunIntervall1 * 10000)) / 100)
                main.nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = MinIntervall1
                ' 1010 - 1000 = 10 seconds, so 101010 is shown as 10, 10 and 10.
                SekIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(0)) - (StunIntervall1 * 10000)) - (MinIntervall1 * 100)
                main.nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = SekIntervall1

                StunIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(1)) / 10000)
                main.nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = StunIntervall2
                MinIntervall2 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(1)) - (StunIntervall2 * 10000)) / 100)
                main.nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = MinIntervall2
                SekIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(1)) - (StunIntervall2 * 10000)) - (MinIntervall2 * 100)
                main.nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = SekIntervall2

                StunIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(2)) / 10000)
                main.nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = StunIntervall3
                MinIntervall3 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(2)) - (StunIntervall3 * 10000)) / 100)
                main.nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = MinIntervall3
                SekIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(2)) - (StunIntervall3 * 10000)) - (MinIntervall3 * 100)
                main.nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = SekIntervall3

                StunIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(3)) / 10000)
                main.nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = StunIntervall4
                MinIntervall4 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(3)) - (StunIntervall4 * 10000)) / 100)
                main.nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = MinIntervall4
                SekIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(3)) - (StunIntervall4 * 10000)) - (MinIntervall4 * 100)
                main.nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = SekIntervall4

                ' Wednesday slot 5 reads index 4.
                StunIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(4)) / 10000)
                main.nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = StunIntervall5
                MinIntervall5 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(4)) - (StunIntervall5 * 10000)) / 100)
                main.nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = MinIntervall5
                SekIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(4)) - (StunIntervall5 * 10000)) - (MinIntervall5 * 100)
                main.nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = SekIntervall5

                StunIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(5)) / 10000)
                main.nud_Startzeit_6Intervall_Stunden_SensorenWW.Value = StunIntervall6
                MinIntervall6 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(5)) - (StunIntervall6 * 10000)) / 100)
                main.nud_Startzeit_6Intervall_Minuten_SensorenWW.Value = MinIntervall6
                SekIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(5)) - (StunIntervall6 * 10000)) - (MinIntervall6 * 100)
                ' This is the last Wednesday control. With six slots of three controls each, every
                ' branch ends at the same Sekunden control for slot 6.
                main.nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value = SekIntervall6

            End If

            ' Thursday reads audiMesszeitenDonnerstag and uses the same decoding as the Sunday
            ' branch.
            If main.iZaehler2 = 4 Then
                'optic
                StunIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(0)) / 10000)
                ' Thursday reads audiMesszeitenDonnerstag. Example 180000: 180000 / 10000 = 18
                ' exactly, and Fix leaves it at 18 hours.
                main.nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = StunIntervall1
                ' For 180000, 180000 - 180000 = 0, so 0 minutes, and 0 seconds follow on the line
                ' below.
                MinIntervall1 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(0)) - (StunIntervall1 * 10000)) / 100)
                main.nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = MinIntervall1
                SekIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(0)) - (StunIntervall1 * 10000)) - (MinIntervall1 * 100)
                main.nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = SekIntervall1

                StunIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(1)) / 10000)
                main.nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = StunIntervall2
                MinIntervall2 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(1)) - (StunIntervall2 * 10000)) / 100)
                main.nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = MinIntervall2
                SekIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(1)) - (StunIntervall2 * 10000)) - (MinIntervall2 * 100)
                main.nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = SekIntervall2

                StunIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(2)) / 10000)
                main.nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = StunIntervall3
                MinIntervall3 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(2)) - (StunIntervall3 * 10000)) / 100)
                main.nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = MinIntervall3
                SekIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(2)) - (StunIntervall3 * 10000)) - (MinIntervall3 * 100)
                main.nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = SekIntervall3

                ' Thursday slot 4 reads index 3.
                StunIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(3)) / 10000)
                main.nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = StunIntervall4
                MinIntervall4 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(3)) - (StunIntervall4 * 10000)) / 100)
                main.nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = MinIntervall4
                SekIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(3)) - (StunIntervall4 * 10000)) - (MinIntervall4 * 100)
                main.nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = SekIntervall4

                StunIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(4)) / 10000)
                main.nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = StunIntervall5
                MinIntervall5 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(4)) - (StunIntervall5 * 10000)) / 100)
                main.nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = MinIntervall5
                SekIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(4)) - (StunIntervall5 * 10000)) - (MinIntervall5 * 100)
                main.nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = SekIntervall5

                StunIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(5)) / 10000)
                main.nud_Startzeit_6Intervall_Stunden_SensorenWW.Value = StunIntervall6
                MinIntervall6 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(5)) - (StunIntervall6 * 10000)) / 100)
                main.nud_Startzeit_6Intervall_Minuten_SensorenWW.Value = MinIntervall6
                SekIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(5)) - (StunIntervall6 * 10000)) - (MinIntervall6 * 100)
                ' This is the last Thursday control. The Friday and Saturday tests follow and do
                ' not match while iZaehler2 is 4.
                main.nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value = SekIntervall6

            End If

            ' Friday reads audiMesszeitenFreitag and uses the same decoding as the Sunday branch.
            If main.iZaehler2 = 5 Then
                'optic
                StunIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(0)) / 10000)
                ' Friday reads audiMesszeitenFreitag. Example 93045, that is 09:30:45: 93045 /
                ' 10000 = 9.3045, and Fix gives 9 hours.
                main.nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = StunIntervall1
                ' 93045 - 90000 = 3045, and 3045 / 100 = 30.45, so Fix gives 30 minutes.
                MinIntervall1 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(0)) - (StunIntervall1 * 10000)) / 100)
                main.nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = MinIntervall1
                ' 3045 - 3000 = 45 seconds, so 93045 is shown as 9, 30 and 45.
                SekIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(0)) - (StunIntervall1 * 10000)) - (MinIntervall1 * 100)
                main.nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = SekIntervall1

                StunIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(1)) / 10000)
                main.nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = StunIntervall2
                MinIntervall2 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(1)) - (StunIntervall2 * 10000)) / 100)
                main.nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = MinIntervall2
                SekIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(1)) - (StunIntervall2 * 10000)) - (MinIntervall2 * 100)
                main.nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = SekIntervall2

                StunIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(2)) / 10000)
                main.nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = StunIntervall3
                MinIntervall3 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(2)) - (StunIntervall3 * 10000)) / 100)
                main.nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = MinIntervall3
                SekIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(2)) - (StunIntervall3 * 10000)) - (MinIntervall3 * 100)
                main.nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = SekIntervall3

                StunIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(3)) / 10000)
                main.nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = StunIntervall4
                MinIntervall4 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(3)) - (StunIntervall4 * 10000)) / 100)
                main.nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = MinIntervall4
                SekIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(3)) - (StunIntervall4 * 10000)) - (MinIntervall4 * 100)
                main.nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = SekIntervall4

                ' Friday slot 5 reads index 4.
                StunIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(4)) / 10000)
                main.nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = StunIntervall5
                MinIntervall5 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(4)) - (StunIntervall5 * 10000)) / 100)
                main.nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = MinIntervall5
                SekIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(4)) - (StunIntervall5 * 10000)) - (MinIntervall5 * 100)
                main.nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = SekIntervall5

                StunIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(5)) / 10000)
                main.nud_Startzeit_6Intervall_Stunden_SensorenWW.Value = StunIntervall6
                MinIntervall6 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(5)) - (StunIntervall6 * 10000)) / 100)
                main.nud_Startzeit_6Intervall_Minuten_SensorenWW.Value = MinIntervall6
                SekIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(5)) - (StunIntervall6 * 10000)) - (MinIntervall6 * 100)
                ' This is the last Friday control. Only the Saturday test remains, and it does not
                ' match while iZaehler2 is 5.
                main.nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value = SekIntervall6

            End If

            ' Saturday reads audiMesszeitenSamstag. A weekday index above 6 matches no branch, so
            ' the time controls keep their previous values.
            If main.iZaehler2 = 6 Then
                'optic
                StunIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(0)) / 10000)
                ' Saturday reads audiMesszeitenSamstag. Example 220000: 220000 / 10000 = 22
                ' exactly, so 22 hours.
                main.nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = StunIntervall1
                ' 220000 - 220000 = 0, so 0 minutes, and the seconds line below also gives 0.
                MinIntervall1 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(0)) - (StunIntervall1 * 10000)) / 100)
                main.nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = MinIntervall1
                SekIntervall1 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(0)) - (StunIntervall1 * 10000)) - (MinIntervall1 * 100)
                main.nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = SekIntervall1

                StunIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(1)) / 10000)
                main.nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = StunIntervall2
                MinIntervall2 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(1)) - (StunIntervall2 * 10000)) / 100)
                main.nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = MinIntervall2
                SekIntervall2 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(1)) - (StunIntervall2 * 10000)) - (MinIntervall2 * 100)
                main.nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = SekIntervall2

                StunIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(2)) / 10000)
                main.nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = StunIntervall3
                MinIntervall3 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(2)) - (StunIntervall3 * 10000)) / 100)
                main.nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = MinIntervall3
                SekIntervall3 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(2)) - (StunIntervall3 * 10000)) - (MinIntervall3 * 100)
                main.nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = SekIntervall3

                ' Saturday slot 4 reads index 3.
                StunIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(3)) / 10000)
                main.nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = StunIntervall4
                MinIntervall4 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(3)) - (StunIntervall4 * 10000)) / 100)
                main.nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = MinIntervall4
                SekIntervall4 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(3)) - (StunIntervall4 * 10000)) - (MinIntervall4 * 100)
                main.nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = SekIntervall4

                StunIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(4)) / 10000)
                main.nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = StunIntervall5
                MinIntervall5 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(4)) - (StunIntervall5 * 10000)) / 100)
                main.nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = MinIntervall5
                SekIntervall5 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(4)) - (StunIntervall5 * 10000)) - (MinIntervall5 * 100)
                main.nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = SekIntervall5

                StunIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(5)) / 10000)
                main.nud_Startzeit_6Intervall_Stunden_SensorenWW.Value = StunIntervall6
                MinIntervall6 = Fix(((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(5)) - (StunIntervall6 * 10000)) / 100)
                main.nud_Startzeit_6Intervall_Minuten_SensorenWW.Value = MinIntervall6
                SekIntervall6 = Fix((main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(5)) - (StunIntervall6 * 10000)) - (MinIntervall6 * 100)
                ' This is the last time control of the last branch. Control then leaves the sensor
                ' guard and reaches the SWWKanal call.
                main.nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value = SekIntervall6

            End If

        End If

        ' SWWKanal runs on every call, including when the guard above skipped all loading.
        main.SWWKanal()

    End Sub

    ''' <summary>
    ''' Pastes the day schedule held in slot 1 of main.astTemperaturSensorWW_ZeitenSpeicher_Tag into
    ''' the selected sensor for the selected weekday. As for the valves, the copy step keeps the
    ''' day in the Sonntag array of slot 1, and each branch reads that array.
    ''' </summary>
    Public Sub einfuegen_T()

        ' A sensor must be selected. With no selection the index is -1, which is not a valid array
        ' index, and the assignments below raise IndexOutOfRangeException. Unlike the load
        ' routine, this one also accepts index 0.
        main.iZaehler = main.cb_SensorenWW_Nummer.SelectedIndex
        ' The weekday comes from the combo at the moment of the paste. Which day was loaded when
        ' the store was filled plays no part in which day is written.
        main.iZaehler2 = main.cb_SensorenWW_Wochentag.SelectedIndex

        ' No weekday selected (-1) or an index above 6 matches no branch, and then nothing is
        ' changed.
        If main.iZaehler2 = 0 Then
            ' The times are unsigned integers and are assigned element by element, so the values
            ' themselves are copied. Later edits to the store do not alter the sensor's archive.
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(0)
            ' Indices 0 to 5 are written in order. The store's Sunday array and the target array
            ' must both reach index 5. Otherwise the first missing index throws, and the elements
            ' of this day written before it stay overwritten.
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(1)
            ' Each element is overwritten without checking its old value. Pasting twice gives the
            ' same result as pasting once.
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(2)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(3)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(4)
            ' After index 5, all six Sunday start times of this sensor equal the store. The other
            ' six days of the sensor are left as they were.
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(5)
        End If

        ' Monday is the same copy as Sunday, from slot 1's Sunday array.
        If main.iZaehler2 = 1 Then
            ' The target is audiMesszeitenMontag, but the source stays the store's Sunday array.
            ' The store's own Monday entries are never read by this routine.
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(0)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(1)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(2)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(3)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(4)
            ' After this line, Monday holds the same six values as the store's Sunday array,
            ' element for element.
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(5)
        End If

        ' Tuesday is the same copy as Sunday, from slot 1's Sunday array.
        If main.iZaehler2 = 2 Then
            ' The target is audiMesszeitenDienstag. As in every branch, the weekday test uses the
            ' value read from the combo before the first test, so at most one day is written.
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(0)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(1)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(2)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(3)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(4)
            ' Tuesday's index 5 is the last write for weekday index 2.
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(5)
        End If

        ' Wednesday is the same copy as Sunday, from slot 1's Sunday array.
        If main.iZaehler2 = 3 Then
            ' The target is audiMesszeitenMittwoch, filled from the same six source elements as
            ' every other branch.
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(0)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(1)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(2)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(3)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(4)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(5)
        End If

        ' Thursday is the same copy as Sunday, from slot 1's Sunday array.
        If main.iZaehler2 = 4 Then
            ' The target is audiMesszeitenDonnerstag. The times are stored undecoded, so the
            ' hhmmss numbers pass through unchanged and are split only when the display reloads.
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(0)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(1)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(2)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(3)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(4)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(5)
        End If

        ' Friday is the same copy as Sunday, from slot 1's Sunday array.
        If main.iZaehler2 = 5 Then
            ' The target is audiMesszeitenFreitag, copied from index 0 to index 5 like the other
            ' days.
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(0)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(1)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(2)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(3)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(4)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(5)
        End If

        ' Saturday is the same copy as Sunday, from slot 1's Sunday array.
        If main.iZaehler2 = 6 Then
            ' The target is audiMesszeitenSamstag. After this branch the routine continues to the
            ' reload, whether or not any branch matched.
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(0)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(1)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(2)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(3)
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(4)
            ' Saturday's index 5 is the last possible write. An unmatched weekday leaves every
            ' archive array of the sensor untouched.
            main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(5)
        End If

        ' Reloads the display from the archive so the pasted times appear. The reload reads both
        ' combos again. For sensor index 0 it skips loading, so a paste into sensor 0 changes the
        ' archive while the controls keep their old values.
        Ventil_Index_Aenderung()

    End Sub

    ''' <summary>
    ''' Pastes the week schedule held in slot 2 of main.astTemperaturSensorWW_ZeitenSpeicher_Tag
    ''' into the selected sensor for all seven weekdays, whatever the weekday combo shows. Slot 2 is
    ''' kept apart from slot 1, which einfuegen_T reads, so a copied day and a copied week can be
    ''' held at the same time.
    ''' </summary>
    Public Sub einfuegen_W()

        ' A sensor must be selected. With no selection the index is -1, which is not a valid array
        ' index, and the first assignment raises IndexOutOfRangeException.
        main.iZaehler = main.cb_SensorenWW_Nummer.SelectedIndex
        ' Stores the weekday selection in the shared field, where other code can read it after
        ' this routine returns. The writes below do not depend on it, and Ventil_Index_Aenderung
        ' at the end assigns it again from the same combo.
        main.iZaehler2 = main.cb_SensorenWW_Wochentag.SelectedIndex

        ' These writes change only main.ST_Archiv in memory; nothing in this routine sends them to
        ' the controller.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSonntag(0)
        ' Each target day reads the matching day of slot 2. einfuegen_T, by contrast, always reads
        ' the Sunday array of slot 1. Both slots 1 and 2 must therefore exist in the store.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSonntag(1)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSonntag(2)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSonntag(3)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSonntag(4)
        ' Sunday is complete after index 5. The writes go day by day, so an exception on a later
        ' day leaves the earlier days already replaced.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSonntag(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSonntag(5)

        ' Monday is copied from slot 2 in the same way as Sunday.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMontag(0)
        ' Monday index 1 onward. The source and the target use the same index, so a time stays in
        ' its slot.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMontag(1)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMontag(2)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMontag(3)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMontag(4)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMontag(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMontag(5)

        ' Tuesday is copied from slot 2 in the same way as Sunday.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDienstag(0)
        ' Tuesday index 1 onward, copied from slot 2's Tuesday array.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDienstag(1)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDienstag(2)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDienstag(3)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDienstag(4)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDienstag(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDienstag(5)

        ' Wednesday is copied from slot 2 in the same way as Sunday.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMittwoch(0)
        ' Wednesday index 1 onward, copied from slot 2's Wednesday array.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMittwoch(1)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMittwoch(2)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMittwoch(3)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMittwoch(4)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenMittwoch(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMittwoch(5)

        ' Thursday is copied from slot 2 in the same way as Sunday.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDonnerstag(0)
        ' Thursday index 1 onward, copied from slot 2's Thursday array.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDonnerstag(1)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDonnerstag(2)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDonnerstag(3)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDonnerstag(4)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenDonnerstag(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDonnerstag(5)

        ' Friday is copied from slot 2 in the same way as Sunday.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenFreitag(0)
        ' Friday index 1 onward, copied from slot 2's Friday array.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenFreitag(1)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenFreitag(2)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenFreitag(3)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenFreitag(4)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenFreitag(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenFreitag(5)

        ' Saturday is copied from slot 2 in the same way as Sunday, and is the last day written.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(0) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSamstag(0)
        ' Saturday index 1 onward, copied from slot 2's Saturday array.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(1) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSamstag(1)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(2) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSamstag(2)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(3) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSamstag(3)
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(4) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSamstag(4)
        ' With Saturday's index 5 written, all 42 start times of the sensor (seven days of six
        ' slots) equal slot 2. Name, thresholds, type, disinfection value and channel are not
        ' touched.
        main.ST_Archiv.astTemperaturSensorWarmWasser(main.iZaehler).audiMesszeitenSamstag(5) = main.astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSamstag(5)

        ' Reloads the display only for the weekday shown in the combo. The six other pasted days
        ' stay out of view until Ventil_Index_Aenderung runs with another weekday selected, and
        ' for sensor index 0 nothing is reloaded at all.
        Ventil_Index_Aenderung()

    End Sub


End Module
