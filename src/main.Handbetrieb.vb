Partial Class main

#Region "Temperatur, Entwässerungen, Sensoren WW"
    ''' <summary>
    ''' Both radio buttons share this handler. The check runs for whichever A valve is selected in
    ''' cb_Ventil_Nummer_A_Ventile, whose SelectedIndex is -1 when nothing is selected. A radio
    ''' button raises CheckedChanged both when it becomes checked and when it is unchecked.
    ''' </summary>
    Private Sub rbTemperaturA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAbsoluteTempA.CheckedChanged, rbDiffernzTempA.CheckedChanged
        A_Ventile.CheckEinstellungTemperatur(cb_Ventil_Nummer_A_Ventile.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Only the difference button of line C is wired here. It still fires when it loses its check,
    ''' so the C check re-runs both when this option is chosen and when it is left.
    ''' </summary>
    Private Sub rbDiffernzTempC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDiffernzTempC.CheckedChanged
        C_Ventile.CheckEinstellungTemperatur(cb_Ventil_Nummer_C_Ventile.SelectedIndex)
    End Sub

    ''' <summary>
    ''' A change of tab or of drainage weekday re-runs Geberit.Ventil_Index_Aenderung, so the
    ''' drainage view follows both selections. cbGeberit_nummer_SelectedIndexChanged does the same
    ''' for the drainage number.
    ''' </summary>
    Private Sub Entwaesserung_Auswahl_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged, cb_Geberit_Wochentag_Entwaesserung.SelectedIndexChanged
        Geberit.Ventil_Index_Aenderung()
    End Sub

    Private Sub btEinfuegen_T_H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEinfuegen_T_H.Click
        Geberit.einfuegen_T()
    End Sub

    ''' <summary>
    ''' This button is enabled by btKopieren_W_H_Click, which also disables the day paste next to
    ''' it.
    ''' </summary>
    Private Sub btEinfuegen_W_H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEinfuegen_W_H.Click
        Geberit.einfuegen_W()
    End Sub

    ''' <summary>
    ''' Copies the week of the selected drainage into slot 2 of astEntwaesserungen_ZeitenSpeicher_Tag;
    ''' afterwards only the week paste is usable.
    ''' </summary>
    Private Sub btKopieren_W_H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btKopieren_W_H.Click
        ' This is the reverse of the day copy in Button47_Click_2, which enables the day paste and
        ' disables the week paste.
        btEinfuegen_T_H.Enabled = False
        btEinfuegen_W_H.Enabled = True
        ' iZaehler is a form-level field that the manual-mode loops below also use as their
        ' counter. Its value is only meaningful right after this assignment. The combo index is
        ' used directly as the archive index.
        iZaehler = cb_Geberit_Nummer_Entwaesserung.SelectedIndex
        With ST_Archiv.astEntwaesserungen(iZaehler)
            ' CopyTo writes into the arrays that already exist in slot 2, so the clipboard keeps
            ' its own arrays instead of sharing the archive's. Each target array must exist and be
            ' at least as long as its source, or CopyTo throws.
            .audiStartzeitenSonntag.CopyTo(astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag, 0)
            .audiStartzeitenMontag.CopyTo(astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenMontag, 0)
            .audiStartzeitenDienstag.CopyTo(astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag, 0)
            .audiStartzeitenMittwoch.CopyTo(astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch, 0)
            .audiStartzeitenDonnerstag.CopyTo(astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag, 0)
            .audiStartzeitenFreitag.CopyTo(astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag, 0)
            .audiStartzeitenSamstag.CopyTo(astEntwaesserungen_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag, 0)
        End With
    End Sub

    ''' <summary>
    ''' Copies the week of the selected hot-water sensor into slot 2 of
    ''' astTemperaturSensorWW_ZeitenSpeicher_Tag; afterwards only the week paste is usable.
    ''' </summary>
    Private Sub btKopieren_W_S_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btKopieren_W_S.Click
        btEinfuegen_T_S.Enabled = False
        btEinfuegen_W_S.Enabled = True
        ' The sensor combo index is used directly as the index into astTemperaturSensorWarmWasser.
        ' It reuses the shared iZaehler field.
        iZaehler = cb_SensorenWW_Nummer.SelectedIndex
        With ST_Archiv.astTemperaturSensorWarmWasser(iZaehler)
            .audiMesszeitenSonntag.CopyTo(astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSonntag, 0)
            .audiMesszeitenMontag.CopyTo(astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMontag, 0)
            .audiMesszeitenDienstag.CopyTo(astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDienstag, 0)
            .audiMesszeitenMittwoch.CopyTo(astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenMittwoch, 0)
            .audiMesszeitenDonnerstag.CopyTo(astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenDonnerstag, 0)
            .audiMesszeitenFreitag.CopyTo(astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenFreitag, 0)
            .audiMesszeitenSamstag.CopyTo(astTemperaturSensorWW_ZeitenSpeicher_Tag(2).audiMesszeitenSamstag, 0)
        End With
    End Sub

    Private Sub btEinfuegen_W_S_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEinfuegen_W_S.Click
        SensorenWW.einfuegen_W()
    End Sub

    ''' <summary>
    ''' Redraws the hot-water list at once with the new filter, not only at the next tick.
    ''' </summary>
    Private Sub cbFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFilter.SelectedIndexChanged
        ' The tick handler receives the combo box as sender, so it must not depend on the sender
        ' being its timer.
        Timer4_Tick_2(sender, e)
    End Sub
#End Region

#Region "Zeitfelder"
    Private Sub PC_Datum_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PC_Datum.Tick
        ' This shows the PC's own clock. The controller's clock is shown separately by
        ' tUpdate_Tick.
        pcDate.Text = Now.ToShortDateString
        pcTime.Text = Now.ToLongTimeString
    End Sub

    Private Sub Routine_Startzeit_stunden_b_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Routine_Startzeit_stunden_b.ValueChanged
        ' 23 is the largest hour and 82 the index of the message text in asSpracharray. The
        ' seconds fields below use 59 with message 84.
        Zeitfeld_pruefen(Routine_Startzeit_stunden_b, 23, 82)
    End Sub

    Private Sub Routine_Startzeit_sekunden_b_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Routine_Startzeit_sekunden_b.ValueChanged
        Zeitfeld_pruefen(Routine_Startzeit_sekunden_b, 59, 84)
    End Sub

    Private Sub Routine_Dauer_sekunden_b_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Routine_Dauer_sekunden_b.ValueChanged
        Zeitfeld_pruefen(Routine_Dauer_sekunden_b, 59, 84)
    End Sub

    Private Sub nud_Routine_Dauer_Minuten_A_Ventile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Routine_Dauer_Minuten_A_Ventile.ValueChanged
        ' For minutes the limit is also 59, but the message is 83 instead of 84.
        Zeitfeld_pruefen(nud_Routine_Dauer_Minuten_A_Ventile, 59, 83)
    End Sub

    Private Sub nud_Routine_Dauer_Sekunden_A_Ventile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Routine_Dauer_Sekunden_A_Ventile.ValueChanged
        Zeitfeld_pruefen(nud_Routine_Dauer_Sekunden_A_Ventile, 59, 84)
    End Sub

    Private Sub nud_Routine_Startzeit_Sekunden_A_Ventile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Routine_Startzeit_Sekunden_A_Ventile.ValueChanged
        Zeitfeld_pruefen(nud_Routine_Startzeit_Sekunden_A_Ventile, 59, 84)
    End Sub

    ''' <summary>
    ''' The range check of a time field, as its siblings in main.Ventil_Eingaben.vb: above iMax the field turns
    ''' red, shows message iMeldung and goes back to 0; else it is white.
    ''' </summary>
    Private Sub Zeitfeld_pruefen(ByVal nud As NumericUpDown, ByVal iMax As Integer, ByVal iMeldung As Integer)
        ' Example: entering 60 in a seconds field with iMax 59 turns it red, shows message 84 and
        ' puts it back to 0.
        If nud.Value > iMax Then
            nud.BackColor = Color.Red
            MsgBox(asSpracharray(iMeldung), MsgBoxStyle.OkOnly, "")
            ' Setting Value to 0 raises ValueChanged again. The handler then calls this method
            ' with 0, which paints the field white, so red shows only while the message box is
            ' open. The control's Minimum must be at most 0, or this assignment throws.
            nud.Value = 0
            Exit Sub
        End If

        nud.BackColor = Color.White
    End Sub
#End Region

#Region "Steuerung"
    ''' <summary>
    ''' Polls the controller every 500 ms while online and shows its clock (HHMMSS and DDMMYYYY).
    ''' </summary>
    Private Sub tUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tUpdate.Tick
        ' Fehler runs on each tick before the clock fields are written, and only while bOnline is
        ' 1.
        If bOnline = 1 Then
            Fehler()
            ' The backslashes make the colons literal, so the number is split into 2-2-2 digits.
            ' For example, 73015 shows as 07:30:15.
            Zeit.Text = Format(iAktuelleZeit, "00\:00\:00")
            ' The value is split into 2-2-4 digits, with leading zeros filled in. For example,
            ' 12345678 shows as 12.34.5678.
            Datum.Text = Format(udiAktuellesDatum, "00\.00\.0000")
        End If
    End Sub

    Private Sub btnWWProtSpeichernTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWWProtSpeichernTxt.Click
        Call Me.SaveKWAndWWProt(2)
    End Sub

    ''' <summary>
    ''' Manual mode of the A valves, as CheckBox20 for the drainages: ticking shows the manual
    ''' controls and sets global manual mode at the controller; unticking hides them, takes every A
    ''' valve out of manual mode and clears global manual mode.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The reset action runs only when the box is unticked while online. It starts at valve 1,
        ' so element 0 is never touched. Only valves with a number above 0 are sent, each to its
        ' own entry in aiA_Ventile_uebertragung. A failing write ends the loop, so later valves
        ' stay unsent.
        Handbetrieb(CheckBox1, Panel20, Sub()
                                             ' The loop counter is the form-level iZaehler, which
                                             ' holds 51 after the loop.
                                             For iZaehler = 1 To 50
                                                 ST_Archiv.astA_Ventil(iZaehler).bHand = 0
                                                 If ST_Archiv.astA_Ventil(iZaehler).bVentilNummer > 0 Then adsClient.WriteAny(aiA_Ventile_uebertragung(iZaehler), ST_Archiv.astA_Ventil(iZaehler))
                                             Next
                                         End Sub)
    End Sub

    ''' <summary>
    ''' Line B has valves 1 to 10, which are sent through aiB_Ventile_uebertragung_Fuer_Steuerung.
    ''' </summary>
    Private Sub CheckBox22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.CheckedChanged
        Handbetrieb(CheckBox22, Panel60, Sub()
                                              For iZaehler = 1 To 10
                                                  ST_Archiv.astB_Ventil(iZaehler).bHand = 0
                                                  If ST_Archiv.astB_Ventil(iZaehler).bVentilNummer > 0 Then adsClient.WriteAny(aiB_Ventile_uebertragung_Fuer_Steuerung(iZaehler), ST_Archiv.astB_Ventil(iZaehler))
                                              Next
                                          End Sub)
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        Handbetrieb(CheckBox7, Panel30, Sub()
                                             For iZaehler = 1 To 50
                                                 ST_Archiv.astC_Ventil(iZaehler).bHand = 0
                                                 If ST_Archiv.astC_Ventil(iZaehler).bVentilNummer > 0 Then adsClient.WriteAny(aiC_Ventile_uebertragung(iZaehler), ST_Archiv.astC_Ventil(iZaehler))
                                             Next
                                         End Sub)
    End Sub

    Private Sub Handbetrieb(ByVal cbHand As CheckBox, ByVal pnlHand As Panel, ByVal Ventile_zuruecksetzen As Action)
        If cbHand.Checked = True Then
            ' When offline, unticking the box raises CheckedChanged again and re-enters this
            ' method, which hides the panel. This outer call then still shows the panel at the
            ' next step, but the second If below sees Checked False and hides it again. The net
            ' result is a hidden panel and no writes to the controller.
            If bOnline = 0 Then
                cbHand.Checked = False
                MsgBox(asSpracharray(79), MsgBoxStyle.OkOnly, "")
            End If
            ' Each child is shown as well as the panel, because the children may have been hidden
            ' on their own.
            pnlHand.Show()
            For Each ctlHand As Control In pnlHand.Controls
                ctlHand.Show()
            Next
            If bOnline = 1 Then
                Try
                    ' The flag is set before the write, so it stays 1 even when the write fails
                    ' and message 78 is shown.
                    bGlobal_Hand = 1
                    adsClient.WriteAny(iGlobalHand_uebertragung, bGlobal_Hand)
                Catch ex As Exception
                    MessageBox.Show(asSpracharray(78))
                End Try
            End If
        End If

        ' A separate If, not Else, lets the offline untick above fall through to hide the panel.
        If cbHand.Checked = False Then
            pnlHand.Hide()
            If bOnline = 1 Then
                Try
                    ' The valves are taken out of manual mode before global manual mode is
                    ' cleared. Separate Try blocks mean the global flag is still cleared when a
                    ' valve write fails.
                    Ventile_zuruecksetzen()
                Catch ex As Exception
                    MessageBox.Show(asSpracharray(78))
                End Try
                Try
                    bGlobal_Hand = 0
                    adsClient.WriteAny(iGlobalHand_uebertragung, bGlobal_Hand)
                Catch ex As Exception
                    MessageBox.Show(asSpracharray(78))
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' The valve's button opens or closes it by hand: it is usable only for a valve that is set up
    ''' and its text tells what a click does.
    ''' </summary>
    Private Sub cb_A_Ventil_Hand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_A_Ventil_Hand.SelectedIndexChanged
        Hand_Knopf(Button6, cb_A_Ventil_Hand, Function(i) ST_Archiv.astA_Ventil(i).bHand)
    End Sub

    Private Sub cb_B_Ventil_Hand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_B_Ventil_Hand.SelectedIndexChanged
        Hand_Knopf(Button49, cb_B_Ventil_Hand, Function(i) ST_Archiv.astB_Ventil(i).bHand)
    End Sub

    Private Sub cb_C_Ventil_Hand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_C_Ventil_Hand.SelectedIndexChanged
        Hand_Knopf(Button21, cb_C_Ventil_Hand, Function(i) ST_Archiv.astC_Ventil(i).bHand)
    End Sub

    Private Sub Hand_Knopf(ByVal btHand As Button, ByVal cbVentil As ComboBox, ByVal fHand As Func(Of Integer, Byte))
        ' Index 0 and any item shown as "------" leave the button disabled. A disabled button
        ' keeps its old text.
        btHand.Enabled = cbVentil.SelectedIndex > 0 AndAlso cbVentil.SelectedItem <> "------"
        If btHand.Enabled Then
            ' The combo index is passed straight to fHand as the valve's array index, so item i
            ' stands for valve i.
            If fHand(cbVentil.SelectedIndex) = 1 Then
                btHand.Text = asSpracharray(86)
            Else
                btHand.Text = "Öffnen"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles manual mode of the chosen B valve and sends the B valves, as Button6 does for the A
    ''' valves.
    ''' </summary>
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        With ST_Archiv.astB_Ventil(cb_B_Ventil_Hand.SelectedIndex)
            ' This flips 0 to 1 and 1 to 0, so bHand must hold only these values. The Integer
            ' result of 1 - bHand cannot be stored in a Byte when bHand is above 1.
            .bHand = 1 - .bHand
            Button49.Text = If(.bHand = 1, asSpracharray(86), "Öffnen")
        End With
        ' The toggle is kept locally even when offline. When online, every configured B valve is
        ' resent, not only the one that was toggled.
        If bOnline = 1 Then
            Try
                For iZaehler = 1 To 10
                    If ST_Archiv.astB_Ventil(iZaehler).bVentilNummer > 0 Then adsClient.WriteAny(aiB_Ventile_uebertragung_Fuer_Steuerung(iZaehler), ST_Archiv.astB_Ventil(iZaehler))
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This works like Button49_Click, but for the 50 valves of line C and their addresses in
    ''' aiC_Ventile_uebertragung.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        With ST_Archiv.astC_Ventil(cb_C_Ventil_Hand.SelectedIndex)
            .bHand = 1 - .bHand
            Button21.Text = If(.bHand = 1, asSpracharray(86), "Öffnen")
        End With
        If bOnline = 1 Then
            Try
                For iZaehler = 1 To 50
                    If ST_Archiv.astC_Ventil(iZaehler).bVentilNummer > 0 Then adsClient.WriteAny(aiC_Ventile_uebertragung(iZaehler), ST_Archiv.astC_Ventil(iZaehler))
                Next
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try
        End If
    End Sub
#End Region

End Class
