' Sends an SMS alarm through a serial modem as a timer-driven sequence of steps, and moves a
' valve's weekly routine to a chosen weekday. Each tick, while the alarm flag is 1, runs one step
' of sms_Versenden and then advances the shared step counter. Step 1 opens the port, step 2 dials,
' step 5 builds and writes the framed telegram, and any step above 7 closes the port and resets
' both flags. The steps in between do nothing, which leaves ticks of time for the modem. The
' weekday handler rewrites the archive arrays and shows the start time and duration in the numeric
' boxes.
Imports System.Threading
Imports System.String
Imports System.Math

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tick handler runs a step only while this is 1, and the sequence sets it back to 0 when
    ''' it ends or when the port fails to open.
    ''' </summary>
    Public bSMS_Alarm As Byte
    ''' <summary>
    ''' The message text, sent inside the telegram as hex digits.
    ''' </summary>
    Public sSMS_Texte As String
    ''' <summary>
    ''' Step counter of the sending sequence, shared across ticks.
    ''' </summary>
    Public bSMS_HilfsVariable As Byte

    ''' <summary>
    ''' One call runs at most one step, chosen by the counter's current value. The counter is always
    ''' incremented at the end, so after a reset to 0 the next value is 1.
    ''' </summary>
    Public Sub sms_Versenden()

        Dim iSMS_laenge As Integer


        Dim abInhalt1(300) As Char 'max. SMS-Texte L?nge +1
        Dim abInhalt(300) As Char 'max. SMS-Texte L?nge +1
        Dim i As Integer
        Dim sBuffer As String
        Dim iTemp As Integer
        Dim iTemp2 As Integer
        Dim sSmsText As String
        Dim strText As String


        If bSMS_HilfsVariable = 1 Then


            ' A fresh port object is created each time step 1 runs, so the Finally block below can
            ' read IsOpen even when opening fails.
            moRS232 = New Rs232

            ' open port.

            Try

                With moRS232

                    .Port = iComPort
                    ' Parse throws on empty or non-numeric text. The Catch below shows that error,
                    ' and the port stays closed.
                    .BaudRate = Integer.Parse(tb_BaudRate_SMS.Text)
                    .DataBit = 8
                    .StopBit = Rs232.DataStopBit.StopBit_1
                    .Parity = Rs232.DataParity.Parity_None
                    .Timeout = Integer.Parse(tb_Timeout_SMS.Text)

                End With

                moRS232.Open()

                moRS232.Dtr = (chkDTR.CheckState = CheckState.Checked)
                moRS232.Rts = (chkRTS.CheckState = CheckState.Checked)

                If chkEvents.Checked Then
                    moRS232.EnableEvents()
                End If

                chkEvents.Enabled = True

            Catch ex As Exception
                MessageBox.Show(ex.Message, asSpracharray(89), MessageBoxButtons.OK)

            Finally

                btnCloseCom.Enabled = moRS232.IsOpen
                btnOpenCom.Enabled = Not moRS232.IsOpen
                btnTx.Enabled = moRS232.IsOpen
                btnRx.Enabled = moRS232.IsOpen
                btnCheck.Enabled = moRS232.IsOpen

            End Try

            ' A port that did not open ends the sequence here; the next alarm starts again at step 1.
            If Not moRS232.IsOpen Then
                bSMS_HilfsVariable = 0
                bSMS_Alarm = 0
            End If

        End If

        If bSMS_HilfsVariable = 2 Then

            ' Clearing both buffers before dialing keeps stale received or unsent data out of the
            ' modem exchange.
            moRS232.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)

            strText = "atdt001722278020"
            If chkAddCR.Checked Then
                strText = strText & vbCr
            End If

            moRS232.Write(strText)

            txtRx.Text = String.Empty
            txtRx.Refresh()

            lbHex.Items.Clear()

            If chkAutorx.Checked Then
                Button1_Click(Nothing, Nothing)
            End If


        End If

        If bSMS_HilfsVariable = 5 Then

            ' sSmsText starts as Nothing, so this concatenation yields STX alone at index 0.
            sSmsText = sSmsText & Chr(2)
            sSmsText = sSmsText & "0"

            sSmsText = sSmsText & "1"
            sSmsText = sSmsText & "/"

            ' These five zeros sit at indices 4 to 8 and are overwritten below by the length
            ' digits.
            sSmsText = sSmsText & "0"
            sSmsText = sSmsText & "0"
            sSmsText = sSmsText & "0"
            sSmsText = sSmsText & "0"
            sSmsText = sSmsText & "0"
            sSmsText = sSmsText & "/"

            sSmsText = sSmsText & "O"
            sSmsText = sSmsText & "/"

            sSmsText = sSmsText & "0"
            sSmsText = sSmsText & "1"
            sSmsText = sSmsText & "/"

            'Empfaenger Nummer
            sSmsText = sSmsText & tb_Empaenger_SMS.Text
            sSmsText = sSmsText & "/"

            'Absender Nummer
            sSmsText = sSmsText & tb_Absender_SMS.Text
            sSmsText = sSmsText & "/"

            sSmsText = sSmsText & "/"

            sSmsText = sSmsText & "3"
            sSmsText = sSmsText & "/"

            Dim sits As String

            sits = sSMS_Texte

            ' A character above code 255 gives more than two digits, because PadLeft only pads and
            ' never cuts.
            abInhalt1 = sits.ToCharArray()
            ' Each character becomes its code as two uppercase hex digits: "A" gives 41 and a line
            ' break gives 0A.
            For i = 1 To sSMS_Texte.Length
                'Hex-Wandlung der Nutdaten

                sSmsText = sSmsText & Hex(AscW(abInhalt1(i - 1))).PadLeft(2, "0"c)
            Next
            sSmsText = sSmsText & "/"

            ' Taken before the checksum and ETX are added. The length field counts every
            ' character between STX and ETX, so STX is left out and the two checksum characters
            ' are counted.
            iSMS_laenge = sSmsText.Length + 1

            abInhalt = sSmsText.ToCharArray

            '			*	Pruefsumme
            '			La?nge nachpr?fen
            If iSMS_laenge > 9999 Then
                ' Writes the length as five decimal digits into indices 4 to 8. For a length of
                ' 123, the ten-thousands and thousands steps write 0 and 0. The hundreds step
                ' writes 1 and leaves 23, the tens step writes 2 and leaves 3, and the last step
                ' writes 3, giving 00123.
                iTemp = Fix(iSMS_laenge / 10000)
                abInhalt(4) = ChrW(iTemp + 48)
                iSMS_laenge = iSMS_laenge - (iTemp * 10000)
            Else
                abInhalt(4) = ChrW(48)
            End If
            If iSMS_laenge > 999 Then
                iTemp = Fix(iSMS_laenge / 1000)
                abInhalt(5) = ChrW(iTemp + 48)
                iSMS_laenge = iSMS_laenge - (iTemp * 1000)
            Else
                abInhalt(5) = ChrW(48)
            End If
            If iSMS_laenge > 99 Then
                iTemp = Fix(iSMS_laenge / 100)
                abInhalt(6) = ChrW(iTemp + 48)
                iSMS_laenge = iSMS_laenge - (iTemp * 100)
            Else
                abInhalt(6) = ChrW(48)
            End If
            If iSMS_laenge > 9 Then
                iTemp = Fix(iSMS_laenge / 10)
                abInhalt(7) = ChrW(iTemp + 48)
                iSMS_laenge = iSMS_laenge - (iTemp * 10)
            Else
                abInhalt(7) = ChrW(48)
            End If
            If iSMS_laenge > 0 Then
                iTemp = iSMS_laenge
                abInhalt(8) = ChrW(iTemp + 48)
            Else
                abInhalt(8) = ChrW(48)
            End If


            ' Rebuilds the string so it contains the length digits before the checksum is summed.
            sSmsText = New String(abInhalt)
            abInhalt = sSmsText.ToCharArray

            'Pr?fsumme berechnen
            For i = 2 To sSmsText.Length
                ' Starts at index 1, so STX is skipped. Every character up to the final slash is
                ' summed, including the length digits. The And keeps the low byte: a sum of 419
                ' becomes 163, written as A3.
                iTemp2 = iTemp2 + AscW(abInhalt(i - 1))
            Next
            iTemp2 = iTemp2 And 255

            ' The checksum is padded to two hex characters, so a value below 16 gets a leading zero.
            sSmsText = sSmsText & Hex(iTemp2).PadLeft(2, "0"c)
            sSmsText = sSmsText & Chr(3)    '03 = ETX

            moRS232.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)

            strText = txtTx.Text

            ' When checked, the CR goes after ETX, outside the checksummed frame.
            If chkAddCR.Checked Then
                sSmsText = sSmsText & vbCr
            End If

            moRS232.Write(sSmsText)

        End If


        ' Reached on the tick after step 7. The counter is reset to 0 and then incremented below,
        ' so it holds 1 for the next alarm.
        If bSMS_HilfsVariable > 7 Then

            txtRx.Text = String.Empty
            txtRx.Refresh()

            lbHex.Items.Clear()

            chkEvents.Enabled = False
            moRS232.Close()

            btnCloseCom.Enabled = moRS232.IsOpen
            btnOpenCom.Enabled = Not moRS232.IsOpen
            btnTx.Enabled = moRS232.IsOpen
            btnRx.Enabled = moRS232.IsOpen
            btnCheck.Enabled = moRS232.IsOpen

            bSMS_HilfsVariable = 0
            bSMS_Alarm = 0
        End If

        bSMS_HilfsVariable = bSMS_HilfsVariable + 1
    End Sub

    Public Sub sms_thread()


        ' Runs the step directly. Nothing here starts a thread.
        sms_Versenden()

    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sms.Tick
        ' Only an active alarm advances the sequence. With the flag at 0, ticks leave the counter
        ' unchanged.
        If bSMS_Alarm = 1 Then
            sms_thread()

        End If
    End Sub

    Private Sub cbRoutine_Wochentag_c_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Routine_Wochentag_C_Ventile.SelectedIndexChanged

        ' The valve index and the weekday index select the entries that are rewritten and
        ' displayed.
        iZaehler = cb_Ventil_Nummer_C_Ventile.SelectedIndex
        iZaehler2 = cb_Routine_Wochentag_C_Ventile.SelectedIndex

        Dim iStartTemp As Integer = 0
        Dim shDauerTemp As Int16 = 0
        ' Keeps the start time and duration of the last weekday, from 0 to 6, whose start time is
        ' above 0, and clears all seven days. Afterwards only the selected day holds that routine.
        For h1 As Integer = 0 To 6
            If ST_Archiv.astC_Ventil(iZaehler).aiStartzeitRoutine(h1) > 0 Then
                iStartTemp = ST_Archiv.astC_Ventil(iZaehler).aiStartzeitRoutine(h1)
                shDauerTemp = ST_Archiv.astC_Ventil(iZaehler).ashDauerRoutine(h1)
            End If

            ST_Archiv.astC_Ventil(iZaehler).aiStartzeitRoutine(h1) = 0
            ST_Archiv.astC_Ventil(iZaehler).ashDauerRoutine(h1) = 0

        Next
        ST_Archiv.astC_Ventil(iZaehler).aiStartzeitRoutine(iZaehler2) = iStartTemp
        ST_Archiv.astC_Ventil(iZaehler).ashDauerRoutine(iZaehler2) = shDauerTemp

        Dim Stunden As Integer
        Dim Minuten As Integer
        If ST_Archiv.astC_Ventil(iZaehler).aiStartzeitRoutine(iZaehler2) > 0 Then
            If ST_Archiv.astC_Ventil(iZaehler).aiStartzeitRoutine(iZaehler2) > 999 Then
                ' The start time is read as decimal HHMMSS. For 143015, the hours are Fix(14.3015)
                ' = 14, the minutes are Fix((143015 - 140000) / 100) = 30, and the seconds are
                ' 3015 - 3000 = 15.
                Stunden = Fix(ST_Archiv.astC_Ventil(iZaehler).aiStartzeitRoutine(iZaehler2) / 10000)
                nud_Routine_Startzeit_Stunden_C_Ventile.Value = Stunden
            Else : Stunden = 0
                nud_Routine_Startzeit_Stunden_C_Ventile.Value = 0
            End If
            If ST_Archiv.astC_Ventil(iZaehler).aiStartzeitRoutine(iZaehler2) > 99 Then
                Minuten = Fix((ST_Archiv.astC_Ventil(iZaehler).aiStartzeitRoutine(iZaehler2) - (Stunden * 10000)) / 100)
                nud_Routine_Startzeit_Minuten_C_Ventile.Value = Minuten
            Else : Minuten = 0
                nud_Routine_Startzeit_Minuten_C_Ventile.Value = 0
            End If
            If ST_Archiv.astC_Ventil(iZaehler).aiStartzeitRoutine(iZaehler2) > 0 Then
                nud_Routine_Startzeit_Sekunden_C_Ventile.Value = Fix(ST_Archiv.astC_Ventil(iZaehler).aiStartzeitRoutine(iZaehler2) - (Stunden * 10000)) - (Minuten * 100)
            End If


        Else
            nud_Routine_Startzeit_Stunden_C_Ventile.Value = 0
            nud_Routine_Startzeit_Minuten_C_Ventile.Value = 0
            nud_Routine_Startzeit_Sekunden_C_Ventile.Value = 0
        End If


        ' The duration is in seconds. For example, 150 shows as 2 minutes and 30 seconds.
        nud_Routine_Dauer_Minuten_C_Ventile.Value = Fix(ST_Archiv.astC_Ventil(iZaehler).ashDauerRoutine(iZaehler2) / 60)
        nud_Routine_Dauer_Sekunden_C_Ventile.Value = Fix(ST_Archiv.astC_Ventil(iZaehler).ashDauerRoutine(iZaehler2) Mod 60)

    End Sub

End Class
