' Reads the controller's configuration over ADS into ST_Archiv and refreshes the form from it, and
' copies six warm-water sensor start times from the form into a stored schedule. The menu handler
' works only while bOnline equals 1. It reads each array group through the handles in the
' *_uebertragung arrays and the four integer fields below, then shows the read texts in text
' boxes. It then calls the display refresh routines, and finally the combo-box selection handlers
' so the detail panes match the new data. Copying enables the temperature-schedule insert button
' and disables the other insert button.
Imports TwinCAT.Ads
Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region " Variablendeklaration "

    ''' <summary>
    ''' Handles for the four text values read at the end of the menu handler; they are passed to
    ''' ReadAny as they stand, so they must hold valid handles before that handler runs online.
    ''' </summary>
    Public iAmsNetID_uebertragung As Integer
    Public iProjekt_uebertragung As Integer
    Public iAnlage_uebertragung As Integer
    Public iBearbeiter_uebertragung As Integer
#End Region

#Region " Löschen "
    ''' <summary>
    ''' Packs the six interval start times from the up-down controls into HHMMSS integers and stores
    ''' them in the Sunday array of schedule slot 1.
    ''' </summary>
    Private Sub btKopieren_T_S_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btKopieren_T_S.Click
        'formular belegen
        btEinfuegen_T_S.Enabled = True
        btEinfuegen_W_S.Enabled = False
        ' SelectedIndex is -1 when no weekday is chosen; then nothing is copied, but the button
        ' states above have still been changed.
        iZaehler2 = cb_SensorenWW_Wochentag.SelectedIndex


        If iZaehler2 >= 0 Then
            ' Hours count 10000 and minutes 100, so 7 h 30 min 15 s gives 7*10000 + 30*100 + 15 =
            ' 73015; CInt converts the Decimal sum of the up-down values.
            astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(0) = CInt((nud_Startzeit_1Intervall_Stunden_SensorenWW.Value * 10000) + (nud_Startzeit_1Intervall_Minuten_SensorenWW.Value * 100) + nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value)
            astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(1) = CInt((nud_Startzeit_2Intervall_Stunden_SensorenWW.Value * 10000) + (nud_Startzeit_2Intervall_Minuten_SensorenWW.Value * 100) + nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value)
            astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(2) = CInt((nud_Startzeit_3Intervall_Stunden_SensorenWW.Value * 10000) + (nud_Startzeit_3Intervall_Minuten_SensorenWW.Value * 100) + nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value)
            astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(3) = CInt((nud_Startzeit_4Intervall_Stunden_SensorenWW.Value * 10000) + (nud_Startzeit_4Intervall_Minuten_SensorenWW.Value * 100) + nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value)
            astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(4) = CInt((nud_Startzeit_5Intervall_Stunden_SensorenWW.Value * 10000) + (nud_Startzeit_5Intervall_Minuten_SensorenWW.Value * 100) + nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value)
            astTemperaturSensorWW_ZeitenSpeicher_Tag(1).audiMesszeitenSonntag(5) = CInt((nud_Startzeit_6Intervall_Stunden_SensorenWW.Value * 10000) + (nud_Startzeit_6Intervall_Minuten_SensorenWW.Value * 100) + nud_Startzeit_6Intervall_Sekunden_SensorenWW.Value)
        End If

    End Sub

#End Region

