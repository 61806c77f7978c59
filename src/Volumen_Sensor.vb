''' <summary>
''' Edits up to 50 volume-sensor slots in main.ST_Archiv through controls on the main form, and
''' keeps the sensor choice lists of the B and C valves and the channel list in step with them.
''' Sensor_ok validates the chosen channel, copies the form fields into the slot picked in the
''' sensor combo box, refreshes the dependent lists and the tree, then moves both combo boxes on by
''' one. Index_aenderung does the reverse and loads a slot back into the form. The form field
''' main.iZaehler carries the current slot number, and each list keeps index N tied to sensor or
''' channel N by swapping items in place.
''' </summary>
Module Volumen_Sensor

    Public Sub Sensor_ok()
        Dim iKanal As Integer, ii As Integer, bData As Byte = 0
        ' A channel entry shown as "--------" is one already taken by another sensor, so it is
        ' rejected just like an empty choice.
        If main.Kanal_Nummer_Volumen_Sensoren.SelectedItem = "--------" Or main.Kanal_Nummer_Volumen_Sensoren.SelectedItem = "" Then
            MsgBox(main.asSpracharray(29))
            main.Kanal_Nummer_Volumen_Sensoren.BackColor = Color.Red
            bData = 1
            main.Kanal_Nummer_Volumen_Sensoren.BackColor = Color.Red
        Else
            ' Index 0 of the sensor combo box is not a slot, so nothing is stored when it is
            ' selected, but the lists below are still refreshed.
            main.iZaehler = main.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex

            If main.iZaehler > 0 Then
                main.Kanal_Nummer_Volumen_Sensoren.BackColor = Color.White
                main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).bSensorNummer = CByte(main.iZaehler)
                main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).bKanalNummer = CByte(main.Kanal_Nummer_Volumen_Sensoren.SelectedIndex)
                main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).sName = main.tb_Sensor_Name_Volumen_Sensoren.Text
                main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).sKommentar = main.tb_Kommentar_Volumen_Sensoren.Text


                ' The six radio buttons map to measuring-range codes 1 to 4 for frequency and 5
                ' and 6 for voltage; Index_aenderung reads the same codes back.
                If main.RbVolSensorFrequenz_1.Checked = True Then
                    main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).shMessbereich = 1
                End If
                If main.RbVolSensorFrequenz_2.Checked = True Then
                    main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).shMessbereich = 2
                End If
                If main.RbVolSensorFrequenz_3.Checked = True Then
                    main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).shMessbereich = 3
                End If
                If main.RbVolSensorFrequenz_4.Checked = True Then
                    main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).shMessbereich = 4
                End If

                If main.RbVolSensorSpannung_1.Checked = True Then
                    main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).shMessbereich = 5
                End If

                If main.RbVolSensorSpannung_2.Checked = True Then
                    main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).shMessbereich = 6
                End If
            End If

            Call VolumenSensoren_Aktuallisieren_B_Ventile()
            Call VolumenSensoren_Aktuallisieren_C_Ventile()
            Call VolumenSensoren_Kanal_Aktuallisieren()

            Call main.Baum_Aktuallisieren()

            ' Both combo boxes move one step forward, up to index 51, so the next sensor can be
            ' entered straight away; for example, saving sensor 3 on channel 7 selects sensor 4
            ' and channel 8.
            iKanal = main.Kanal_Nummer_Volumen_Sensoren.SelectedIndex
            ii = main.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex
            If iKanal < 50 Then
                main.Kanal_Nummer_Volumen_Sensoren.SelectedIndex = main.Kanal_Nummer_Volumen_Sensoren.SelectedIndex + 1
            End If
            If ii < 50 Then
                main.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex = main.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex + 1
            End If
        End If

        ' These run on both paths, so the valve lists are refreshed after a rejected entry as
        ' well.
        Call VolumenSensoren_Aktuallisieren_B_Ventile()
        Call VolumenSensoren_Aktuallisieren_C_Ventile()


    End Sub

    Public Sub Index_aenderung()

        If main.iZaehler = 0 Then main.iZaehler = main.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex + 1
        main.iZaehler = main.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex

        If main.iZaehler > 0 Then


            ' Channel 0 means no channel has been stored, and the current channel selection is
            ' then kept.
            If main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).bKanalNummer > 0 Then
                main.Kanal_Nummer_Volumen_Sensoren.SelectedIndex = main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).bKanalNummer
            End If

            ' Codes other than 1 to 6, such as 0 for a new slot, leave the radio buttons as they
            ' were.
            Select Case main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).shMessbereich
                Case 1
                    main.RbVolSensorFrequenz_1.Checked = True
                Case 2
                    main.RbVolSensorFrequenz_2.Checked = True
                Case 3
                    main.RbVolSensorFrequenz_3.Checked = True
                Case 4
                    main.RbVolSensorFrequenz_4.Checked = True
                Case 5
                    main.RbVolSensorSpannung_1.Checked = True
                Case 6
                    main.RbVolSensorSpannung_2.Checked = True
            End Select

            main.tb_Sensor_Name_Volumen_Sensoren.Text = main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).sName
            main.tb_Kommentar_Volumen_Sensoren.Text = main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).sKommentar

            Call VolumenSensoren_Kanal_Aktuallisieren()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds entries 1 to 50 of the B valve's sensor list for the valve picked in
    ''' cb_Ventil_Nummer_B_Ventile, and does nothing when none is picked. The list needs at least 51
    ''' items, because each entry is removed and reinserted at the same index.
    ''' </summary>
    Public Sub VolumenSensoren_Aktuallisieren_B_Ventile()

        Dim ii As Integer, iVentil As Integer
        Dim bBenutzt As Boolean

        iVentil = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex

        If iVentil > 0 Then

            For ii = 1 To 50

                ' A C valve number of 0 matches no valve, so a sensor used by any C valve counts
                ' as taken here. Only the current B valve's own use is exempt.
                bBenutzt = fVolSensorBenutzt(ii, iVentil, 0)

                If main.ST_Archiv.astVolumen_Sensoren(ii).bSensorNummer = 0 Or bBenutzt = True Then
                    main.cb_Volumen_Sensor_B_Ventile.Items.RemoveAt(ii)
                    main.cb_Volumen_Sensor_B_Ventile.Items.Insert(ii, "--------")

                Else
                    main.cb_Volumen_Sensor_B_Ventile.Items.RemoveAt(ii)
                    main.cb_Volumen_Sensor_B_Ventile.Items.Insert(ii, main.asSpracharray(6) & " " & ii & ";  " & main.ST_Archiv.astVolumen_Sensoren(ii).sName)
                    ' The valve's stored sensor is selected again after each rewritten entry, so
                    ' the selection still follows the stored value once the list has changed.
                    main.cb_Volumen_Sensor_B_Ventile.SelectedIndex = main.ST_Archiv.astB_Ventil(iVentil).bSensor_Volumen
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the B valve routine for the valve picked in cb_Ventil_Nummer_C_Ventile, with the
    ''' exemption moved to the current C valve.
    ''' </summary>
    Public Sub VolumenSensoren_Aktuallisieren_C_Ventile()

        Dim ii As Integer, iVentil As Integer
        Dim bBenutzt As Boolean

        iVentil = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex

        If iVentil > 0 Then
            For ii = 1 To 50

                bBenutzt = fVolSensorBenutzt(ii, 0, iVentil)

                If main.ST_Archiv.astVolumen_Sensoren(ii).bSensorNummer = 0 Or bBenutzt = True Then
                    main.cb_Volumen_Sensor_C_Ventile.Items.RemoveAt(ii)
                    main.cb_Volumen_Sensor_C_Ventile.Items.Insert(ii, "--------")
                Else
                    main.cb_Volumen_Sensor_C_Ventile.Items.RemoveAt(ii)
                    main.cb_Volumen_Sensor_C_Ventile.Items.Insert(ii, main.asSpracharray(6) & " " & ii & ";  " & main.ST_Archiv.astVolumen_Sensoren(ii).sName)
                    main.cb_Volumen_Sensor_C_Ventile.SelectedIndex = main.ST_Archiv.astC_Ventil(iVentil).bSensor_Volumen
                End If
            Next

        End If
    End Sub


    ''' <summary>
    ''' Returns True once the slot's sensor number is found on any B valve other than iAktBVentil or
    ''' on any C valve other than iAktCVentil, and stops the loop there. For example, if sensor 3 is
    ''' on B valve 5, a call with iAktBVentil = 5 skips that match, while a call with iAktBVentil =
    ''' 7 returns True. A slot with sensor number 0 is never reported as used.
    ''' </summary>
    Public Function fVolSensorBenutzt(ByVal iSensor As Integer, ByVal iAktBVentil As Integer, ByVal iAktCVentil As Integer) As Boolean

        Dim ii As Integer
        Dim iACSensor As Integer
        Dim iACSensor_B_Ventil As Integer, iACSensor_C_Ventil As Integer


        For ii = 1 To 50

            iACSensor_B_Ventil = 0
            iACSensor_C_Ventil = 0

            iACSensor_B_Ventil = main.ST_Archiv.astB_Ventil(ii).bSensor_Volumen
            iACSensor_C_Ventil = main.ST_Archiv.astC_Ventil(ii).bSensor_Volumen

            iACSensor = main.ST_Archiv.astVolumen_Sensoren(iSensor).bSensorNummer
            If iACSensor <> 0 Then
                If (iACSensor_B_Ventil = iACSensor And Not iAktBVentil = ii) Or (iACSensor_C_Ventil = iACSensor And Not iAktCVentil = ii) Then
                    fVolSensorBenutzt = True
                    Exit For
                Else
                    fVolSensorBenutzt = False
                End If
            End If

        Next

    End Function

    ''' <summary>
    ''' Marks the channels of other sensors as "--------" in the channel list and shows every other
    ''' channel as "D- " followed by its aiKanalnummern value minus 1. Unassigned slots rewrite
    ''' entry 0, which is then reset to an empty entry. Any exception is caught and ignored.
    ''' </summary>
    Public Sub VolumenSensoren_Kanal_Aktuallisieren()

        Dim iAkt As Integer, ii As Integer

        Try
            iAkt = main.Kanal_Nummer_Volumen_Sensoren.SelectedIndex
            For ii = 1 To 50
                ' The channel of the sensor selected in the sensor combo box stays selectable, so
                ' a sensor can keep its own channel.
                If main.ST_Archiv.astVolumen_Sensoren(ii).bKanalNummer > 0 And Not main.ST_Archiv.astVolumen_Sensoren(ii).bKanalNummer = main.ST_Archiv.astVolumen_Sensoren(main.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex).bKanalNummer Then
                    main.Kanal_Nummer_Volumen_Sensoren.Items.RemoveAt(main.ST_Archiv.astVolumen_Sensoren(ii).bKanalNummer)
                    main.Kanal_Nummer_Volumen_Sensoren.Items.Insert(main.ST_Archiv.astVolumen_Sensoren(ii).bKanalNummer, "--------")
                Else
                    main.Kanal_Nummer_Volumen_Sensoren.Items.RemoveAt(main.ST_Archiv.astVolumen_Sensoren(ii).bKanalNummer)
                    ' The minus is evaluated before the concatenation, so a channel with
                    ' aiKanalnummern value 5 reads "D- 4".
                    main.Kanal_Nummer_Volumen_Sensoren.Items.Insert(main.ST_Archiv.astVolumen_Sensoren(ii).bKanalNummer, "D- " & main.aiKanalnummern(main.ST_Archiv.astVolumen_Sensoren(ii).bKanalNummer) - 1)
                End If
            Next
            main.Kanal_Nummer_Volumen_Sensoren.Items.RemoveAt(0)
            main.Kanal_Nummer_Volumen_Sensoren.Items.Insert(0, "")
            ' The selection saved at the start is restored, because removing and reinserting items
            ' can change it.
            main.Kanal_Nummer_Volumen_Sensoren.SelectedIndex = iAkt
        Catch
        End Try
    End Sub

End Module
