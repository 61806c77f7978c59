''' <summary>
''' Resets the selected C valve record and its form controls to default values, and rebuilds the
''' channel lists of the A, B and C valve pages so that any channel already stored in a valve shows
''' as dashes. A further routine writes settings to two files at shutdown. All state lives on the
''' main form: ST_Archiv holds the valve arrays, and the combo boxes and numeric controls mirror
''' them. Ini clears the archive entry first and only then calls Kanal, so the channel it freed is
''' listed with its number again. It then asks other modules to refresh the tree and the sensor
''' lists.
''' </summary>
Module Programm_funktionen

    Public Sub Ini()
        Dim I As Integer
        ' The valve to reset is whatever is selected in cb_Ventil_Nummer_C_Ventile; with nothing
        ' selected SelectedIndex is -1, and indexing astC_Ventil with it throws before anything
        ' has changed.
        I = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex
        main.ST_Archiv.astC_Ventil(I).bVentilNummer = 0
        ' Setting bKanalNummer to 0 is what frees the channel, because Kanal, called at the end,
        ' only marks channels whose stored number is above 0.
        main.ST_Archiv.astC_Ventil(I).bKanalNummer = 0
        main.ST_Archiv.astC_Ventil(I).sName = ""
        ' Name and comment are emptied in the record; the matching text boxes are emptied further
        ' down for every I.
        main.ST_Archiv.astC_Ventil(I).sKommentar = ""

        For main.iZaehler2 = 0 To 6
        Next main.iZaehler2
        ' The start value 25 sits 2 above the stop value 23.
        main.ST_Archiv.astC_Ventil(I).bStartdeltaTemperatur = 25
        main.ST_Archiv.astC_Ventil(I).bStoppdeltaTemperatur = 23
        main.ST_Archiv.astC_Ventil(I).Program = 0
        ' Overflow, volume and both temperature sensor links are set to 0 before the sensor
        ' refresh calls at the end run.
        main.ST_Archiv.astC_Ventil(I).bUeberlauf = 0
        main.ST_Archiv.astC_Ventil(I).bSensor_Volumen = 0
        main.ST_Archiv.astC_Ventil(I).bSensor_Temperatur_Eingang = 0
        main.ST_Archiv.astC_Ventil(I).bSensor_Temperatur_Ausgang = 0
        If I > 0 Then

            ' Each of the five slots per day gets start 0, duration 60, flush time 600 and amount
            ' 10. If the arrays count seconds, 60 and 600 match the controls set below: 1 min 0 s
            ' = 1×60+0 and 10 min 0 s = 10×60+0.
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenSonntag(0) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerSonntag(0) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitSonntag(0) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeSonntag(0) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenSonntag(1) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerSonntag(1) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitSonntag(1) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeSonntag(1) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenSonntag(2) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerSonntag(2) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitSonntag(2) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeSonntag(2) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenSonntag(3) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerSonntag(3) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitSonntag(3) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeSonntag(3) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenSonntag(4) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerSonntag(4) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitSonntag(4) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeSonntag(4) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenMontag(0) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerMontag(0) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitMontag(0) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeMontag(0) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenMontag(1) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerMontag(1) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitMontag(1) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeMontag(1) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenMontag(2) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerMontag(2) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitMontag(2) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeMontag(2) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenMontag(3) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerMontag(3) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitMontag(3) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeMontag(3) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenMontag(4) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerMontag(4) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitMontag(4) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeMontag(4) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenDienstag(0) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerDienstag(0) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitDienstag(0) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeDienstag(0) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenDienstag(1) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerDienstag(1) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitDienstag(1) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeDienstag(1) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenDienstag(2) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerDienstag(2) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitDienstag(2) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeDienstag(2) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenDienstag(3) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerDienstag(3) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitDienstag(3) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeDienstag(3) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenDienstag(4) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerDienstag(4) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitDienstag(4) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeDienstag(4) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenMittwoch(0) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerMittwoch(0) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitMittwoch(0) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeMittwoch(0) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenMittwoch(1) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerMittwoch(1) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitMittwoch(1) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeMittwoch(1) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenMittwoch(2) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerMittwoch(2) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitMittwoch(2) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeMittwoch(2) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenMittwoch(3) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerMittwoch(3) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitMittwoch(3) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeMittwoch(3) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenMittwoch(4) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerMittwoch(4) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitMittwoch(4) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeMittwoch(4) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenDonnerstag(0) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerDonnerstag(0) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitDonnerstag(0) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeDonnerstag(0) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenDonnerstag(1) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerDonnerstag(1) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitDonnerstag(1) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeDonnerstag(1) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenDonnerstag(2) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerDonnerstag(2) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitDonnerstag(2) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeDonnerstag(2) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenDonnerstag(3) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerDonnerstag(3) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitDonnerstag(3) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeDonnerstag(3) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenDonnerstag(4) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerDonnerstag(4) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitDonnerstag(4) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeDonnerstag(4) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenFreitag(0) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerFreitag(0) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitFreitag(0) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeFreitag(0) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenFreitag(1) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerFreitag(1) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitFreitag(1) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeFreitag(1) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenFreitag(2) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerFreitag(2) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitFreitag(2) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeFreitag(2) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenFreitag(3) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerFreitag(3) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitFreitag(3) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeFreitag(3) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenFreitag(4) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerFreitag(4) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitFreitag(4) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeFreitag(4) = 10
            ' Nothing ties these literals together, so changing a default means editing all seven
            ' day blocks and the matching controls below.
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenSamstag(0) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerSamstag(0) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitSamstag(0) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeSamstag(0) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenSamstag(1) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerSamstag(1) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitSamstag(1) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeSamstag(1) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenSamstag(2) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerSamstag(2) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitSamstag(2) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeSamstag(2) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenSamstag(3) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerSamstag(3) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitSamstag(3) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeSamstag(3) = 10
            main.ST_Archiv.astC_Ventil(I).audiStartzeitenSamstag(4) = 0
            main.ST_Archiv.astC_Ventil(I).audiDauerSamstag(4) = 60
            main.ST_Archiv.astC_Ventil(I).audiSpuelzeitSamstag(4) = 600
            main.ST_Archiv.astC_Ventil(I).audiSpuelmengeSamstag(4) = 10

            ' Brings the five interval controls in line with the stored defaults; intervals 2 to 5
            ' take their hours from Startzeit_stunden_c_2 to _5 rather than from nud_ controls.
            main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = 0
            main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = 0
            main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = 0
            main.Startzeit_stunden_c_2.Value = 0
            main.nud_Startzeit_Minuten_2Intervall_C_Ventile.Value = 0
            main.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value = 0
            main.Startzeit_stunden_c_3.Value = 0
            main.nud_Startzeit_Minuten_3Intervall_C_Ventile.Value = 0
            main.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value = 0
            main.Startzeit_stunden_c_4.Value = 0
            main.nud_Startzeit_Minuten_4Intervall_C_Ventile.Value = 0
            main.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value = 0
            main.Startzeit_stunden_c_5.Value = 0
            main.nud_Startzeit_Minuten_5Intervall_C_Ventile.Value = 0
            main.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value = 0
            ' 1 minute 0 seconds equals the stored duration of 60 when that is counted in seconds.
            main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = 1
            main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = 0
            main.nud_Dauer_Minuten_2Intervall_C_Ventile.Value = 1
            main.nud_Dauer_Sekunden_2Intervall_C_Ventile.Value = 0
            main.nud_Dauer_Minuten_3Intervall_C_Ventile.Value = 1
            main.nud_Dauer_Sekunden_3Intervall_C_Ventile.Value = 0
            main.nud_Dauer_Minuten_4Intervall_C_Ventile.Value = 1
            main.nud_Dauer_Sekunden_4Intervall_C_Ventile.Value = 0
            main.nud_Dauer_Minuten_5Intervall_C_Ventile.Value = 1
            main.nud_Dauer_Sekunden_5Intervall_C_Ventile.Value = 0
            ' 10 minutes 0 seconds corresponds to the stored 600 on the same seconds basis.
            main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = 10
            main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = 10
            main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = 10
            main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = 10
            main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = 10
            main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = 0
            main.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value = 0
            main.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value = 0
            main.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value = 0
            main.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value = 0
            main.nud_Spuelmenge_1Intervall_C_Ventile.Value = 10
            main.nud_Spuelmenge_2Intervall_C_Ventile.Value = 10
            main.nud_Spuelmenge_3Intervall_C_Ventile.Value = 10
            main.nud_Spuelmenge_4Intervall_C_Ventile.Value = 10
            main.nud_Spuelmenge_5Intervall_C_Ventile.Value = 10

        End If
        ' Writes back the index that was just read, so the selection stays on the valve that was
        ' reset; for I = 0 the selection is not touched.
        If I > 0 Then main.cb_Ventil_Nummer_C_Ventile.SelectedIndex = I
        main.cb_SensorenWW_Kanal.SelectedIndex = 1

        ' Index 0 is the "-------" entry that Kanal puts at the head of every channel list,
        ' matching the cleared bKanalNummer of 0.
        main.cb_Kanal_Nummer_C_Ventile.SelectedIndex = 0
        main.tb_Ventil_Name_C_Ventile.Text = ""
        main.tb_Kommentar_C_Ventile.Text = ""
        main.nud_Startzeit_Stunden_1Intervall_C_Ventile.Value = 0
        main.nud_Startzeit_Minuten_1Intervall_C_Ventile.Value = 0
        main.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value = 0
        main.nud_Dauer_Minuten_1Intervall_C_Ventile.Value = 0
        main.nud_Dauer_Sekunden_1Intervall_C_Ventile.Value = 0
        main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = 0
        main.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value = 0

        main.cb_Programmtyp_C_Ventile.SelectedIndex = 0

        main.nud_Spuelmenge_1Intervall_C_Ventile.Value = 0

        ' Steps the selection back by one only when it is above 1: 5 becomes 4 and 2 becomes 1,
        ' while 1 and 0 stay. Ventil_Index_Aenderung below is called with the new index already in
        ' place.
        If main.cb_Ventil_Nummer_C_Ventile.SelectedIndex > 1 Then main.cb_Ventil_Nummer_C_Ventile.SelectedIndex = main.cb_Ventil_Nummer_C_Ventile.SelectedIndex - 1
        ' Must come after the bKanalNummer reset so that the freed channel is listed with its
        ' number again. Handsteuerung.Hand and the refresh calls then run with the rebuilt lists
        ' in place.
        Kanal()
        Handsteuerung.Hand()

        ' Refreshes run only once the record and the lists are final: the tree, the selected valve
        ' view, and the overflow, volume and temperature sensor lists for the valve groups named
        ' in each call.
        main.Baum_Aktuallisieren()
        C_Ventile.Ventil_Index_Aenderung()
        main.ÜberlaufSensoren_Aktuallisieren_B_Ventile()
        main.ÜberlaufSensoren_Aktuallisieren_C_Ventile()
        Volumen_Sensor.VolumenSensoren_Aktuallisieren_B_Ventile()
        Volumen_Sensor.VolumenSensoren_Aktuallisieren_C_Ventile()
        Temperatur_sensor.TemperaturSensoren_Aktuallisieren_AVentile()
        Temperatur_sensor.TemperaturSensoren_Aktuallisieren_CVentile()
    End Sub

    ''' <summary>
    ''' Rebuilds the channel lists of the three cb_Kanal_Nummer combo boxes in place. Every entry
    ''' from 1 to 110 is reset to a label plus its channel number. Then each channel stored in an A,
    ''' B or C valve is overwritten with "------" in all three lists, so a channel taken in one
    ''' group also shows as taken in the others. Each combo box needs at least 111 items, since
    ''' RemoveAt(110) fails otherwise.
    ''' </summary>
    Public Sub Kanal()

        Dim iALTERKANALA As Integer
        Dim iALTERKANALB As Integer
        Dim iALTERKANALC As Integer
        Dim iAktualisierung As Integer

        ' The selections are saved because removing and reinserting the selected item changes
        ' SelectedIndex. They are restored by position at the end, so the user stays on the same
        ' row even if it now reads dashes.
        iALTERKANALA = main.cb_Kanal_Nummer_A_Ventile.SelectedIndex
        iALTERKANALB = main.cb_Kanal_Nummer_B_Ventile.SelectedIndex
        iALTERKANALC = main.cb_Kanal_Nummer_C_Ventile.SelectedIndex
        main.iZaehler = 1
        ' Item i gets asSpracharray(7), a space and aiKanalnummern(i - 1): item 1 shows
        ' aiKanalnummern(0) and item 110 shows aiKanalnummern(109). This also wipes the dash
        ' markers left by the previous call. RemoveAt followed by Insert at the same index keeps
        ' the count and every other position unchanged.
        For main.iZaehler = 1 To 110 'Kanal kopieren und zahl drauf schreiben
            iAktualisierung = main.aiKanalnummern(main.iZaehler - 1)
            main.cb_Kanal_Nummer_A_Ventile.Items.RemoveAt(main.iZaehler)
            main.cb_Kanal_Nummer_A_Ventile.Items.Insert(main.iZaehler, main.asSpracharray(7) & " " & CStr(main.aiKanalnummern(main.iZaehler - 1)))
            main.cb_Kanal_Nummer_B_Ventile.Items.RemoveAt(main.iZaehler)
            main.cb_Kanal_Nummer_B_Ventile.Items.Insert(main.iZaehler, main.asSpracharray(7) & " " & CStr(main.aiKanalnummern(main.iZaehler - 1)))
            main.cb_Kanal_Nummer_C_Ventile.Items.RemoveAt(main.iZaehler)
            main.cb_Kanal_Nummer_C_Ventile.Items.Insert(main.iZaehler, main.asSpracharray(7) & " " & CStr(main.aiKanalnummern(main.iZaehler - 1)))
        Next

        main.iZaehler = 1
        ' The stored channel number is used directly as the list index, so it must lie within 1 to
        ' 110; 0 means unassigned and is skipped. The outer test checks A, B and C, but only the A
        ' channels of valves 1 to 50 are marked here; the next two loops handle B and C.
        For main.iZaehler = 1 To 50  'Kanal besetzt suchen und löschen aus liste

            If main.ST_Archiv.astA_Ventil(main.iZaehler).bKanalNummer > 0 Or main.ST_Archiv.astB_Ventil(main.iZaehler).bKanalNummer > 0 Or main.ST_Archiv.astC_Ventil(main.iZaehler).bKanalNummer > 0 Then

                If main.ST_Archiv.astA_Ventil(main.iZaehler).bKanalNummer > 0 Then

                    iAktualisierung = main.ST_Archiv.astA_Ventil(main.iZaehler).bKanalNummer
                    ' Example: astA_Ventil(3).bKanalNummer = 12 replaces item 12 with "------" in
                    ' all three lists.
                    main.cb_Kanal_Nummer_A_Ventile.Items.RemoveAt(iAktualisierung)
                    main.cb_Kanal_Nummer_A_Ventile.Items.Insert(iAktualisierung, "------")

                    main.cb_Kanal_Nummer_B_Ventile.Items.RemoveAt(iAktualisierung)
                    main.cb_Kanal_Nummer_B_Ventile.Items.Insert(iAktualisierung, "------")

                    main.cb_Kanal_Nummer_C_Ventile.Items.RemoveAt(iAktualisierung)
                    main.cb_Kanal_Nummer_C_Ventile.Items.Insert(iAktualisierung, "------")

                End If
            End If
        Next
        main.iZaehler = 1
        ' Scans B valves 1 to 10. A channel stored twice just receives the same marker again, so
        ' duplicates cause no extra change.
        For main.iZaehler = 1 To 10
            If main.ST_Archiv.astB_Ventil(main.iZaehler).bKanalNummer > 0 Then
                iAktualisierung = main.ST_Archiv.astB_Ventil(main.iZaehler).bKanalNummer
                main.cb_Kanal_Nummer_A_Ventile.Items.RemoveAt(iAktualisierung)
                main.cb_Kanal_Nummer_A_Ventile.Items.Insert(iAktualisierung, "------")


                main.cb_Kanal_Nummer_B_Ventile.Items.RemoveAt(iAktualisierung)
                main.cb_Kanal_Nummer_B_Ventile.Items.Insert(iAktualisierung, "------")


                main.cb_Kanal_Nummer_C_Ventile.Items.RemoveAt(iAktualisierung)
                main.cb_Kanal_Nummer_C_Ventile.Items.Insert(iAktualisierung, "------")

            End If

        Next
        main.iZaehler = 1
        ' Scans C valves 1 to 50. None of the three loops reads array entry 0, so a channel held
        ' there is never marked.
        For main.iZaehler = 1 To 50
            If main.ST_Archiv.astC_Ventil(main.iZaehler).bKanalNummer > 0 Then
                iAktualisierung = main.ST_Archiv.astC_Ventil(main.iZaehler).bKanalNummer
                main.cb_Kanal_Nummer_A_Ventile.Items.RemoveAt(iAktualisierung)
                main.cb_Kanal_Nummer_A_Ventile.Items.Insert(iAktualisierung, "------")


                main.cb_Kanal_Nummer_B_Ventile.Items.RemoveAt(iAktualisierung)
                main.cb_Kanal_Nummer_B_Ventile.Items.Insert(iAktualisierung, "------")


                main.cb_Kanal_Nummer_C_Ventile.Items.RemoveAt(iAktualisierung)
                main.cb_Kanal_Nummer_C_Ventile.Items.Insert(iAktualisierung, "------")

            End If

        Next
        ' Item 0, the no-channel choice, gets seven dashes, one more than the six used for taken
        ' channels.
        main.cb_Kanal_Nummer_A_Ventile.Items.RemoveAt(0)
        main.cb_Kanal_Nummer_A_Ventile.Items.Insert(0, "-------")
        main.cb_Kanal_Nummer_B_Ventile.Items.RemoveAt(0)
        main.cb_Kanal_Nummer_B_Ventile.Items.Insert(0, "-------")
        main.cb_Kanal_Nummer_C_Ventile.Items.RemoveAt(0)
        main.cb_Kanal_Nummer_C_Ventile.Items.Insert(0, "-------")

        ' The item count has not changed, so each saved index is still valid, including -1 for no
        ' selection.
        main.cb_Kanal_Nummer_A_Ventile.SelectedIndex = iALTERKANALA
        main.cb_Kanal_Nummer_B_Ventile.SelectedIndex = iALTERKANALB
        main.cb_Kanal_Nummer_C_Ventile.SelectedIndex = iALTERKANALC
        ' Writes the restored A selection to the console output.
        Console.WriteLine("Kanal ")
        Console.WriteLine(main.cb_Kanal_Nummer_A_Ventile.SelectedIndex)

    End Sub
    Public Sub Schliessen()

        ' Setting Checked to False raises CheckedChanged for any box that was checked. That
        ' happens here, before adsClient is disposed.
        main.CheckBox1.Checked = False
        main.CheckBox22.Checked = False
        main.CheckBox7.Checked = False
        main.CheckBox20.Checked = False

        ' After Dispose the client cannot be used again, so this is only reached on the shutdown
        ' path.
        main.adsClient.Dispose()

        ' OpenMode.Output creates or truncates the file at the fixed path, so it keeps only the
        ' current IP text as one line; FileOpen throws if the folder does not exist. File number 1
        ' must be closed before it is reused for the second file.
        FileOpen(1, "c:\Telviro\AMS.ini", OpenMode.Output)
        PrintLine(1, main.ip.Text)
        FileClose(1)
        FileOpen(1, "c:\Telviro\SPRACHE.ini", OpenMode.Output)
        ' bAktuelleSprache is written as text followed by a line break, replacing whatever the
        ' file held before.
        PrintLine(1, main.bAktuelleSprache)
        FileClose(1)
    End Sub
    Public Sub Laden()



    End Sub
End Module
