''' <summary>
''' Keeps the temperature sensor editor on the main form in step with the archive record
''' main.ST_Archiv. Index_änderung loads the selected sensor into the fields, and Button_ok writes
''' the fields back and moves on to the next sensor and channel. TKanal relabels the channel list so
''' that channels held by other sensors show as "--------". The A and C valve routines rebuild their
''' sensor lists the same way: they blank sensors that are unset or that fTempSensorBenutzt reports
''' as already chosen by another valve. All routines share state through main, including the
''' counters iZaehler and iZaehler2, and list positions equal array indices, so items are replaced
''' in place rather than added.
''' </summary>
Module Temperatur_sensor

    Public Sub Index_änderung()
        Dim Zaehler As Integer
        Zaehler = main.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex

        ' Sensor indices above 1 get only the Strang option, while indices 0 and 1 get only the
        ' Eingang option; the hidden button is always left unchecked.
        If Zaehler > 1 Then
            main.rbTempSensorKwStrang.Checked = True
            main.rbTempSensorKwStrang.Show()
            main.rbTempSensorKwEingang.Checked = False
            main.rbTempSensorKwEingang.Hide()
        Else
            main.rbTempSensorKwEingang.Checked = True
            main.rbTempSensorKwEingang.Show()
            main.rbTempSensorKwStrang.Checked = False
            main.rbTempSensorKwStrang.Hide()
        End If

        If Zaehler = 0 Then
            Zaehler = main.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex
        End If

        ' Index 0 is the empty slot, so nothing is loaded for it.
        main.iZaehler = main.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex

        If main.iZaehler > 0 Then
            ' A stored channel of 0 means none is assigned, so the combo keeps its current
            ' selection.
            If main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler).bKanalNummer > 0 Then
                main.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex = main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler).bKanalNummer
            End If
            main.Sensor_Name_Temperatur_Sensoren.Text = main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler).sName
            main.tb_Kommentar_Temperatur_Sensoren.Text = main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler).sKommentar

            ' TKanal rebuilds the list only when the channel combo already has a selection above
            ' 0, which the assignment above provides for sensors with a channel.
            Call TKanal()

            ' The stored channel is reapplied after the rebuild because TKanal replaces items in
            ' the channel list.
            If main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler).bKanalNummer > 0 Then
                main.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex = main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler).bKanalNummer
            End If
        End If


    End Sub

    ''' <summary>
    ''' Each channel used by a sensor other than the selected one becomes "--------", and the
    ''' selected sensor's own channel gets "T- " plus aiKanalnummern of that channel minus 1. For
    ''' example, if sensor 3 is on channel 5 and selected sensor 2 is on channel 7, item 5 becomes
    ''' "--------" and item 7 becomes "T- " &amp; (aiKanalnummern(7) - 1). Items of unused channels
    ''' are left unchanged.
    ''' </summary>
    Sub TKanal()
        Dim Zaehler As Integer
        Zaehler = main.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex

        If Zaehler > 0 Then
            For main.iZaehler2 = 1 To 51


                ' Sensors with channel 0 also fall into the Else branch and overwrite item 0,
                ' which is why item 0 is reset after the loop.
                If main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler2).bKanalNummer > 0 And _
                    main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler2).bKanalNummer <> main.ST_Archiv.astTemperatur_Sensoren(main.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex).bKanalNummer _
                Then
                    main.cb_Kanal_Nummer_Temperatur_Sensoren.Items.RemoveAt(main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler2).bKanalNummer)
                    main.cb_Kanal_Nummer_Temperatur_Sensoren.Items.Insert(main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler2).bKanalNummer, "--------")
                Else
                    main.cb_Kanal_Nummer_Temperatur_Sensoren.Items.RemoveAt(main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler2).bKanalNummer)
                    main.cb_Kanal_Nummer_Temperatur_Sensoren.Items.Insert(main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler2).bKanalNummer, "T- " & CStr(main.aiKanalnummern(main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler2).bKanalNummer) - 1))
                End If

            Next main.iZaehler2
            ' Restores the empty first entry that sensors without a channel overwrote.
            main.cb_Kanal_Nummer_Temperatur_Sensoren.Items.RemoveAt(0)
            main.cb_Kanal_Nummer_Temperatur_Sensoren.Items.Insert(0, "")

            'Anzeige von Richtige wert
            main.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex = Zaehler
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the output temperature sensor list for the selected A valve. List position i stands
    ''' for archive sensor i and is shown as number i - 1, so sensor 5 appears as 4.
    ''' </summary>
    Sub TemperaturSensoren_Aktuallisieren_AVentile()
        Dim iAktNumerAVentil As Integer
        Dim bSensorBenutzt As Boolean
        Dim iZaehler As Integer

        iAktNumerAVentil = main.cb_Ventil_Nummer_A_Ventile.SelectedIndex

        ' Item 1 is always blanked and the loop starts at 2, so sensor 1 is never offered to a
        ' valve.
        main.cb_Temperatur_Sensor_A_Ventile.Items.RemoveAt(1)
        main.cb_Temperatur_Sensor_A_Ventile.Items.Insert(1, "--------")

        ' With no valve selected (index 0), only item 1 changes.
        If iAktNumerAVentil > 0 Then
            For iZaehler = 2 To 51
                bSensorBenutzt = fTempSensorBenutzt(iZaehler, iAktNumerAVentil, 0)
                ' An unset sensor has bSensorNummer 0 until Button_ok stores its index there.
                If main.ST_Archiv.astTemperatur_Sensoren(iZaehler).bSensorNummer = 0 Or bSensorBenutzt Then
                    main.cb_Temperatur_Sensor_A_Ventile.Items.RemoveAt(iZaehler)
                    main.cb_Temperatur_Sensor_A_Ventile.Items.Insert(iZaehler, "--------")
                Else
                    main.cb_Temperatur_Sensor_A_Ventile.Items.RemoveAt(iZaehler)
                    main.cb_Temperatur_Sensor_A_Ventile.Items.Insert(iZaehler, main.asSpracharray(6) & " " & CStr(iZaehler - 1) & ";  " & CStr(main.ST_Archiv.astTemperatur_Sensoren(iZaehler).sName))
                    ' Keeps the valve's stored sensor selected while items are replaced.
                    main.cb_Temperatur_Sensor_A_Ventile.SelectedIndex = main.ST_Archiv.astA_Ventil(main.cb_Ventil_Nummer_A_Ventile.SelectedIndex).bSensor_Temperatur_Ausgang
                End If
            Next iZaehler
        End If
    End Sub

    ''' <summary>
    ''' Same rebuild for the selected C valve; passing 0 as the A valve means no A valve is exempt
    ''' in fTempSensorBenutzt.
    ''' </summary>
    Sub TemperaturSensoren_Aktuallisieren_CVentile()
        Dim iAktNumerCventil As Integer
        Dim bSensorBenutzt As Boolean
        Dim iZaehler As Integer

        iAktNumerCventil = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex

        main.cb_Temperatur_Sensor_C_Vetile.Items.RemoveAt(1)
        main.cb_Temperatur_Sensor_C_Vetile.Items.Insert(1, "--------")

        If iAktNumerCventil > 0 Then
            For iZaehler = 2 To 51

                bSensorBenutzt = fTempSensorBenutzt(iZaehler, 0, iAktNumerCventil)


                If main.ST_Archiv.astTemperatur_Sensoren(iZaehler).bSensorNummer = 0 Or bSensorBenutzt Then
                    main.cb_Temperatur_Sensor_C_Vetile.Items.RemoveAt(iZaehler)
                    main.cb_Temperatur_Sensor_C_Vetile.Items.Insert(iZaehler, "--------")
                Else
                    main.cb_Temperatur_Sensor_C_Vetile.Items.RemoveAt(iZaehler)
                    main.cb_Temperatur_Sensor_C_Vetile.Items.Insert(iZaehler, main.asSpracharray(6) & " " & CStr(iZaehler - 1) & ";  " & CStr(main.ST_Archiv.astTemperatur_Sensoren(iZaehler).sName))
                    main.cb_Temperatur_Sensor_C_Vetile.SelectedIndex = main.ST_Archiv.astC_Ventil(main.cb_Ventil_Nummer_C_Ventile.SelectedIndex).bSensor_Temperatur_Ausgang
                End If
            Next iZaehler
        End If

    End Sub

    ''' <summary>
    ''' Returns True when a configured sensor is the output sensor of any A or C valve 1 to 50 other
    ''' than the exempt valve on that side; 0 exempts none. For example, sensor 4 held by A valve 3
    ''' gives False while A valve 3 is edited, but True while C valve 2 is edited. A sensor number
    ''' of 0 leaves the default False.
    ''' </summary>
    Function fTempSensorBenutzt(ByVal iSensor As Integer, ByVal iAktAVentil As Integer, ByVal iAktCVentil As Integer) As Boolean
        Dim iVentil As Integer
        Dim iAVentil As Integer
        Dim iCVentil As Integer
        Dim iSensorNummer As Integer

        For iVentil = 1 To 50
            iAVentil = 0
            iCVentil = 0
            ' A valve n and C valve n are checked in the same pass.
            iAVentil = main.ST_Archiv.astA_Ventil(iVentil).bSensor_Temperatur_Ausgang
            iCVentil = main.ST_Archiv.astC_Ventil(iVentil).bSensor_Temperatur_Ausgang
            iSensorNummer = main.ST_Archiv.astTemperatur_Sensoren(iSensor).bSensorNummer

            If iSensorNummer <> 0 Then
                If (iAVentil = iSensorNummer And Not iAktAVentil = iVentil) Or _
                (iCVentil = iSensorNummer And Not iAktCVentil = iVentil) Then

                    fTempSensorBenutzt = True
                    Exit For
                Else
                    fTempSensorBenutzt = False
                End If
            End If

        Next iVentil
    End Function


    Sub Button_ok()
        Dim Index_Sensor_Nummer_Temperatur_Sensoren As Integer
        Dim Index_Kanalnummer_Temperatur_Sensoren As Integer

        Dim Kanal_Fehler As Byte = 0
        Dim oAuswahl As Object = main.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedItem

        ' In Visual Basic, Nothing compares equal to "", so having no channel selected is rejected
        ' the same way as a blocked channel.
        If main.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedItem = "--------" _
        Or main.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedItem = "" Then
            MsgBox(main.asSpracharray(29))
            main.cb_Kanal_Nummer_Temperatur_Sensoren.BackColor = Color.Red
            Kanal_Fehler = 1
            main.cb_Kanal_Nummer_Temperatur_Sensoren.BackColor = Color.Red
        Else
            main.iZaehler = main.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex

            If main.iZaehler > 0 Then

                main.cb_Kanal_Nummer_Temperatur_Sensoren.BackColor = Color.White

                ' Writing the index as the sensor number marks the sensor as set, which makes it
                ' selectable in the valve lists.
                main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler).bSensorNummer = CByte(main.iZaehler)

                main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler).bKanalNummer = CByte(main.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex)
                main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler).sName = (main.Sensor_Name_Temperatur_Sensoren.Text)
                main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler).sKommentar = (main.tb_Kommentar_Temperatur_Sensoren.Text)
                Call TemperaturSensoren_Aktuallisieren_AVentile()
                ' Relabels the channel list so the newly stored channel shows as this sensor's own
                ' "T- " entry.
                Call TKanal()
                Call TKanal()
                main.Baum_Aktuallisieren()


                Index_Sensor_Nummer_Temperatur_Sensoren = main.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex
                Index_Kanalnummer_Temperatur_Sensoren = main.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex
                ' Each combo advances only while below index 51, which preselects the next sensor
                ' and the following channel.
                If Index_Sensor_Nummer_Temperatur_Sensoren < 51 Then
                    main.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex = main.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex + 1
                End If
                If Index_Kanalnummer_Temperatur_Sensoren < 51 Then
                    main.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex = main.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex + 1
                End If
            End If

        End If

        ' These refreshes also run after a rejected channel, so both valve lists are rebuilt in
        ' every case.
        Call TemperaturSensoren_Aktuallisieren_CVentile()
        Call TemperaturSensoren_Aktuallisieren_AVentile()

    End Sub

End Module
