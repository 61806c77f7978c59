' Scales every named control of the form in proportion to the window when it is resized, and
' handles buttons that clear sensor entries and swap two list views. addHashTable must run first:
' it records the client size and each control's rectangle by name. Anpassen then divides those
' stored rectangles by the ratio of recorded to current client size. SizeChanged triggers that
' rescale only while bfrmgeladen is True. The sensor removal handlers blank one entry in ST_Archiv
' and then rebuild the dependent channel, valve and tree views.
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 1 while ListView3 is shown and to 0 while ListView1 is shown; Button52 also sets it
    ''' to 1.
    ''' </summary>
    Public sStoermeldungen_Archiv As Byte
    Public bfrmgeladen As Boolean

    Private Sub entfernenV_sensor_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entfernenV_sensor.Click

        iZaehler = cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex

        ' Index 0 is never cleared; any higher selection has its number, channel, name and comment
        ' blanked before the dependent views are rebuilt.
        If (iZaehler > 0) Then
            ST_Archiv.astVolumen_Sensoren(iZaehler).bSensorNummer = 0
            ST_Archiv.astVolumen_Sensoren(iZaehler).bKanalNummer = 0
            ST_Archiv.astVolumen_Sensoren(iZaehler).sName = ""
            ST_Archiv.astVolumen_Sensoren(iZaehler).sKommentar = ""
            Call VolumenSensoren_Kanal_Aktuallisieren()
            Call VolumenSensoren_Aktuallisieren_B_Ventile()
            Call VolumenSensoren_Aktuallisieren_C_Ventile()
            Call Baum_Aktuallisieren()

            ' The selection steps back one entry, but never onto index 0.
            If (iZaehler > 1) Then
                cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex = cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex - 1
            End If
        End If

    End Sub


    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("mailto:kontakt@mail.example?subject=test&Body=Hallo")

    End Sub


    Public Sub Anpassen()

        Dim oRect As Rectangle
        Dim ctrl As Control
        Dim xScale As Double
        Dim yScale As Double

        ' The scale is recorded size over current size, so dividing by it enlarges: recorded width
        ' 800 and current width 1600 give 0.5, and a control stored at Left 100 moves to 200.
        ' Results are rounded to whole pixels.
        xScale = meClientSize.Width / Me.ClientSize.Width
        yScale = meClientSize.Height / Me.ClientSize.Height

        For Each ctrl In Me.CollectedControls(Me)

            ' Only controls stored under their own name are scaled; the unnamed inner parts of a
            ' control (a NumericUpDown's text box and spinner) follow that control's own layout.
            If ctrl.Name = "" OrElse Not Me.htControls.ContainsKey(ctrl.Name) Then Continue For
            ' Stored rectangles are never updated, so each resize scales from the recorded layout
            ' and rounding errors do not build up; a failure on one control skips only that
            ' control.
            Try
                oRect = Me.htControls.Item(ctrl.Name)
                ctrl.Left = oRect.Left / xScale
                ctrl.Top = oRect.Top / yScale
                ctrl.Width = oRect.Width / xScale
                ctrl.Height = oRect.Height / yScale

                ctrl.Refresh()
            Catch ex As Exception
            End Try
        Next
    End Sub

    ' function that adds objects and their current size to a Hastable
    Public Sub addHashTable()
        Dim ctrl As Control
        ' Every later Anpassen call compares the current client size against the size recorded
        ' here.
        meClientSize = Me.ClientSize

        ' iterate all the collected objects and add them to our hashtable
        For Each ctrl In Me.CollectedControls(Me)
            Try
                ' Add rejects a key that is already present and the error is swallowed, so when
                ' names repeat the first control's rectangle is kept.
                Me.htControls.Add(ctrl.Name, New Rectangle(ctrl.Location, ctrl.Size))
            Catch ex As Exception
            End Try
        Next

    End Sub


    Private Sub neu_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        ' Until the layout has been recorded there are no stored rectangles to scale from, so
        ' resizes before then are ignored.
        If Me.bfrmgeladen = True Then

            Call Me.Anpassen()
        End If

    End Sub


    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        ' ListView3 and Button52 replace ListView1 and Button7; Button50 reverses this.
        ListView1.Hide()
        ListView3.Show()
        Button7.Hide()
        Button52.Show()
        sStoermeldungen_Archiv = 1
    End Sub


    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        ListView1.Show()
        ListView3.Hide()
        Button7.Show()
        Button52.Hide()
        sStoermeldungen_Archiv = 0
    End Sub


    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        sStoermeldungen_Archiv = 1
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Programm_funktionen.Ini()
    End Sub


    Private Sub entfernenT_sensor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entfernenT_sensor.Click

        iZaehler = Me.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex

        If (iZaehler > 0) Then
            ST_Archiv.astTemperatur_Sensoren(iZaehler).bSensorNummer = 0
            ST_Archiv.astTemperatur_Sensoren(iZaehler).bKanalNummer = 0
            ST_Archiv.astTemperatur_Sensoren(iZaehler).sName = ""
            ST_Archiv.astTemperatur_Sensoren(iZaehler).sKommentar = ""

            ' Unlike the volume handler, this one moves the selection back before the views are
            ' refreshed.
            If (iZaehler > 1) Then
                Me.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex = Me.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex - 1
            End If
            Call TemperaturSensoren_Aktuallisieren_AVentile()
            Call TKanal()
            Call Baum_Aktuallisieren()

        End If

    End Sub
End Class
