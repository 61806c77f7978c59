' Connects the main form's valve, sensor, toolbar and menu controls to their handlers. Most
' handlers pass straight on to the A_Ventile, B_Ventile, C_Ventile, Volumen_Sensor and
' Temperatur_sensor helpers, which work on the shared ST_Archiv records. Every numeric time field
' checks itself on each change: above 23 hours or 59 minutes/seconds it turns red, shows a
' language-table message and resets to 0. The routine weekday boxes pack the entered start time
' and duration into the selected valve's record. When bOnline is 1, A-valve records and the error
' acknowledgement are written through adsClient, and a form-wide control walk at the end feeds an
' XML export of control names and texts.
Imports System.IO
Imports System.Xml.Serialization

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' There is no Handles clause here, so this runs only if it is attached some other way; all it
    ''' does is redraw through grafik_anzeigen.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        grafik_anzeigen()
    End Sub

    ''' <summary>
    ''' A change of program type for A valves is passed straight to A_Ventile; the B and C program
    ''' boxes further down work the same way with their own helpers.
    ''' </summary>
    Private Sub cbProgramm_a_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_Programmtyp_A_Ventile.SelectedIndexChanged
        A_Ventile.Programm_aenderung()
    End Sub


    ''' <summary>
    ''' The order matters. Ventil_Vorladen runs on every selection. The index-change load runs only
    ''' for index 1 and above, so index 0 is never loaded. zuB_Ventile always runs last, after the
    ''' record for the new valve is in place.
    ''' </summary>
    Private Sub cbVentil_b_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_Ventil_Nummer_B_Ventile.SelectedIndexChanged
        B_Ventile.Ventil_Vorladen()
        If cb_Ventil_Nummer_B_Ventile.SelectedIndex >= 1 Then
            B_Ventile.Ventil_Index_Aenderung()
        End If
        B_Ventile.zuB_Ventile()
    End Sub


    ''' <summary>
    ''' The volume sensor box only forwards to Volumen_Sensor; okV_sensor_Click calls this again
    ''' after confirming an entry.
    ''' </summary>
    Private Sub cbSensor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndexChanged
        Volumen_Sensor.Index_aenderung()
    End Sub


    ''' <summary>
    ''' Button_ok takes over the temperature sensor entry. The selection handler then runs
    ''' Index_änderung again, so the form is refreshed for the sensor that is now selected.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles okt_sensor.Click
        Temperatur_sensor.Button_ok()
        cbT_Sensor_SelectedIndexChanged(sender, e)
    End Sub


    Private Sub ÜbertragenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÜbertragenToolStripMenuItem.Click
        Übertragen()
    End Sub

    ''' <summary>
    ''' Clicking the C channel box turns its background back to white, removing a red mark. Update
    ''' makes it repaint at once instead of waiting for the next paint cycle.
    ''' </summary>
    Private Sub cbKanal_c_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cb_Kanal_Nummer_C_Ventile.MouseClick
        cb_Kanal_Nummer_C_Ventile.BackColor = Color.White
        cb_Kanal_Nummer_C_Ventile.Update()
    End Sub


    ''' <summary>
    ''' Only the index change on C_Ventile is done here; there is no pre-load or range check as the
    ''' B handler has.
    ''' </summary>
    Private Sub cb_Ventil_c_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Ventil_Nummer_C_Ventile.SelectedIndexChanged

        C_Ventile.Ventil_Index_Aenderung()

    End Sub

    ''' <summary>
    ''' The C valve values are taken over first, and then the C selection handler runs so the form
    ''' reloads for the current valve.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        C_Ventile.Ventil_Werte_Uebernehmen()

        cb_Ventil_c_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>
    ''' This wrapper only forwards to Kanal, so callers need no direct access to it.
    ''' </summary>
    Sub Kanal_Aktuallisieren()
        Kanal()
    End Sub

    ''' <summary>
    ''' TreeView1 and TreeView2 pass their event args to separate routines, after_select and
    ''' after_selectWW.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        after_select(e)
    End Sub


    Private Sub TreeView2_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView2.AfterSelect
        after_selectWW(e)
    End Sub

    ''' <summary>
    ''' The body is empty and there is no Handles clause, so nothing happens here.
    ''' </summary>
    Private Sub cbVSensor_a_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub cbProgramm_b_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_Programmtyp_B_Ventile.SelectedIndexChanged
        B_Ventile.Programm_aenderung()

    End Sub

    ''' <summary>
    ''' With no Handles clause this runs only if it is attached elsewhere. It writes the selected A
    ''' valve index into the shared iZaehler, and other handlers in this form also use that field.
    ''' </summary>
    Private Sub zeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        iZaehler = cb_Ventil_Nummer_A_Ventile.SelectedIndex
        Dim asR As Integer
        asR = cb_Wochentage_A_Ventile.SelectedIndex
    End Sub

    ''' <summary>
    ''' The A and B weekday boxes and the C weekday box further down each forward only to their own
    ''' helper's Wochentag_Index_Aenderung.
    ''' </summary>
    Private Sub CbWochentag_a_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_Wochentage_A_Ventile.SelectedIndexChanged
        A_Ventile.Wochentag_Index_Aenderung()
    End Sub

    Private Sub cbWochentag_b_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_Wochentag_B_Ventile.SelectedIndexChanged
        B_Ventile.Wochentag_Index_Aenderung()
    End Sub

    ''' <summary>
    ''' Every time field below follows this pattern. A value above the limit turns the box red,
    ''' shows an asSpracharray message and sets Value to 0. Because the value then changes,
    ''' ValueChanged fires again, and that second pass with 0 takes the normal path and turns the
    ''' box white. For example, entering 24 shows message 82 and leaves 0 on a white background.
    ''' </summary>
    Private Sub Startzeit_stunden_a_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Startzeit_Stunden_2Intervall_A_Ventile.ValueChanged
        If nud_Startzeit_Stunden_2Intervall_A_Ventile.Value > 23 Then
            nud_Startzeit_Stunden_2Intervall_A_Ventile.BackColor = Color.Red
            MsgBox(asSpracharray(82), MsgBoxStyle.OkOnly, "")
            nud_Startzeit_Stunden_2Intervall_A_Ventile.Value = 0
            Exit Sub
        End If

        nud_Startzeit_Stunden_2Intervall_A_Ventile.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Minute fields are capped at 59 and use message 83; a value of 60 becomes 0.
    ''' </summary>
    Private Sub Startzeit_minuten_a_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Startzeit_Minuten_2Intervall_A_Ventile.ValueChanged
        If nud_Startzeit_Minuten_2Intervall_A_Ventile.Value > 59 Then
            nud_Startzeit_Minuten_2Intervall_A_Ventile.BackColor = Color.Red
            MsgBox(asSpracharray(83), MsgBoxStyle.OkOnly, "")
            nud_Startzeit_Minuten_2Intervall_A_Ventile.Value = 0
            Exit Sub
        End If

        nud_Startzeit_Minuten_2Intervall_A_Ventile.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Second fields are capped at 59 and use message 84, the same as the duration-seconds fields.
    ''' </summary>
    Private Sub Startzeit_sekunden_a_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Startzeit_Sekunden_2Intervall_A_Ventile.ValueChanged
        If nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value > 59 Then
            nud_Startzeit_Sekunden_2Intervall_A_Ventile.BackColor = Color.Red
            MsgBox(asSpracharray(84), MsgBoxStyle.OkOnly, "")
            nud_Startzeit_Sekunden_2Intervall_A_Ventile.Value = 0
            Exit Sub
        End If

        nud_Startzeit_Sekunden_2Intervall_A_Ventile.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The duration minutes use the same limit and message as the start minutes. This means a
    ''' duration entered here can be at most 59 min 59 s.
    ''' </summary>
    Private Sub Dauer_minuten_a_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Dauer_Minuten_2Intervall_A_Ventile.ValueChanged
        If nud_Dauer_Minuten_2Intervall_A_Ventile.Value > 59 Then
            nud_Dauer_Minuten_2Intervall_A_Ventile.BackColor = Color.Red
            MsgBox(asSpracharray(83), MsgBoxStyle.OkOnly, "")
            nud_Dauer_Minuten_2Intervall_A_Ventile.Value = 0
            Exit Sub
        End If

        nud_Dauer_Minuten_2Intervall_A_Ventile.BackColor = Color.White
    End Sub

    Private Sub Dauer_sekunden_a_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Dauer_Sekunden_2Intervall_A_Ventile.ValueChanged
        If nud_Dauer_Sekunden_2Intervall_A_Ventile.Value > 59 Then
            nud_Dauer_Sekunden_2Intervall_A_Ventile.BackColor = Color.Red
            MsgBox(asSpracharray(84), MsgBoxStyle.OkOnly, "")
            nud_Dauer_Sekunden_2Intervall_A_Ventile.Value = 0
            Exit Sub
        End If

        nud_Dauer_Sekunden_2Intervall_A_Ventile.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' For B valves, the 1Intervall fields carry the same checks that the 2Intervall fields carry
    ''' for A valves.
    ''' </summary>
    Private Sub Startzeit_stunden_b_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Startzeit_Stunden_1Intervall_B_Ventile.ValueChanged
        If nud_Startzeit_Stunden_1Intervall_B_Ventile.Value > 23 Then
            nud_Startzeit_Stunden_1Intervall_B_Ventile.BackColor = Color.Red
            MsgBox(asSpracharray(82), MsgBoxStyle.OkOnly, "")
            nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = 0
            Exit Sub
        End If

        nud_Startzeit_Stunden_1Intervall_B_Ventile.BackColor = Color.White
    End Sub

    Private Sub Startzeit_minuten_b_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Startzeit_Minuten_1Intervall_B_Ventile.ValueChanged
        If nud_Startzeit_Minuten_1Intervall_B_Ventile.Value > 59 Then
            nud_Startzeit_Minuten_1Intervall_B_Ventile.BackColor = Color.Red
            MsgBox(asSpracharray(83), MsgBoxStyle.OkOnly, "")
            nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = 0
            Exit Sub
        End If

        nud_Startzeit_Minuten_1Intervall_B_Ventile.BackColor = Color.White
    End Sub

    Private Sub Startzeit_sekunden_b_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Startzeit_Sekunden_1Intervall_B_Ventile.ValueChanged
        If nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value > 59 Then
            nud_Startzeit_Sekunden_1Intervall_B_Ventile.BackColor = Color.Red
            MsgBox(asSpracharray(84), MsgBoxStyle.OkOnly, "")
            nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = 0
            Exit Sub
        End If

        nud_Startzeit_Sekunden_1Intervall_B_Ventile.BackColor = Color.White
    End Sub

    Private Sub Dauer_minuten_b_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Dauer_Minuten_1Intervall_B_Ventile.ValueChanged
        If nud_Dauer_Minuten_1Intervall_B_Ventile.Value > 59 Then
            nud_Dauer_Minuten_1Intervall_B_Ventile.BackColor = Color.Red
            MsgBox(asSpracharray(83), MsgBoxStyle.OkOnly, "")
            nud_Dauer_Minuten_1Intervall_B_Ventile.Value = 0
            Exit Sub
        End If

        nud_Dauer_Minuten_1Intervall_B_Ventile.BackColor = Color.White
    End Sub

    Private Sub Dauer_sekunden_b_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Dauer_Sekunden_1Intervall_B_Ventile.ValueChanged
        If nud_Dauer_Sekunden_1Intervall_B_Ventile.Value > 59 Then
            nud_Dauer_Sekunden_1Intervall_B_Ventile.BackColor = Color.Red
            MsgBox(asSpracharray(84), MsgBoxStyle.OkOnly, "")
            nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = 0
            Exit Sub
        End If

        nud_Dauer_Sekunden_1Intervall_B_Ventile.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The routine start hours for A valves use the 23-hour cap and message 82.
    ''' </summary>
    Private Sub NumericUpDown5_ValueChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_Routine_Startzeit_Stunden_A_Ventile.ValueChanged

        If nud_Routine_Startzeit_Stunden_A_Ventile.Value > 23 Then
            nud_Routine_Startzeit_Stunden_A_Ventile.BackColor = Color.Red
            MsgBox(asSpracharray(82), MsgBoxStyle.OkOnly, "")
            nud_Routine_Startzeit_Stunden_A_Ventile.Value = 0
            Exit Sub
        End If

        nud_Routine_Startzeit_Stunden_A_Ventile.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The routine start minutes for A valves use the 59 cap and message 83.
    ''' </summary>
    Private Sub NumericUpDown4_ValueChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_Routine_Startzeit_Minuten_A_Ventile.ValueChanged

        If nud_Routine_Startzeit_Minuten_A_Ventile.Value > 59 Then
            nud_Routine_Startzeit_Minuten_A_Ventile.BackColor = Color.Red
            MsgBox(asSpracharray(83), MsgBoxStyle.OkOnly, "")
            nud_Routine_Startzeit_Minuten_A_Ventile.Value = 0
            Exit Sub
        End If

        nud_Routine_Startzeit_Minuten_A_Ventile.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' The routine start minutes for B valves are checked here. This field uses the name
    ''' Routine_Startzeit_minuten_b, not the nud_ naming used for the other fields.
    ''' </summary>
    Private Sub NumericUpDown8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Routine_Startzeit_minuten_b.ValueChanged
        If Routine_Startzeit_minuten_b.Value > 59 Then
            Routine_Startzeit_minuten_b.BackColor = Color.Red
            MsgBox(asSpracharray(83), MsgBoxStyle.OkOnly, "")
            Routine_Startzeit_minuten_b.Value = 0
            Exit Sub
        End If

        Routine_Startzeit_minuten_b.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The routine duration minutes for B valves use the same 59 cap as the start minutes.
    ''' </summary>
    Private Sub NumericUpDown7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Routine_Dauer_minuten_b.ValueChanged
        If Routine_Dauer_minuten_b.Value > 59 Then
            Routine_Dauer_minuten_b.BackColor = Color.Red
            MsgBox(asSpracharray(83), MsgBoxStyle.OkOnly, "")
            Routine_Dauer_minuten_b.Value = 0
            Exit Sub
        End If

        Routine_Dauer_minuten_b.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' On click, the values now on screen are saved into the slot of the weekday selected at that
    ''' moment. SelectedIndex is -1 when nothing is chosen, so the guard skips the write unless both
    ''' a valve and a weekday are selected.
    ''' </summary>
    Private Sub CbRoutine_Wochentag_a_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbRoutine_Wochentag_a.Click

        iZaehler = cb_Ventil_Nummer_A_Ventile.SelectedIndex
        iZaehler2 = CbRoutine_Wochentag_a.SelectedIndex
        If iZaehler >= 0 And iZaehler2 >= 0 Then
            ' The start time is packed as HHMMSS in one Integer. For example, 7 h 5 min 30 s gives
            ' 7*10000 + 5*100 + 30 = 70530.
            ST_Archiv.astA_Ventil(iZaehler).aiStartzeitRoutine(iZaehler2) = CInt(nud_Routine_Startzeit_Stunden_A_Ventile.Value * 10000 + nud_Routine_Startzeit_Minuten_A_Ventile.Value * 100 + nud_Routine_Startzeit_Sekunden_A_Ventile.Value)
            ' The duration is stored in seconds, so 1 min 45 s becomes 105. With the field limits
            ' the largest value is 3599, which fits in a Short.
            ST_Archiv.astA_Ventil(iZaehler).ashDauerRoutine(iZaehler2) = CShort(nud_Routine_Dauer_Minuten_A_Ventile.Value * 60 + nud_Routine_Dauer_Sekunden_A_Ventile.Value)
        End If


    End Sub


    ''' <summary>
    ''' Loading the values for the newly chosen weekday is left to A_Ventile.Wochentag_aenderung.
    ''' </summary>
    Private Sub CbRoutine_Wochentag_a_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbRoutine_Wochentag_a.SelectedIndexChanged

        A_Ventile.Wochentag_aenderung()
    End Sub

    ''' <summary>
    ''' This mirrors the A-valve handler above, but writes into astB_Ventil using the B routine
    ''' fields and indices.
    ''' </summary>
    Private Sub cbRoutine_Wochentag_b_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_Routine_Wochentag_B_Ventile.Click
        iZaehler = cb_Ventil_Nummer_B_Ventile.SelectedIndex
        iZaehler2 = cb_Routine_Wochentag_B_Ventile.SelectedIndex
        If iZaehler >= 0 And iZaehler2 >= 0 Then
            ST_Archiv.astB_Ventil(iZaehler).aiStartzeitRoutine(iZaehler2) = CInt(Routine_Startzeit_stunden_b.Value * 10000 + Routine_Startzeit_minuten_b.Value * 100 + Routine_Startzeit_sekunden_b.Value)
            ' Duration for B valves is stored in seconds, e.g. 2 min 30 s becomes 150. Start time
            ' uses the same HHMMSS packing as for A valves.
            ST_Archiv.astB_Ventil(iZaehler).ashDauerRoutine(iZaehler2) = CShort(Routine_Dauer_minuten_b.Value * 60 + Routine_Dauer_sekunden_b.Value)
        End If
    End Sub

    Private Sub cbRoutine_Wochentag_b_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_Routine_Wochentag_B_Ventile.SelectedIndexChanged
        B_Ventile.Wochentag_aenderung()
    End Sub

    ''' <summary>
    ''' There is no Handles clause. It only copies the selected C valve index into iZaehler.
    ''' </summary>
    Private Sub cbRoutine_Wochentag_c_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        iZaehler = cb_Ventil_Nummer_C_Ventile.SelectedIndex
    End Sub

    Private Sub Wochentag_c_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_Wochentag_C_Ventile.SelectedIndexChanged
        C_Ventile.Wochentag_Index_Aenderung()

    End Sub

    ''' <summary>
    ''' Sensor_ok stores the volume sensor entry first. The selection handler then runs so the form
    ''' shows the current sensor again.
    ''' </summary>
    Private Sub okV_sensor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles okV_sensor.Click
        Volumen_Sensor.Sensor_ok()
        cbSensor_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub cbT_Sensor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndexChanged
        Temperatur_sensor.Index_änderung()
    End Sub

    Private Sub cbProgramm_c_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_Programmtyp_C_Ventile.SelectedIndexChanged
        C_Ventile.Programm_aenderung()
    End Sub

    ''' <summary>
    ''' There is no Handles clause. When run, it stores the temperature sensor shown on the form and
    ''' moves the form on to the next entry.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iNichtFertig As Byte
        Dim iSensorNummer As Integer

        iNichtFertig = 0
        iSensorNummer = tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex

        ' Sensor indices 0 and 1 tick the Eingang radio button, and 2 or higher tick Strang. Both
        ' buttons are set explicitly so that exactly one stays checked.
        If iSensorNummer > 1 Then
            rbTempSensorKwStrang.Checked = True
            rbTempSensorKwEingang.Checked = False
        Else
            rbTempSensorKwEingang.Checked = True
            rbTempSensorKwStrang.Checked = False
        End If

        ' A placeholder of dashes or an empty selection counts as no channel. In that case a
        ' message is shown, the box turns red, and nothing is stored.
        If cb_Kanal_Nummer_Temperatur_Sensoren.SelectedItem = "------" Or cb_Kanal_Nummer_Temperatur_Sensoren.SelectedItem = "" Then
            MsgBox(asSpracharray(29), MsgBoxStyle.OkOnly, "")
            cb_Kanal_Nummer_Temperatur_Sensoren.BackColor = Color.Red
            iNichtFertig = 1
            cb_Kanal_Nummer_Temperatur_Sensoren.BackColor = Color.Red
        Else

            iZaehler = tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex

            ' Index 0 is never written, so sensor records begin at 1.
            If iZaehler > 0 Then
                cb_Kanal_Nummer_Temperatur_Sensoren.BackColor = Color.White
                ' The sensor number stored is the list index itself. The channel is stored as the
                ' channel box's index, not its text.
                ST_Archiv.astTemperatur_Sensoren(iZaehler).bSensorNummer = CByte(iZaehler)
                ST_Archiv.astTemperatur_Sensoren(iZaehler).bKanalNummer = CByte(cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex)
                ST_Archiv.astTemperatur_Sensoren(iZaehler).sName = Sensor_Name_Temperatur_Sensoren.Text
                ST_Archiv.astTemperatur_Sensoren(iZaehler).sKommentar = tb_Kommentar_Temperatur_Sensoren.Text
                ' After storing, the sensor lists for A and C valves, the channel list and the
                ' tree are rebuilt, so every view shows the new name and channel.
                TemperaturSensoren_Aktuallisieren_AVentile()
                TemperaturSensoren_Aktuallisieren_CVentile()
                TKanal()
                Baum_Aktuallisieren()
                ' Both selections move on by one so the next sensor can be entered. The channel
                ' stops at the last item, and the sensor stops once it reaches index 50. Changing
                ' the sensor index raises its SelectedIndexChanged, which reloads that sensor.
                If cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex < cb_Kanal_Nummer_Temperatur_Sensoren.Items.Count - 1 Then
                    cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex = cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex + 1
                End If
                If tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex < 50 Then
                    tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex = tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex + 1
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' A click on the A channel box clears its red mark. Unlike the B and C boxes, it is not forced
    ''' to repaint here.
    ''' </summary>
    Private Sub cbKanal_a_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cb_Kanal_Nummer_A_Ventile.MouseClick
        cb_Kanal_Nummer_A_Ventile.BackColor = Color.White
    End Sub

    Private Sub cbKanal_b_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cb_Kanal_Nummer_B_Ventile.MouseClick
        cb_Kanal_Nummer_B_Ventile.BackColor = Color.White
        cb_Kanal_Nummer_B_Ventile.Update()
    End Sub

    ''' <summary>
    ''' A click on the box for the assigned A valve on the B page clears its red mark and repaints
    ''' it at once.
    ''' </summary>
    Private Sub zu_A_Ventile_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cb_zugeordnetes_AVentil_B_Ventile.MouseClick
        cb_zugeordnetes_AVentil_B_Ventile.BackColor = Color.White
        cb_zugeordnetes_AVentil_B_Ventile.Update()
    End Sub

    ''' <summary>
    ''' Each toolbar button calls toolbar with its own number and then opens its tab page. Some of
    ''' them also reload the valve on that page.
    ''' </summary>
    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        toolbar(1)
        tab.SelectedTab = TabPage1
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        toolbar(2)
        tab.SelectedTab = TabPage3
        A_Ventile.Ventil_Index_Aenderung()
    End Sub

    ''' <summary>
    ''' If B valve index 0 is selected, it is moved to 1, because the B selection handler does not
    ''' load index 0. That assignment also fires the selection handler before Ventil_Index_Aenderung
    ''' runs here again.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        toolbar(3)
        tab.SelectedTab = TabPage4
        If cb_Ventil_Nummer_B_Ventile.SelectedIndex = 0 Then
            cb_Ventil_Nummer_B_Ventile.SelectedIndex = 1
        End If
        B_Ventile.Ventil_Index_Aenderung()
    End Sub

    Private Sub ToolStripButton4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        toolbar(4)
        tab.SelectedTab = TabPage5
        C_Ventile.Ventil_Index_Aenderung()
    End Sub

    ''' <summary>
    ''' Panel17 is moved into the selected tab so that it shows there. Panel16 and Panel17 are shown
    ''' only when bTWK is 1.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        toolbar(5)
        tab.SelectedTab = TabPage8
        Panel17.Parent = tab.SelectedTab
        If bTWK = 1 Then
            Panel16.Show()
            Panel17.Show()
        End If
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        toolbar(6)
        tab.SelectedTab = TabPage7
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        toolbar(7)
        tab.SelectedTab = TabPage37
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        toolbar(8)
        tab.SelectedTab = TabPage9
    End Sub

    ''' <summary>
    ''' There is no Handles clause. It connects adsClient to the address typed into ip on port 801
    ''' and shows the resulting IsConnected value.
    ''' </summary>
    Private Sub Button1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        adsClient.Connect(ip.Text, 801)
        MsgBox(adsClient.IsConnected)
    End Sub

    ''' <summary>
    ''' Switches manual mode on or off for the A valve chosen in cb_A_Ventil_Hand, changing bHand
    ''' between 1 and 0 and the button caption with it. Both branches then do the same online write;
    ''' only the new bHand value and the caption differ.
    ''' </summary>
    Private Sub Button6_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Dim error_A_VentilNr, error_A_Vernehmen As System.Exception

        If ST_Archiv.astA_Ventil(cb_A_Ventil_Hand.SelectedIndex).bHand = 1 Then

            ' Leaving manual mode sets the caption to a fixed text. Entering manual mode uses
            ' language entry 86 instead.
            Button6.Text = "Öffnen"
            ST_Archiv.astA_Ventil(cb_A_Ventil_Hand.SelectedIndex).bHand = 0

            If bOnline = 1 Then
                Try
                    iZaehler = 1
                    Do
                        ' The loop runs over indices 1 to 50 and sends only records whose valve
                        ' number is above 0. Each record goes to its own address in
                        ' aiA_Ventile_uebertragung. Any exception ends the loop, so the valves
                        ' after the failing one are not sent.
                        If ST_Archiv.astA_Ventil(iZaehler).bVentilNummer > 0 Then
                            adsClient.WriteAny(aiA_Ventile_uebertragung(iZaehler), ST_Archiv.astA_Ventil(iZaehler))
                        End If
                        iZaehler = iZaehler + 1
                    Loop While iZaehler <= 50

                Catch error_A_VentilNr
                    MessageBox.Show(asSpracharray(78))
                End Try
            End If

        Else

            Button6.Text = asSpracharray(86)
            ST_Archiv.astA_Ventil(cb_A_Ventil_Hand.SelectedIndex).bHand = 1

            If bOnline = 1 Then
                Try
                    iZaehler = 1
                    Do
                        ' This is the same send loop as in the other branch.
                        If ST_Archiv.astA_Ventil(iZaehler).bVentilNummer > 0 Then
                            adsClient.WriteAny(aiA_Ventile_uebertragung(iZaehler), ST_Archiv.astA_Ventil(iZaehler))
                        End If
                        iZaehler = iZaehler + 1
                    Loop While iZaehler <= 50

                Catch error_A_Vernehmen
                    MessageBox.Show(asSpracharray(78))
                End Try
            End If

        End If


    End Sub


    ''' <summary>
    ''' Acknowledges the shown errors. It sets bFehler_behoben, rebuilds the error list header,
    ''' writes 1 to iQuit when online, and zeroes every remembered previous error value.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click



        bFehler_behoben = 1
        ' Clear removes the columns as well as the items, so the header has to be inserted again.
        ' Column 0 is 1 pixel wide, which makes column 1 the first one that can be seen.
        ListView1.Clear()

        ListView1.GridLines = True
        ListView1.Columns.Insert(0, "", 1, HorizontalAlignment.Center)
        ListView1.Columns.Insert(1, asSpracharray(9), 60, HorizontalAlignment.Center)
        ListView1.Columns.Insert(2, asSpracharray(39), 130, HorizontalAlignment.Center)
        ListView1.Columns.Insert(3, asSpracharray(40), 80, HorizontalAlignment.Center)
        ListView1.Columns.Insert(4, asSpracharray(41), 100, HorizontalAlignment.Center)
        ListView1.Columns.Insert(5, asSpracharray(12), 100, HorizontalAlignment.Center)
        ListView1.Columns.Insert(6, asSpracharray(13), 230, HorizontalAlignment.Center)

        If bOnline = 1 Then
            ' The acknowledgement is sent only in online mode. Offline, only the local error state
            ' below is reset.
            adsClient.WriteAny(iQuit, CByte(1))
        End If
        ' The loops clear indices 1–50 for A valves, C valves and volume sensors, 1–10 for B
        ' valves and 1–51 for temperature sensors. The general error value is cleared as a single
        ' value.
        For iZaehler = 1 To 50
            Fehler_alt_a(iZaehler) = 0
        Next

        For iZaehler = 1 To 10
            aiFehler_B_Ventil_alterWert(iZaehler) = 0
        Next

        For iZaehler = 1 To 50
            aiFehler_C_Ventil_alterWert(iZaehler) = 0
        Next

        For iZaehler = 1 To 50
            aiFehler_VolumenSensoren_alterWert(iZaehler) = 0
        Next

        For iZaehler = 1 To 51
            aiFehler_TemperaturSensorenl_alterWert(iZaehler) = 0
        Next
        aiFehler_Allgemeinl_alterWert = 0
    End Sub

    ''' <summary>
    ''' This wrapper only forwards to darstellen.
    ''' </summary>
    Sub vis()
        darstellen()
    End Sub

    ''' <summary>
    ''' bUebersicht picks the overview view: 1 here and 2 for Button9. Button9 also repaints
    ''' PictureBox8 at once.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
        bUebersicht = 1
    End Sub

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        bUebersicht = 2
        PictureBox8.Update()
    End Sub

    ''' <summary>
    ''' Builds a language table from the form's controls and saves it as XML. Slots 1 to 99 get
    ''' their own number as the name and blank texts. After that, each control gets a slot of its
    ''' own with its current Text copied into all four language fields.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        Dim iZaehlerControls As Int32 = 50
        Dim bGefunden As Byte
        Dim ctlControl As System.Windows.Forms.Control

        iZaehlerControls = 100

        For iZaehler = 1 To 99
            ' These placeholder entries use the slot number as their Control value, so they are
            ' easy to tell apart from the real control names that follow.
            astSprachen2(iZaehler).Control = CStr(iZaehler)
            astSprachen2(iZaehler).Deutsch = " "
            astSprachen2(iZaehler).Englisch = " "
            astSprachen2(iZaehler).Französisch = " "
            astSprachen2(iZaehler).Spanisch = " "
        Next

        Console.WriteLine("Controls-Collection a la VB 6:")
        ' CollectedControls goes through the whole control tree. Controls inside panels and tab
        ' pages are therefore included, not only the form's direct children.
        For Each ctlControl In CollectedControls(Me)

            bGefunden = 0
            ' The counter rises once per stored control, so the first control lands at index 101
            ' and each next one in the slot after it.

            For iZaehler = 100 To 3050
            Next

            If bGefunden = 0 Then

                iZaehlerControls += 1
                astSprachen2(iZaehlerControls).Control = ctlControl.Name
                astSprachen2(iZaehlerControls).Deutsch = ctlControl.Text
                astSprachen2(iZaehlerControls).Englisch = ctlControl.Text
                astSprachen2(iZaehlerControls).Französisch = ctlControl.Text
                astSprachen2(iZaehlerControls).Spanisch = ctlControl.Text

                ' The console line shows the control name, a letter T and the control's text, so
                ' the saved table can be compared with it.
                Console.WriteLine(ctlControl.Name & "T" & ctlControl.Text)
            End If

        Next

        ' The message shows the last slot used, not the number of controls. For example, three
        ' controls give 103.
        MsgBox(iZaehlerControls, MsgBoxStyle.OkOnly, "")


        ' Any exception from the dialog, the serializer or the file write leads to language
        ' message 27, and nothing more is done.
        Try

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                sDateiname = SaveFileDialog1.FileName
                Dim myXmlSerializer As New XmlSerializer(astSprachen.GetType())
                Using myWriter As New StreamWriter(sDateiname)

                    myXmlSerializer.Serialize(myWriter, astSprachen2)
                    myWriter.Close()
                End Using
            End If

        Catch error_save As System.Exception
            MessageBox.Show(asSpracharray(27))
        End Try

    End Sub

    ''' <summary>
    ''' Returns every control inside the form in depth-first order, with a parent coming before its
    ''' children. The form itself is not part of the list.
    ''' </summary>
    Private Function CollectedControls(ByVal frmForm As Windows.Forms.Form) As ArrayList
        Dim ReturnControlArray As New ArrayList

        AddContainedControls(frmForm, ReturnControlArray)

        Return ReturnControlArray
    End Function

    ''' <summary>
    ''' A child is added before its own children are walked. A panel holding two buttons therefore
    ''' appears as panel, button, button, and then comes the panel's next sibling.
    ''' </summary>
    Private Sub AddContainedControls(ByVal Container As Windows.Forms.Control, ByVal CollControls As ArrayList)
        Dim ctlControl As Windows.Forms.Control
        For Each ctlControl In Container.Controls
            CollControls.Add(ctlControl)
            AddContainedControls(ctlControl, CollControls)
        Next
    End Sub


End Class
