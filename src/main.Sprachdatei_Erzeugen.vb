' Three jobs of the main form live here: copying the C-valve timing fields into a buffer for the
' paste buttons, rebuilding the language XML that ties control names to German, English, French
' and Spanish texts, and reading valve and sensor settings from the controller over ADS. The
' language routine loads astSprachen from disk and fills asSpracharray with message texts. It then
' writes German texts onto the form's controls, registers controls that have no entry, tidies the
' table and saves it back to the same file. The ADS routine fills ST_Archiv group by group, shows
' its header strings in the text boxes, then refreshes the tree, graphics and selection panels.
' Error boxes take their text from asSpracharray, so their wording depends on what that array held
' last.
Imports System.IO
Imports System.Xml.Serialization
Imports TwinCAT.Ads

Partial Public Class main
    Inherits System.Windows.Forms.Form


    Public sProjekt As String
    Public sAnlage As String
    Public sBearbeiter As String

    ''' <summary>
    ''' The three text boxes receive ST_Archiv.sProjekt, sAnlage and sBearbeiter after a controller
    ''' read.
    ''' </summary>
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Copy button for a C-valve day: takes the values now in the C-valve controls into slot 1 of
    ''' astC_Ventil_ZeitenSpeicher_Tag and leaves only the day paste button enabled. Minutes and
    ''' seconds become plain seconds, so 2 min 30 s gives 150.
    ''' </summary>
    Private Sub Button89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btKopieren_T_C.Click
        btEinfuegen_T_C.Enabled = True
        btEinfügen_W_C.Enabled = False
        iZaehler2 = nud_Wochentag_C_Ventile.SelectedIndex
        astC_Ventil_ZeitenSpeicher_Tag(1).iMaxSpuelzeit = (nud_maxSpuelzeit_Minuten_C_Ventile.Value * 60) + nud_maxSpuelzeit_Sekunden_C_Ventile.Value
        astC_Ventil_ZeitenSpeicher_Tag(1).bStartdeltaTemperatur = nud_Temperatur_Start_C_Ventile.Value
        astC_Ventil_ZeitenSpeicher_Tag(1).bStoppdeltaTemperatur = nud_Temperatur_Stopp_C_Ventile.Value
        ' The selected weekday is only checked to be set, since SelectedIndex is -1 with nothing
        ' selected. The max flush time and temperature deltas above are copied even then. The
        ' values below go into the Sonntag arrays, whatever day is chosen.
        If iZaehler2 >= 0 Then
            astC_Ventil_ZeitenSpeicher_Tag(1).iSperrzeit_start = (nud_Sperrzeit_Start_Stunden_C_Ventile.Value * 10000) + (nud_Sperrzeit_Start_Minuten_C_Ventile.Value * 100) + nud_Sperrzeit_Start_Sekunden_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).iSperrzeit_stopp = (nud_Sperrzeit_End_Stunden_C_Ventile.Value * 10000) + (nud_Sperrzeit_End_Minuten_C_Ventile.Value * 100) + nud_Sperrzeit_End_Sekunden_C_Ventile.Value
            ' Startzeiten,
            ' Startzeit =Stunden Min und Sekunden in einem int(Zahl)
            ' ganz rechts sekunde dann minute und dann stunde
            ' Stunden *10000, Minuten *100
            ' Beispiel 11 Uhr 45 Minuten 10 Sekunden = 114510

            astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(0) = (nud_Startzeit_Stunden_1Intervall_C_Ventile.Value * 10000) + (nud_Startzeit_Minuten_1Intervall_C_Ventile.Value * 100) + nud_Startzeit_Sekunden_1Intervall_C_Ventile.Value
            ' Hours of intervals 2 to 5 come from the Startzeit_stunden_c_ controls, not the nud_
            ' controls used for interval 1.
            astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(1) = (Startzeit_stunden_c_2.Value * 10000) + (nud_Startzeit_Minuten_2Intervall_C_Ventile.Value * 100) + nud_Startzeit_Sekunden_2Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(2) = (Startzeit_stunden_c_3.Value * 10000) + (nud_Startzeit_Minuten_3Intervall_C_Ventile.Value * 100) + nud_Startzeit_Sekunden_3Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(3) = (Startzeit_stunden_c_4.Value * 10000) + (nud_Startzeit_Minuten_4Intervall_C_Ventile.Value * 100) + nud_Startzeit_Sekunden_4Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiStartzeitenSonntag(4) = (Startzeit_stunden_c_5.Value * 10000) + (nud_Startzeit_Minuten_5Intervall_C_Ventile.Value * 100) + nud_Startzeit_Sekunden_5Intervall_C_Ventile.Value

            'Ads Dauer
            astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(0) = (nud_Dauer_Minuten_1Intervall_C_Ventile.Value * 60) + nud_Dauer_Sekunden_1Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(1) = (nud_Dauer_Minuten_2Intervall_C_Ventile.Value * 60) + nud_Dauer_Sekunden_2Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(2) = (nud_Dauer_Minuten_3Intervall_C_Ventile.Value * 60) + nud_Dauer_Sekunden_3Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(3) = (nud_Dauer_Minuten_4Intervall_C_Ventile.Value * 60) + nud_Dauer_Sekunden_4Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiDauerSonntag(4) = (nud_Dauer_Minuten_5Intervall_C_Ventile.Value * 60) + nud_Dauer_Sekunden_5Intervall_C_Ventile.Value

            'maxSpülzeit
            astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(0) = (nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value * 60) + nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(1) = (nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value * 60) + nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(2) = (nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value * 60) + nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(3) = (nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value * 60) + nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelzeitSonntag(4) = (nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value * 60) + nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Value

            'Spülmenge
            astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(0) = nud_Spuelmenge_1Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(1) = nud_Spuelmenge_2Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(2) = nud_Spuelmenge_3Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(3) = nud_Spuelmenge_4Intervall_C_Ventile.Value
            astC_Ventil_ZeitenSpeicher_Tag(1).audiSpuelmengeSonntag(4) = nud_Spuelmenge_5Intervall_C_Ventile.Value
        End If
    End Sub

    ''' <summary>
    ''' Pasting the day buffer is left to C_Ventile.einfuegen_T; the copy button above enables this
    ''' button.
    ''' </summary>
    Private Sub Button87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEinfuegen_T_C.Click
        C_Ventile.einfuegen_T()
    End Sub

    ''' <summary>
    ''' Week paste is left to C_Ventile.einfuegen_W; the day copy button disables this button.
    ''' </summary>
    Private Sub Button86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEinfügen_W_C.Click
        C_Ventile.einfuegen_W()
    End Sub

    ''' <summary>
    ''' Rebuilds the language table. Entries 1 to 201 hold message texts, and entries from 202 on
    ''' pair a control name with its texts. The method loads the file, applies and extends it
    ''' against the controls on this form, fills missing English from matching German texts, drops
    ''' entries for controls no longer present and saves the result to the same path.
    ''' </summary>
    Private Sub Button20_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSpracheErzeugen.Click
        Dim score_file As StreamWriter
        Dim exists As Boolean
        Dim XmlS As XmlSerializer
        Dim bControl_vorhanden As Boolean
        Dim iVergleich As Integer
        ' Every slot gets a fresh object, so without a file the loops below meet objects instead
        ' of Nothing.
        For iZaehler = 1 To 3050
            astSprachen(iZaehler) = New cSprachen
        Next
        For iZaehler = 1 To 3050
            astSprachen2(iZaehler) = New cSprachen
        Next
        Try
            sDateiname = "c:\Telviro\Sprachen.xml"
            ' Namen der Datei zum einlesen angeben
            Dim reader As New XmlSerializer(astSprachen.GetType)
            Using file As New System.IO.StreamReader(sDateiname)
                ' Deserialize replaces the whole array, and every loop below indexes up to 3050, so
                ' the file must hold at least 3051 entries. If there is no file, the fresh empty
                ' entries made above are written at the end, with the texts of the controls found now.
                astSprachen = reader.Deserialize(file)
            End Using
        Catch ex As Exception
            ' asSpracharray is refreshed only after this point, so this message uses the texts
            ' loaded earlier. A file that exists but cannot be read is left as it is.
            MessageBox.Show(asSpracharray(23))
            If Len(Dir(sDateiname, FileAttribute.Normal)) > 0 Then Exit Sub
        End Try


        ' Message texts are shifted by one: asSpracharray(n) holds the German text of entry n+1,
        ' so asSpracharray(23) reads entry 24 and asSpracharray(78) reads entry 79.
        For iZaehler = 1 To 200
            asSpracharray(iZaehler) = astSprachen(iZaehler + 1).Deutsch
        Next


        ' CollectedControls(Me) supplies the controls to translate. Any entry from 200 to 3050
        ' whose Control equals a control's name sets that control's Text to the German text; with
        ' duplicates the last match wins.
        For Each c As Control In CollectedControls(Me)
            ' found stays True when no entry matched, and that is the case that adds a new entry.
            Dim found As Boolean
            found = True
            For iZaehler = 200 To 3050
                If c.Name = astSprachen(iZaehler).Control Then
                    c.Text = astSprachen(iZaehler).Deutsch
                    found = False
                End If
            Next
            If found = True Then
                exists = False
                ' The first entry from 202 on with an empty Control takes the control's name and
                ' current text. The other languages get "0" as a not-yet-translated marker, and
                ' exists stops further slots being taken.
                For iZaehler = 202 To 3050
                    If Not exists = True Then
                        If astSprachen(iZaehler).Control = "" Then
                            ' The warning appears when slot 3048 is taken, leaving two free slots,
                            ' and the entry is still made.
                            If iZaehler = 3048 Then
                                MsgBox("Spracharray kein platz mehr")
                            End If
                            ' A message with the slot number and control name appears once for
                            ' each control added.
                            MsgBox(iZaehler & " " & c.Name)
                            astSprachen(iZaehler).Control = c.Name
                            astSprachen(iZaehler).Deutsch = c.Text
                            astSprachen(iZaehler).Englisch = "0"
                            astSprachen(iZaehler).Französisch = "0"
                            astSprachen(iZaehler).Spanisch = "0"
                            exists = True
                        End If
                    End If
                Next
            End If
        Next

        ' Cleanup pass over all 3050 entries: borrow an English text, remove entries whose control
        ' is gone, and blank entries without German text.
        For iZaehler = 1 To 3050
            If astSprachen(iZaehler).Englisch = "" Or astSprachen(iZaehler).Englisch = "0" Then
                ' Any entry with the same German text and a real English text supplies it, and the
                ' last such entry wins. Example: entry 250 has Deutsch "Start" and Englisch "0",
                ' and entry 300 has Deutsch "Start" and Englisch "Start", so entry 250 gets
                ' "Start". French and Spanish are not borrowed.
                For iVergleich = 1 To 3050
                    If astSprachen(iZaehler).Deutsch = astSprachen(iVergleich).Deutsch Then
                        If astSprachen(iVergleich).Englisch = "" Or astSprachen(iVergleich).Englisch = "0" Then
                        Else
                            astSprachen(iZaehler).Englisch = astSprachen(iVergleich).Englisch
                        End If
                    End If
                Next
            End If

            bControl_vorhanden = False
            ' The whole control list is walked again for each entry.
            For Each c As Control In CollectedControls(Me)
                If astSprachen(iZaehler).Control = c.Name Then
                    bControl_vorhanden = True
                End If
            Next
            If bControl_vorhanden = False Then
                ' Entries 1 to 201 hold message texts that belong to no control, so only entries
                ' above 201 are cleared when no control carries their name.
                If iZaehler > 201 Then
                    astSprachen(iZaehler).Control = ""
                    astSprachen(iZaehler).Deutsch = ""
                    astSprachen(iZaehler).Englisch = ""
                    astSprachen(iZaehler).Französisch = ""
                    astSprachen(iZaehler).Spanisch = ""
                End If
            End If
            ' An entry with German "" or "0" loses all its texts but keeps its Control name. Its
            ' slot is therefore not reused, and on the next run its control's Text is set to the
            ' empty German text.
            If astSprachen(iZaehler).Deutsch = "" Or astSprachen(iZaehler).Deutsch = "0" Then
                astSprachen(iZaehler).Deutsch = ""
                astSprachen(iZaehler).Englisch = ""
                astSprachen(iZaehler).Französisch = ""
                astSprachen(iZaehler).Spanisch = ""
            End If

        Next

        XmlS = New XmlSerializer(astSprachen.GetType) ' neue instanz der serialisierung erstellen
        ' A StreamWriter on this path replaces the file's content, so the saved file holds exactly
        ' the cleaned array.
        score_file = New StreamWriter(sDateiname) ' schreiber für die Datei anlegen
        XmlS.Serialize(score_file, astSprachen) ' speicherprozess anstossen und Datei mit den ihren Daten anlegen
        score_file.Close() ' stream zur datei schliessen

    End Sub

    ''' <summary>
    ''' Reads the configuration arrays from the controller when bOnline is 1 and rebuilds the views
    ''' from them; offline nothing happens. Each group has its own Try, so a failed read shows a
    ''' message and stops only that group's loop. Later entries of that group stay as they were, and
    ''' the other groups still load.
    ''' </summary>
    Private Sub Button20_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If bOnline = 1 Then
            Try
                For iZaehler = 1 To 50
                    ' ReadAny reads the variable behind the stored ADS handle as the type of
                    ' element 1, so element 1 must already exist. The object it returns is cast
                    ' back to cA_Ventil.
                    ST_Archiv.astA_Ventil(iZaehler) = DirectCast(adsClient.ReadAny(aiA_Ventile_uebertragung(iZaehler), ST_Archiv.astA_Ventil(1).GetType), cA_Ventil)
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try
            Try
                ' The archived fields are copied into astB_Ventil_Fuer_Steuerung first. For a
                ' valve number above 0, the whole element is then replaced by the controller's
                ' copy, which overrides those fields. Entries with number 0 keep only the archived
                ' values.
                For iZaehler = 1 To 10
                    astB_Ventil_Fuer_Steuerung(iZaehler).bVentilNummer = ST_Archiv.astB_Ventil(iZaehler).bVentilNummer
                    astB_Ventil_Fuer_Steuerung(iZaehler).bKanalNummer = ST_Archiv.astB_Ventil(iZaehler).bKanalNummer
                    astB_Ventil_Fuer_Steuerung(iZaehler).bSensor_Volumen = ST_Archiv.astB_Ventil(iZaehler).bSensor_Volumen
                    astB_Ventil_Fuer_Steuerung(iZaehler).bLaufzeitOeffnen = ST_Archiv.astB_Ventil(iZaehler).bLaufzeitOeffnen
                    astB_Ventil_Fuer_Steuerung(iZaehler).sName = ST_Archiv.astB_Ventil(iZaehler).sName
                    astB_Ventil_Fuer_Steuerung(iZaehler).sKommentar = ST_Archiv.astB_Ventil(iZaehler).sKommentar
                    If astB_Ventil_Fuer_Steuerung(iZaehler).bVentilNummer > 0 Then
                        astB_Ventil_Fuer_Steuerung(iZaehler) = DirectCast(adsClient.ReadAny(aiB_Ventile_uebertragung(iZaehler), astB_Ventil_Fuer_Steuerung(1).GetType), cB_Ventil_T)
                    End If
                Next


            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try

            Try
                For iZaehler = 1 To 50
                    ST_Archiv.astEntwaesserungen(iZaehler) = DirectCast(adsClient.ReadAny(aiEntwaesserungen_uebertragung(iZaehler), ST_Archiv.astEntwaesserungen(1).GetType), cEntwaesserungen)
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try
            Try
                For iZaehler = 1 To 50
                    ST_Archiv.astC_Ventil(iZaehler) = DirectCast(adsClient.ReadAny(aiC_Ventile_uebertragung(iZaehler), ST_Archiv.astC_Ventil(1).GetType), cC_Ventil)
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try

            Try
                ' Temperature sensors are read for 51 indices and warm-water sensors for 100. The
                ' handle and target arrays must be at least that large.
                For iZaehler = 1 To 51
                    ST_Archiv.astTemperatur_Sensoren(iZaehler) = DirectCast(adsClient.ReadAny(aiTemperaturSensoren_uebertragung(iZaehler), ST_Archiv.astTemperatur_Sensoren(1).GetType), cTemperatur_Sensoren)
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try

            Try
                For iZaehler = 1 To 50
                    ST_Archiv.astVolumen_Sensoren(iZaehler) = DirectCast(adsClient.ReadAny(aiVolumenSensoren_uebertragung(iZaehler), ST_Archiv.astVolumen_Sensoren(1).GetType), cVolumen_Sensoren)
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try
            Try
                For iZaehler = 1 To 100
                    ST_Archiv.astTemperaturSensorWarmWasser(iZaehler) = DirectCast(adsClient.ReadAny(aiTemperaturSensorWW_uebertragung(iZaehler), ST_Archiv.astTemperaturSensorWarmWasser(1).GetType), cTemperaturSensorWarmWasser)
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try
            ' The AMS Net ID and header strings are shown from ST_Archiv even when some reads
            ' above failed.
            ip.Text = ST_Archiv.sAMS_NET_ID
            TextBox1.Text = ST_Archiv.sProjekt
            TextBox2.Text = ST_Archiv.sAnlage
            TextBox4.Text = ST_Archiv.sBearbeiter


            ' The refresh calls come after every read group has been tried, so each works on
            ' whatever data the reads left.
            Kanal_Aktuallisieren()
            Temperatur_sensor.TemperaturSensoren_Aktuallisieren_AVentile()
            Volumen_Sensor.VolumenSensoren_Aktuallisieren_C_Ventile()
            Volumen_Sensor.VolumenSensoren_Aktuallisieren_B_Ventile()
            Temperatur_sensor.TemperaturSensoren_Aktuallisieren_CVentile()
            Baum_Aktuallisieren()
            Treeview.SensorWW_anzeigen()
            Darstellung.grafik_anzeigen()
            Handsteuerung.Hand()

            Volumen_Sensor.VolumenSensoren_Kanal_Aktuallisieren()
            ' Calling the selection handlers directly repeats their work for the current
            ' selections without any change of selection.
            cb_Ventil_c_SelectedIndexChanged(sender, e)
            cbVentil_SelectedIndexChanged_1(sender, e)
            cbVentil_b_SelectedIndexChanged_1(sender, e)
            cbSensor_SelectedIndexChanged(sender, e)
            cbT_Sensor_SelectedIndexChanged(sender, e)
            cbGeberit_nummer_SelectedIndexChanged(sender, e)
        End If
    End Sub

End Class
