' Event handlers for the main form's hot-water sensor page, its printing and help menu items, a
' blinking manual-mode indicator and a load-from-controller button. They all work on shared form
' state: the archive object ST_Archiv, the online flag bOnline, the ADS client adsClient and the
' language table asSpracharray. The weekday clear handler edits ST_Archiv in memory and blanks the
' start-time spinners. The timer handler polls a controller byte over ADS on every tick and uses
' it to drive the indicator and lock four check boxes. Button20 replaces ST_Archiv with an XML
' file fetched over FTP, then rebuilds the page through a fixed series of refresh calls and
' selection handlers.
Imports System.IO
Imports FTP
Imports System.Xml.Serialization
Imports System.Management
Imports System.Drawing
Imports System.Drawing.Bitmap
Imports System.Drawing.Graphics
Imports System.Drawing.Point
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.VisualBasic



Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the measurement times of one weekday for the selected hot-water sensor and blanks the
    ''' fifteen start-time spinners on screen. Only the in-memory ST_Archiv entry changes here.
    ''' iZaehler and iZaehler2 are form-level fields, not locals, so the indices chosen here stay
    ''' visible to other handlers after this returns.
    ''' </summary>
    Private Sub Button1111_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntfernen_Wochentag_SensorWW.Click
        Dim i, iTag As Integer

        iZaehler = cb_SensorenWW_Nummer.SelectedIndex
        iZaehler2 = cb_SensorenWW_Wochentag.SelectedIndex
        ' SelectedIndex is -1 while a combo has no selection, and sensor entry 0 asks for a sensor,
        ' so nothing happens until both a sensor and a weekday are chosen. iZaehler indexes
        ' astTemperaturSensorWarmWasser directly, so the sensor list must follow the array order.
        If iZaehler > 0 And iZaehler2 >= 0 Then
            ' The weekday combo index picks the array in the order Sonntag (0), Montag, Dienstag,
            ' Mittwoch, Donnerstag, Freitag, Samstag (6). The combo items must keep this order, or
            ' the wrong day is cleared.
            If iZaehler2 = 0 Then
                ' Slots 0 to 5 are zeroed, so every weekday array must have at least six elements
                ' or this raises an index error.
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(0) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(1) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(2) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(3) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(4) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSonntag(5) = 0
                ' The spinners cover five intervals, each with hours, minutes and seconds, and are
                ' zeroed together with the stored slots. This keeps the page from showing times
                ' that no longer exist in ST_Archiv.
                nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = 0
            End If
            ' This block and the other weekday blocks follow the Sonntag pattern and differ only
            ' in the array they clear. A change to one block has to be repeated in all seven.
            If iZaehler2 = 1 Then
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(0) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(1) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(2) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(3) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(4) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMontag(5) = 0
                nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = 0
            End If
            If iZaehler2 = 2 Then
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(0) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(1) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(2) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(3) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(4) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDienstag(5) = 0
                nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = 0
            End If
            If iZaehler2 = 3 Then
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(0) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(1) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(2) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(3) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(4) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenMittwoch(5) = 0
                nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = 0
            End If
            If iZaehler2 = 4 Then
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(0) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(1) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(2) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(3) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(4) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenDonnerstag(5) = 0
                nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = 0
            End If
            If iZaehler2 = 5 Then
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(0) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(1) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(2) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(3) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(4) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenFreitag(5) = 0
                nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = 0
            End If
            If iZaehler2 = 6 Then
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(0) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(1) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(2) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(3) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(4) = 0
                ST_Archiv.astTemperaturSensorWarmWasser(iZaehler).audiMesszeitenSamstag(5) = 0
                nud_Startzeit_1Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_1Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_2Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_3Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_4Intervall_Sekunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Stunden_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Minuten_SensorenWW.Value = 0
                nud_Startzeit_5Intervall_Sekunden_SensorenWW.Value = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switching tabs runs the same refresh routine as changing the weekday, so the shown sensor
    ''' data is rebuilt after either change.
    ''' </summary>
    Private Sub TabControl4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl4.SelectedIndexChanged
        SensorenWW.Ventil_Index_Aenderung()

    End Sub

    Private Sub cb_SensorenWW_Wochentag_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_SensorenWW_Wochentag.SelectedIndexChanged
        SensorenWW.Ventil_Index_Aenderung()

    End Sub

    ''' <summary>
    ''' Hands the print to Bildschirm_drucken.aktuelle_Seite; the page itself is drawn by
    ''' PrintDocument1_PrintPage from bmFormImage.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Bildschirm_drucken.aktuelle_Seite()
    End Sub

    ' drucken
    Public Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The bitmap is drawn at its own pixel size from the top-left corner with no scaling, so
        ' an image larger than the page is cut off. HasMorePages is left false, so the job always
        ' has a single page.
        With e.Graphics
            .DrawImage(bmFormImage, 0, 0)                           'Originalgröße
        End With
    End Sub

    ''' <summary>
    ''' Opens the manual PDF that matches bAktuelleSprache: 1 picks the German file and 2 the
    ''' English one, and any other value opens nothing. Show command 3 asks the shell for a
    ''' maximized window. ShellExecuteA reports failure through its return value, which is not
    ''' checked, so a missing file produces no message.
    ''' </summary>
    Public Sub HilfeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem1.Click
        Try
            Select Case bAktuelleSprache
                Case 1
                    ShellExecuteA(Me.Handle, "open", "c:\Telviro\Bedienungsanleitung.pdf", "", "", 3)
                Case 2
                    ShellExecuteA(Me.Handle, "open", "c:\Telviro\Bedienungsanleitung englisch.pdf", "", "", 3)

            End Select
        Catch
        End Try


    End Sub

    Private Sub cb_SensorenWW_Kanal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_SensorenWW_Kanal.SelectedIndexChanged

    End Sub

    Private Sub ListView8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView8.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Runs on every timer tick. bBlinken flips on each tick, and the colour alternates with it.
    ''' The controller's manual flag shows text 139 in green/yellow, and the global manual mode
    ''' bGlobal_Hand shows text 138 in red/yellow. When both are set, only the first block toggles
    ''' bBlinken and the second overwrites the text. Example with bBlinken = 1: the first block sets
    ''' green and clears bBlinken, then the second shows 138 in yellow. On the next tick the first
    ''' block sets bBlinken back to 1 and the second shows 138 in red.
    ''' </summary>
    Private Sub Blinken_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Blinken.Tick
        Dim Handbetrieb_online As Byte

        If bOnline = 1 Then

            Try
                ' ReadAny returns an Object that is converted to Byte. If the read throws, the
                ' variable keeps its default 0 and the tick behaves as if manual mode were off.
                Handbetrieb_online = adsClient.ReadAny(iSpuelung_uebertragen, GetType(Byte))
            Catch
            End Try
            If Handbetrieb_online = 1 Then

                If bBlinken = 1 Then

                    tb_HandbetriebAktiv.Text = asSpracharray(139)
                    tb_HandbetriebAktiv.Show()
                    tb_HandbetriebAktiv.ForeColor = Color.Green
                    bBlinken = 0
                Else

                    tb_HandbetriebAktiv.Text = asSpracharray(139)
                    tb_HandbetriebAktiv.Show()

                    tb_HandbetriebAktiv.ForeColor = Color.Yellow
                    bBlinken = 1
                End If

                ' While the controller reports manual mode these four check boxes are locked. They
                ' are unlocked in every other case, offline included.
                CheckBox1.Enabled = False
                CheckBox22.Enabled = False
                CheckBox7.Enabled = False
                CheckBox20.Enabled = False

            Else
                CheckBox1.Enabled = True
                CheckBox22.Enabled = True
                CheckBox7.Enabled = True
                CheckBox20.Enabled = True
            End If
        Else
            CheckBox1.Enabled = True
            CheckBox22.Enabled = True
            CheckBox7.Enabled = True
            CheckBox20.Enabled = True

        End If


        If bOnline = 1 Then

            If bGlobal_Hand = 1 Then

                If bBlinken = 1 Then

                    tb_HandbetriebAktiv.Text = asSpracharray(138)
                    tb_HandbetriebAktiv.Show()

                    tb_HandbetriebAktiv.ForeColor = Color.Red
                    ' The toggle here only happens when the controller flag is 0, so that bBlinken
                    ' is flipped exactly once per tick whichever flags are set.
                    If Handbetrieb_online = 0 Then bBlinken = 0
                Else

                    tb_HandbetriebAktiv.Text = asSpracharray(138)
                    tb_HandbetriebAktiv.Show()

                    tb_HandbetriebAktiv.ForeColor = Color.Yellow
                    If Handbetrieb_online = 0 Then bBlinken = 1
                End If


            End If
        End If

        ' The text is hidden only when neither the controller flag nor the global manual mode
        ' (bGlobal_Hand) is set.
        ' Offline the flag is never read and counts as 0.
        If Handbetrieb_online = 0 And bGlobal_Hand = 0 Then
            tb_HandbetriebAktiv.Hide()

        End If

        ' Offline the indicator is hidden and its text reset, and the two transfer menu items are
        ' greyed out. This handler never re-enables them when the connection returns.
        If bOnline = 0 Then
            tb_HandbetriebAktiv.Hide()
            tb_HandbetriebAktiv.Text = asSpracharray(138)
            ÜbertragenToolStripMenuItem.Enabled = False
            ÜbertragenToolStripMenuItem.ForeColor = Color.Gray
            ToolStripMenuItem2.Enabled = False
            ToolStripMenuItem2.ForeColor = Color.Gray
        End If
    End Sub

    Private Sub nud_Temperatur_Stopp_A_Ventile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Panel17_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel17.Paint

    End Sub

    Private Sub nud_Temperatur_Start_A_Ventile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Temperatur_Start_A_Ventile.ValueChanged
        ' Keeps the stop temperature below the start temperature: a start of 60 allows a stop of
        ' at most 59. NumericUpDown lowers its current Value when Maximum drops below it.
        nud_Temperatur_Stopp_A_Ventile.Maximum = nud_Temperatur_Start_A_Ventile.Value - 1
    End Sub

    Private Sub nud_Temperatur_Start_C_Ventile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Temperatur_Start_C_Ventile.ValueChanged
        ' Same start/stop rule as for the A valves: the C-valve stop temperature is capped one
        ' below its start.
        nud_Temperatur_Stopp_C_Ventile.Maximum = nud_Temperatur_Start_C_Ventile.Value - 1
    End Sub

    Private Sub nud_Oeffnungzeit_A_Ventile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Oeffnungzeit_A_Ventile.ValueChanged

    End Sub

    Private Sub Label655_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Moves the yellow marker vertically with the slider: Y = 115 - value with X fixed at 381. A
    ''' value of 60 puts the marker at Y 55, so a higher value moves it up.
    ''' </summary>
    Private Sub tb_Thermische_SensorWW_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_Thermische_SensorWW.ValueChanged
        Dim Pos As Point

        Pos.X = 381
        Pos.Y = 45
        Pos.Y = CInt((Pos.Y + 70) - tb_Thermische_SensorWW.Value)
        gelb.Location = Pos

    End Sub

    ''' <summary>
    ''' The green bar's top is Y = 122 - value and its height is 8 + value, so its bottom edge
    ''' always stays at 130. For example, a value of 60 gives top 62 and height 68, and the bar
    ''' grows upward as the value rises.
    ''' </summary>
    Private Sub tb_Max_SensorWW_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_Max_SensorWW.ValueChanged
        Dim Pos As Point

        Pos.X = 381
        Pos.Y = 62
        Pos.Y = CInt((Pos.Y + 60) - tb_Max_SensorWW.Value)
        gruen.Location = Pos

        ' Caps the minimum slider one below the maximum, so the blue range cannot reach or pass
        ' the green one. A TrackBar pulls its Value down to a lowered Maximum.
        tb_Min_SensorWW.Maximum = tb_Max_SensorWW.Value - 1


        Pos.X = 216
        Pos.Y = 68
        Pos.Y = CInt((Pos.Y - 60) + tb_Max_SensorWW.Value)
        ' Pos is reused as a width/height pair: 216 is the bar width and Y the height.
        gruen.Size = Pos

    End Sub

    ''' <summary>
    ''' The blue bar uses the same fixed bottom edge as the green one: top 127 - value, height 3 +
    ''' value, bottom 130. A value of 20 gives top 107 and height 23.
    ''' </summary>
    Private Sub tb_Min_SensorWW_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_Min_SensorWW.ValueChanged
        Dim Pos As Point

        Pos.X = 381
        Pos.Y = 87
        Pos.Y = CInt((Pos.Y + 40) - tb_Min_SensorWW.Value)
        blau.Location = Pos

        Pos.X = 216
        Pos.Y = 43
        Pos.Y = CInt((Pos.Y - 40) + tb_Min_SensorWW.Value)
        blau.Size = Pos

    End Sub

    Private Sub TestListview_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' When online, the same controller byte that the timer polls is read. A nonzero value shows
    ''' message 131, and the check box state is left as the click set it.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click

        Dim i As Integer
        Dim O_Pruefungen As Byte

        If bOnline = 1 Then
            O_Pruefungen = adsClient.ReadAny(iSpuelung_uebertragen, GetType(Byte))
            If O_Pruefungen = 0 Then

            Else
                MsgBox(asSpracharray(131))
            End If
        End If


    End Sub

    Private Sub cb_Temperatur_Sensor_C_Vetile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Temperatur_Sensor_C_Vetile.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Loads the project archive from the controller. The IP is read over ADS as a string of up to
    ''' 20 characters, 1.xml is fetched by anonymous FTP on port 21 to c:\Telviro, and the file is
    ''' deserialized into ST_Archiv. The whole page is then rebuilt from it. Offline the button does
    ''' nothing, and the outer Catch drops any error silently.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Dim readTest As Byte
        Dim tempint32 As Int32
        Dim tempuint16 As UInt16
        Dim download As FTP.clsFTP
        Dim reader As StreamReader
        Dim Serialiser As System.Xml.Serialization.XmlSerializer


        Try
            If bOnline = 1 Then
                sIpAdresse = adsClient.ReadAny(iIpAdresse_uebertragung, GetType(String), {20}).ToString()
                Try
                    download = New FTP.clsFTP(sIpAdresse, ".", "Anonymous", "Pass", 21)
                    If download.Login() Then
                        ' Binary mode transfers the XML byte for byte, without line-ending
                        ' translation.
                        download.SetBinaryMode(True)
                        download.DownloadFile("1.xml", "c:\Telviro\1.xml")
                    End If
                Catch ex As Exception
                    download.CloseConnection()
                Finally
                    download.CloseConnection()

                End Try

                download.CloseConnection()
                'Daten herunterladen
                Try
                    ' The serializer is built from the runtime type of the current ST_Archiv, and
                    ' the result replaces the whole object. If the download did not happen,
                    ' whatever 1.xml is already on disk is read instead.
                    Serialiser = New System.Xml.Serialization.XmlSerializer(ST_Archiv.GetType)
                    reader = New StreamReader("c:\Telviro\1.xml")
                    ST_Archiv = DirectCast(Serialiser.Deserialize(reader), cArchiv)
                    reader.Close()
                Catch ex As Exception
                    ' On a read or parse failure message 23 is shown and ST_Archiv keeps its
                    ' previous contents. The refresh below still runs, now on that older data.
                    MessageBox.Show(asSpracharray(23))
                Finally
                    If reader IsNot Nothing Then reader.Close()
                End Try
                ' Header text boxes are filled first from the loaded archive, before the lists are
                ' rebuilt.
                ip.Text = ST_Archiv.sAMS_NET_ID
                TextBox1.Text = ST_Archiv.sProjekt
                TextBox2.Text = ST_Archiv.sAnlage
                TextBox4.Text = ST_Archiv.sBearbeiter
                ' Rebuilds channel, temperature, volume, tree, hot-water and graphic views from
                ' the new ST_Archiv. The selection handlers called afterwards therefore read lists
                ' that already hold the loaded data.
                Call Kanal_Aktuallisieren()

                Call TemperaturSensoren_Aktuallisieren_AVentile()
                Call TemperaturSensoren_Aktuallisieren_CVentile()

                Call VolumenSensoren_Aktuallisieren_C_Ventile()
                Call VolumenSensoren_Aktuallisieren_B_Ventile()
                Call Baum_Aktuallisieren()
                Call SensorWW_anzeigen()
                Call grafik_anzeigen()
                Call Hand()
                Call VolumenSensoren_Kanal_Aktuallisieren()
                ' Selection handlers are called directly with this button's sender and arguments,
                ' to refill the detail fields for whatever each combo currently has selected.
                Call cb_Ventil_c_SelectedIndexChanged(sender, e)
                'Ventil
                Call cbVentil_SelectedIndexChanged_1(sender, e)
                Call cbVentil_b_SelectedIndexChanged_1(sender, e)
                Call cbSensor_SelectedIndexChanged(sender, e)
                Call cbT_Sensor_SelectedIndexChanged(sender, e)
                Call cbGeberit_nummer_SelectedIndexChanged(sender, e)

                Exit Sub


            End If
        Catch
        End Try
    End Sub


End Class