#Region " An der Tabelle anmelden "
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Nothing is read or refreshed unless bOnline equals 1.
        If bOnline = 1 Then

            ' Each group has its own Try, so a failing read stops only the rest of that group and
            ' shows text 78 of the language array, while later groups still run. Indexes start at
            ' 1, and the target type comes from element 1, so that element fixes the structure
            ' type for the whole group.
            Try
                For iZaehler = 1 To 50
                    ST_Archiv.astA_Ventil(iZaehler) = adsClient.ReadAny(aiA_Ventile_uebertragung(iZaehler), ST_Archiv.astA_Ventil(1).GetType())
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try

            Try
                For iZaehler = 1 To 10
                    ' B valves use the handles meant for the controller, and six of their fields
                    ' are also copied into astB_Ventil_Fuer_Steuerung; no other group gets such a
                    ' second copy.
                    ST_Archiv.astB_Ventil(iZaehler) = adsClient.ReadAny(aiB_Ventile_uebertragung_Fuer_Steuerung(iZaehler), ST_Archiv.astB_Ventil(1).GetType())
                    astB_Ventil_Fuer_Steuerung(iZaehler).bVentilNummer = ST_Archiv.astB_Ventil(iZaehler).bVentilNummer
                    astB_Ventil_Fuer_Steuerung(iZaehler).bKanalNummer = ST_Archiv.astB_Ventil(iZaehler).bKanalNummer
                    astB_Ventil_Fuer_Steuerung(iZaehler).bSensor_Volumen = ST_Archiv.astB_Ventil(iZaehler).bSensor_Volumen
                    astB_Ventil_Fuer_Steuerung(iZaehler).bLaufzeitOeffnen = ST_Archiv.astB_Ventil(iZaehler).bLaufzeitOeffnen
                    astB_Ventil_Fuer_Steuerung(iZaehler).sName = ST_Archiv.astB_Ventil(iZaehler).sName
                    astB_Ventil_Fuer_Steuerung(iZaehler).sKommentar = ST_Archiv.astB_Ventil(iZaehler).sKommentar
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try

            Try
                For iZaehler = 1 To 50
                    ST_Archiv.astEntwaesserungen(iZaehler) = adsClient.ReadAny(aiEntwaesserungen_uebertragung(iZaehler), ST_Archiv.astEntwaesserungen(1).GetType())
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try

            Try
                For iZaehler = 1 To 50
                    ST_Archiv.astC_Ventil(iZaehler) = adsClient.ReadAny(aiC_Ventile_uebertragung(iZaehler), ST_Archiv.astC_Ventil(1).GetType())
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try

            Try
                ' Temperature sensors run to index 51, one more than the 50-element groups.
                For iZaehler = 1 To 51
                    ST_Archiv.astTemperatur_Sensoren(iZaehler) = adsClient.ReadAny(aiTemperaturSensoren_uebertragung(iZaehler), ST_Archiv.astTemperatur_Sensoren(1).GetType())
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try

            Try
                For iZaehler = 1 To 50
                    ST_Archiv.astVolumen_Sensoren(iZaehler) = adsClient.ReadAny(aiVolumenSensoren_uebertragung(iZaehler), ST_Archiv.astVolumen_Sensoren(1).GetType())
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try

            Try
                ' Warm-water sensors run to index 100.
                For iZaehler = 1 To 100
                    ST_Archiv.astTemperaturSensorWarmWasser(iZaehler) = adsClient.ReadAny(aiTemperaturSensorWW_uebertragung(iZaehler), ST_Archiv.astTemperaturSensorWarmWasser(1).GetType())
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try

            Try
                ' Each text is read with a length argument of 20. The first failing read skips the
                ' rest, and errors here show a message.
                ST_Archiv.sAMS_NET_ID = adsClient.ReadAny(iAmsNetID_uebertragung, GetType(String), {20}).ToString
                ST_Archiv.sProjekt = adsClient.ReadAny(iProjekt_uebertragung, GetType(String), {20}).ToString
                ST_Archiv.sAnlage = adsClient.ReadAny(iAnlage_uebertragung, GetType(String), {20}).ToString
                ST_Archiv.sBearbeiter = adsClient.ReadAny(iBearbeiter_uebertragung, GetType(String), {20}).ToString


            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try

            ' The text boxes are filled even after a failed read, and then show whatever ST_Archiv
            ' held before.
            ip.Text = ST_Archiv.sAMS_NET_ID
            TextBox1.Text = ST_Archiv.sProjekt
            TextBox2.Text = ST_Archiv.sAnlage
            TextBox4.Text = ST_Archiv.sBearbeiter


            'Kanäle in comboboxen Aktuallisieren:
            Kanal_Aktuallisieren()

            'Alle Sensoren im Baum anzeigen:
            TemperaturSensoren_Aktuallisieren_AVentile()
            TemperaturSensoren_Aktuallisieren_CVentile()
            VolumenSensoren_Aktuallisieren_C_Ventile()
            VolumenSensoren_Aktuallisieren_B_Ventile()

            'Baum aktuallisieren
            Baum_Aktuallisieren()

            'Datum Sensor WW im Baum anzeigen
            SensorWW_anzeigen()

            'Kanalberechnung anzeigen
            grafik_anzeigen()

            'Datenausgabefenster Aktuallisieren
            Hand()


            'Volumen Sensor aktuallisieren
            VolumenSensoren_Kanal_Aktuallisieren()

            ' The selection handlers are called directly with the menu's sender and arguments.
            ' This redraws the detail views from the newly read data without the user changing a
            ' selection. They come after the refresh calls above, so they work on combo boxes that
            ' have already been updated.
            cb_Ventil_c_SelectedIndexChanged(sender, e)
            cbVentil_SelectedIndexChanged_1(sender, e)
            cbVentil_b_SelectedIndexChanged_1(sender, e)
            cbSensor_SelectedIndexChanged(sender, e)
            cbT_Sensor_SelectedIndexChanged(sender, e)
            cbGeberit_nummer_SelectedIndexChanged(sender, e)


        End If
    End Sub
#End Region

End Class
