''' <summary>
''' Kanalberechnung anzeigen: draws the channel overview into main.PictureBox3 while the overview
''' shows channels (main.bUebersicht 1, Button8). One row per valve, drainage and sensor that is
''' set up: its kind and number, its channel and its name. Ventile_darstellen.darstellen draws
''' the valve picture into the same box while bUebersicht is 2.
''' </summary>
Module Darstellung

    Public Sub grafik_anzeigen()
        Dim gCanvas As Graphics
        Dim asZeilen As New List(Of String)
        Dim fSchrift As New Font("Arial", 9)
        Dim iZeile As Integer

        If main.bUebersicht = 1 Then
            With main.ST_Archiv
                For iZeile = 1 To 50
                    If .astA_Ventil(iZeile).bVentilNummer > 0 Then asZeilen.Add(fZeile(main.asSpracharray(4) & iZeile, .astA_Ventil(iZeile).bKanalNummer, .astA_Ventil(iZeile).sName))
                Next
                For iZeile = 1 To 10
                    If .astB_Ventil(iZeile).bVentilNummer > 0 Then asZeilen.Add(fZeile(main.asSpracharray(3) & iZeile, .astB_Ventil(iZeile).bKanalNummer, .astB_Ventil(iZeile).sName))
                Next
                For iZeile = 1 To 50
                    If .astC_Ventil(iZeile).bVentilNummer > 0 Then asZeilen.Add(fZeile(main.asSpracharray(5) & iZeile, .astC_Ventil(iZeile).bKanalNummer, .astC_Ventil(iZeile).sName))
                Next
                For iZeile = 1 To 50
                    If .astEntwaesserungen(iZeile).bVentilNummer > 0 Then asZeilen.Add(fZeile(main.asSpracharray(132) & iZeile, .astEntwaesserungen(iZeile).bKanalNummer, .astEntwaesserungen(iZeile).sName))
                Next
                For iZeile = 1 To 51
                    If .astTemperatur_Sensoren(iZeile).bSensorNummer > 0 Then asZeilen.Add(fZeile("T-" & main.asSpracharray(6) & " " & (iZeile - 1), .astTemperatur_Sensoren(iZeile).bKanalNummer, .astTemperatur_Sensoren(iZeile).sName))
                Next
                For iZeile = 1 To 50
                    If .astVolumen_Sensoren(iZeile).bSensorNummer > 0 Then asZeilen.Add(fZeile(main.asSpracharray(6) & iZeile, .astVolumen_Sensoren(iZeile).bKanalNummer, .astVolumen_Sensoren(iZeile).sName))
                Next
            End With

            ' As in darstellen, the height is set before the canvas is created.
            main.PictureBox3.Height = (asZeilen.Count + 1) * 20
            gCanvas = main.PictureBox3.CreateGraphics
            gCanvas.Clear(Color.Gray)
            For iZeile = 0 To asZeilen.Count - 1
                gCanvas.DrawString(asZeilen(iZeile), fSchrift, Brushes.White, 10, 10 + iZeile * 20)
            Next
            gCanvas.Dispose()
        End If
    End Sub

    Private Function fZeile(ByVal sGeraet As String, ByVal bKanal As Byte, ByVal sName As String) As String
        Return sGeraet & vbTab & main.asSpracharray(7) & main.iKanalVolumen(bKanal) & vbTab & sName
    End Function

End Module
