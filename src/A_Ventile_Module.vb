Partial Module A_Ventile


#Region "Ventileinstellungen A-Ventile lesen"


	''' <summary>
	''' Loads the stored settings of the valve picked in cb_Ventil_Nummer_A_Ventile from
	''' main.ST_Archiv.astA_Ventil into the A-valve controls. It uses the shared fields
	''' main.iZaehler (valve index) and main.iZaehler2 (weekday index), so any value they held
	''' before the call is overwritten.
	''' </summary>
	Sub Ventil_Index_Aenderung()
		' Reused for every decoded value. It first takes the hours or whole minutes, and the later
		' steps subtract its share from the stored number before they take the next part. Both
		' branches of the first If set it to 0, and each decode below assigns it again before
		' reading it.
		Dim iErsterTeil As Integer
		' Day counter for the loop near the end that scans the seven routine start times, from 0
		' for Sunday to 6 for Saturday.
		Dim iTag As Integer
		' iErsterTeil carries the larger unit (hours or minutes) and iZweiterTeil the middle one, so the
		' smaller unit can be taken as the remainder.
		Dim iZweiterTeil As Integer

		' The list position serves as the valve number and as the index into astA_Ventil, so array
		' entry N belongs to list item N. With nothing selected the index is -1. That skips the
		' name block below and the whole schedule block, and the routine section exits early.
		main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex


		' Valve numbers run from 1 to 50, so index 0 is moved to 1 and anything above 50 to 50.
		' Setting SelectedIndex raises SelectedIndexChanged on the combo box.
		If main.iZaehler = 0 Then
			' Index 0 is not a valve, so the box moves to the first valve. iZaehler keeps 0 for
			' now, which is why the name block below is skipped in this pass and the later re-read
			' picks up 1.
			main.cb_Ventil_Nummer_A_Ventile.SelectedIndex = 1
		End If

		' An index above 50 can only occur when the box holds at least 52 items, so position 50 is
		' always valid when the next line sets it.
		If main.iZaehler > 50 Then
			main.cb_Ventil_Nummer_A_Ventile.SelectedIndex = 50
		End If

		' iZaehler still holds the index read before the clamp, so after a clamp this block is
		' skipped in this pass.
		If main.iZaehler > 0 And main.iZaehler < 51 Then
			' Reached only for indexes 1 to 50. The stored name goes into the text box unchanged,
			' and the comment is copied the same way a few lines below.
			main.tb_Ventil_Name_A_Ventile.Text = main.ST_Archiv.astA_Ventil(main.iZaehler).sName
			' The stored number is used directly as the list position in the volume-sensor box. It
			' must lie below that box's item count, or setting SelectedIndex throws
			' ArgumentOutOfRangeException.
			main.cb_Volumen_Sensor_A_Ventile.SelectedIndex = Convert.ToInt16(main.ST_Archiv.astA_Ventil(main.iZaehler).bSensorVolumen)


			' The same rule applies to the assigned B-valve. The stored number is the list
			' position in cb_zugeordnetes_BVentil_A_Ventile and must fit that box's item count.
			main.cb_zugeordnetes_BVentil_A_Ventile.SelectedIndex = Convert.ToInt16(main.ST_Archiv.astA_Ventil(main.iZaehler).bzugeordnetesB_Ventil)

			main.tb_Kommentar_A_Ventile.Text = main.ST_Archiv.astA_Ventil(main.iZaehler).sKommentar
			main.cb_zugeordnetes_BVentil_A_Ventile.SelectedIndex = Convert.ToInt16(main.ST_Archiv.astA_Ventil(main.iZaehler).bzugeordnetesB_Ventil)
			iErsterTeil = 0

		Else
			' With index -1, 0 or above 50 only iErsterTeil is reset here. The name, volume
			' sensor, B-valve and comment controls keep whatever they showed before this pass.
			iErsterTeil = 0
		End If

		' The second-interval flush time starts at 0 here and stays 0 if no weekday block below
		' matches.
		main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = 0
		main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = 0
		' The index is read again after the clamp above, so the rest of the routine uses the
		' corrected valve number.
		main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex

		' Weekday positions run from 0 for Sunday to 6 for Saturday, in the same order as the day
		' blocks below. A position of -1 becomes 0 in the Else branch.
		If main.cb_Wochentage_A_Ventile.SelectedIndex >= 0 Then
			main.iZaehler2 = main.cb_Wochentage_A_Ventile.SelectedIndex
		Else
			main.iZaehler2 = main.cb_Wochentage_A_Ventile.SelectedIndex + 1
		End If
		main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
		' Math.Max gives the same result as the If above: -1 becomes 0 and any other index stays.
		' This is the value each day block tests, so exactly one block runs for 0 to 6. None runs
		' for a position of 7 or more.
		main.iZaehler2 = Math.Max(main.cb_Wochentage_A_Ventile.SelectedIndex, 0)

		' With no valve selected (index -1) the lock times, temperature mode and daily schedule
		' are not loaded.
		If main.iZaehler >= 0 Then

			' The maximum flush time is stored in seconds and shown as minutes plus seconds. For
			' example, 150 gives 2 minutes and 30 seconds.
			iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iMaxSpuelzeit) / 60))
			' Value is a Decimal, so the Integer widens without loss. The control's Maximum must
			' cover the largest stored flush time divided by 60; for example, 3600 stored seconds
			' needs a Maximum of at least 60.
			main.nud_maxSpuelzeit_Minuten_A_Ventile.Value = iErsterTeil

			' Update() repaints the control at once instead of on a later paint message. The value
			' is already set by the line above.
			main.nud_maxSpuelzeit_Minuten_A_Ventile.Update()


			' Mod 60 keeps the seconds left after the whole minutes taken above. For 3599 stored
			' seconds the minute control gets 59 and this part is 3599 - 59 * 60 = 59.
			iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iMaxSpuelzeit) Mod 60))

			main.nud_maxSpuelzeit_Sekunden_A_Ventile.Value = iZweiterTeil

			main.nud_maxSpuelzeit_Sekunden_A_Ventile.Update()



			'Startzeit Sperrzeit
			iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_start) / 10000))
			' Lock times are stored as one number in the form HHMMSS. For example, 143005 gives 14
			' hours, then (143005 - 140000) / 100 = 30.05, truncated to 30 minutes, and the
			' remainder 143005 - 140000 - 3000 = 5 seconds.
			main.nud_Sperrzeit_Start_Stunden_A_Ventile.Value = iErsterTeil
			' The hours are removed before dividing by 100 so the hour digits stay out of the
			' minute part. Dividing 143005 directly by 100 would give 1430 instead of 30.
			iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_start - (iErsterTeil * 10000)) / 100))
			main.nud_Sperrzeit_Start_MInuten_A_Ventile.Value = iZweiterTeil
			' Whatever is left after hours and minutes is the seconds part. A stored value below
			' 100, such as 45, gives 0 hours, 0 minutes and 45 seconds because both subtractions
			' remove nothing.
			main.nud_Sperrzeit_Start_Sekunden_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_start - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

			'Endzeit Sperrzeit
			iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_stopp) / 10000))
			' Same HHMMSS split as the start time, applied to the end of the lock time.
			main.nud_Sperrzeit_End_Stunden_A_Ventile.Value = iErsterTeil
			' The end time is decoded on its own, with no comparison against the start. An end
			' such as 60000 after a start of 220000 is shown exactly as stored.
			iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_stopp - (iErsterTeil * 10000)) / 100))
			main.nud_Sperrzeit_End_Minuten_A_Ventile.Value = iZweiterTeil
			' For a stored end of 235959 this leaves 235959 - 230000 - 5900 = 59 seconds, after 23
			' hours and 59 minutes have been set above.
			main.nud_Sperrzeit_End_Sekunden_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).iSperrzeit_stopp - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

			'Temparaturdifferenz Start-Stopp Absolut
			If (main.ST_Archiv.astA_Ventil(main.iZaehler).iTAbsolut = 1) Then
				' A stored value of 1 selects rbDiffernzTempA. Any other value selects
				' rbAbsoluteTempA. Both buttons are set explicitly, so the pair stays exclusive
				' even if they sit in different containers.
				main.rbDiffernzTempA.Checked = True
				main.rbAbsoluteTempA.Checked = False
			Else
				main.rbAbsoluteTempA.Checked = True
				main.rbDiffernzTempA.Checked = False
			End If


			'Sonntag(0) Startzeit
			If main.iZaehler2 = 0 Then
				' Fix is needed because "/" returns a Double, and an implicit conversion to
				' Integer rounds instead of truncating. For example, 235959 / 10000 = 23.5959
				' would become 24 instead of 23.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(0)) / 10000))
				' Index 0 of each day array is interval 1, so the interval number in a control
				' name is always the array index plus one. The same mapping holds for start times,
				' durations, flush times and quantities.
				main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iErsterTeil
				' Subtracting the hours first leaves MMSS. For example, 143005 - 140000 = 3005,
				' and 3005 / 100 = 30.05 truncates to 30 minutes.
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (iErsterTeil * 10000)) / 100))
				' iZweiterTeil must be computed after iErsterTeil, since its formula subtracts the
				' hour share. Computing it first would fold the hours into the minutes, for
				' example 1430 instead of 30 for 143005.
				main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iZweiterTeil
				' Seconds are what remains after hours and minutes are removed.
				' NumericUpDown.Value throws ArgumentOutOfRangeException if the result lies
				' outside the control's Minimum..Maximum, so stored values must fit the ranges set
				' on these controls.
				main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				' Interval 2 reads index 1. iErsterTeil and iZweiterTeil are overwritten here, so
				' the parts left from interval 1 play no further role.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(1)) / 10000))
				main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iZweiterTeil
				main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				' Interval 3 reads index 2. Its hours and minutes use nud_ controls, and only its
				' seconds go to a control with the other naming form.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(2)) / 10000))
				main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iZweiterTeil
				' The third to fifth intervals use controls named Startzeit_sekunden_a_3,
				' Startzeit_stunden_a_4, Startzeit_sekunden_a_4 and Startzeit_sekunden_a_5 in
				' place of the nud_... names. Any search for these controls has to cover both
				' naming forms.
				main.Startzeit_sekunden_a_3.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				' Interval 4 reads index 3. Its hour goes to Startzeit_stunden_a_4 and its seconds
				' to Startzeit_sekunden_a_4, while its minutes still use the nud_ naming.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(3)) / 10000))
				main.Startzeit_stunden_a_4.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_4.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				' Index 4 is the highest index read from any per-day array, so each of these
				' arrays must hold at least five entries.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(4)) / 10000))
				main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_5.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				'Sonntag(0) Dauer
				main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(0)) / 60)
				' Interval durations are stored in seconds. Mod 60 gives the part left after whole
				' minutes. For example, 125 gives 2 minutes and 5 seconds.
				main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(0)) Mod 60)

				' Durations are split into minutes and seconds only, with no hour part. A duration
				' of an hour or more shows as 60 minutes or more; for example, 3725 seconds gives
				' 62 minutes and 5 seconds.
				main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(1)) / 60)
				main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(1)) Mod 60)

				main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(2)) / 60)
				main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(2)) Mod 60)

				main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(3)) / 60)
				main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(3)) Mod 60)

				' The interval 5 duration comes from index 4 and is split with the same division
				' and Mod as the other intervals.
				main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(4)) / 60)
				main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(4)) Mod 60)

				'Spülzeit' geändert!!!
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(0)) / 60))
				' The per-interval flush times are also stored in seconds and split the same way.
				' For example, 90 gives 1 minute and 30 seconds.
				main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iErsterTeil
				' For 59 stored seconds the minute control above gets 0 and this part is 59. For
				' exactly 60 the split gives 1 minute and 0 seconds.
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(0)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iZweiterTeil


				' This overwrites the second-interval flush minutes that were set to 0 before the
				' day blocks. That reset stays visible only when no day block runs.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(1)) / 60))
				main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iErsterTeil

				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(1)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iZweiterTeil

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(2)) / 60))
				main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(2)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iZweiterTeil

				' Interval 4 flush time comes from index 3 and follows the same split into minutes
				' and seconds.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil

				' Interval 5 flush time comes from index 4. After this line all five minute and
				' second pairs show Sunday's values for the selected valve.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(4)) / 60))
				main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(4)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iZweiterTeil

				'Spülmemge
				main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(0))
				' Flush quantities are shown unchanged, with no unit conversion, one control per
				' interval 1 to 5.
				main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(1))
				' If the stored quantity has a fraction, CInt rounds it to the nearest whole
				' number, with an exact half going to the even neighbour. So 2.5 becomes 2 and 3.5
				' becomes 4, while whole values pass unchanged.
				main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(2))
				main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(3))
				' This is the last control written in the Sunday block. The Monday to Saturday
				' blocks below are skipped because iZaehler2 is 0 and stays 0 through the day
				' section.
				main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag(4))

			End If

			'Montag(1) Startzeit
			If main.iZaehler2 = 1 Then
				' Same decoding as the Sunday block, read from the Montag arrays. Every change to
				' the field layout or the controls has to be repeated in all seven day blocks.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(0)) / 10000))
				' Monday is list position 1. Every day block writes the same interval controls:
				' start times, durations, flush times and quantities for intervals 1 to 5.
				' Switching days therefore replaces every value, and nothing of the day shown
				' before remains in them.
				main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iZweiterTeil
				' For a stored start of 7 this gives 0 hours, 0 minutes and 7 seconds, since
				' neither subtraction removes anything.
				main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(0) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(1)) / 10000))
				main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iZweiterTeil
				main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(1) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(2)) / 10000))
				main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iZweiterTeil
				' As in every day block, the interval 3 seconds go to Startzeit_sekunden_a_3
				' rather than to a nud_ control.
				main.Startzeit_sekunden_a_3.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(2) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(3)) / 10000))
				main.Startzeit_stunden_a_4.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_4.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(3) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(4)) / 10000))
				main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_5.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(4) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				'Montag(1) Dauer
				main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(0)) / 60)
				' For 59 stored seconds this gives 0 minutes and 59 seconds. For 60 it gives 1
				' minute and 0 seconds, so a full minute never shows as 60 seconds.
				main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(0)) Mod 60)

				main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(1)) / 60)
				main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(1)) Mod 60)

				main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(2)) / 60)
				main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(2)) Mod 60)

				main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(3)) / 60)
				main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(3)) Mod 60)

				main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(4)) / 60)
				main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(4)) Mod 60)

				'Spülzeit' geändert!!!
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(0)) / 60))

				main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iErsterTeil
				' For 3600 stored seconds the minute control gets 60 and this seconds part is 0.
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(0)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(1)) / 60))
				main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(1)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(2)) / 60))
				main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(2)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(4)) / 60))
				' Interval 5 flush minutes come from audiSpuelzeitMontag(4), using the same split
				' as the Sunday block.
				main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(4)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iZweiterTeil

				'Spülmemge
				main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(0))
				' Flush quantities for intervals 2 to 5 come from indexes 1 to 4 of
				' audiSpuelmengeMontag and are passed through CInt like the Sunday values.
				main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(1))
				main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(2))
				main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(3))
				main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag(4))

			End If

			'Dienstag(2) Startzeit

			If main.iZaehler2 = 2 Then
				' Same decoding as the Sunday block, read from the Dienstag arrays.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(0)) / 10000))
				' Tuesday is list position 2. This block and the Monday one cannot both run,
				' because iZaehler2 keeps one value for the whole day section.
				main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iZweiterTeil
				' For a stored 120000 this gives 12 hours, then (120000 - 120000) / 100 = 0
				' minutes, and 0 seconds.
				main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(1)) / 10000))
				main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iZweiterTeil
				main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(2)) / 10000))
				main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_3.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(3)) / 10000))
				main.Startzeit_stunden_a_4.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_4.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(4)) / 10000))
				main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_5.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				'Dienstag(2) Dauer
				main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(0)) / 60)
				' A stored duration of 0 shows 0 minutes and 0 seconds, the same as for any other
				' interval.
				main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(0)) Mod 60)

				main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(1)) / 60)
				main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(1)) Mod 60)

				main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(2)) / 60)
				main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(2)) Mod 60)

				main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(3)) / 60)
				main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(3)) Mod 60)

				main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(4)) / 60)
				main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(4)) Mod 60)

				'Spülzeit() geändert!!!
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(0)) / 60))
				main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iErsterTeil
				' For 615 stored seconds Fix(615 / 60) = 10 goes to the minute control, and 615
				' Mod 60 = 15 is the seconds part written next.
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(0)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(1)) / 60))
				main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(1)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(2)) / 60))
				main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(2)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3)) Mod 60)

				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(4)) / 60))
				main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(4)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iZweiterTeil


				'Spülmemge
				main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(0))
				' Quantities are written in interval order, with control 2 taking index 1 and
				' control 5 taking index 4.
				main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(1))
				main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(2))
				main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(3))
				main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag(4))

			End If

			'Mittwoch(3) Startzeit
			If main.iZaehler2 = 3 Then
				' Same decoding as the Sunday block, read from the Mittwoch arrays.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(0)) / 10000))
				' Wednesday is list position 3. A stored start time of 0 decodes to 0 hours, 0
				' minutes and 0 seconds like any other time; the decode treats it as a plain
				' number.
				main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iZweiterTeil
				main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(1)) / 10000))
				main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iZweiterTeil
				main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(2)) / 10000))
				main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_3.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(3)) / 10000))

				' Interval 4 hours again go to Startzeit_stunden_a_4 and not to a nud_ control.
				main.Startzeit_stunden_a_4.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_4.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(4)) / 10000))
				main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_5.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				'Mittwoch(3) Dauer
				main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(0)) / 60)
				' The Wednesday durations use the same minute and second split, so 90 stored
				' seconds shows 1 minute and 30 seconds.
				main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(0)) Mod 60)

				main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(1)) / 60)
				main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(1)) Mod 60)

				main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(2)) / 60)
				main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(2)) Mod 60)

				main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(3)) / 60)
				main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(3)) Mod 60)

				main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(4)) / 60)
				main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(4)) Mod 60)

				'Spülzeit() geändert!!!
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0)) / 60))
				' The flush-time minutes for interval 1 are Fix(seconds / 60). For 240 seconds
				' that gives 4, and the seconds part below is 0.
				main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0)) Mod 60)

				main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1)) / 60))
				main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2)) / 60))
				main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4)) / 60))
				main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iZweiterTeil

				'Spülmemge
				main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0))
				main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1))
				main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2))
				main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3))
				main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4))

			End If

			'Donnerstag(4) Startzeit
			If main.iZaehler2 = 4 Then
				' Same decoding as the Sunday block, read from the Donnerstag arrays.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0)) / 10000))
				' Thursday is list position 4. For a stored start of 93000 the hour is Fix(9.3) =
				' 9, the minutes Fix(3000 / 100) = 30 and the seconds 0.
				main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iZweiterTeil
				main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1)) / 10000))
				main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iZweiterTeil
				main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2)) / 10000))
				main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_3.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3)) / 10000))
				main.Startzeit_stunden_a_4.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_4.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4)) / 10000))
				main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iErsterTeil
				' For 1005 at index 4: the hours are 0, the minutes Fix(1005 / 100) = 10, and the
				' line below leaves 5 seconds.
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (iErsterTeil * 10000)) / 100))

				main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_5.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				'Donnerstag(4) Dauer
				main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(0)) / 60)
				main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(0)) Mod 60)

				main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(1)) / 60)
				main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(1)) Mod 60)

				main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(2)) / 60)
				main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(2)) Mod 60)

				main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(3)) / 60)
				main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(3)) Mod 60)

				main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(4)) / 60)
				main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(4)) Mod 60)

				'Spülzeit() geändert!!!
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0)) / 60))
				' The same flush-time split as the other days applies. For 61 stored seconds this
				' line shows 1 minute, and the seconds control below gets 1.
				main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1)) / 60))
				main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2)) / 60))
				main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4)) / 60))
				main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iZweiterTeil

				'Spülmemge
				main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0))
				main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1))
				main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2))
				main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3))
				main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4))

			End If

			'Freitag(5) Startzeit
			If main.iZaehler2 = 5 Then
				' Same decoding as the Sunday block, read from the Freitag arrays.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(0)) / 10000))
				' Friday is list position 5. For a stored start of 171500 this gives 17 hours,
				' Fix(1500 / 100) = 15 minutes and 0 seconds.
				main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iZweiterTeil
				main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(1)) / 10000))
				main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iZweiterTeil
				main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(2)) / 10000))
				main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_3.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(3)) / 10000))
				main.Startzeit_stunden_a_4.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_4.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(4)) / 10000))
				main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_5.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				'Freitag(5) Dauer
				main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(0)) / 60)
				' The interval 1 duration for Friday follows the same Mod 60 rule; 125 seconds
				' shows 2 minutes and 5 seconds.
				main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(0)) Mod 60)

				main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(1)) / 60)
				main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(1)) Mod 60)

				main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(2)) / 60)
				main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(2)) Mod 60)

				main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(3)) / 60)
				main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(3)) Mod 60)

				main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(4)) / 60)
				main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(4)) Mod 60)

				'Spülzeit() geändert!!!
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(0)) / 60))
				' For 119 stored seconds the minutes are Fix(119 / 60) = 1, and the seconds below
				' are 59.
				main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(0)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(1)) / 60))
				main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(1)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(2)) / 60))
				main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(2)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(4)) / 60))
				main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(4)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iZweiterTeil

				'Spülmemge
				main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(0))
				main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(1))
				main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(2))
				main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(3))
				main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag(4))
			End If
			'Samstag(6) Startzeit
			If main.iZaehler2 = 6 Then

				' Same decoding as the Sunday block, read from the Samstag arrays.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(0)) / 10000))
				' Saturday is list position 6, the last day block. A weekday position above 6
				' matches no block. All interval controls then keep their previous values, apart
				' from the second-interval flush minutes reset earlier.
				main.nud_Startzeit_Stunden_1Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_1Intervall_A_Ventile.Value = iZweiterTeil
				main.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(1)) / 10000))
				main.nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = iZweiterTeil
				main.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(2)) / 10000))
				main.nud_Startzeit_Stunden_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_3Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_3.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(3)) / 10000))
				main.Startzeit_stunden_a_4.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_4Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_4.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(4)) / 10000))
				main.nud_Startzeit_Stunden_5Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (iErsterTeil * 10000)) / 100))
				main.nud_Startzeit_Minuten_5Intervall_A_Ventile.Value = iZweiterTeil
				main.Startzeit_sekunden_a_5.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))

				'Samstag(6) Dauer
				main.nud_Dauer_Minuten_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(0)) / 60)
				' Saturday durations come from audiDauerSamstag with the same split; 3600 seconds
				' shows 60 minutes and 0 seconds.
				main.nud_Dauer_Sekunden_1Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(0)) Mod 60)

				main.nud_Dauer_Minuten_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(1)) / 60)
				main.nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(1)) Mod 60)

				main.nud_Dauer_Minuten_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(2)) / 60)
				main.nud_Dauer_Sekunden_3Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(2)) Mod 60)

				main.nud_Dauer_Minuten_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(3)) / 60)
				main.nud_Dauer_Sekunden_4Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(3)) Mod 60)

				main.nud_Dauer_Minuten_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(4)) / 60)
				main.nud_Dauer_Sekunden_5Intervall_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(4)) Mod 60)


				'Spülzeit() geändert!!!
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(0)) / 60))
				' Saturday flush time for interval 1 comes from audiSpuelzeitSamstag(0). The
				' seconds control below gets the remainder after whole minutes.
				main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(0)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Value = iZweiterTeil

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(1)) / 60))
				main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(1)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Value = iZweiterTeil

				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(2)) / 60))
				main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(2)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3)) / 60))
				main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Value = iZweiterTeil


				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(4)) / 60))
				main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = iErsterTeil
				iZweiterTeil = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(4)) Mod 60)
				main.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Value = iZweiterTeil


				'Spülmemge
				main.nud_Spuelmenge_1Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(0))
				main.nud_Spuelmenge_2Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(1))
				main.nud_Spuelmenge_3Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(2))
				main.nud_Spuelmenge_4Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(3))
				' The schedule section ends after this line. The routine section below reads its
				' own weekday box, not cb_Wochentage_A_Ventile.
				main.nud_Spuelmenge_5Intervall_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag(4))
			End If
		End If
		'Routine aktuallisieren

		main.iZaehler = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
		' With no valve selected, the routine, temperature, program type, sensor and channel
		' fields keep their previous contents, and zuB_Ventile is not called.
		If main.iZaehler < 0 Then
			Exit Sub
		End If
		' The routine weekday box has its own selection, independent of cb_Wochentage_A_Ventile.
		' With nothing selected (-1) it is set to 0, Sunday, which raises SelectedIndexChanged on
		' that box.
		If main.CbRoutine_Wochentag_a.SelectedIndex >= 0 Then
			' A selected routine day is used directly as the index into aiStartzeitRoutine and
			' ashDauerRoutine.
			main.iZaehler2 = main.CbRoutine_Wochentag_a.SelectedIndex
		Else
			' -1 plus 1 is 0. Setting position 0 on an empty box throws
			' ArgumentOutOfRangeException, so the routine weekday box must hold at least one item.
			main.CbRoutine_Wochentag_a.SelectedIndex = (main.CbRoutine_Wochentag_a.SelectedIndex + 1)
			' Read back from the box, so iZaehler2 matches the selection just made.
			main.iZaehler2 = main.CbRoutine_Wochentag_a.SelectedIndex
		End If

		' Repeats the selection check. The Else branch maps an index of -1 to 0 in the same way as
		' the block above.
		If main.CbRoutine_Wochentag_a.SelectedIndex >= 0 Then
			main.iZaehler2 = main.CbRoutine_Wochentag_a.SelectedIndex
		Else
			main.iZaehler2 = (main.CbRoutine_Wochentag_a.SelectedIndex + 1)
		End If
		' aiStartzeitRoutine and ashDauerRoutine are read with indexes 0 to 6, so any index from 7
		' upward is held at 6.
		If main.CbRoutine_Wochentag_a.SelectedIndex < 7 Then
			' With the selection set above, the index here is 0 or more, so iZaehler2 ends between
			' 0 and 6 and stays within the seven routine entries.
			main.iZaehler2 = main.CbRoutine_Wochentag_a.SelectedIndex
		Else
			main.iZaehler2 = 6
		End If

		' A routine start time of 0 or below means no routine is stored for that day, and the
		' fixed default values are shown instead.
		If main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 0 Then
			' The routine start uses the same HHMMSS form. Up to 999 there is no hour part, and
			' iErsterTeil is taken as 0 for the arithmetic below. For example, 945 gives 0 hours,
			' Fix(945 / 100) = 9 minutes and 945 - 900 = 45 seconds.
			If main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 999 Then
				' For a stored routine start of 83015 this gives Fix(8.3015) = 8 hours.
				iErsterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2)) / 10000))
				main.nud_Routine_Startzeit_Stunden_A_Ventile.Value = iErsterTeil
			Else
				iErsterTeil = 0
				main.nud_Routine_Startzeit_Stunden_A_Ventile.Value = 0
			End If
			' Minutes are only split out when the value has at least three digits. For
			' example, 1530 gives 0 hours, 15 minutes and 30 seconds.
			If main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 99 Then
				' For 83015 the minutes are Fix((83015 - 80000) / 100) = Fix(30.15) = 30. For 945
				' the hour share is 0, giving Fix(9.45) = 9.
				iZweiterTeil = (Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) - (iErsterTeil * 10000)) / 100))
				main.nud_Routine_Startzeit_Minuten_A_Ventile.Value = iZweiterTeil
			Else
				iZweiterTeil = 0
				' Stored values from 1 to 99 hold seconds only, so the minutes are 0 and
				' iZweiterTeil is 0 for the seconds step.
				main.nud_Routine_Startzeit_Minuten_A_Ventile.Value = 0
			End If

			If main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) > 0 Then
				' Seconds are the remainder: 83015 - 80000 - 3000 = 15. For a stored 45 both
				' shares are 0, and 45 seconds are shown.
				main.nud_Routine_Startzeit_Sekunden_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) - (iErsterTeil * 10000) - (iZweiterTeil * 100)))
			End If

			' The routine duration is stored in seconds. For example, 600 gives 10 minutes and 0
			' seconds.
			main.nud_Routine_Dauer_Minuten_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler2)) / 60)
			' Mod 60 keeps the seconds below a full minute. A routine duration of 125 gives 5 here
			' and 2 in the minute control above.
			main.nud_Routine_Dauer_Sekunden_A_Ventile.Value = Fix((main.ST_Archiv.astA_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler2)) Mod 60)


		Else
			' The default start fills only the hour control, with minutes and seconds at 0. For
			' example, a fixed value of 60000 shows 6 hours.
			main.nud_Routine_Startzeit_Stunden_A_Ventile.Value = (main.iRoutine_Startzeit_fixwert / 10000)
			main.nud_Routine_Startzeit_Minuten_A_Ventile.Value = 0
			main.nud_Routine_Startzeit_Sekunden_A_Ventile.Value = 0
			' The default duration is treated as seconds and shown in minutes. For example, a
			' fixed value of 300 shows 5 minutes.
			main.nud_Routine_Dauer_Minuten_A_Ventile.Value = (main.iRoutine_Dauer_fixwert / 60)
			main.nud_Routine_Dauer_Sekunden_A_Ventile.Value = 0
		End If


		' Runs after the routine fields are filled. It leaves the routine weekday box on the
		' highest-numbered day whose start time is above 0. If no day has one, the selection stays
		' as set above. Each change of index raises SelectedIndexChanged.
		For iTag = 0 To 6

			' iZaehler2 is not updated inside the loop. The routine fields above therefore keep
			' the day chosen before the loop, even when the box moves to another day here.
			If main.ST_Archiv.astA_Ventil(main.iZaehler).aiStartzeitRoutine(iTag) > 0 Then
				main.CbRoutine_Wochentag_a.SelectedIndex = iTag
			End If

		Next

		' The start and stop temperature deltas are shown as whole numbers in the NumericUpDown
		' controls, so they must lie within those controls' ranges.
		main.nud_Temperatur_Start_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).bStartdeltaTemperatur)

		' The stop delta is converted with CInt like the start delta. Any fractional stored value
		' is rounded before it reaches the control.
		main.nud_Temperatur_Stopp_A_Ventile.Value = CInt(main.ST_Archiv.astA_Ventil(main.iZaehler).bStoppdeltaTemperatur)


		' The stored program type is used directly as the list position. ComboBox.SelectedIndex
		' throws ArgumentOutOfRangeException for values below -1 or at or beyond the item count.
		main.cb_Programmtyp_A_Ventile.SelectedIndex = main.ST_Archiv.astA_Ventil(main.iZaehler).bProgramm

		' The stored output sensor number is used directly as the list position in the temperature
		' sensor box.
		main.cb_Temperatur_Sensor_A_Ventile.SelectedIndex = main.ST_Archiv.astA_Ventil(main.cb_Ventil_Nummer_A_Ventile.SelectedIndex).bSensor_Temperatur_Ausgang
		' Called only after the sensor index has been set, so it sees the stored sensor of this
		' valve.
		TemperaturSensoren_Aktuallisieren_AVentile()


		' Kanal_Aktuallisieren runs first so that the channel item replaced below is in the list
		' it leaves behind.
		main.Kanal_Aktuallisieren()
		' A channel number of 0 means no assignment, and the channel box is left untouched.
		' Otherwise the entry at that position is removed and a new label is inserted at the same
		' position, so the other entries keep their indexes. RemoveAt throws
		' ArgumentOutOfRangeException if the number is not below the item count.
		If main.ST_Archiv.astA_Ventil(main.cb_Ventil_Nummer_A_Ventile.SelectedIndex).bKanalNummer > 0 Then
			' This line and the ones that follow index the archive through the valve box's current
			' selection, which is the same index read into iZaehler at the start of the routine
			' section.
			main.cb_Kanal_Nummer_A_Ventile.Items.RemoveAt(main.ST_Archiv.astA_Ventil(main.cb_Ventil_Nummer_A_Ventile.SelectedIndex).bKanalNummer)

			' The label shows aiKanalnummern of the stored channel minus 1. For example, if
			' aiKanalnummern(3) is 5, item 3 becomes "V-Kanal 4".
			main.cb_Kanal_Nummer_A_Ventile.Items.Insert(main.ST_Archiv.astA_Ventil(main.cb_Ventil_Nummer_A_Ventile.SelectedIndex).bKanalNummer, "V-Kanal " & (main.aiKanalnummern(main.ST_Archiv.astA_Ventil(main.cb_Ventil_Nummer_A_Ventile.SelectedIndex).bKanalNummer) - 1))
		End If
		' The condition is the same as above, so the selection changes only when an item was
		' replaced. With channel 0 the channel box keeps its current selection.
		If main.ST_Archiv.astA_Ventil(main.cb_Ventil_Nummer_A_Ventile.SelectedIndex).bKanalNummer > 0 Then
			' The selection is set after the item is replaced, so the box shows the newly inserted
			' label.
			main.cb_Kanal_Nummer_A_Ventile.SelectedIndex = main.ST_Archiv.astA_Ventil(main.cb_Ventil_Nummer_A_Ventile.SelectedIndex).bKanalNummer
		End If

		' Called last, after every A-valve field, the sensor refresh and the channel box have been
		' set for the selected valve.
		zuB_Ventile()

	End Sub


#End Region

End Module
