''' <summary>The jobs with the controller (the PLC stand-in): online, send and load, faults, manual modes.</summary>
<Collection("Programm")>
Public Class SteuerungTests

    Private ReadOnly f As main = Programm.Fenster

    ''' <summary>
    ''' Polls fBedingung through Programm.Ausfuehren every 200 ms until it returns True, and throws
    ''' TimeoutException once iSekunden have passed. With 25 seconds that is about 125 checks. The
    ''' condition is evaluated before the deadline test, so a condition that turns true on the last
    ''' pass still succeeds.
    ''' </summary>
    Private Shared Sub Warten(ByVal fBedingung As Func(Of Boolean), ByVal iSekunden As Integer)
        Dim dtEnde As Date = Now.AddSeconds(iSekunden)
        Do Until Programm.Ausfuehren(fBedingung)
            ' dtEnde is fixed once before the loop, so time spent evaluating the condition counts
            ' against the limit as well.
            If Now > dtEnde Then Throw New TimeoutException()
            Threading.Thread.Sleep(200)
        Loop
    End Sub

    ''' <summary>
    ''' A fault flag written for A valve 6 at the controller must appear in ListView1 with the
    ''' valve's label and the come text, raise both alarm flags and bring the controller's clock
    ''' into f.Zeit. Once the flag drops, acknowledging with Button7 empties the list and writes 1
    ''' to iQuit. Button51 and Button50 switch between this list and the archive list.
    ''' </summary>
    <Fact>
    Public Sub Eine_Stoerung_der_Steuerung_kommt_in_die_Liste_und_Quittieren_leert_sie()
        ' The values written into the controller below are only read by the program in the online
        ' state.
        Programm.Online(True)
        Programm.Ausfuehren(Sub()
                                ' f.sms stays off while bSMS_Alarm is asserted, and is enabled
                                ' again only after that flag is set back to 0 at the end of the
                                ' next block.
                                f.sms.Enabled = False
                                ' The label "A-Ventil6" asserted below carries this number, so the
                                ' entry is set up before the fault is raised.
                                f.ST_Archiv.astA_Ventil(6).bVentilNummer = 6
                                ' Emptying the list first makes Items(0) the entry raised by this
                                ' test.
                                f.ListView1.Items.Clear()
                            End Sub)
        ' The element index [6] matches astA_Ventil(6), and CByte gives the value the byte type it
        ' is written as.
        Programm.Schreiben("aiFehler_A_Ventil_ueberagung[6]", CByte(1))
        ' The clock is an HHMMSS integer: 143005 becomes "14:30:05" in f.Zeit, as asserted below.
        Programm.Schreiben("iverbindung_AktuelleZeit", 143005)

        ' The list is filled from the controller while the test runs, so the test waits up to 25
        ' seconds for the first item.
        Warten(Function() f.ListView1.Items.Count > 0, 25)
        Programm.Ausfuehren(Sub()
                                ' Column 2 of an entry holds the device label and column 5 holds
                                ' the state text.
                                Assert.Equal("A-Ventil6", f.ListView1.Items(0).SubItems(2).Text)
                                Assert.Equal("Störung kommt", f.ListView1.Items(0).SubItems(5).Text)
                                Assert.Equal(CByte(1), f.bSMS_Alarm)
                                Assert.Equal(CByte(1), f.bStoermeldung)
                                Assert.Equal("14:30:05", f.Zeit.Text)
                                ' The alarm flag is cleared before f.sms runs again, so no pending
                                ' alarm is left behind.
                                f.bSMS_Alarm = 0
                                f.sms.Enabled = True
                            End Sub)

        ' Writing 0 ends the fault. The archive's bStoerung for entry 6 falling to 0 shows the
        ' program has read the change, and only then is the acknowledgement tried.
        Programm.Schreiben("aiFehler_A_Ventil_ueberagung[6]", CByte(0))
        Warten(Function() f.ST_Archiv.astFehlermeldungen_A_Ventil(6).bStoerung = 0, 5)
        Programm.Seite(f.TabPage9)
        ' Button7 asks before it clears, and Programm.Bestaetigen answers that dialog.
        Programm.MitDialogen(Sub() f.Button7.PerformClick(), AddressOf Programm.Bestaetigen)
        ' Each item is joined into one comma-separated string, and the items are joined with "|".
        ' The expected empty string holds when no items are left.
        Assert.Equal("", Programm.Ausfuehren(Function() String.Join("|", f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(x) String.Join(",", x.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(y) y.Text))))))
        ' The acknowledgement reaches the controller as the byte 1 in iQuit.
        Assert.Equal(CByte(1), Programm.Steuerung("iQuit", GetType(Byte)))

        Programm.Ausfuehren(Sub()
                                ' Button51 shows the archive list ListView3 and hides ListView1
                                ' together with Button7. Button50 turns all three back.
                                f.Button51.PerformClick()
                                Assert.Equal({False, True, False}, {f.ListView1.Visible, f.ListView3.Visible, f.Button7.Visible})
                                f.Button50.PerformClick()
                                Assert.Equal({True, False, True}, {f.ListView1.Visible, f.ListView3.Visible, f.Button7.Visible})
                            End Sub)
    End Sub

    ''' <summary>
    ''' With no modem on the SMS page's port, the alarm's first step reports the port and ends the
    ''' send; the program goes on.
    ''' </summary>
    <Fact>
    Public Sub Ein_Alarm_ohne_Modem_meldet_den_Port_und_das_Programm_laeuft_weiter()
        ' A tick comes only after the port's message is answered.
        Dim lsMeldungen As List(Of String) = SmsTests.Alarm(1000)
        ' Only the port message is shown, and the send ends there.
        Assert.Single(lsMeldungen)
        ' After that step bSMS_Alarm is back at 0, while bSMS_HilfsVariable stays at 1.
        Assert.Equal({CByte(0), CByte(1)}, Programm.Ausfuehren(Function() {f.bSMS_Alarm, f.bSMS_HilfsVariable}))
        ' On strings, Assert.Contains checks for a substring. The text asSpracharray(104) must
        ' therefore appear in column 2 of some entry of ListView1.
        Assert.Contains(f.asSpracharray(104), Programm.Ausfuehren(Function() String.Join("|", f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(x) x.SubItems(2).Text))))
    End Sub

    ''' <summary>The archive view lists the come and go time stamps that the controller keeps for two devices.</summary>
    <Fact>
    Public Sub Das_Archiv_zeigt_die_Zeitstempel_der_Steuerung()
        ' The archive view reads the controller's arrays, so the program has to be online.
        Programm.Online(True)
        Programm.Ausfuehren(Sub()
                                ' Both valve numbers are set here so that these devices appear in
                                ' the archive, and both are cleared again in the Finally block.
                                f.ST_Archiv.astB_Ventil(3).bVentilNummer = 3
                                f.ST_Archiv.astEntwaesserungen(5).bVentilNummer = 5
                            End Sub)
        ' Each device has eight come slots and eight go slots. Dates are DDMMYYYY integers and
        ' times are HHMMSS integers, and a zero slot yields no row. Here B valve 3 gets two come
        ' stamps and one go stamp.
        Programm.Schreiben("aiFehler_B_Ventil_ZeitKommt_D[3]", New Integer() {14122026, 15122026, 0, 0, 0, 0, 0, 0})
        Programm.Schreiben("aiFehler_B_Ventil_ZeitKommt_T[3]", New Integer() {80000, 143005, 0, 0, 0, 0, 0, 0})
        Programm.Schreiben("aiFehler_B_Ventil_ZeitGeht_D[3]", New Integer() {14122026, 0, 0, 0, 0, 0, 0, 0})
        Programm.Schreiben("aiFehler_B_Ventil_ZeitGeht_T[3]", New Integer() {93010, 0, 0, 0, 0, 0, 0, 0})
        ' The drainage gets a come stamp only, with no go arrays written.
        Programm.Schreiben("aiFehler_Entwaesserungen_ZeitKommt_D[5]", New Integer() {1122026, 0, 0, 0, 0, 0, 0, 0})
        Programm.Schreiben("aiFehler_Entwaesserungen_ZeitKommt_T[5]", New Integer() {70000, 0, 0, 0, 0, 0, 0, 0})
        Programm.Seite(f.TabPage9)
        Try
            ' Button51 opens the archive list, which is filled from the arrays written above.
            Programm.Ausfuehren(Sub() f.Button51.PerformClick())
            ' Three stamps of B valve 3 plus one of drainage 5 give four rows.
            Warten(Function() f.ListView3.Items.Count = 4, 25)
            ' Rows are sorted by date and time across devices and numbered from 1. Drainage 5 with
            ' 1122026 therefore comes first, shown as "01.12.2026|07:00:00", and 93010 shows as
            ' "09:30:10". Joining with "|" puts an empty cell at each end, and each label is a
            ' language text followed by the device number.
            Assert.Equal({"|1|" & f.asSpracharray(87) & "5|01.12.2026|07:00:00|Störung kommt|",
                          "|2|" & f.asSpracharray(3) & "3|14.12.2026|08:00:00|Störung kommt|",
                          "|3|" & f.asSpracharray(3) & "3|14.12.2026|09:30:10|Störung geht|",
                          "|4|" & f.asSpracharray(3) & "3|15.12.2026|14:30:05|Störung kommt|"},
                         Programm.Ausfuehren(Function() f.ListView3.Items.Cast(Of ListViewItem)().Select(Function(x) String.Join("|", x.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(y) y.Text))).ToArray()))
            ' The archive list has as many columns as the live list.
            Assert.Equal(Programm.Ausfuehren(Function() f.ListView1.Columns.Count), Programm.Ausfuehren(Function() f.ListView3.Columns.Count))
        Finally
            ' Switches back to the live list and clears both entries, even when an assert above
            ' has failed.
            Programm.Ausfuehren(Sub()
                                    f.Button50.PerformClick()
                                    f.ST_Archiv.astB_Ventil(3).bVentilNummer = 0
                                    f.ST_Archiv.astEntwaesserungen(5).bVentilNummer = 0
                                End Sub)
        End Try
    End Sub

    ''' <summary>Manual mode of a drainage: one that is not set up gets a message and nothing is sent.</summary>
    <Fact>
    Public Sub Handbetrieb_schaltet_eine_eingerichtete_Entwaesserung_an_der_Steuerung()
        Programm.Online(True)
        ' The manual controls used below sit on TabPage2.
        Programm.Seite(f.TabPage2)
        Programm.Ausfuehren(Sub()
                                ' Only drainage 4 is set up by this test; drainage 9, which is
                                ' tried first, is not.
                                f.ST_Archiv.astEntwaesserungen(4).bVentilNummer = 4
                                Handsteuerung.Hand()
                                ' Checking CheckBox20 turns on manual mode for drainages, which
                                ' makes Button1 visible.
                                f.CheckBox20.Checked = True
                                Assert.True(f.Button1.Visible)
                                ' Index 9 selects drainage 9.
                                f.ComboBox59.SelectedIndex = 9
                            End Sub)
        Try
            ' The drainage that is not set up yields exactly one message: ": " followed by
            ' asSpracharray(93).
            Assert.Equal({": " & f.asSpracharray(93)}, Programm.MitDialogen(Sub() f.Button1.PerformClick(), AddressOf Programm.Bestaetigen))
            ' bHand of element 9 at the controller is still 0, so nothing was sent for it.
            Assert.Equal(CByte(0), DirectCast(Programm.Steuerung("aiEntwaesserungen_uebertragung[9]", GetType(cEntwaesserungen)), cEntwaesserungen).bHand)
            ' Button21's text is kept so the test can show that switching a drainage leaves it
            ' unchanged.
            Dim sButton21 As String = Programm.Ausfuehren(Function() f.Button21.Text)
            Programm.Ausfuehren(Sub()
                                    ' Drainage 4 is set up, so the click switches it and Button1's
                                    ' caption changes to asSpracharray(92).
                                    f.ComboBox59.SelectedIndex = 4
                                    f.Button1.PerformClick()
                                    Assert.Equal(f.asSpracharray(92), f.Button1.Text)
                                    Assert.Equal(sButton21, f.Button21.Text)
                                End Sub)
            ' The controller now holds bHand 1 for element 4.
            Assert.Equal(CByte(1), DirectCast(Programm.Steuerung("aiEntwaesserungen_uebertragung[4]", GetType(cEntwaesserungen)), cEntwaesserungen).bHand)
        Finally
            Programm.Ausfuehren(Sub()
                                    ' Unchecking CheckBox20 ends drainage manual mode, which is
                                    ' checked at the controller after the block.
                                    f.CheckBox20.Checked = False
                                    f.ST_Archiv.astEntwaesserungen(4).bVentilNummer = 0
                                End Sub)
        End Try
        ' Leaving manual mode clears bHand of drainage 4 at the controller again.
        Assert.Equal(CByte(0), DirectCast(Programm.Steuerung("aiEntwaesserungen_uebertragung[4]", GetType(cEntwaesserungen)), cEntwaesserungen).bHand)
    End Sub

    ''' <summary>
    ''' Sending the whole plant to the controller and loading it back restores values of every
    ''' device kind, plus the project text, after they were cleared locally.
    ''' </summary>
    <Fact>
    Public Sub Uebertragen_und_Laden_von_der_Steuerung_bringen_die_Anlage_zurueck()
        Programm.Online(True)
        Programm.Ausfuehren(Sub()
                                ' While online, the send menu item is enabled and the toolbar
                                ' button reads "Online".
                                Assert.True(f.ÜbertragenToolStripMenuItem.Enabled)
                                Assert.Equal("Online", f.ToolStripButton9.Text)
                                ' One field is set per device kind: a name, a weekday start time,
                                ' a duration, a comment, a measuring range and a threshold.
                                ' Together they cover each kind in the round trip.
                                f.ST_Archiv.astA_Ventil(2).bVentilNummer = 2
                                f.ST_Archiv.astA_Ventil(2).sName = "Zulauf"
                                f.ST_Archiv.astA_Ventil(2).audiStartzeitenMittwoch(1) = 73000
                                f.ST_Archiv.astB_Ventil(3).audiDauerDonnerstag(2) = 120
                                f.ST_Archiv.astC_Ventil(4).sKommentar = "Keller"
                                f.ST_Archiv.astEntwaesserungen(8).sName = "HS acht"
                                f.ST_Archiv.astTemperatur_Sensoren(51).sName = "T51"
                                f.ST_Archiv.astVolumen_Sensoren(6).shMessbereich = 4
                                f.ST_Archiv.astTemperaturSensorWarmWasser(100).bMaxTemperaturschwelle = 65
                                f.TextBox1.Text = "Projekt Y"
                            End Sub)

        ' The send shows no message at all.
        Assert.Empty(Programm.MitDialogen(Sub() f.ÜbertragenToolStripMenuItem.PerformClick(), AddressOf Programm.Bestaetigen))
        ' The controller now holds the name of A valve 2.
        Assert.Equal("Zulauf", DirectCast(Programm.Steuerung("aiA_Ventile_uebertragung[2]", GetType(cA_Ventil)), cA_Ventil).sName)

        Programm.Ausfuehren(Sub()
                                ' New objects wipe A valve 2 and B valve 3 completely. The other
                                ' entries only get their one field reset, and the project text is
                                ' emptied.
                                f.ST_Archiv.astA_Ventil(2) = New cA_Ventil
                                f.ST_Archiv.astB_Ventil(3) = New cB_Ventil
                                f.ST_Archiv.astC_Ventil(4).sKommentar = ""
                                f.ST_Archiv.astEntwaesserungen(8).sName = ""
                                f.ST_Archiv.astTemperatur_Sensoren(51).sName = ""
                                f.ST_Archiv.astVolumen_Sensoren(6).shMessbereich = 0
                                f.ST_Archiv.astTemperaturSensorWarmWasser(100).bMaxTemperaturschwelle = 60
                                f.TextBox1.Text = ""
                            End Sub)
        ' ToolStripMenuItem2 loads the plant back from the controller.
        Dim lsMeldungen = Programm.MitDialogen(Sub() f.ToolStripMenuItem2.PerformClick(), AddressOf Programm.Bestaetigen)

        Assert.Empty(lsMeldungen)
        Programm.Ausfuehren(Sub()
                                Assert.Equal("Zulauf", f.ST_Archiv.astA_Ventil(2).sName)
                                ' The values come back in their own types: 73000 as Integer, 120
                                ' as Short and 65 as Byte.
                                Assert.Equal(73000, f.ST_Archiv.astA_Ventil(2).audiStartzeitenMittwoch(1))
                                Assert.Equal(CShort(120), f.ST_Archiv.astB_Ventil(3).audiDauerDonnerstag(2))
                                Assert.Equal("Keller", f.ST_Archiv.astC_Ventil(4).sKommentar)
                                Assert.Equal("HS acht", f.ST_Archiv.astEntwaesserungen(8).sName)
                                Assert.Equal("T51", f.ST_Archiv.astTemperatur_Sensoren(51).sName)
                                Assert.Equal(CShort(4), f.ST_Archiv.astVolumen_Sensoren(6).shMessbereich)
                                Assert.Equal(CByte(65), f.ST_Archiv.astTemperaturSensorWarmWasser(100).bMaxTemperaturschwelle)
                                Assert.Equal("Projekt Y", f.TextBox1.Text)
                            End Sub)
    End Sub

    ''' <summary>
    ''' With manual mode on for all three valve kinds, one set-up valve of each kind is switched at
    ''' the controller. Turning manual mode off again hides Panel20 and clears the flags.
    ''' </summary>
    <Fact>
    Public Sub Handbetrieb_zeigt_die_Handknoepfe_und_schaltet_ein_Ventil_an_der_Steuerung()
        Programm.Online(True)
        Programm.Seite(f.TabPage2)
        Programm.Ausfuehren(Sub()
                                ' Only valves A 7, B 5 and C 9 are set up here; A valve 6, chosen
                                ' first below, is not.
                                f.ST_Archiv.astA_Ventil(7).bVentilNummer = 7
                                f.ST_Archiv.astB_Ventil(5).bVentilNummer = 5
                                f.ST_Archiv.astC_Ventil(9).bVentilNummer = 9
                                Handsteuerung.Hand()
                                ' Each of the three boxes shows the manual button of one valve
                                ' kind.
                                f.CheckBox1.Checked = True
                                f.CheckBox22.Checked = True
                                f.CheckBox7.Checked = True
                                Assert.True(f.Button6.Visible And f.Button49.Visible And f.Button21.Visible)
                                ' Index 6 is A valve 6, which is not set up, so its button stays
                                ' disabled.
                                f.cb_A_Ventil_Hand.SelectedIndex = 6
                                Assert.False(f.Button6.Enabled)
                                f.cb_A_Ventil_Hand.SelectedIndex = 7
                                Assert.Equal("Öffnen", f.Button6.Text)
                                f.Button6.PerformClick()
                                ' After the click the caption changes from "Öffnen" to
                                ' asSpracharray(86).
                                Assert.Equal(f.asSpracharray(86), f.Button6.Text)
                                f.cb_B_Ventil_Hand.SelectedIndex = 5
                                f.Button49.PerformClick()
                                f.cb_C_Ventil_Hand.SelectedIndex = 9
                                f.Button21.PerformClick()
                            End Sub)
        ' The global manual flag reaches the controller as 1, and each switched valve has bHand 1.
        Assert.Equal(CByte(1), Programm.Steuerung("iGlobalHand_uebertragung", GetType(Byte)))
        Assert.Equal(CByte(1), DirectCast(Programm.Steuerung("aiA_Ventile_uebertragung[7]", GetType(cA_Ventil)), cA_Ventil).bHand)
        ' B valves are sent through a variable with its own name,
        ' aiB_Ventile_uebertragung_Fuer_Steuerung.
        Assert.Equal(CByte(1), DirectCast(Programm.Steuerung("aiB_Ventile_uebertragung_Fuer_Steuerung[5]", GetType(cB_Ventil)), cB_Ventil).bHand)
        Assert.Equal(CByte(1), DirectCast(Programm.Steuerung("aiC_Ventile_uebertragung[9]", GetType(cC_Ventil)), cC_Ventil).bHand)

        Programm.Ausfuehren(Sub()
                                f.CheckBox1.Checked = False
                                f.CheckBox22.Checked = False
                                f.CheckBox7.Checked = False
                                ' With all three boxes off, the manual panel Panel20 is hidden.
                                Assert.False(f.Panel20.Visible)
                            End Sub)
        ' The global flag and bHand of A valve 7 and C valve 9 are back at 0.
        Assert.Equal(CByte(0), Programm.Steuerung("iGlobalHand_uebertragung", GetType(Byte)))
        Assert.Equal(CByte(0), DirectCast(Programm.Steuerung("aiA_Ventile_uebertragung[7]", GetType(cA_Ventil)), cA_Ventil).bHand)
        Assert.Equal(CByte(0), DirectCast(Programm.Steuerung("aiC_Ventile_uebertragung[9]", GetType(cC_Ventil)), cC_Ventil).bHand)
    End Sub

    ''' <summary>
    ''' Offline, checking a manual box brings only the message ": Keine Verbindung zur Steuerung."
    ''' and leaves the box unchecked and Panel60 hidden.
    ''' </summary>
    <Fact>
    Public Sub Handbetrieb_offline_meldet_keine_Verbindung_und_bleibt_aus()
        ' The online state is remembered so that the Finally block can restore it.
        Dim bOnline As Byte = Programm.Ausfuehren(Function() f.bOnline)
        If bOnline = 1 Then Programm.Online(False)
        Try
            Programm.Seite(f.TabPage2)
            ' Setting Checked runs the handler that shows the message, and Bestaetigen answers its
            ' dialog.
            Dim lsMeldungen = Programm.MitDialogen(Sub() f.CheckBox22.Checked = True, AddressOf Programm.Bestaetigen)
            Assert.Equal({": Keine Verbindung zur Steuerung."}, lsMeldungen)
            ' The Or makes the assert hold only when the box is unchecked and the panel is hidden.
            Assert.False(Programm.Ausfuehren(Function() f.CheckBox22.Checked Or f.Panel60.Visible))
        Finally
            If bOnline = 1 Then Programm.Online(True)
        End Try
    End Sub

    ''' <summary>
    ''' A new IP address, a new AMS id and a factory reset each reach the controller after a
    ''' confirmation question.
    ''' </summary>
    <Fact>
    Public Sub Netzwerk_und_Werkseinstellungen_gehen_nach_der_Rueckfrage_an_die_Steuerung()
        Programm.Online(True)
        Programm.Seite(f.TabPage2)
        Programm.Ausfuehren(Sub()
                                f.tb_IP_AdresseNeu.Text = "127.0.0.9"
                                f.tbAmsNeu.Text = "127.0.0.9.1.1"
                            End Sub)
        ' Each button shows exactly one dialog, the question, before anything is written.
        Assert.Single(Programm.MitDialogen(Sub() f.Button46.PerformClick(), AddressOf Programm.Bestaetigen))
        Assert.Single(Programm.MitDialogen(Sub() f.Werkseinstellungen.PerformClick(), AddressOf Programm.Bestaetigen))

        ' The new address is read back from the controller as a String, with the array {20} passed
        ' for the string reads.
        Assert.Equal("127.0.0.9", Programm.Steuerung("iIp_AdresseNeu_uebertragung", GetType(String), {20}))
        Assert.Equal("127.0.0.9.1.1", Programm.Steuerung("iAMSNeu_uebertragung", GetType(String), {20}))
        ' Both request flags, taking over the address and the factory reset, are set to 1 at the
        ' controller.
        Assert.Equal(CByte(1), Programm.Steuerung("bIpUebernehmen_ueber", GetType(Byte)))
        Assert.Equal(CByte(1), Programm.Steuerung("iWerkseinstellung_uebertragung", GetType(Byte)))
    End Sub

    ''' <summary>
    ''' The status text tb_HandbetriebAktiv shows asSpracharray(138) in manual mode and
    ''' asSpracharray(139) while the controller reports flushing. During flushing CheckBox1 is
    ''' disabled.
    ''' </summary>
    <Fact>
    Public Sub Handbetrieb_und_Spuelung_blinken_und_sperren_die_Handschalter()
        Programm.Online(True)
        Programm.Seite(f.TabPage2)
        Programm.Ausfuehren(Sub() f.CheckBox7.Checked = True)
        ' The test waits because the text appears through the program's own cycle, not at once.
        Warten(Function() f.tb_HandbetriebAktiv.Visible AndAlso f.tb_HandbetriebAktiv.Text = f.asSpracharray(138), 5)
        Programm.Ausfuehren(Sub() f.CheckBox7.Checked = False)
        Warten(Function() Not f.tb_HandbetriebAktiv.Visible, 5)

        ' The flushing flag is written directly on the controller side.
        Programm.Schreiben("iSpuelung_uebertragen", CByte(1))
        Try
            Warten(Function() f.tb_HandbetriebAktiv.Visible AndAlso f.tb_HandbetriebAktiv.Text = f.asSpracharray(139) AndAlso Not f.CheckBox1.Enabled, 5)
        Finally
            ' The flag is reset even if the wait above times out, so it does not stay set for
            ' later tests.
            Programm.Schreiben("iSpuelung_uebertragen", CByte(0))
        End Try
        ' Once flushing ends, CheckBox1 is enabled again.
        Warten(Function() f.CheckBox1.Enabled, 5)
    End Sub

End Class
