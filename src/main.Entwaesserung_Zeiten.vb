' Edits the weekly start-time schedule stored in ST_Archiv.astEntwaesserungen from the form's
' drainage page. Each handler first reads the selected entry from cb_Geberit_Nummer_Entwaesserung
' and the selected weekday from cb_Geberit_Wochentag_Entwaesserung into the shared fields iZaehler
' and iZaehler2, so neither field carries a meaningful value from one click to the next. Every
' weekday owns a five-slot array, and slot n pairs with the hour, minute and second up-downs of
' interval n+1. One handler stores all five interval groups, one zeroes a single slot picked by
' the TabControl2 page, and one wipes a whole entry and then refreshes the view through
' Baum_Aktuallisieren and Handsteuerung.Hand.
Imports System.Data.OleDb
Imports TwinCAT.Ads
Imports System.IO.Ports
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports FTP
Imports System.Net.Mime.MediaTypeNames
Imports System.Math


Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores all five interval start times for the selected entry and weekday in one go, packing
    ''' each time as hours*10000 + minutes*100 + seconds. For example, 14:05:09 becomes 140000 + 500
    ''' + 9 = 140509, and 06:30:00 becomes 63000. All five slots are overwritten, so an interval
    ''' whose up-downs still read zero is stored as 0, the same value the clear handlers write.
    ''' </summary>
    Private Sub Button62_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button62.Click
        ' A ComboBox reports SelectedIndex -1 when nothing is chosen. The guard below then skips
        ' every write, so no array is indexed with -1.
        iZaehler = cb_Geberit_Nummer_Entwaesserung.SelectedIndex
        iZaehler2 = cb_Geberit_Wochentag_Entwaesserung.SelectedIndex

        ' And evaluates both comparisons, which is harmless here because both are plain integer
        ' tests. A weekday index above 6 matches none of the branches below, so nothing is stored.
        If iZaehler >= 0 And iZaehler2 >= 0 Then
            ' Weekday index 0 writes the Sonntag array, and each following index writes the next
            ' day through 6 for Samstag. The weekday combo's item order must follow this mapping,
            ' or the times land on the wrong day.
            If iZaehler2 = 0 Then
                ' NumericUpDown.Value is Decimal, so the packed sum is a Decimal and is converted
                ' to the array's element type on assignment. Up-down group 1 goes to slot 0 and
                ' group 5 to slot 4; the same pattern repeats for every weekday below.
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(0) = nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(1) = nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(2) = nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(3) = nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(4) = nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value
            End If
            If iZaehler2 = 1 Then
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(0) = nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(1) = nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(2) = nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(3) = nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(4) = nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value
            End If
            If iZaehler2 = 2 Then
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(0) = nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(1) = nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(2) = nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(3) = nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(4) = nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value
            End If
            If iZaehler2 = 3 Then
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(0) = nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(1) = nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(2) = nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(3) = nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(4) = nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value
            End If
            If iZaehler2 = 4 Then
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(0) = nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(1) = nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(2) = nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(3) = nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(4) = nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value
            End If
            If iZaehler2 = 5 Then
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(0) = nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(1) = nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(2) = nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(3) = nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(4) = nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value
            End If
            If iZaehler2 = 6 Then
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(0) = nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(1) = nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(2) = nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(3) = nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value
                ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(4) = nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value * 10000 + nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value * 100 + nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Zeroes one stored start time: the slot whose number equals the selected TabControl2 page
    ''' index, inside the array of the selected weekday. Pages 0 to 4 map to slots 0 to 4, and any
    ''' other page index leaves every slot unchanged.
    ''' </summary>
    Private Sub Button61_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button61.Click
        iZaehler = cb_Geberit_Nummer_Entwaesserung.SelectedIndex
        iZaehler2 = cb_Geberit_Wochentag_Entwaesserung.SelectedIndex
        ' The interval is taken from the tab page rather than from a separate control. The tab
        ' pages must therefore stay in the same order as the 1Intervall to 5Intervall up-down
        ' groups.
        Dim Intervall As Byte = TabControl2.SelectedIndex

        If iZaehler >= 0 And iZaehler2 >= 0 Then
            If iZaehler2 = 0 Then
                ' Only the slot that matches Intervall is set to 0. The other four stored times
                ' for this weekday keep their values.
                If Intervall = 0 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(0) = 0
                If Intervall = 1 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(1) = 0
                If Intervall = 2 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(2) = 0
                If Intervall = 3 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(3) = 0
                If Intervall = 4 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(4) = 0
            End If
            If iZaehler2 = 1 Then
                If Intervall = 0 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(0) = 0
                If Intervall = 1 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(1) = 0
                If Intervall = 2 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(2) = 0
                If Intervall = 3 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(3) = 0
                If Intervall = 4 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(4) = 0
            End If
            If iZaehler2 = 2 Then
                If Intervall = 0 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(0) = 0
                If Intervall = 1 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(1) = 0
                If Intervall = 2 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(2) = 0
                If Intervall = 3 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(3) = 0
                If Intervall = 4 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(4) = 0
            End If
            If iZaehler2 = 3 Then
                If Intervall = 0 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(0) = 0
                If Intervall = 1 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(1) = 0
                If Intervall = 2 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(2) = 0
                If Intervall = 3 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(3) = 0
                If Intervall = 4 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(4) = 0
            End If
            If iZaehler2 = 4 Then
                If Intervall = 0 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(0) = 0
                If Intervall = 1 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(1) = 0
                If Intervall = 2 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(2) = 0
                If Intervall = 3 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(3) = 0
                If Intervall = 4 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(4) = 0
            End If
            If iZaehler2 = 5 Then
                If Intervall = 0 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(0) = 0
                If Intervall = 1 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(1) = 0
                If Intervall = 2 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(2) = 0
                If Intervall = 3 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(3) = 0
                If Intervall = 4 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(4) = 0
            End If
            If iZaehler2 = 6 Then
                If Intervall = 0 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(0) = 0
                If Intervall = 1 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(1) = 0
                If Intervall = 2 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(2) = 0
                If Intervall = 3 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(3) = 0
                If Intervall = 4 Then ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(4) = 0
            End If
        End If

        ' All fifteen up-downs are reset, not only those of the cleared interval, and this runs
        ' even when no entry or weekday was selected. The stored values of the other intervals
        ' stay intact, but a later Button62 click would write these zeros into all five slots of
        ' whichever weekday is selected then.
        nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value = 0
        nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value = 0
        nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value = 0
        nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value = 0
        nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value = 0
        nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value = 0
        nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value = 0
        nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value = 0
        nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value = 0
        nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value = 0
        nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value = 0
        nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value = 0
        nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value = 0
        nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value = 0
        nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value = 0
    End Sub

    ''' <summary>
    ''' Wipes the selected entry completely: name, comment, valve number, channel number and all 35
    ''' start times (seven weekdays with five slots each). It then steps the entry selection back,
    ''' resets the up-downs and refreshes the tree and the manual control.
    ''' </summary>
    Private Sub Button64_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button64.Click
        iZaehler = cb_Geberit_Nummer_Entwaesserung.SelectedIndex

        ' With no entry selected (index -1), neither the text boxes nor the stored record are
        ' touched, but the steps after the End If still run.
        If iZaehler >= 0 Then
            ' The visible name and comment boxes are emptied together with the stored fields, so
            ' the page matches the wiped record straight away.
            tb_Geberit_Name_Entwaesserung.Text = ""
            tb_Geberit_Kommentar_Entwaesserung.Text = ""
            ' Setting index 0 requires the channel combo to hold at least one item; WinForms
            ' throws ArgumentOutOfRangeException otherwise.
            cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedIndex = 0

            ' Strings are reset to empty and both numbers to 0. These become the values that
            ' Baum_Aktuallisieren and Handsteuerung.Hand see further down.
            ST_Archiv.astEntwaesserungen(iZaehler).sName = ""
            ST_Archiv.astEntwaesserungen(iZaehler).sKommentar = ""
            ST_Archiv.astEntwaesserungen(iZaehler).bVentilNummer = 0
            ST_Archiv.astEntwaesserungen(iZaehler).bKanalNummer = 0
            ' Every start time is set to 0, which is also the number the packing gives for
            ' 00:00:00. From here on the same reset repeats for each weekday array, Sonntag
            ' through Samstag.
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(0) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(1) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(2) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(3) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(4) = 0

            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(0) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(1) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(2) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(3) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(4) = 0

            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(0) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(1) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(2) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(3) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(4) = 0

            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(0) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(1) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(2) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(3) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(4) = 0

            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(0) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(1) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(2) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(3) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(4) = 0

            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(0) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(1) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(2) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(3) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(4) = 0

            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(0) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(1) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(2) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(3) = 0
            ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(4) = 0
        End If
        ' The selection moves one entry back only from index 2 upward, so indices 0 and 1 stay
        ' where they are, and -1 also stays. Assigning SelectedIndex raises the combo's
        ' SelectedIndexChanged event before the lines below run.
        If cb_Geberit_Nummer_Entwaesserung.SelectedIndex > 1 Then cb_Geberit_Nummer_Entwaesserung.SelectedIndex = cb_Geberit_Nummer_Entwaesserung.SelectedIndex - 1

        ' The up-downs are zeroed after the selection change, so they show 0 whatever values the
        ' newly selected entry holds.
        nud_Startzeit_1Intervall_Stunden_Entwaesserung.Value = 0
        nud_Startzeit_1Intervall_Minuten_Entwaesserung.Value = 0
        nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Value = 0
        nud_Startzeit_2Intervall_Stunden_Entwaesserung.Value = 0
        nud_Startzeit_2Intervall_Minuten_Entwaesserung.Value = 0
        nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Value = 0
        nud_Startzeit_3Intervall_Stunden_Entwaesserung.Value = 0
        nud_Startzeit_3Intervall_Minuten_Entwaesserung.Value = 0
        nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Value = 0
        nud_Startzeit_4Intervall_Stunden_Entwaesserung.Value = 0
        nud_Startzeit_4Intervall_Minuten_Entwaesserung.Value = 0
        nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Value = 0
        nud_Startzeit_5Intervall_Stunden_Entwaesserung.Value = 0
        nud_Startzeit_5Intervall_Minuten_Entwaesserung.Value = 0
        nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Value = 0

        ' Runs after the record is cleared so the refreshed tree and manual control work on the
        ' emptied data. Both calls run even when no entry was selected.
        Baum_Aktuallisieren()
        Handsteuerung.Hand()
    End Sub

    ''' <summary>
    ''' Handles the Tick event of ProgressBar_TWK and does nothing when it fires.
    ''' </summary>
    Private Sub Timer4_Tick_1(sender As System.Object, e As System.EventArgs) Handles ProgressBar_TWK.Tick
    End Sub

    ''' <summary>
    ''' Passes 12 to Button_Leiste.toolbar and then switches the tab control to TabPage21. The
    ''' declaration has no Handles clause, so it runs only when wired with AddHandler or called
    ''' directly.
    ''' </summary>
    Private Sub ToolStripButton6_Click_1(sender As System.Object, e As System.EventArgs)
        Button_Leiste.toolbar(12)
        tab.SelectedTab = TabPage21
    End Sub
End Class
