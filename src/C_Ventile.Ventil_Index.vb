Partial Module C_Ventile
    ''' <summary>
    ''' Copies the stored settings of the valve selected in cb_Ventil_Nummer_C_Ventile from
    ''' main.ST_Archiv.astC_Ventil into the C_Ventile controls. The weekday-dependent fields come
    ''' from the day selected in nud_Wochentag_C_Ventile, and the routine comes from the day
    ''' selected in cb_Routine_Wochentag_C_Ventile. main.iZaehler and main.iZaehler2 serve as shared
    ''' scratch indices and are overwritten several times. Any value assigned to a NumericUpDown
    ''' outside its Minimum/Maximum raises ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub Ventil_Index_Aenderung()
        ' These three locals are reused for every split in this method. Each split assigns
        ' iStunden first and computes iMinuten from it, so a value left over from an earlier field
        ' does not reach a later calculation. In the routine section, both branches of each If
        ' assign the local before it is used.
        Dim iStunden As Integer
        Dim iMinuten As Integer
        ' iSekunden is used only by the per-interval flush-time splits, where it holds the
        ' remainder below one full minute before being copied to the seconds control.
        Dim iSekunden As Integer

        ' A valve must be selected. An index of -1 reaches the array accesses below before any
        ' check for a negative index.
        main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex


        ' Index 0 is not kept as a selection; it is moved to 1. The name and comment below are
        ' still read with the index captured before this change.
        If main.iZaehler = 0 Then main.cb_Ventil_Nummer_C_Ventile.SelectedIndex = 1

        ' Assigning Text replaces the whole content of the text box, so any unsaved edit of the
        ' previous valve's name is overwritten as soon as this method runs for a new selection.
        main.tb_Ventil_Name_C_Ventile.Text = main.ST_Archiv.astC_Ventil(main.iZaehler).sName
        ' The comment text box is filled from the same array element as the name, so the name and
        ' the comment shown together come from one valve record.
        main.tb_Kommentar_C_Ventile.Text = main.ST_Archiv.astC_Ventil(main.iZaehler).sKommentar


        ' The index is read again so that everything from here on follows the adjusted selection.
        main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
        ' A volume sensor number of 0 leaves this combo box untouched. A non-zero number is used
        ' directly as the item index, so it must be below Items.Count, or SelectedIndex and
        ' RemoveAt throw.
        If main.ST_Archiv.astC_Ventil(main.iZaehler).bSensor_Volumen > 0 Then
            ' The If above admits only values above 0, so this path never selects item 0 of
            ' cb_Volumen_Sensor_C_Ventile. A stored 0 leaves both the selection and the item texts
            ' as they were before the call.
            main.cb_Volumen_Sensor_C_Ventile.SelectedIndex = main.ST_Archiv.astC_Ventil(main.iZaehler).bSensor_Volumen
            ' Replacing the item at the sensor's own index gives it the text "Sensor n", where n
            ' equals the index. Example: sensor 2 becomes item 2 with text "Sensor 2". Removing
            ' the selected item can drop the selection, and the Try block further down sets
            ' SelectedIndex again.
            main.cb_Volumen_Sensor_C_Ventile.Items.RemoveAt(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).bSensor_Volumen))
            ' Inserting at the removed position keeps the item count and every other item's index
            ' unchanged. Example: with five items and sensor 3, item 3 is removed, the list
            ' briefly holds four, and "Sensor 3" goes back in at index 3, with items 4 and above
            ' back at their old positions.
            main.cb_Volumen_Sensor_C_Ventile.Items.Insert(CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).bSensor_Volumen), "Sensor " & CStr(main.ST_Archiv.astC_Ventil(main.iZaehler).bSensor_Volumen))
        End If


        If main.nud_Wochentag_C_Ventile.SelectedIndex >= 0 Then
            main.iZaehler2 = main.nud_Wochentag_C_Ventile.SelectedIndex
        Else
            main.iZaehler2 = main.nud_Wochentag_C_Ventile.SelectedIndex + 1
        End If
        main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
        ' This is the weekday index the branches below use. A value of -1 (no day selected)
        ' matches none of them, so every start time, duration, flush time and volume control keeps
        ' its previous value.
        main.iZaehler2 = main.nud_Wochentag_C_Ventile.SelectedIndex
        ' This guard covers the temperature mode, overflow selection, total flush time, lock times
        ' and the weekday block. The routine section further down makes its own valve check
        ' together with a check on the routine weekday.
        If main.iZaehler >= 0 Then
            ' Only the value 1 checks rbDiffernzTempC. Every other value, including 0, checks
            ' rbAbsolutTempC. Both buttons are set explicitly so the pair never shows two checked
            ' states.
            If main.ST_Archiv.astC_Ventil(main.iZaehler).iTAbsolut = 1 Then
                main.rbDiffernzTempC.Checked = True
                main.rbAbsolutTempC.Checked = False
            Else
                main.rbDiffernzTempC.Checked = False
                main.rbAbsolutTempC.Checked = True
            End If
            ' bUeberlauf is used directly as the combo box index, so it must be within the item
            ' count of cb_Ueberlauf_C_Ventile.
            main.cb_Ueberlauf_C_Ventile.SelectedIndex = main.ST_Archiv.astC_Ventil(main.iZaehler).bUeberlauf

            ' iMaxSpuelzeit is a total in seconds, split into minutes and seconds. Despite their
            ' names, iStunden holds the minutes here and iMinuten the seconds. Example: 150 gives
            ' 150 / 60 = 2.5, which Fix truncates to 2, and 150 Mod 60 = 30.
            iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).iMaxSpuelzeit) / 60)
            ' The whole minutes go straight to the control. A stored total of 3600 gives 60, so
            ' the minutes control needs a Maximum of at least 60 for totals of an hour or more.
            main.nud_maxSpuelzeit_Minuten_C_Ventile.Value = iStunden
            ' For a non-negative total the remainder lies between 0 and 59, so the seconds control
            ' only needs that range. Example: 59 gives 0 minutes and 59 seconds, and 60 gives 1
            ' minute and 0 seconds.
            iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).iMaxSpuelzeit Mod 60)
            main.nud_maxSpuelzeit_Sekunden_C_Ventile.Value = iMinuten

            ' Lock times are packed as a decimal HHMMSS number. Example: 143025 gives Fix(14.3025)
            ' = 14 hours, then (143025 - 140000) / 100 = 30.25, truncated to 30 minutes, then
            ' 143025 - 140000 - 3000 = 25 seconds.
            iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).Sperrzeit_start) / 10000)
            ' The / operator always divides in floating point in Visual Basic, so Fix is what
            ' drops the fractional part. For a time before 10:00 the hours have one digit.
            ' Example: 93000 gives Fix(9.3) = 9.
            main.nud_Sperrzeit_Start_Stunden_C_Ventile.Value = iStunden
            ' Subtracting iStunden * 10000 removes the hour digits before dividing, which leaves
            ' the middle two digits as minutes. Example: 93000 - 90000 = 3000, and 3000 / 100 = 30
            ' with nothing to truncate.
            iMinuten = Fix(((main.ST_Archiv.astC_Ventil(main.iZaehler).Sperrzeit_start) - (iStunden * 10000)) / 100)
            main.nud_Sperrzeit_Start_Minuten_C_Ventile.Value = iMinuten
            ' The seconds are what remains once both upper parts are removed. For 93000 that is
            ' 93000 - 90000 - 3000 = 0, so the lock start shows 9:30:00.
            main.nud_Sperrzeit_Start_Sekunden_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).Sperrzeit_start) - (iStunden * 10000) - (iMinuten * 100))

            ' The end of the lock time uses the same HHMMSS packing as the start. Example: 63000
            ' gives 6, 30 and 0.
            iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).iSperrzeit_stopp) / 10000)
            main.nud_Sperrzeit_End_Stunden_C_Ventile.Value = iStunden
            ' For the end time 63000 this step gives (63000 - 60000) / 100 = 30 exactly, so Fix
            ' has nothing to truncate. A value such as 63045 would give 30.45, truncated to 30.
            iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).iSperrzeit_stopp - (iStunden * 10000)) / 100)
            main.nud_Sperrzeit_End_Minuten_C_Ventile.Value = iMinuten
            ' Start and end are only split and displayed here. Nothing in this method compares
            ' them, so an end earlier than the start, such as 220000 to 60000, is shown exactly as
            ' stored.
            main.nud_Sperrzeit_End_Sekunden_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).iSperrzeit_stopp) - (iStunden * 10000) - (iMinuten * 100))


            ' Weekday index 0 is Sunday, up to 6 for Saturday. Each day has its own set of arrays,
            ' each read at indices 0 to 4 for the five intervals, so every array needs at least
            ' five elements. The seven Ifs are independent, but at most one matches because
            ' iZaehler2 holds a single value.
            If main.iZaehler2 = 0 Then ' Sonntag
                ' Interval start times use the same HHMMSS packing as the lock times. Example:
                ' 220500 gives 22, 5 and 0.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(0)) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (iStunden * 10000) - (iMinuten * 100)))

                ' The arrays are zero-based while the intervals are numbered from 1, so interval n
                ' reads element n - 1. Here element 1 feeds interval 2, and its hours go to
                ' Startzeit_stunden_c_2.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(1)) / 10000)
                ' The hours of intervals 2 to 5 go to the controls named Startzeit_stunden_c_2 to
                ' _5, while minutes and seconds go to the nud_..._NIntervall_C_Ventile controls.
                main.Startzeit_stunden_c_2.Value = iStunden
                ' Interval 2's minutes use the same subtraction of iStunden * 10000 as interval 1.
                ' Only the control that receives the hours is named differently.
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                ' The bracketing differs from the other intervals, but the result is the same
                ' because the subtractions are evaluated left to right.
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (iStunden * 10000)) - (iMinuten * 100))

                ' Interval 3 reads element 2. Example: 71545 gives 71545 / 10000 = 7.1545, which
                ' Fix truncates to 7 hours.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(2)) / 10000)
                main.Startzeit_stunden_c_3.Value = iStunden
                ' For 71545 the minutes step gives (71545 - 70000) / 100 = 15.45, which Fix
                ' truncates to 15.
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                ' The seconds of 71545 are 71545 - 70000 - 1500 = 45, so interval 3 shows 7:15:45.
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (iStunden * 10000) - (iMinuten * 100)))

                ' A value below 10000 has no hour digits. Example: 5 gives Fix(0.0005) = 0 hours,
                ' so nothing is subtracted in the next two steps.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(3)) / 10000)
                main.Startzeit_stunden_c_4.Value = iStunden
                ' For 5 the minutes step gives 5 / 100 = 0.05, truncated to 0, so the whole stored
                ' value ends up in the seconds control as 5.
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (iStunden * 10000) - (iMinuten * 100)))

                ' Interval 5 reads element 4, the highest index read from any day array in this
                ' method. Example: 235959 gives Fix(23.5959) = 23 hours.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(4)) / 10000)
                main.Startzeit_stunden_c_5.Value = iStunden
                ' For 235959 the minutes step gives 235959 - 230000 = 5959, and 5959 / 100 =
                ' 59.59, truncated to 59.
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                ' The seconds are 5959 - 5900 = 59, so the fifth interval shows 23:59:59.
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (iStunden * 10000) - (iMinuten * 100)))

                ' Durations are totals in seconds, split into minutes and seconds. Example: 90
                ' gives Fix(1.5) = 1 minute and 90 Mod 60 = 30 seconds.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(0) / 60)
                ' Mod gives the part below a full minute. Example: 59 gives 0 minutes and 59
                ' seconds, while 60 gives 1 minute and 0 seconds.
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(0) Mod 60)
                ' Interval 2 reads audiDauerSonntag(1). The five minute-and-second pairs read
                ' elements 0 to 4 in interval order, using the same index as the start times.
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(3) Mod 60)
                ' Fix truncates toward zero and Mod keeps the sign of the dividend. A negative
                ' stored value such as -90 would therefore give -1 and -30, and the control's
                ' Minimum decides whether that can be shown.
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSonntag(4) Mod 60)

                ' Flush times are totals in seconds, split the same way as the durations. Example:
                ' 605 gives 10 minutes and 5 seconds.
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) / 60)
                ' The flush minutes pass through iMinuten before reaching the control, whereas the
                ' duration lines assign the Fix result directly. Both forms produce the same
                ' number for the same input.
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = iSekunden
                ' Example for interval 2: 3599 gives Fix(59.983) = 59 minutes, and 3599 Mod 60 =
                ' 59 seconds.
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = iSekunden
                ' Interval 3 reads element 2 of audiSpuelzeitSonntag. Example: 0 gives 0 minutes
                ' and 0 seconds, so an unused interval shows zeros rather than keeping the
                ' previous valve's value.
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                ' Interval 5 reads element 4, the same index used for its start time, duration and
                ' volume.
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = iSekunden

                ' Volumes are shown as stored, with no split and no unit conversion.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(0))
                ' CInt rounds to the nearest whole number, with halves going to the even
                ' neighbour, so only a non-integer stored value would be changed by it. An integer
                ' passes through unchanged; example: 250 shows as 250.
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(1))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(2))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(3))
                ' Element 4 gives the fifth interval's volume. When the Sunday branch ends,
                ' iZaehler2 is still 0, so each of the Ifs for days 1 to 6 that follow is
                ' evaluated and fails.
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSonntag(4))
            End If
            ' Monday to Saturday repeat the Sunday layout, reading their own day's arrays into the
            ' same controls. A change to the mapping for one day has to be made in all seven
            ' branches.
            If main.iZaehler2 = 1 Then ' Montag
                ' Monday reads the ...Montag arrays into the same controls as Sunday. Example:
                ' 63000 in element 0 gives Fix(6.3) = 6 hours for interval 1.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(0)) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = iStunden
                ' For 63000 the minutes step gives (63000 - 60000) / 100 = 30.
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                ' The seconds are 63000 - 60000 - 3000 = 0, so interval 1 shows 6:30:00.
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (iStunden * 10000) - (iMinuten * 100)))

                ' Example for interval 2: 120000 gives Fix(12) = 12 hours, then 0 minutes and 0
                ' seconds, because nothing remains once the hours are subtracted.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(1)) / 10000)
                main.Startzeit_stunden_c_2.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (iStunden * 10000)) - (iMinuten * 100))

                ' Monday interval 3 reads element 2. Example: 235900 gives 23 hours, then 5900 /
                ' 100 = 59 minutes and 0 seconds.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(2)) / 10000)
                main.Startzeit_stunden_c_3.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (iStunden * 10000) - (iMinuten * 100)))

                ' Monday interval 4 reads element 3. Example: 1000 gives Fix(0.1) = 0 hours, then
                ' 1000 / 100 = 10 minutes and 0 seconds.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(3)) / 10000)
                main.Startzeit_stunden_c_4.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (iStunden * 10000) - (iMinuten * 100)))

                ' Monday interval 5 reads element 4. Example: 80030 gives 8 hours, then (80030 -
                ' 80000) / 100 = 0.3, truncated to 0 minutes, and 30 seconds.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(4)) / 10000)
                main.Startzeit_stunden_c_5.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (iStunden * 10000) - (iMinuten * 100)))

                ' Example: 61 gives Fix(1.0167) = 1 minute and 61 Mod 60 = 1 second for Monday's
                ' first interval.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(0) Mod 60)
                ' Durations are split into minutes and seconds only, never hours. Example: 3661
                ' gives Fix(61.0167) = 61 minutes and 1 second, so the minutes control needs a
                ' range above 59 for such values.
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMontag(4) Mod 60)

                ' Example: 120 gives Fix(2) = 2 minutes and 0 seconds for Monday's first flush
                ' interval.
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = iSekunden
                ' Example for interval 2: 119 gives Fix(1.983) = 1 minute and 59 seconds;
                ' truncation keeps 1.983 from becoming 2.
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = iSekunden

                ' The five Monday volumes come from elements 0 to 4 and are shown as stored, with
                ' CInt as the only conversion.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(0))
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(1))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(2))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(3))
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMontag(4))
            End If
            ' Tuesday is weekday index 2 and reads the ...Dienstag arrays with the same interval
            ' mapping as the other days.
            If main.iZaehler2 = 2 Then ' Dienstag
                ' Example: 10101 gives Fix(1.0101) = 1 hour.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(0)) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = iStunden
                ' For 10101 the minutes step gives (10101 - 10000) / 100 = 1.01, truncated to 1.
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                ' The seconds are 10101 - 10000 - 100 = 1, so interval 1 shows 1:01:01.
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (iStunden * 10000) - (iMinuten * 100)))

                ' Example for interval 2: 151515 gives 15 hours, then 1515 / 100 = 15.15,
                ' truncated to 15 minutes, and 15 seconds.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(1)) / 10000)
                main.Startzeit_stunden_c_2.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (iStunden * 10000)) - (iMinuten * 100))

                ' Example for interval 3: 200000 gives 20 hours with 0 minutes and 0 seconds.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(2)) / 10000)
                main.Startzeit_stunden_c_3.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (iStunden * 10000) - (iMinuten * 100)))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(3)) / 10000)
                main.Startzeit_stunden_c_4.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (iStunden * 10000) - (iMinuten * 100)))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(4)) / 10000)
                main.Startzeit_stunden_c_5.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (iStunden * 10000) - (iMinuten * 100)))

                ' Example: 3600 gives Fix(60) = 60 minutes and 0 seconds, since the duration is
                ' not split into hours.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(0) Mod 60)
                ' Example for interval 2: 1 gives Fix(0.0167) = 0 minutes and 1 second.
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDienstag(4) Mod 60)

                ' Example: 59 gives Fix(0.983) = 0 minutes and 59 seconds for Tuesday's first
                ' flush interval.
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = iSekunden

                ' The Tuesday volumes for intervals 1 to 5 come from elements 0 to 4 and pass
                ' through CInt like those of the other days.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(0))
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(1))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(2))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(3))
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDienstag(4))
            End If
            ' Wednesday is weekday index 3 and reads the ...Mittwoch arrays.
            If main.iZaehler2 = 3 Then ' Mittwoch
                ' Example: 100 gives Fix(0.01) = 0 hours.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(0)) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = iStunden
                ' For 100 the minutes step gives (100 - 0) / 100 = 1.
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                ' The seconds are 100 - 0 - 100 = 0, so interval 1 shows 0:01:00.
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (iStunden * 10000) - (iMinuten * 100)))

                ' Example for interval 2: 95959 gives 9 hours, then 5959 / 100 = 59.59, truncated
                ' to 59 minutes, and 59 seconds.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(1)) / 10000)
                main.Startzeit_stunden_c_2.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (iStunden * 10000)) - (iMinuten * 100))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(2)) / 10000)
                main.Startzeit_stunden_c_3.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (iStunden * 10000) - (iMinuten * 100)))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(3)) / 10000)
                main.Startzeit_stunden_c_4.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (iStunden * 10000) - (iMinuten * 100)))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(4)) / 10000)
                main.Startzeit_stunden_c_5.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (iStunden * 10000) - (iMinuten * 100)))


                ' Example: 0 gives 0 minutes and 0 seconds, so an empty duration replaces the
                ' previous value with zeros instead of being skipped.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerMittwoch(4) Mod 60)

                ' Example: 61 gives Fix(1.0167) = 1 minute and 1 second for Wednesday's first
                ' flush interval.
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = iSekunden

                ' The Wednesday volumes come from elements 0 to 4 of audiSpuelmengeMittwoch.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0))
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3))
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4))
            End If
            ' Thursday is weekday index 4 and reads the ...Donnerstag arrays.
            If main.iZaehler2 = 4 Then ' Donnerstag
                ' Example: 45 gives Fix(0.0045) = 0 hours.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0)) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = iStunden
                ' For 45 the minutes step gives 45 / 100 = 0.45, truncated to 0.
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                ' The seconds are 45 - 0 - 0 = 45, so interval 1 shows 0:00:45.
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (iStunden * 10000) - (iMinuten * 100)))

                ' Example for interval 2: 120100 gives 12 hours, then 100 / 100 = 1 minute and 0
                ' seconds.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1)) / 10000)
                main.Startzeit_stunden_c_2.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (iStunden * 10000)) - (iMinuten * 100))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2)) / 10000)
                main.Startzeit_stunden_c_3.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (iStunden * 10000) - (iMinuten * 100)))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3)) / 10000)
                main.Startzeit_stunden_c_4.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (iStunden * 10000) - (iMinuten * 100)))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4)) / 10000)
                main.Startzeit_stunden_c_5.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (iStunden * 10000) - (iMinuten * 100)))

                ' Example: 119 gives Fix(1.983) = 1 minute and 119 Mod 60 = 59 seconds.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerDonnerstag(4) Mod 60)

                ' Example: 1800 gives Fix(30) = 30 minutes and 0 seconds for Thursday's first
                ' flush interval.
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = iSekunden

                ' The Thursday volumes come from elements 0 to 4 of audiSpuelmengeDonnerstag.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0))
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3))
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4))
            End If
            ' Friday is weekday index 5 and reads the ...Freitag arrays.
            If main.iZaehler2 = 5 Then ' FReitag
                ' Example: 193000 gives Fix(19.3) = 19 hours.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(0)) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = iStunden
                ' For 193000 the minutes step gives (193000 - 190000) / 100 = 30.
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                ' The seconds are 193000 - 190000 - 3000 = 0, so interval 1 shows 19:30:00.
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (iStunden * 10000) - (iMinuten * 100)))

                ' Example for interval 2: 70005 gives 7 hours, then 5 / 100 = 0.05, truncated to 0
                ' minutes, and 5 seconds.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(1)) / 10000)
                main.Startzeit_stunden_c_2.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (iStunden * 10000)) - (iMinuten * 100))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(2)) / 10000)
                main.Startzeit_stunden_c_3.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (iStunden * 10000) - (iMinuten * 100)))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(3)) / 10000)
                main.Startzeit_stunden_c_4.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (iStunden * 10000) - (iMinuten * 100)))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(4)) / 10000)
                main.Startzeit_stunden_c_5.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (iStunden * 10000) - (iMinuten * 100)))

                ' Example: 600 gives Fix(10) = 10 minutes and 0 seconds.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerFreitag(4) Mod 60)

                ' Example: 75 gives Fix(1.25) = 1 minute and 75 Mod 60 = 15 seconds for Friday's
                ' first flush interval.
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = iSekunden

                ' The Friday volumes come from elements 0 to 4 of audiSpuelmengeFreitag.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(0))
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(1))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(2))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(3))
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeFreitag(4))
            End If
            ' Saturday is weekday index 6 and the last branch. A weekday index above 6 matches no
            ' branch, so like -1 it leaves these controls unchanged.
            If main.iZaehler2 = 6 Then ' Samstag
                ' Example: 0 gives 0 hours, and the minutes and seconds steps also give 0, so an
                ' unset interval shows 0:00:00.
                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(0)) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (iStunden * 10000) - (iMinuten * 100)))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(1)) / 10000)
                main.Startzeit_stunden_c_2.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (iStunden * 10000)) - (iMinuten * 100))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(2)) / 10000)
                main.Startzeit_stunden_c_3.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (iStunden * 10000) - (iMinuten * 100)))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(3)) / 10000)
                main.Startzeit_stunden_c_4.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (iStunden * 10000) - (iMinuten * 100)))

                iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(4)) / 10000)
                main.Startzeit_stunden_c_5.Value = iStunden
                iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (iStunden * 10000)) / 100)
                main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (iStunden * 10000) - (iMinuten * 100)))

                ' Example: 45 gives Fix(0.75) = 0 minutes and 45 seconds.
                main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiDauerSamstag(4) Mod 60)

                ' Example: 7200 gives Fix(120) = 120 minutes and 0 seconds, so the flush minutes
                ' control needs a Maximum of at least 120 for such a value.
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = iSekunden
                iMinuten = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = iSekunden

                ' The Saturday volumes for intervals 1 to 5 come from elements 0 to 4.
                main.nud_Spuelmenge_1Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(0))
                main.nud_Spuelmenge_2Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(1))
                main.nud_Spuelmenge_3Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(2))
                main.nud_Spuelmenge_4Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(3))
                ' This ends the weekday block. The routine section below depends on
                ' cb_Routine_Wochentag_C_Ventile, not on the weekday chosen for these intervals.
                main.nud_Spuelmenge_5Intervall_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelmengeSamstag(4))
            End If
        End If

        ' The valve index is read again from the combo box before the routine section, which pairs
        ' it with the routine weekday held in iZaehler2.
        main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
        If main.ST_Archiv.astC_Ventil(main.iZaehler).bLaufzeitOeffnen > 0 Then
        End If

        '   Routine laden
        main.iZaehler2 = main.cb_Routine_Wochentag_C_Ventile.SelectedIndex
        ' The routine has its own weekday selector, independent of nud_Wochentag_C_Ventile, and is
        ' loaded only when both a valve and a routine weekday are selected.
        If main.iZaehler >= 0 And main.iZaehler2 >= 0 Then
            ' A stored start of 0 or less counts as "no routine for this day" and shows the fixed
            ' default values instead.
            If main.ST_Archiv.astC_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 0 Then
                ' A value from 1000 to 9999 gives Fix(x / 10000) = 0, the same as the Else branch,
                ' so this test only decides which path sets the hours to 0. From 10000 upwards the
                ' hours are non-zero. Example: 1500 gives 0 hours either way.
                If main.ST_Archiv.astC_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 999 Then
                    ' Example: 143025 / 10000 = 14.3025, truncated to 14 hours.
                    iStunden = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) / 10000))
                    main.nud_Routine_Startzeit_Stunden_C_Ventile.Value = iStunden
                Else
                    ' iStunden is set to 0 so that the minute and second calculations below
                    ' subtract nothing for the hours.
                    iStunden = 0
                    main.nud_Routine_Startzeit_Stunden_C_Ventile.Value = iStunden
                End If
                ' A value from 1 to 99 would also give 0 minutes through the formula, matching the
                ' Else branch. Example: 50 gives (50 - 0) / 100 = 0.5, truncated to 0.
                If main.ST_Archiv.astC_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 99 Then
                    ' Example: 83015 gives 8 hours, then (83015 - 80000) / 100 = 30.15, truncated
                    ' to 30 minutes.
                    iMinuten = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) - (iStunden * 10000)) / 100)
                    main.nud_Routine_Startzeit_Minuten_C_Ventile.Value = iMinuten
                Else
                    iMinuten = 0
                    main.nud_Routine_Startzeit_Minuten_C_Ventile.Value = iMinuten
                End If
                ' Example: 83015 gives 83015 - 80000 - 3000 = 15 seconds.
                main.nud_Routine_Startzeit_Sekunden_C_Ventile.Value = Fix((main.ST_Archiv.astC_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) - (iStunden * 10000)) - (iMinuten * 100))
                ' The routine duration for the same weekday is a total in seconds. Example: 125
                ' gives 2 minutes and 5 seconds.
                main.nud_Routine_Dauer_Minuten_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler2) / 60)
                ' The routine duration is read only when the start time is above 0. A day with a
                ' stored duration but no start time shows the default values instead.
                main.nud_Routine_Dauer_Sekunden_C_Ventile.Value = Fix(main.ST_Archiv.astC_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler2) Mod 60)

            Else
                ' The default start shows only its hour part, with minutes and seconds set to 0.
                ' Example: 60000 gives 6. There is no Fix here, so the defaults are expected to be
                ' whole hours (multiples of 10000).
                main.nud_Routine_Startzeit_Stunden_C_Ventile.Value = main.iRoutine_Startzeit_fixwert / 10000
                main.nud_Routine_Startzeit_Minuten_C_Ventile.Value = 0
                main.nud_Routine_Startzeit_Sekunden_C_Ventile.Value = 0
                ' The default duration is shown in whole minutes. Example: 300 gives 5. Without
                ' Fix, this requires a multiple of 60.
                main.nud_Routine_Dauer_Minuten_C_Ventile.Value = main.iRoutine_Dauer_fixwert / 60
                main.nud_Routine_Dauer_Sekunden_C_Ventile.Value = 0
            End If
        End If

        ' The sensor and overflow refresh calls run after the time fields are filled and before
        ' the Try block below. Whatever they change in those controls is therefore done before the
        ' selections there are assigned.
        Temperatur_sensor.TemperaturSensoren_Aktuallisieren_CVentile()
        Volumen_Sensor.VolumenSensoren_Aktuallisieren_C_Ventile()
        main.ÜberlaufSensoren_Aktuallisieren_C_Ventile()

        ' Any assignment in this block can throw, for example when a stored value lies outside a
        ' NumericUpDown's Minimum/Maximum or beyond a combo box's item count. The empty Catch then
        ' silently skips every assignment after the failing one, including Kanal_Aktuallisieren.
        Try
            ' The start and stop deltas go to the same two controls, whichever of rbDiffernzTempC
            ' or rbAbsolutTempC was checked above.
            main.nud_Temperatur_Start_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).bStartdeltaTemperatur)
            main.nud_Temperatur_Stopp_C_Ventile.Value = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).bStoppdeltaTemperatur)
            ' Program is used directly as a list position, so the order of the items in
            ' cb_Programmtyp_C_Ventile must match the stored program numbers.
            main.cb_Programmtyp_C_Ventile.SelectedIndex = CInt(main.ST_Archiv.astC_Ventil(main.iZaehler).Program)
            ' The volume sensor selection is set again here after the item replacement further up.
            ' It indexes with SelectedIndex directly, which is the same value as iZaehler at this
            ' point.
            main.cb_Volumen_Sensor_C_Ventile.SelectedIndex = CInt(main.ST_Archiv.astC_Ventil(main.cb_Ventil_Nummer_C_Ventile.SelectedIndex).bSensor_Volumen)
            ' The output temperature sensor number is also used directly as a list index. A stored
            ' 0 selects item 0 here, as the volume sensor assignment just above does, whereas the
            ' relabelling block earlier skips a 0.
            main.cb_Temperatur_Sensor_C_Vetile.SelectedIndex = CInt(main.ST_Archiv.astC_Ventil(main.cb_Ventil_Nummer_C_Ventile.SelectedIndex).bSensor_Temperatur_Ausgang)
            ' Kanal_Aktuallisieren is called before the channel item is relabelled below. The
            ' relabelling and the channel selection after the Try block are applied after it
            ' returns.
            main.Kanal_Aktuallisieren()
        Catch

        End Try

        ' A channel number of 0 is treated as "no channel". A non-zero value must be a valid index
        ' into both cb_Kanal_Nummer_C_Ventile.Items and main.aiKanalnummern. This part is outside
        ' the Try block, so an out-of-range value throws to the caller.
        Dim bKanalnummer As Byte = main.ST_Archiv.astC_Ventil(main.cb_Ventil_Nummer_C_Ventile.SelectedIndex).bKanalNummer
        ' The local bKanalnummer and the reads of bKanalNummer through iVentil below refer to the
        ' same array element, because both use the current valve selection.
        If bKanalnummer > 0 Then
            ' iVentil holds the current valve selection for the removal, lookup and insertion that
            ' follow.
            Dim iVentil = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
            ' The item at the channel's index is removed and a new one is inserted at the same
            ' position, which relabels that entry in place.
            main.cb_Kanal_Nummer_C_Ventile.Items.RemoveAt(CInt(main.ST_Archiv.astC_Ventil(iVentil).bKanalNummer))
            ' The item text shown is asSpracharray(7) followed by the stored aiKanalnummern entry
            ' minus one. Example: bKanalNummer 3 with aiKanalnummern(3) = 5 puts the text of
            ' asSpracharray(7) plus " 4" at item index 3.
            Dim i = main.aiKanalnummern(CInt(main.ST_Archiv.astC_Ventil(iVentil).bKanalNummer)) - 1
            ' Example: aiKanalnummern(2) = 1 gives the number 0, so item 2 becomes
            ' asSpracharray(7) followed by " 0".
            main.cb_Kanal_Nummer_C_Ventile.Items.Insert(CInt(main.ST_Archiv.astC_Ventil(iVentil).bKanalNummer), main.asSpracharray(7) & " " & CStr(i))
        End If
        ' The selection is set only after the item at that index has been replaced, so the combo
        ' box ends up selecting the new entry rather than the removed one.
        If bKanalnummer > 0 Then
            ' This method sets the channel selection only here. When bKanalnummer is 0, this
            ' method leaves the combo box selection unchanged.
            main.cb_Kanal_Nummer_C_Ventile.SelectedIndex = bKanalnummer
        End If

        ' After the routine fields above have been filled for the previously selected weekday,
        ' this loop moves cb_Routine_Wochentag_C_Ventile to the highest weekday (0 to 6) whose
        ' stored routine start is above 0. If no day has one, the selection stays as it was.
        ' Nothing later in this method reloads the routine fields for the newly selected day.
        main.iZaehler = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
        ' There is no Exit For, so a later match overwrites an earlier one. Example: routines on
        ' days 1 and 4 leave day 4 selected.
        For i = 0 To 6 ' Wochentage
            ' Indices 0 to 6 are read for every valve that reaches this loop, so
            ' aiStartzeitRoutine needs at least seven elements.
            If main.ST_Archiv.astC_Ventil(main.iZaehler).aiStartzeitRoutine(i) > 0 Then
                main.cb_Routine_Wochentag_C_Ventile.SelectedIndex = i
            End If
        Next
    End Sub
End Module
