' Takes the values entered for one B valve on the main form, checks them, stores them in the
' archive structure main.ST_Archiv and passes the schedule on to the A valves ticked in the
' assignment list. Ventil_Werte_Uebernehmen runs in a fixed order: input checks that only set the
' error flag iFehler, then the main record writes that happen only while iFehler is 0, then a
' per-weekday pass that gives each ticked A valve a staggered start time, then a copy of the
' maximum flush times, and last the selector advance and refresh calls. The A-valve link, routine
' times, weekday pass and volume sensor are written whether or not the checks passed. The shared
' counters main.iZaehler and main.iZaehler2 are reused by every loop, so each loop sets them
' before use.
Partial Module B_Ventile

    Public Sub Ventil_Werte_Uebernehmen()
        ' Error flag for the whole method. Every failed check sets it to 1 and nothing sets it
        ' back, so one failure skips the later interval checks, the main record writes, the
        ' selector advance and the refresh calls at the end.
        Dim iFehler As Byte = 0             '1 =  Fehler
        ' Minute and second parts of the offset added between consecutive linked A valves in the
        ' weekday passes. Each holds one part of the B duration plus iKanal_Frei or
        ' iKanal_Belegt_Von.
        Dim iZaehler_in_Minuten, iZaehler_in_Sekunden As Integer
        Dim ausMinuten As Integer
        ' Starts as a fixed 1 that is added to the minute part of every stagger offset. Only near
        ' the end, after all weekday passes are done, is it overwritten with the B channel index.
        Dim iKanal_Frei As Integer = 1
        ' Fixed 15 added to the second part of every stagger offset. With a stored duration of 330
        ' seconds the offset between two linked valves becomes 6 minutes 45 seconds.
        Dim iKanal_Belegt_Von As Integer = 15
        Dim iVorherige_Ventil_Nr As Integer
        ' Counts consecutive unticked entries in the assignment list. A ticked entry resets it, so
        ' it can reach 50 only when none of entries 1 to 50 is ticked.
        Dim iAVentil_Check As Byte = 0
		Dim Ventilname As String
		' Number of ticked A valves, counted by the first link loop. The gap checks between
		' intervals multiply each interval's length by this count, so more linked valves demand
		' wider gaps.
		Dim iMenge_Zugeordnete As Integer
		' Set when the B selector already stands at index 10 or above. The selector is then not
		' advanced, and it is put back to 10 further down.
		Dim Zaehler_Ventil_50 As Boolean
		
		'fehlende Werte
        '  Kanalnummer prüfen                                 
        If main.cb_Kanal_Nummer_B_Ventile.SelectedItem = "------" Or main.cb_Kanal_Nummer_B_Ventile.SelectedItem = "-------" Then
            ' A channel entry made only of dashes counts as no channel. Both placeholder variants
            ' are caught, and the box turns red. The remaining checks still run, so several
            ' problems can be reported in one pass.
            MsgBox(main.asSpracharray(29), MsgBoxStyle.OkOnly, "")
            main.cb_Kanal_Nummer_B_Ventile.BackColor = Color.Red
            iFehler = 1
        End If

        '  zugeordnetes Ventil  prüfen                                 
		For iZaehler2 = 1 To 50

            ' Entries 1 to 50 are examined and index 0 never is. The list must hold at least 51
            ' items, or GetItemCheckState throws ArgumentOutOfRangeException.
            If main.cb_zugeordnetes_AVentil_B_Ventile.GetItemCheckState(iZaehler2) = CheckState.Checked Then
				Ventilname = main.cb_zugeordnetes_AVentil_B_Ventile.Items(iZaehler2).ToString
                ' A ticked placeholder entry is rejected. It is unticked again, the error is
                ' flagged and the scan stops at once, so the none-ticked count below can no longer
                ' reach 50 and a second message is avoided.
                If main.cb_zugeordnetes_AVentil_B_Ventile.Items(iZaehler2) = "--------" Then
                    MsgBox(main.asSpracharray(36), MsgBoxStyle.OkOnly, "")
                    main.cb_zugeordnetes_AVentil_B_Ventile.BackColor = Color.Red
					main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(iZaehler2, False)
					iFehler = 1
                    Exit For

                Else
                    ' Any real ticked entry restarts the unticked count. This keeps the count
                    ' below 50 as soon as a single valve is ticked, whatever its position in the
                    ' list.
                    iAVentil_Check = 0
                End If
            Else


                ' Unticked entries are counted here. With no ticked entry at all, the count climbs
                ' by one on each of the 50 passes.
                iAVentil_Check += 1

                ' This is reached only on the 50th pass with all 50 entries unticked, which means
                ' no A valve is assigned to this B valve. The error is flagged, but no entry is
                ' unticked.
                If iAVentil_Check = 50 Then
                    MsgBox(main.asSpracharray(36), MsgBoxStyle.OkOnly, "")
                    main.cb_zugeordnetes_AVentil_B_Ventile.BackColor = Color.Red
                    iFehler = 1
                End If
            End If
        Next iZaehler2
		
		' main.iZaehler is a field on main, not a local. Every loop in this method reuses it as
		' its counter, and after return it still holds whatever the last assignment left.
		main.iZaehler = 1

		Do While main.iZaehler <= 50
		
			' Links each ticked A valve to this B valve by storing the B index in its record, and
			' counts it into iMenge_Zugeordnete. This runs before the error check, so the link is
			' written even when the input is rejected. Unticked A valves keep whatever link they
			' already had.
			If main.cb_zugeordnetes_AVentil_B_Ventile.GetItemCheckState(main.iZaehler) = CheckState.Checked Then
				'Von B_Ventil in A_Ventil eintragen
				main.ST_Archiv.astA_Ventil(main.iZaehler).bzugeordnetesB_Ventil = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
				' The count is needed before the interval checks below, which use it as a
				' multiplier.
				iMenge_Zugeordnete += 1
			Else
			End If
		
			main.iZaehler += 1
		Loop
        '  Sensor Volumen prüfen                                 
        
		' Meldung bei "--------" und Manuell

		Dim Index As Integer = main.cb_Volumen_Sensor_B_Ventile.SelectedIndex

		' VB gives And priority over Or, so the condition reads: placeholder selected, or (no real
		' sensor index and program type 2). The placeholder is therefore rejected for every
		' program type, while a missing index is rejected only for type 2. Or and And do not
		' short-circuit, so both sides are always evaluated.
		If main.cb_Volumen_Sensor_B_Ventile.SelectedItem = "--------" Or Index < 1 And main.cb_Programmtyp_B_Ventile.SelectedIndex = 2 Then
            iFehler = 1
			main.cb_Volumen_Sensor_B_Ventile.BackColor = Color.Red

            MsgBox(main.asSpracharray(32), MsgBoxStyle.OkOnly, "")
        End If
		
		Dim iIndex_Programm As Integer
		
		' Fehlerpruefung -< Startzeit / < Dauer (bzw. max. Spuelzeit bei Intervall)
		
		iIndex_Programm = main.cb_Programmtyp_B_Ventile.SelectedIndex
		
		' Program type 1 checks the Dauer fields. Times are packed as HHMMSS numbers: 6:30:45
		' becomes 6*10000+30*100+45 = 63045. Interval 1 must start after 100 (0:01:00), and its
		' start plus the packed duration plus 140 must stay below 235900.
		If main.cb_Programmtyp_B_Ventile.SelectedIndex = 1 Then
			'Spuelprogramm 1
			If main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value > 100 And main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value + (main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value + 140) < 235900 Then 
				'Spuelprogramm 2
				If main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value > 0 Then 
					' The next interval must start after the previous start plus (packed duration
					' + 140) times the number of linked A valves. Example: start 60000, duration
					' 5:30 packed as 530, three valves gives 60000 + 670*3 = 62010, so interval 2
					' must start at 62011 or later. The sum works on packed digits with no carry
					' between fields.
					If main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value + (main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value + 140) * iMenge_Zugeordnete < main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value Then
						'ok
					Else
						iFehler = 1
						' The shared message text is followed by the pair of interval numbers
						' whose times overlap, so one message entry covers all four pairs.
						MsgBox(main.asSpracharray(125) & "1 & 2", MsgBoxStyle.OkOnly, "")
					End If					
				End If

			Else
				' An interval 1 start of 100 or less, or one whose end would pass 235900, is
				' cleared to 0:00:00 in the form and flagged. For type 1 this also means interval
				' 1 can never be left empty.
				main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = 0
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = 0
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = 0
				iFehler = 1
                MsgBox(main.asSpracharray(170))	
			End If
			
			' Intervals 2 to 5 are checked only when set (packed start above 0) and only while no
			' earlier check has failed. That includes the channel, valve and sensor checks, so
			' only the first failure in the chain gets a message.
			If iFehler = 0 And main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value > 0 Then
				'Spuelprogramm 2
				If main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value > 100 And main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value + (main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value + 140) < 235900 Then 
					' The gap check against interval 3 happens only when interval 3 is set. An
					' empty interval between two set ones means no gap is checked across it, for
					' example between intervals 2 and 4.
					If main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value > 0 Then
						' Same rule as for intervals 1 and 2. Example: start 120000, duration
						' 10:00 packed as 1000, two valves gives 120000 + 1140*2 = 122280, so
						' interval 3 must start at 122281 or later.
						If main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value + (main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value + 140) * iMenge_Zugeordnete < main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value Then
							'ok
						Else
							iFehler = 1
							' The suffix names intervals 2 and 3 as the pair that collides.
							MsgBox(main.asSpracharray(125) & "2 & 3", MsgBoxStyle.OkOnly, "")
						End If

					End If	
				Else
					' As for interval 1, an out-of-range start is reset to zero in the form before
					' the message is shown, so the user sees the cleared field right away.
					main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = 0
					main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = 0
					main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = 0
					iFehler = 1
					MsgBox(main.asSpracharray(170))	
				End If
					
			End If
			
			
			' Interval 3 follows the same pattern: its own range is checked first, then its gap to
			' interval 4 if interval 4 is set.
			If iFehler = 0 And main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value > 0 Then
				'Spuelprogramm 3
				If main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value > 100 And main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value + (main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value + 140) < 235900 Then 
					' Skipped when interval 4 is empty, so a set interval 5 is not compared with
					' interval 3.
					If main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value > 0 Then
						' Multiplying by iMenge_Zugeordnete reserves one full duration for each
						' linked valve before interval 4 may begin.
						If main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value + (main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value + 140) * iMenge_Zugeordnete < main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value Then
							'ok
						Else
							iFehler = 1
							MsgBox(main.asSpracharray(125) & "3 & 4", MsgBoxStyle.OkOnly, "")
						End If

					End If	
				Else
					' Clears the interval 3 start in the form so that a retry starts from an empty
					' field.
					main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = 0
					main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = 0
					main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = 0
					iFehler = 1
					MsgBox(main.asSpracharray(170))	
				End If
					
			End If						
			
			' Interval 4 is checked only when interval 3 and everything before it passed, since
			' iFehler is tested again here.
			If iFehler = 0 And main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value > 0 Then
				'Spuelprogramm 4
				If main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value > 100 And main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value + (main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value + 140) < 235900 Then 
					' Gap check to interval 5, skipped when interval 5 is not set.
					If main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value > 0 Then
						If main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value + (main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value + 140) * iMenge_Zugeordnete < main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value Then
							'ok
						Else
							iFehler = 1
							MsgBox(main.asSpracharray(125) & "4 & 5", MsgBoxStyle.OkOnly, "")
						End If

					End If	
				Else
					' Out-of-range interval 4 start is zeroed in the form and flagged.
					main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = 0
					main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = 0
					main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = 0
					iFehler = 1
					MsgBox(main.asSpracharray(170))	
				End If
					
			End If
			
			' Interval 5 is the last one, so only its own range is checked and there is no gap
			' check to a following interval.
			If iFehler = 0 And main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value > 0 Then
				'Spuelprogramm 5
				If main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value > 100 And main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value + (main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value + 140) < 235900 Then 
					'ok
				Else
					' The same clearing as for the earlier intervals is applied to interval 5.
					main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = 0
					main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = 0
					main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = 0
					iFehler = 1

					' Message 170 is shared by all range failures, so it does not say which
					' interval failed.
					MsgBox(main.asSpracharray(170))	
				End If
					
			End If
			
		End If
	
		' Program type 2 repeats the type 1 checks with the maxSpuelzeit fields in place of Dauer.
		' Here an out-of-range start is reported but not cleared in the form.
		If main.cb_Programmtyp_B_Ventile.SelectedIndex = 2 Then
			'Spuelprogramm 1
			If main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value > 100 And main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value + (main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value + 140) < 235900 Then 
				'Spuelprogramm 2
				If main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value > 0 Then 
					' Example: interval 1 at 80000 with a maximum flush time of 10:00 (packed
					' 1000) and two linked valves needs 80000 + 1140*2 = 82280 below the interval
					' 2 start, so interval 2 must start at 82281 or later.
					If main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value + (main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value + 140) * iMenge_Zugeordnete < main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value Then
						'ok
					Else
						iFehler = 1
						' Same message and pair suffix as for program type 1.
						MsgBox(main.asSpracharray(125) & "1 & 2", MsgBoxStyle.OkOnly, "")
					End If					
				End If

			Else
				' Unlike type 1, the start fields keep their values here. An empty interval 1
				' (start 0) also fails, because the range test needs a start above 100.
				iFehler = 1
                MsgBox(main.asSpracharray(170))	
			End If
			
			' Intervals 2 to 5 of type 2 again run only while iFehler is still 0 and the interval
			' is set.
			If iFehler = 0 And main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value > 0 Then
				'Spuelprogramm 2
				If main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value > 100 And main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value + (main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value + 140) < 235900 Then 
					If main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value > 0 Then
						' The gap multiplies the maximum flush time, not the duration, by the
						' number of linked valves.
						If main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value + (main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value + 140) * iMenge_Zugeordnete < main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value Then
							'ok
						Else
							iFehler = 1
							MsgBox(main.asSpracharray(125) & "2 & 3", MsgBoxStyle.OkOnly, "")
						End If

					End If	
				Else
					' Range failure for interval 2 of type 2: flagged only, fields untouched.
					iFehler = 1
					MsgBox(main.asSpracharray(170))	
				End If
					
			End If

			
			
			' Interval 3 of type 2, with the same range test and gap check to interval 4.
			If iFehler = 0 And main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value > 0 Then
				'Spuelprogramm 3
				If main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value > 100 And main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value + (main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value + 140) < 235900 Then 
					If main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value > 0 Then
						' A set interval 4 must start after interval 3 plus (packed max flush time
						' + 140) times the linked-valve count.
						If main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value + (main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value + 140) * iMenge_Zugeordnete < main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value Then
							'ok
						Else
							iFehler = 1
							MsgBox(main.asSpracharray(125) & "3 & 4", MsgBoxStyle.OkOnly, "")
						End If

					End If	
				Else
					' Range failure for interval 3 of type 2, flagged without clearing the fields.
					iFehler = 1
					MsgBox(main.asSpracharray(170))	
				End If
					
			End If

			
			' Interval 4 of type 2, checked against interval 5 when that is set.
			If iFehler = 0 And main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value > 0 Then
				'Spuelprogramm 4
				If main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value > 100 And main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value + (main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value + 140) < 235900 Then 
					If main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value > 0 Then
						' The gap check reads the interval 4 maximum flush time, as the gap checks
						' above read that of their own interval.
						If main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value + (main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value + 140) * iMenge_Zugeordnete < main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value Then
							'ok
						Else
							iFehler = 1
							MsgBox(main.asSpracharray(125) & "4 & 5", MsgBoxStyle.OkOnly, "")
						End If

					End If	
				Else
					' Range failure for interval 4 of type 2, flagged only.
					iFehler = 1
					MsgBox(main.asSpracharray(170))	
				End If
					
			End If
			
			' Interval 5 of type 2 has only its own range check.
			If iFehler = 0 And main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value > 0 Then
				'Spuelprogramm 5
				If main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value > 100 And main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value + (main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value + 140) < 235900 Then 
					'ok
				Else
					' Any other program index skips all time checks, so its times are stored
					' unchecked below.
					iFehler = 1

					MsgBox(main.asSpracharray(170))	
				End If
					
			End If
		End If
		

		' Everything inside this block is written only when every check passed.
		If iFehler = 0 Then

            ' Red markers from earlier failed attempts are cleared only on success. A failed run
            ' leaves the earlier markers in place and adds new ones.
            main.cb_Volumen_Sensor_B_Ventile.BackColor = Color.White
            main.cb_Kanal_Nummer_B_Ventile.BackColor = Color.White
            main.cb_zugeordnetes_AVentil_B_Ventile.BackColor = Color.White
			main.cb_Ueberlauf_B_Ventile.BackColor = Color.White

            ' main.iZaehler now holds the B valve index and main.iZaehler2 the selected weekday,
            ' and both serve as array indices below.
            main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
            main.iZaehler2 = main.cb_Wochentag_B_Ventile.SelectedIndex
            '_______ Routine                                

            main.ST_Archiv.astB_Ventil(main.iZaehler).bVentilNummer = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
            ' CByte throws OverflowException if SelectedIndex is -1 (nothing selected) or above
            ' 255, so a channel must be chosen for this line to succeed.
            main.ST_Archiv.astB_Ventil(main.iZaehler).bKanalNummer = CByte(main.cb_Kanal_Nummer_B_Ventile.SelectedIndex)
            ' Name and comment are taken from the text boxes as they are, with no length or
            ' content check in this method.
            main.ST_Archiv.astB_Ventil(main.iZaehler).sName = main.tb_Ventil_Name_B_Ventile.Text
            main.ST_Archiv.astB_Ventil(main.iZaehler).sKommentar = main.tb_Kommentar_B_Ventile.Text
			
			' The opening run time comes from the size table entry that matches the selected
			' nominal size, not from a field on this form.
			main.ST_Archiv.astB_Ventil(main.iZaehler).bLaufzeitOeffnen = main.ST_Archiv.astNenngroesse(main.cb_Nenngroesse_B_Ventile.SelectedIndex).bLaufzeit1
			
            ' The program type is stored as its combo index. Indices 1 and 2 are the types checked
            ' above, and any other index skipped the time checks.
            main.ST_Archiv.astB_Ventil(main.iZaehler).bProgramm = CByte(main.cb_Programmtyp_B_Ventile.SelectedIndex)
			' The overflow and volume sensor indices go into astB_Ventil_Fuer_Steuerung as well as
			' into the archive record. The volume sensor is written there twice with the same
			' value, and its archive copy is written further down, outside this block.
			main.astB_Ventil_Fuer_Steuerung(main.iZaehler).bUeberlaufsensor = CByte(main.cb_Ueberlauf_B_Ventile.SelectedIndex)
			main.astB_Ventil_Fuer_Steuerung(main.iZaehler).bSensor_Volumen = CByte(main.cb_Volumen_Sensor_B_Ventile.SelectedIndex)
			main.ST_Archiv.astB_Ventil(main.iZaehler).bUeberlauf = CByte(main.cb_Ueberlauf_B_Ventile.SelectedIndex)
            main.astB_Ventil_Fuer_Steuerung(main.iZaehler).bSensor_Volumen = CByte(main.cb_Volumen_Sensor_B_Ventile.SelectedIndex)
			
			' zugeordnete Ventile eintragen - für WorkThread
			main.iZaehler = 1
			' Repeats the B-to-A link write for ticked A valves. Unticked ones are not cleared, so
			' an A valve keeps its link to this B valve after being unticked.
			Do While main.iZaehler <= 50
				If main.cb_zugeordnetes_AVentil_B_Ventile.GetItemCheckState(main.iZaehler) = CheckState.Checked Then
					'Von B_Ventil in A_Ventil eintragen
					main.ST_Archiv.astA_Ventil(main.iZaehler).bzugeordnetesB_Ventil = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex

				End If
				main.iZaehler += 1
			Loop
			
			
            ' Both indices are read again. The weekday index picks which one of the seven day
            ' blocks below receives the form values, 0 for Sunday through 6 for Saturday, and the
            ' other days keep their stored schedules.
            main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
            main.iZaehler2 = main.cb_Wochentag_B_Ventile.SelectedIndex

            ' Nothing is stored in the weekday arrays when no valve or no weekday is selected
            ' (index -1).
            If main.iZaehler >= 0 And main.iZaehler2 >= 0 Then
				If main.cb_Programmtyp_B_Ventile.SelectedIndex = 2 Then
				End If
                'STUNDENPLAN
				'______________________  Sonntag
                If main.iZaehler2 = 0 Then

                    ' The five interval field sets map to array slots 0 to 4. Start times are
                    ' stored packed as HHMMSS, so 14:05:09 becomes 140509, the same form the
                    ' checks above used.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) = CInt(main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) = CInt(main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) = CInt(main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) = CInt(main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value)


                    ' Durations are stored in seconds, not packed: 5 minutes 30 seconds gives
                    ' 5*60+30 = 330. The weekday pass below splits them back into minutes and
                    ' seconds.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(0) = CShort(main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(1) = CShort(main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(2) = CShort(main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(3) = CShort(main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(4) = CShort(main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value)


                    ' The maximum flush time is stored in seconds the same way, for every program
                    ' type and not only for type 2.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value)
					
                    ' The flush quantity is stored as entered. CShort throws OverflowException if
                    ' the value lies outside the Short range.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(0) = CShort(main.nud_Spuelmenge_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(1) = CShort(main.nud_Spuelmenge_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(2) = CShort(main.nud_Spuelmenge_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(3) = CShort(main.nud_Spuelmenge_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(4) = CShort(main.nud_Spuelmenge_5Intervall_B_Ventile.Value)

                End If
				
				'______________________  Montag

                If main.iZaehler2 = 1 Then


                    ' Monday block: same layout and conversions as Sunday, written to the Montag
                    ' arrays.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) = CInt(main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) = CInt(main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) = CInt(main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) = CInt(main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value)


                    ' Monday durations in seconds, slot n taken from interval n+1.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(0) = CShort(main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(1) = CShort(main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(2) = CShort(main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(3) = CShort(main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(4) = CShort(main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value)


                    ' Monday maximum flush times in seconds.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value)


                    ' Monday flush quantities, one per interval slot.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(0) = CShort(main.nud_Spuelmenge_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(1) = CShort(main.nud_Spuelmenge_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(2) = CShort(main.nud_Spuelmenge_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(3) = CShort(main.nud_Spuelmenge_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(4) = CShort(main.nud_Spuelmenge_5Intervall_B_Ventile.Value)

                End If
				
				'______________________  Dienstag

                If main.iZaehler2 = 2 Then

                    ' Tuesday block: same conversions, written to the Dienstag arrays.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) = CInt(main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) = CInt(main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) = CInt(main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) = CInt(main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value)


                    ' Tuesday durations in seconds.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(0) = CShort(main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(1) = CShort(main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(2) = CShort(main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(3) = CShort(main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(4) = CShort(main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value)


                    ' Tuesday maximum flush times in seconds.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value)


                    ' Tuesday flush quantities.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(0) = CShort(main.nud_Spuelmenge_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(1) = CShort(main.nud_Spuelmenge_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(2) = CShort(main.nud_Spuelmenge_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(3) = CShort(main.nud_Spuelmenge_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(4) = CShort(main.nud_Spuelmenge_5Intervall_B_Ventile.Value)

                End If
				
				'______________________  Mittwoch

                If main.iZaehler2 = 3 Then

                    ' Wednesday block, written to the Mittwoch arrays.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) = CInt(main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) = CInt(main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) = CInt(main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) = CInt(main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value)


                    ' Wednesday durations, converted as minutes*60 + seconds.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(0) = CShort(main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(1) = CShort(main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(2) = CShort(main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(3) = CShort(main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(4) = CShort(main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value)


                    ' Wednesday maximum flush times in seconds.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value)


                    ' Wednesday flush quantities.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0) = CShort(main.nud_Spuelmenge_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1) = CShort(main.nud_Spuelmenge_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2) = CShort(main.nud_Spuelmenge_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3) = CShort(main.nud_Spuelmenge_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4) = CShort(main.nud_Spuelmenge_5Intervall_B_Ventile.Value)

                End If
				
				'______________________  Donnerstag

                If main.iZaehler2 = 4 Then

                    ' Thursday block, written to the Donnerstag arrays.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) = CInt(main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) = CInt(main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) = CInt(main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) = CInt(main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value)


                    ' Thursday durations in seconds.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(0) = CShort(main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(1) = CShort(main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(2) = CShort(main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(3) = CShort(main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(4) = CShort(main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value)


                    ' Thursday maximum flush times in seconds.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value)


                    ' Thursday flush quantities.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0) = CShort(main.nud_Spuelmenge_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1) = CShort(main.nud_Spuelmenge_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2) = CShort(main.nud_Spuelmenge_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3) = CShort(main.nud_Spuelmenge_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4) = CShort(main.nud_Spuelmenge_5Intervall_B_Ventile.Value)

                End If
				
				'______________________  Freitag

                If main.iZaehler2 = 5 Then

                    ' Friday block, written to the Freitag arrays.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) = CInt(main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) = CInt(main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) = CInt(main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) = CInt(main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value)

                    ' Friday durations in seconds.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(0) = CShort(main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(1) = CShort(main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(2) = CShort(main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(3) = CShort(main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(4) = CShort(main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value)

                    ' Friday maximum flush times in seconds.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value)

                    ' Friday flush quantities.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(0) = CShort(main.nud_Spuelmenge_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(1) = CShort(main.nud_Spuelmenge_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(2) = CShort(main.nud_Spuelmenge_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(3) = CShort(main.nud_Spuelmenge_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(4) = CShort(main.nud_Spuelmenge_5Intervall_B_Ventile.Value)

                End If
				
				
				'______________________  Samstag

                If main.iZaehler2 = 6 Then

                    ' Saturday block, index 6, written to the Samstag arrays.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) = CInt(main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) = CInt(main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) = CInt(main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) = CInt(main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) = CInt(main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value * 10000 + main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value * 100 + main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value)

                    ' Saturday durations in seconds.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(0) = CShort(main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(1) = CShort(main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(2) = CShort(main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(3) = CShort(main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(4) = CShort(main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value)
					

                    ' Saturday maximum flush times in seconds.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = CShort(main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = CShort(main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = CShort(main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = CShort(main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = CShort(main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value * 60 + main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value)

                    ' Saturday flush quantities. After this the weekday selection plays no further
                    ' part in storing.
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(0) = CShort(main.nud_Spuelmenge_1Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(1) = CShort(main.nud_Spuelmenge_2Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(2) = CShort(main.nud_Spuelmenge_3Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(3) = CShort(main.nud_Spuelmenge_4Intervall_B_Ventile.Value)
                    main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(4) = CShort(main.nud_Spuelmenge_5Intervall_B_Ventile.Value)

                End If

            End If

        End If
		

		
		
		'-------------- Werte der B_Ventile in den A_Ventilen für Anzeige eintragen ----------------
        main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        ' The routine schedule has its own weekday selector, separate from the interval weekday
        ' above. This block sits outside the iFehler check, so it is written even when validation
        ' failed.
        main.iZaehler2 = main.cb_Routine_Wochentag_B_Ventile.SelectedIndex

        If main.iZaehler >= 0 And main.iZaehler2 >= 0 Then
            ' The routine start is packed as HHMMSS like the interval starts, and the routine
            ' duration is kept in seconds.
            main.ST_Archiv.astB_Ventil(main.iZaehler).aiStartzeitRoutine(main.iZaehler2) = CInt(main.Routine_Startzeit_stunden_b.Value * 10000 + main.Routine_Startzeit_minuten_b.Value * 100 + main.Routine_Startzeit_sekunden_b.Value)
            main.ST_Archiv.astB_Ventil(main.iZaehler).ashDauerRoutine(main.iZaehler2) = CShort(main.Routine_Dauer_minuten_b.Value * 60 + main.Routine_Dauer_sekunden_b.Value)
        End If
		
		
		'*********************************************************************************

		' Werte aus dem B_Ventil in die A_Ventile für Anzeige übertragen
		Dim iZaehler_Ventil As Integer

		' Vorbereitung für Übernahme des B_Ventils in A_Ventil - für die Anzeige   			
		Dim iIndex_B_Ventil As Integer = 0
		' Index of the B valve whose stored schedule is spread to its A valves. The loops below
		' read both this variable and the selector directly, which hold the same value here. A B
		' valve must be selected, since index -1 throws IndexOutOfRangeException on the array
		' access.
		iIndex_B_Ventil = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex

		Dim iVergleich_Ventil_B As Integer
			
		' iZ1, iZ2 and iZ3 hold the hours, minutes and seconds of the running start time. Within
		' one interval they carry over from one linked A valve to the next, which is how the
		' starts get staggered.
		Dim iZ1, iZ2, iZ3 As Integer
		Dim ausStunden As Integer

		'______________________  Sonntag
		For iZaehler_Ventil = 0 To 4 Step 1

		' Counts the linked A valves that already got a start for this interval. The first one
		' gets the B start unchanged, and each later one gets the previous start plus the offset.
		' This pass also runs after rejected input, using whatever the B record already holds.
		iVergleich_Ventil_B = 0

				' die Startzeiten übnehmen
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenSonntag(iZaehler_Ventil) > 0 Then
					' umrechnen der Sekunden in Minuten und Sekunden für die Anzeige
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenSonntag(iZaehler_Ventil) / 10000)
					' Unpacks HHMMSS by truncating division: 63045 / 10000 gives 6 hours, (63045 -
					' 60000) / 100 gives 30 minutes, and 45 seconds remain.
					iZ1 = ausStunden
					'Für Minuten
					ausMinuten = Fix((main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenSonntag(iZaehler_Ventil) - ausStunden * 10000) / 100)
					' The minutes field keeps its own value here. Carrying happens only after the
					' offset is added.
					iZ2 = ausMinuten
					'Für Sekunden
					iZ3 = main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenSonntag(iZaehler_Ventil) - ausStunden * 10000 - ausMinuten * 100
				End If

            	' umrechnen der Sekunden in Minuten und Sekunden - für die Anzeige   	
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerSonntag(iZaehler_Ventil) > 0 Then
					ausStunden = 0
					' Offset for each further valve: the B duration split into minutes and
					' seconds, plus 1 minute and 15 seconds. For 330 s: 330/60 truncates to 5,
					' giving 6 minutes; 330 Mod 60 = 30, giving 45 seconds.
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerSonntag(iZaehler_Ventil) / 60)
					iZaehler_in_Minuten = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerSonntag(iZaehler_Ventil) / 60) + iKanal_Frei
					iZaehler_in_Sekunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerSonntag(iZaehler_Ventil) Mod 60) + iKanal_Belegt_Von
				Else
					iZaehler_in_Minuten = 0
					iZaehler_in_Sekunden = 0
				End If

				' A valves are touched only for intervals whose B start is set. An empty B
				' interval leaves the A valves' stored values for that slot as they are.
				If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiStartzeitenSonntag(iZaehler_Ventil) > 0 Then
					' Scans A valves 1 to 50 in index order, so the lowest ticked index gets the
					' unshifted start and higher indices get ever later starts.
					main.iZaehler = 1
					Do
						'teste ob Ventil_Nummer_A_Ventile zugeordnetes Ventil ist
						If main.cb_zugeordnetes_AVentil_B_Ventile.GetItemCheckState(main.iZaehler) = CheckState.Checked Then
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, True)
							' kopieren der "zugeordneten Werte"

							main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSonntag(iZaehler_Ventil) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiDauerSonntag(iZaehler_Ventil)

							'Programm und Spülmenge für die Aktivierung des zugeordneten Ventils speichern
							If main.cb_Ventil_Nummer_B_Ventile.SelectedIndex > 0 Then
								' Only B indices above 0 pass on program type and flush quantity.
								' A stored program of 0 never overwrites the A valve's program.
								If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm > 0 Then
									'bestimmen des Programms - so nur in B_Ventil eintragen der Wert ist mindestens 1
									main.ST_Archiv.astA_Ventil(main.iZaehler).bProgramm = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm
								End If
								If main.cb_Programmtyp_B_Ventile.SelectedIndex = 2 Then 'intervall
									' For interval programs the B valve's whole Sunday quantity
									' array, all five slots, is assigned to the A valve. This
									' happens again on each interval pass.
									main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSonntag = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelmengeSonntag
								End If
							End If
							' The offset is added before the carry loops. The first valve, with
							' the counter still 0, keeps the unpacked B start.
							If iVergleich_Ventil_B > 0 Then 'wenn Startzeit kompletten Werte übertragen
								' zu den Sekunden die Dauer addieren
								iZ3 = iZ3 + iZaehler_in_Sekunden
								iZ2 = iZ2 + iZaehler_in_Minuten
							End If

							' Counted only for ticked valves, so unticked entries in the scan do
							' not shift anyone's start.
							iVergleich_Ventil_B += 1

							' Carries seconds into minutes: 45 + 45 = 90 seconds becomes 30
							' seconds and one more minute.
							Do Until iZ3 <= 59
								iZ2 = iZ2 + 1
								iZ3 = iZ3 - 60
							Loop

							' Carries minutes into hours the same way. This can produce an hour of
							' 24 or more, handled next.
							Do Until iZ2 <= 59
								iZ1 = iZ1 + 1
								iZ2 = iZ2 - 60
							Loop

							' Hours past 23 wrap once. A staggered start that crosses midnight is
							' stored as an early time in the same day's array, not on the next
							' day.
							If iZ1 > 23 Then
								iZ1 = iZ1 - 24
							End If

							' Repacks as HHMMSS. Trace for start 6:30:45 and duration 330 s: the
							' first valve gets 63045; the second gets 45+45=90, so 30 s and
							' 30+6+1=37 min, giving 63730; the third gets 30+45=75, so 15 s and
							' 37+6+1=44 min, giving 64415.
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSonntag(iZaehler_Ventil) = (iZ1 * 10000) + (iZ2 * 100) + iZ3

						Else
							' Unticked A valves get no values in this pass. Anything this B valve
							' wrote to them on an earlier run stays in their record.
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, False)
						End If
						' After A valve 50 the scan ends. The counter then stays at 51 until the
						' next loop resets it.
						main.iZaehler += 1

					Loop While main.iZaehler <= 50
									
				End If

		Next

		'______________________  Montag
		For iZaehler_Ventil = 0 To 4 Step 1

		' Monday pass: same steps as Sunday, reading and writing the Montag arrays, with the
		' per-interval counter reset here.
		iVergleich_Ventil_B = 0

				' die Startzeiten übnehmen
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenMontag(iZaehler_Ventil) > 0 Then
					' umrechnen der Sekunden in Minuten und Sekunden für die Anzeige
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenMontag(iZaehler_Ventil) / 10000)
					' Hours of the Monday start for this interval. The minutes and seconds follow
					' with the same truncating arithmetic.
					iZ1 = ausStunden
					'Für Minuten
					ausMinuten = Fix((main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenMontag(iZaehler_Ventil) - ausStunden * 10000) / 100)
					iZ2 = ausMinuten
					'Für Sekunden
					iZ3 = main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenMontag(iZaehler_Ventil) - ausStunden * 10000 - ausMinuten * 100
				End If

            	' umrechnen der Sekunden in Minuten und Sekunden - für die Anzeige   	
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerMontag(iZaehler_Ventil) > 0 Then
					' Monday offset: duration minutes plus 1 and duration seconds plus 15, as on
					' Sunday.
					ausStunden = 0
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerMontag(iZaehler_Ventil) / 60)
					iZaehler_in_Minuten = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerMontag(iZaehler_Ventil) / 60) + iKanal_Frei
					iZaehler_in_Sekunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerMontag(iZaehler_Ventil) Mod 60) + iKanal_Belegt_Von
				Else
					iZaehler_in_Minuten = 0
					iZaehler_in_Sekunden = 0
				End If

				If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiStartzeitenMontag(iZaehler_Ventil) > 0 Then
					' Monday picks A valves by check state, like the other days.
					main.iZaehler = 1
					Do
						'teste ob Ventil_Nummer_A_Ventile zugeordnetes Ventil ist
						If main.cb_zugeordnetes_AVentil_B_Ventile.GetItemCheckState(main.iZaehler) = CheckState.Checked Then
							' Checked items stay checked.
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, True)
							' kopieren der "zugeordneten Werte"

							main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMontag(iZaehler_Ventil) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiDauerMontag(iZaehler_Ventil)

							'Programm und Spülmenge für die Aktivierung des zugeordneten Ventils speichern
							If main.cb_Ventil_Nummer_B_Ventile.SelectedIndex > 0 Then
								If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm > 0 Then
									'bestimmen des Programms - so nur in B_Ventil eintragen der Wert ist mindestens 1
									main.ST_Archiv.astA_Ventil(main.iZaehler).bProgramm = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm
								End If
								If main.cb_Programmtyp_B_Ventile.SelectedIndex = 2 Then 'intervall
									' The Monday quantity array moves across as a whole, only for
									' program type 2.
									main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMontag = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelmengeMontag
								End If
							End If
							If iVergleich_Ventil_B > 0 Then 'wenn Startzeit kompletten Werte übertragen
								' zu den Sekunden die Dauer addieren
								iZ3 = iZ3 + iZaehler_in_Sekunden
								iZ2 = iZ2 + iZaehler_in_Minuten
							End If

							' Advances the Monday per-interval count. The next ticked valve gets
							' the offset added.
							iVergleich_Ventil_B += 1

							Do Until iZ3 <= 59
								iZ2 = iZ2 + 1
								iZ3 = iZ3 - 60
							Loop

							Do Until iZ2 <= 59
								iZ1 = iZ1 + 1
								iZ2 = iZ2 - 60
							Loop

							If iZ1 > 23 Then
								iZ1 = iZ1 - 24
							End If

							' Repacked Monday start. Each ticked valve's slot is overwritten on
							' every run, never accumulated.
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMontag(iZaehler_Ventil) = (iZ1 * 10000) + (iZ2 * 100) + iZ3

						Else
							' Unchecked items stay unchecked.
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, False)
						End If
						main.iZaehler += 1

					Loop While main.iZaehler <= 50
									
				End If

		Next
		
		'______________________  Dienstag
		For iZaehler_Ventil = 0 To 4 Step 1

		' Tuesday pass, reading and writing the Dienstag arrays.
		iVergleich_Ventil_B = 0

				' die Startzeiten übnehmen
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenDienstag(iZaehler_Ventil) > 0 Then
					' umrechnen der Sekunden in Minuten und Sekunden für die Anzeige
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenDienstag(iZaehler_Ventil) / 10000)
					' Whole hours of the Tuesday start; iZ1 then serves as the running hour for
					' the stagger.
					iZ1 = ausStunden
					'Für Minuten
					ausMinuten = Fix((main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenDienstag(iZaehler_Ventil) - ausStunden * 10000) / 100)
					iZ2 = ausMinuten
					'Für Sekunden
					iZ3 = main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenDienstag(iZaehler_Ventil) - ausStunden * 10000 - ausMinuten * 100
				End If

            	' umrechnen der Sekunden in Minuten und Sekunden - für die Anzeige   	
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerDienstag(iZaehler_Ventil) > 0 Then
					' Tuesday offset from the stored duration, with the same +1 minute and +15
					' seconds.
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerDienstag(iZaehler_Ventil) / 60)
					iZaehler_in_Minuten = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerDienstag(iZaehler_Ventil) / 60) + iKanal_Frei
					iZaehler_in_Sekunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerDienstag(iZaehler_Ventil) Mod 60) + iKanal_Belegt_Von
				Else
					' A zero duration sets the offset to 0, so all linked valves get the same
					' start time for that interval.
					iZaehler_in_Minuten = 0
					iZaehler_in_Sekunden = 0
				End If

				' Skipped entirely when the B valve has no Tuesday start in this slot.
				If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiStartzeitenDienstag(iZaehler_Ventil) > 0 Then
					main.iZaehler = 1
					Do
						'teste ob Ventil_Nummer_A_Ventile zugeordnetes Ventil ist
						If main.cb_zugeordnetes_AVentil_B_Ventile.GetItemCheckState(main.iZaehler) = CheckState.Checked Then
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, True)
							' kopieren der "zugeordneten Werte"

							main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDienstag(iZaehler_Ventil) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiDauerDienstag(iZaehler_Ventil)

							'Programm und Spülmenge für die Aktivierung des zugeordneten Ventils speichern
							If main.cb_Ventil_Nummer_B_Ventile.SelectedIndex > 0 Then
								If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm > 0 Then
									'bestimmen des Programms - so nur in B_Ventil eintragen der Wert ist mindestens 1
									main.ST_Archiv.astA_Ventil(main.iZaehler).bProgramm = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm
								End If
								If main.cb_Programmtyp_B_Ventile.SelectedIndex = 2 Then 'intervall
									' Tuesday quantities copied as a whole array for program type
									' 2 only.
									main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDienstag = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelmengeDienstag
								End If
							End If
							If iVergleich_Ventil_B > 0 Then 'wenn Startzeit kompletten Werte übertragen
								' zu den Sekunden die Dauer addieren
								iZ3 = iZ3 + iZaehler_in_Sekunden
								iZ2 = iZ2 + iZaehler_in_Minuten
							End If

							' Counts the ticked Tuesday valves for this slot, so only the first
							' one keeps the plain B start.
							iVergleich_Ventil_B += 1

							Do Until iZ3 <= 59
								iZ2 = iZ2 + 1
								iZ3 = iZ3 - 60
							Loop

							Do Until iZ2 <= 59
								iZ1 = iZ1 + 1
								iZ2 = iZ2 - 60
							Loop

							If iZ1 > 23 Then
								iZ1 = iZ1 - 24
							End If

							' Repacked Tuesday start for this A valve and interval.
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDienstag(iZaehler_Ventil) = (iZ1 * 10000) + (iZ2 * 100) + iZ3

						Else
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, False)
						End If
						main.iZaehler += 1

					Loop While main.iZaehler <= 50
									
				End If

		Next
		'______________________  Mittwoch
		For iZaehler_Ventil = 0 To 4 Step 1

		' Wednesday pass, reading and writing the Mittwoch arrays.
		iVergleich_Ventil_B = 0

				' die Startzeiten übnehmen
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenMittwoch(iZaehler_Ventil) > 0 Then
					' umrechnen der Sekunden in Minuten und Sekunden für die Anzeige
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenMittwoch(iZaehler_Ventil) / 10000)
					iZ1 = ausStunden
					'Für Minuten
					ausMinuten = Fix((main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenMittwoch(iZaehler_Ventil) - ausStunden * 10000) / 100)
					iZ2 = ausMinuten
					'Für Sekunden
					iZ3 = main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenMittwoch(iZaehler_Ventil) - ausStunden * 10000 - ausMinuten * 100
				End If

            	' umrechnen der Sekunden in Minuten und Sekunden - für die Anzeige   	
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerMittwoch(iZaehler_Ventil) > 0 Then
					' Wednesday offset from the stored duration, split and padded as on the other
					' days.
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerMittwoch(iZaehler_Ventil) / 60)
					iZaehler_in_Minuten = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerMittwoch(iZaehler_Ventil) / 60) + iKanal_Frei
					iZaehler_in_Sekunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerMittwoch(iZaehler_Ventil) Mod 60) + iKanal_Belegt_Von
				Else
					iZaehler_in_Minuten = 0
					iZaehler_in_Sekunden = 0
				End If

				' Only a set Wednesday start in this slot triggers the A valve updates.
				If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiStartzeitenMittwoch(iZaehler_Ventil) > 0 Then
					main.iZaehler = 1
					Do
						'teste ob Ventil_Nummer_A_Ventile zugeordnetes Ventil ist
						If main.cb_zugeordnetes_AVentil_B_Ventile.GetItemCheckState(main.iZaehler) = CheckState.Checked Then
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, True)
							' kopieren der "zugeordneten Werte"

							main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerMittwoch(iZaehler_Ventil) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiDauerMittwoch(iZaehler_Ventil)

							'Programm und Spülmenge für die Aktivierung des zugeordneten Ventils speichern
							If main.cb_Ventil_Nummer_B_Ventile.SelectedIndex > 0 Then
								If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm > 0 Then
									'bestimmen des Programms - so nur in B_Ventil eintragen der Wert ist mindestens 1
									main.ST_Archiv.astA_Ventil(main.iZaehler).bProgramm = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm
								End If
								If main.cb_Programmtyp_B_Ventile.SelectedIndex = 2 Then 'intervall
									' Wednesday quantities copied as a whole array for program
									' type 2 only.
									main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeMittwoch = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelmengeMittwoch
								End If
							End If
							' The first ticked valve skips this addition. Every later one adds the
							' Wednesday offset to the running time.
							If iVergleich_Ventil_B > 0 Then 'wenn Startzeit kompletten Werte übertragen
								' zu den Sekunden die Dauer addieren
								iZ3 = iZ3 + iZaehler_in_Sekunden
								iZ2 = iZ2 + iZaehler_in_Minuten
							End If

							iVergleich_Ventil_B += 1

							Do Until iZ3 <= 59
								iZ2 = iZ2 + 1
								iZ3 = iZ3 - 60
							Loop

							Do Until iZ2 <= 59
								iZ1 = iZ1 + 1
								iZ2 = iZ2 - 60
							Loop

							If iZ1 > 23 Then
								iZ1 = iZ1 - 24
							End If

							' Repacked Wednesday start for this A valve and interval.
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenMittwoch(iZaehler_Ventil) = (iZ1 * 10000) + (iZ2 * 100) + iZ3

						Else
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, False)
						End If
						main.iZaehler += 1

					Loop While main.iZaehler <= 50
									
				End If

		Next
		'______________________  Donnerstag
		For iZaehler_Ventil = 0 To 4 Step 1

		' Thursday pass, reading and writing the Donnerstag arrays.
		iVergleich_Ventil_B = 0

				' die Startzeiten übnehmen
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenDonnerstag(iZaehler_Ventil) > 0 Then
					' umrechnen der Sekunden in Minuten und Sekunden für die Anzeige
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenDonnerstag(iZaehler_Ventil) / 10000)
					iZ1 = ausStunden
					'Für Minuten
					ausMinuten = Fix((main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenDonnerstag(iZaehler_Ventil) - ausStunden * 10000) / 100)
					iZ2 = ausMinuten
					'Für Sekunden
					iZ3 = main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenDonnerstag(iZaehler_Ventil) - ausStunden * 10000 - ausMinuten * 100
				End If

            	' umrechnen der Sekunden in Minuten und Sekunden - für die Anzeige   	
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerDonnerstag(iZaehler_Ventil) > 0 Then
					' Thursday offset from the stored duration.
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerDonnerstag(iZaehler_Ventil) / 60)
					iZaehler_in_Minuten = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerDonnerstag(iZaehler_Ventil) / 60) + iKanal_Frei
					iZaehler_in_Sekunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerDonnerstag(iZaehler_Ventil) Mod 60) + iKanal_Belegt_Von
				Else
					iZaehler_in_Minuten = 0
					iZaehler_in_Sekunden = 0
				End If

				' Only a set Thursday start in this slot triggers the A valve updates.
				If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiStartzeitenDonnerstag(iZaehler_Ventil) > 0 Then
					main.iZaehler = 1
					Do
						'teste ob Ventil_Nummer_A_Ventile zugeordnetes Ventil ist
						If main.cb_zugeordnetes_AVentil_B_Ventile.GetItemCheckState(main.iZaehler) = CheckState.Checked Then
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, True)
							' kopieren der "zugeordneten Werte"

							main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerDonnerstag(iZaehler_Ventil) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiDauerDonnerstag(iZaehler_Ventil)

							'Programm und Spülmenge für die Aktivierung des zugeordneten Ventils speichern
							If main.cb_Ventil_Nummer_B_Ventile.SelectedIndex > 0 Then
								If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm > 0 Then
									'bestimmen des Programms - so nur in B_Ventil eintragen der Wert ist mindestens 1
									main.ST_Archiv.astA_Ventil(main.iZaehler).bProgramm = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm
								End If
								If main.cb_Programmtyp_B_Ventile.SelectedIndex = 2 Then 'intervall
									' Thursday quantities copied as a whole array for program type
									' 2 only.
									main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeDonnerstag = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelmengeDonnerstag
								End If
							End If
							If iVergleich_Ventil_B > 0 Then 'wenn Startzeit kompletten Werte übertragen
								' zu den Sekunden die Dauer addieren
								iZ3 = iZ3 + iZaehler_in_Sekunden
								iZ2 = iZ2 + iZaehler_in_Minuten
							End If

							' Thursday per-interval count of ticked valves already handled.
							iVergleich_Ventil_B += 1

							Do Until iZ3 <= 59
								iZ2 = iZ2 + 1
								iZ3 = iZ3 - 60
							Loop

							Do Until iZ2 <= 59
								iZ1 = iZ1 + 1
								iZ2 = iZ2 - 60
							Loop

							If iZ1 > 23 Then
								iZ1 = iZ1 - 24
							End If

							' Repacked Thursday start for this A valve and interval.
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenDonnerstag(iZaehler_Ventil) = (iZ1 * 10000) + (iZ2 * 100) + iZ3

						Else
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, False)
						End If
						main.iZaehler += 1

					Loop While main.iZaehler <= 50
									
				End If

		Next
		'______________________  Freitag
		For iZaehler_Ventil = 0 To 4 Step 1

		' Friday pass, reading and writing the Freitag arrays.
		iVergleich_Ventil_B = 0

				' die Startzeiten übnehmen
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenFreitag(iZaehler_Ventil) > 0 Then
					' umrechnen der Sekunden in Minuten und Sekunden für die Anzeige
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenFreitag(iZaehler_Ventil) / 10000)
					iZ1 = ausStunden
					'Für Minuten
					ausMinuten = Fix((main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenFreitag(iZaehler_Ventil) - ausStunden * 10000) / 100)
					iZ2 = ausMinuten
					'Für Sekunden
					iZ3 = main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenFreitag(iZaehler_Ventil) - ausStunden * 10000 - ausMinuten * 100
				End If

            	' umrechnen der Sekunden in Minuten und Sekunden - für die Anzeige   	
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerFreitag(iZaehler_Ventil) > 0 Then
					' Friday offset from the stored duration.
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerFreitag(iZaehler_Ventil) / 60)
					iZaehler_in_Minuten = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerFreitag(iZaehler_Ventil) / 60) + iKanal_Frei
					iZaehler_in_Sekunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerFreitag(iZaehler_Ventil) Mod 60) + iKanal_Belegt_Von
				Else
					iZaehler_in_Minuten = 0
					iZaehler_in_Sekunden = 0
				End If

				' Only a set Friday start in this slot triggers the A valve updates.
				If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiStartzeitenFreitag(iZaehler_Ventil) > 0 Then
					main.iZaehler = 1
					Do
						'teste ob Ventil_Nummer_A_Ventile zugeordnetes Ventil ist
						If main.cb_zugeordnetes_AVentil_B_Ventile.GetItemCheckState(main.iZaehler) = CheckState.Checked Then
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, True)
							' kopieren der "zugeordneten Werte"

							main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerFreitag(iZaehler_Ventil) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiDauerFreitag(iZaehler_Ventil)

							'Programm und Spülmenge für die Aktivierung des zugeordneten Ventils speichern
							If main.cb_Ventil_Nummer_B_Ventile.SelectedIndex > 0 Then
								If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm > 0 Then
									'bestimmen des Programms - so nur in B_Ventil eintragen der Wert ist mindestens 1
									main.ST_Archiv.astA_Ventil(main.iZaehler).bProgramm = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm
								End If
								If main.cb_Programmtyp_B_Ventile.SelectedIndex = 2 Then 'intervall
									' Friday quantities copied as a whole array for program type 2
									' only.
									main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeFreitag = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelmengeFreitag
								End If
							End If
							If iVergleich_Ventil_B > 0 Then 'wenn Startzeit kompletten Werte übertragen
								' zu den Sekunden die Dauer addieren
								iZ3 = iZ3 + iZaehler_in_Sekunden
								iZ2 = iZ2 + iZaehler_in_Minuten
							End If

							' Friday per-interval count of ticked valves already handled.
							iVergleich_Ventil_B += 1

							Do Until iZ3 <= 59
								iZ2 = iZ2 + 1
								iZ3 = iZ3 - 60
							Loop

							Do Until iZ2 <= 59
								iZ1 = iZ1 + 1
								iZ2 = iZ2 - 60
							Loop

							If iZ1 > 23 Then
								iZ1 = iZ1 - 24
							End If

							' Repacked Friday start for this A valve and interval.
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenFreitag(iZaehler_Ventil) = (iZ1 * 10000) + (iZ2 * 100) + iZ3

						Else
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, False)
						End If
						main.iZaehler += 1

					Loop While main.iZaehler <= 50
									
				End If

		Next
		'______________________  Samstag
		For iZaehler_Ventil = 0 To 4 Step 1

		' Saturday pass, the last of the seven, reading and writing the Samstag arrays.
		iVergleich_Ventil_B = 0

				' die Startzeiten übnehmen
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenSamstag(iZaehler_Ventil) > 0 Then
					' umrechnen der Sekunden in Minuten und Sekunden für die Anzeige
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenSamstag(iZaehler_Ventil) / 10000)
					iZ1 = ausStunden
					'Für Minuten
					ausMinuten = Fix((main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenSamstag(iZaehler_Ventil) - ausStunden * 10000) / 100)
					iZ2 = ausMinuten
					'Für Sekunden
					iZ3 = main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiStartzeitenSamstag(iZaehler_Ventil) - ausStunden * 10000 - ausMinuten * 100
				End If

            	' umrechnen der Sekunden in Minuten und Sekunden - für die Anzeige   	
				If main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerSamstag(iZaehler_Ventil) > 0 Then
					' Saturday offset from the stored duration.
					ausStunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerSamstag(iZaehler_Ventil) / 60)
					iZaehler_in_Minuten = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerSamstag(iZaehler_Ventil) / 60) + iKanal_Frei
					iZaehler_in_Sekunden = Fix(main.ST_Archiv.astB_Ventil(iIndex_B_Ventil).audiDauerSamstag(iZaehler_Ventil) Mod 60) + iKanal_Belegt_Von
				Else
					iZaehler_in_Minuten = 0
					iZaehler_in_Sekunden = 0
				End If

				' Only a set Saturday start in this slot triggers the A valve updates.
				If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiStartzeitenSamstag(iZaehler_Ventil) > 0 Then
					main.iZaehler = 1
					Do
						'teste ob Ventil_Nummer_A_Ventile zugeordnetes Ventil ist
						If main.cb_zugeordnetes_AVentil_B_Ventile.GetItemCheckState(main.iZaehler) = CheckState.Checked Then
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, True)
							' kopieren der "zugeordneten Werte"

							main.ST_Archiv.astA_Ventil(main.iZaehler).audiDauerSamstag(iZaehler_Ventil) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiDauerSamstag(iZaehler_Ventil)

							'Programm und Spülmenge für die Aktivierung des zugeordneten Ventils speichern
							If main.cb_Ventil_Nummer_B_Ventile.SelectedIndex > 0 Then
								If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm > 0 Then
									'bestimmen des Programms - so nur in B_Ventil eintragen der Wert ist mindestens 1
									main.ST_Archiv.astA_Ventil(main.iZaehler).bProgramm = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).bProgramm
								End If
								If main.cb_Programmtyp_B_Ventile.SelectedIndex = 2 Then 'intervall
									' Saturday quantities copied as a whole array for program type
									' 2 only.
									main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelmengeSamstag = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelmengeSamstag
								End If
							End If
							If iVergleich_Ventil_B > 0 Then 'wenn Startzeit kompletten Werte übertragen
								' zu den Sekunden die Dauer addieren
								iZ3 = iZ3 + iZaehler_in_Sekunden
								iZ2 = iZ2 + iZaehler_in_Minuten
							End If

							' Saturday per-interval count of ticked valves already handled.
							iVergleich_Ventil_B += 1

							Do Until iZ3 <= 59
								iZ2 = iZ2 + 1
								iZ3 = iZ3 - 60
							Loop

							Do Until iZ2 <= 59
								iZ1 = iZ1 + 1
								iZ2 = iZ2 - 60
							Loop

							If iZ1 > 23 Then
								iZ1 = iZ1 - 24
							End If

							' Repacked Saturday start for this A valve and interval, the last
							' weekday write.
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiStartzeitenSamstag(iZaehler_Ventil) = (iZ1 * 10000) + (iZ2 * 100) + iZ3

						Else
							main.cb_zugeordnetes_AVentil_B_Ventile.SetItemChecked(main.iZaehler, False)
						End If
						main.iZaehler += 1

					Loop While main.iZaehler <= 50
									
				End If

		Next

		' die Einträge in den A_Ventilen mit "cb_zugeordnetes_AVentil_B_Ventile" aktualisieren
		main.iZaehler = 1
		' Final pass over A valves 1 to 50, covering all seven days at once instead of one
		' interval at a time.
		Do
		
			' An A valve is updated only if its stored link points at this B valve. The selector
			' has not been advanced yet, so it still names the B valve that was just processed.
			If main.ST_Archiv.astA_Ventil(main.iZaehler).bzugeordnetesB_Ventil = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex Then
				
				' The tick must still be set as well, so an A valve that is linked but now
				' unticked keeps its old flush times.
				If main.cb_zugeordnetes_AVentil_B_Ventile.GetItemCheckState(main.iZaehler) = CheckState.Checked Then
                          
					' Maximum flush times reach the A valves only for program type 2. Other types
					' leave the A values as they were.
					If main.cb_Programmtyp_B_Ventile.SelectedIndex = 2 Then
						'Übertragung der maximalen Spülzeit als Einschaltdauer für B_Ventile 
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSonntag(0) > 0 Then
							' Each slot is copied only when the B value is above 0. A zero in the
							' B valve therefore never clears a value the A valve already holds.
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSonntag(0)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSonntag(1) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSonntag(1)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSonntag(2) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSonntag(2)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSonntag(3) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSonntag(3)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSonntag(4) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSonntag(4)
						End If
						
						' Monday slots, with the same copy-if-positive rule.
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMontag(0) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMontag(0)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMontag(1) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMontag(1)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMontag(2) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMontag(2)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMontag(3) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMontag(3)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMontag(4) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMontag(4)
						End If


						' Tuesday slots, copied only when positive.
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDienstag(0) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDienstag(0)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDienstag(1) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDienstag(1)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDienstag(2) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDienstag(2)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDienstag(3) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDienstag(3)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDienstag(4) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDienstag(4)
						End If


						' Wednesday slots, copied only when positive.
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMittwoch(0) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMittwoch(0)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMittwoch(1) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMittwoch(1)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMittwoch(2) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMittwoch(2)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMittwoch(3) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMittwoch(3)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMittwoch(4) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitMittwoch(4)
						End If


						' Thursday slots, copied only when positive.
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDonnerstag(0) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDonnerstag(0)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDonnerstag(1) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDonnerstag(1)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDonnerstag(2) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDonnerstag(2)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDonnerstag(3) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDonnerstag(3)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDonnerstag(4) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitDonnerstag(4)
						End If


						' Friday slots, copied only when positive.
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitFreitag(0) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitFreitag(0)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitFreitag(1) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitFreitag(1)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitFreitag(2) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitFreitag(2)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitFreitag(3) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitFreitag(3)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitFreitag(4) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitFreitag(4)
						End If


						' Saturday slots. The five slots match the five form intervals stored
						' earlier in seconds.
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSamstag(0) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSamstag(0)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSamstag(1) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSamstag(1)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSamstag(2) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSamstag(2)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSamstag(3) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSamstag(3)
						End If
						If main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSamstag(4) > 0 Then
							main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = main.ST_Archiv.astB_Ventil(main.cb_Ventil_Nummer_B_Ventile.SelectedIndex).audiSpuelzeitSamstag(4)
						End If

					End If

				End If
            End If
            ' Advances to the next A valve. The loop ends after index 50.
            main.iZaehler += 1
        Loop While main.iZaehler <= 50

		'_________________________________________________________________________________________

		main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        ' Stored outside the success block, so the volume sensor index is saved even when
        ' validation failed. CByte throws OverflowException if nothing is selected (-1).
        main.ST_Archiv.astB_Ventil(main.iZaehler).bSensor_Volumen = CByte(main.cb_Volumen_Sensor_B_Ventile.SelectedIndex)

        iVorherige_Ventil_Nr = 0
        ' Called here whether or not the checks passed. It is called again further down after a
        ' successful run.
        main.Kanal_Aktuallisieren()


        Dim iZaehler_A_Ventil As Integer


        ' B valve index before any advance, used to decide whether the selector may move on.
        iZaehler_A_Ventil = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        If iFehler = 0 Then


            ' After a successful save the selector moves to the next B valve, up to index 10. At
            ' 10 or above it stays, and the flag is set for the reset below. Setting SelectedIndex
            ' raises the combo box's SelectedIndexChanged event.
            If iZaehler_A_Ventil < 10 Then
                main.cb_Ventil_Nummer_B_Ventile.SelectedIndex = iZaehler_A_Ventil + 1

                Zaehler_Ventil_50 = False
            Else
                Zaehler_Ventil_50 = True
            End If

            ' zuB_Ventile runs right after the selector moves and again after the tree refresh
            ' below.
            zuB_Ventile()
        End If
		' iFehler cannot change between the two blocks, so both run together or neither does.
		If iFehler = 0 Then
            If main.cb_Ventil_Nummer_B_Ventile.SelectedIndex <= 10 Then
                ' A valve form: if the next A valve has no channel yet, the A channel selector
                ' moves up by one, capped at index 110, so the following entry starts on the next
                ' channel.
                iZaehler_A_Ventil = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex
                ' The limit of 50 keeps iZaehler_A_Ventil + 1 within A valve 50.
                If iZaehler_A_Ventil < 50 Then
                    'Fehlermeldung umgehen
                    If main.ST_Archiv.astA_Ventil(iZaehler_A_Ventil + 1).bKanalNummer = 0 Then
                        If main.cb_Kanal_Nummer_A_Ventile.SelectedIndex < 110 Then
                            main.cb_Kanal_Nummer_A_Ventile.SelectedIndex = main.cb_Kanal_Nummer_A_Ventile.SelectedIndex + 1
                        End If
                    End If
                End If

                ' From here the variable holds the B index after the advance, and iKanal_Frei is
                ' reused to hold the current B channel index.
                iZaehler_A_Ventil = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
                iKanal_Frei = main.cb_Kanal_Nummer_B_Ventile.SelectedIndex
                If iZaehler_A_Ventil <= 10 Then

                    Dim bKanal_Nummer As Integer

                    ' The next record is read only below 10. At 10, bKanal_Nummer stays 0, and the
                    ' Or below advances the channel anyway.
                    If iZaehler_A_Ventil < 10 Then
                        bKanal_Nummer = main.ST_Archiv.astB_Ventil(iZaehler_A_Ventil + 1).bKanalNummer
                    End If

                    ' The B channel selector moves up by one when the next B valve has no channel
                    ' or the last B index, 10, is reached, up to index 110.
                    If bKanal_Nummer = 0 Or iZaehler_A_Ventil = 10 Then
                        If iKanal_Frei < 110 Then
                            main.cb_Kanal_Nummer_B_Ventile.SelectedIndex = main.cb_Kanal_Nummer_B_Ventile.SelectedIndex + 1
                        End If
                    End If
                End If

                ' Puts the selector back to 10 when it already stood at 10 or above on entry. The
                ' channel logic above then ran with index 10.
                If Zaehler_Ventil_50 = True Then
                    main.cb_Ventil_Nummer_B_Ventile.SelectedIndex = 10
                End If

                ' The C valve channel selector gets the same treatment as the A one, reading the
                ' next C valve's channel.
                iZaehler_A_Ventil = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
                If iZaehler_A_Ventil < 50 Then
                    'Fehlermeldung umgehen
                    If main.ST_Archiv.astC_Ventil(iZaehler_A_Ventil + 1).bKanalNummer = 0 Then
                        If main.cb_Kanal_Nummer_C_Ventile.SelectedIndex < 110 Then
                            main.cb_Kanal_Nummer_C_Ventile.SelectedIndex = main.cb_Kanal_Nummer_C_Ventile.SelectedIndex + 1
                        End If
                    End If
                End If

            End If

            ' The refresh calls run only after a successful save, in this order. None of them is
            ' reached when iFehler is 1.
            main.Baum_Aktuallisieren()

            ' Second call of zuB_Ventile, now with the channel selectors already advanced.
            zuB_Ventile()
			
            ' Hand, the channel refresh and the volume sensor refresh for B and C follow in
            ' sequence.
            Hand()
            ' Second channel refresh of this call, now after the channel selectors moved.
            main.Kanal_Aktuallisieren()
            VolumenSensoren_Aktuallisieren_B_Ventile()
            VolumenSensoren_Aktuallisieren_C_Ventile()


            ' The overflow sensor refreshes for B and C valves close the successful path.
            main.ÜberlaufSensoren_Aktuallisieren_B_Ventile()
            main.ÜberlaufSensoren_Aktuallisieren_C_Ventile()

        End If

    End Sub
End Module
