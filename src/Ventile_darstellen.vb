''' <summary>
''' Draws a schematic of valves and sensors onto main.PictureBox3 from the configuration in
''' main.ST_Archiv and the live state arrays of main, but only while main.bUebersicht is 2. It first
''' counts the configured entries to size the picture box, then draws in a fixed top-down order:
''' each B valve with the A valves assigned to it, then the C valves, and finally wrapped grids of
''' all temperature sensors, volume sensors and drainages. A running y position carries from one
''' section into the next, so each section starts below the previous one. For each row, the error,
''' open and closed flags select the line colour and the ImageList3 icon. The shared field
''' main.iZaehler serves as the loop counter of several loops, so each call overwrites its value.
''' </summary>
Module Ventile_darstellen

    ''' <summary>
    ''' 04.10.2013
    ''' Darstellung der Ventile Temperatur Sensoren
    ''' Volumen Sensoren
    ''' Entwässerungen werden dargestellt
    ''' 16.02.2015 aus main.vb extrahiert
    ''' </summary>
    Public Sub darstellen()
        '---------------------------------------------------------------------------------------------------------
        ' Zeichnung der Ventile B - Ventile mit den A-Ventilen verbinden

        Dim bWaermeFluss As Byte
        Dim i As Integer
        Dim iPosx As Integer
        Dim iKosPosx As Integer
        Dim gCanvas As Graphics
        Dim iVentilPosA As Integer
        Dim iVentilPosB As Integer
        ' iVentilKos has two roles: in the valve sections it holds the top y of the next vertical
        ' connector line, and in the sensor and drainage grids it holds the x position of the next
        ' cell.
        Dim iVentilKos As Integer
        Dim iAnzahlVentile As Integer
        ' iPosY is the running vertical position; every drawn valve row adds 60 to it, and labels
        ' and icons are placed relative to it.
        Dim iPosY As Integer
        Dim iKosinusY As Integer
        Dim bProgram As Byte
        ' Flag used while drawing a B valve so that its volume sensor is drawn at most once, even
        ' when several A valves match it.
        Dim bTemperaturSensorplacesetzen As Integer

        ' For any other value of main.bUebersicht nothing is drawn, and the picture box keeps its
        ' size and content.
        If (main.bUebersicht = 2) Then   ' oder sperren bis test abgeschlossen ist, oder beides

            bWaermeFluss = 0
            ' Abstände zwischen den Ventilblöcken
            iVentilPosA = 10
            iVentilPosB = 10

            ' 450 is the x offset for the label and icon of each A and C valve row.
            iPosx = 450
            iKosPosx = 200

            iPosY = 20
            iKosinusY = 60

            ' 16.11.2015 Berechnung der anzahl der venntile

            iAnzahlVentile = 1
            bProgram = 0

            ' Berechnung der Anzahl der Darzustellenden Ventile  Part A
            For main.iZaehler = 1 To 50
                ' The counting loops add one unit of height for each configured entry, and a
                ' number of 0 marks an unused slot; the count starts at 1, which leaves one spare
                ' unit.
                If main.ST_Archiv.astA_Ventil(main.iZaehler).bVentilNummer > 0 Then
                    iAnzahlVentile = iAnzahlVentile + 1
                End If
            Next

            ' Berechnung der Anzahl der Darzustellenden Ventile  Part B
            For main.iZaehler = 1 To 30
                If main.ST_Archiv.astB_Ventil(main.iZaehler).bVentilNummer > 0 Then
                    iAnzahlVentile = iAnzahlVentile + 1
                End If
            Next

            ' Berechnung der Anzahl der Darzustellenden Ventile  Part C
            For main.iZaehler = 1 To 50
                If main.ST_Archiv.astC_Ventil(main.iZaehler).bVentilNummer > 0 Then
                    iAnzahlVentile = iAnzahlVentile + 1
                End If
            Next

            ' Berechnung der Anzahl der Darzustellenden Temperatur Sensoren 

            For main.iZaehler = 1 To 51
                If main.ST_Archiv.astTemperatur_Sensoren(main.iZaehler).bSensorNummer > 0 Then
                    ' Temperature and volume sensors add two units each, because their grid rows
                    ' are spaced 80 pixels apart rather than 60.
                    iAnzahlVentile = iAnzahlVentile + 2
                End If
            Next


            For main.iZaehler = 1 To 50
                If main.ST_Archiv.astVolumen_Sensoren(main.iZaehler).bSensorNummer > 0 Then
                    iAnzahlVentile = iAnzahlVentile + 2
                End If
            Next


            ' Wenn Entwässerungen vorhanden sind 
            For main.iZaehler = 1 To 50
                If main.ST_Archiv.astEntwaesserungen(main.iZaehler).bVentilNummer > 0 Then
                    ' Each drainage adds four units. For example, 3 A valves, 1 B valve, 2
                    ' temperature sensors, 1 volume sensor and 1 drainage give 1+3+1+4+2+4 = 15,
                    ' so the height is 900 pixels.
                    iAnzahlVentile = iAnzahlVentile + 4

                End If
            Next

            ' Anzahl der Ventile ermittelt

            bTemperaturSensorplacesetzen = 0

            ' The height is set before the Graphics object is created, so that the drawing surface
            ' covers the whole computed height.
            main.PictureBox3.Height = iAnzahlVentile * 60

            ' Drawing through CreateGraphics is not kept by the control; a repaint of the picture
            ' box erases it, so this routine has to be called again to restore the picture.
            gCanvas = main.PictureBox3.CreateGraphics

            ' Clearing first removes everything from the previous call, so each call redraws the
            ' whole schematic.
            gCanvas.Clear(Color.DimGray)

            ' Hilfsvariable für das zeichnen 
            iVentilKos = 28

            ' Part A und B
            For main.iZaehler = 1 To 30

                bTemperaturSensorplacesetzen = 0

                ' Only B slots with a number above 0 produce a block, and B valves are drawn in
                ' index order 1 to 30.
                If main.ST_Archiv.astB_Ventil(main.iZaehler).bVentilNummer > 0 Then

                    ' Once any B valve is drawn, the yellow vertical trunk line at x=130 is drawn
                    ' after this loop.
                    bWaermeFluss = 1

                    ' Part A an B
                    For i = 1 To 50
                        ' An A valve belongs to the current B valve when its bzugeordnetesB_Ventil
                        ' equals the B index; each match gets its own row, 60 pixels below the
                        ' previous one.
                        If main.ST_Archiv.astA_Ventil(i).bVentilNummer > 0 And main.ST_Archiv.astA_Ventil(i).bzugeordnetesB_Ventil = main.iZaehler Then


                            ' The label is a text from main.asSpracharray followed by the A index
                            ' and name, placed 20 pixels above the row line.
                            gCanvas.DrawString(main.asSpracharray(4) + " " + i.ToString + "; " + main.ST_Archiv.astA_Ventil(i).sName, New Font("Arial", 8), New SolidBrush(Color.White), iPosx + 5, iPosY - 20)

                            ' A-Ventil Positionierung für Linien verbindung
                            ' Fehler checken 
                            ' Fehler alter Wert größer als 0
                            If main.aiFehler_A_Ventil_alterWert(i) > 0 Then
                                ' ist im Fehler
                                gCanvas.DrawLine(New Pen(Color.Red), 130, iPosY + 8, 600, iPosY + 8)
                                gCanvas.DrawImage(main.ImageList3.Images.Item(2), iPosx + 10, iPosY - 4)

                            Else
                                ' kein Fehler 
                                ' Ventil offen ? 
                                If main.abA_Ventil_offen(i) = 1 Then
                                    ' The error branch takes precedence over the state flags.
                                    ' Without an error, open and closed are tested separately, so
                                    ' if both flags are 1, both are drawn and the closed colour
                                    ' and icon end up on top.
                                    gCanvas.DrawLine(New Pen(Color.GreenYellow), 130, iPosY + 8, 600, iPosY + 8)
                                    gCanvas.DrawImage(main.ImageList3.Images.Item(0), iPosx + 10, iPosY - 4)
                                End If
                                If main.abA_Ventil_zu(i) = 1 Then
                                    gCanvas.DrawLine(New Pen(Color.Black), 130, iPosY + 8, 600, iPosY + 8)
                                    gCanvas.DrawImage(main.ImageList3.Images.Item(1), iPosx + 10, iPosY - 4)

                                End If

                                ' When neither the open nor the closed flag is set, a yellow line
                                ' and icon 7 are drawn instead.
                                If main.abA_Ventil_offen(i) = 0 And main.abA_Ventil_zu(i) = 0 Then
                                    gCanvas.DrawLine(New Pen(Color.Yellow), 130, iPosY + 8, 600, iPosY + 8)
                                    gCanvas.DrawImage(main.ImageList3.Images.Item(7), iPosx + 10, iPosY - 4)

                                End If


                            End If

                            ' ---------------------------------------------------------------
                            ' Temperatur Sensoren zeichnen für A Ventil
                            '  Im Programm 3  - 16.02.2015
                            If main.ST_Archiv.astA_Ventil(i).bProgramm = 3 Then
                                ' bSensor_Temperatur_Ausgang is used as an index into
                                ' main.Fehler_st and into the sensor tables, so it has to lie
                                ' within their bounds; a value above 0 in Fehler_st selects icon 4
                                ' instead of icon 3.
                                If (main.Fehler_st(main.ST_Archiv.astA_Ventil(i).bSensor_Temperatur_Ausgang) > 0) Then
                                    gCanvas.DrawImage(main.ImageList3.Images.Item(4), 150, iPosY - 4)
                                Else
                                    gCanvas.DrawImage(main.ImageList3.Images.Item(3), 150, iPosY - 4)
                                End If


                                ' The number shown in the label is the sensor index minus one,
                                ' while the name is read at the index itself.
                                gCanvas.DrawString(main.asSpracharray(6) & " " & (main.ST_Archiv.astA_Ventil(i).bSensor_Temperatur_Ausgang - 1).ToString + "; " + main.ST_Archiv.astTemperatur_Sensoren(main.ST_Archiv.astA_Ventil(i).bSensor_Temperatur_Ausgang).sName, New Font("Arial", 8), New SolidBrush(Color.White), 145, iPosY - 20)


                                ' Temperatur Sensor Ausgang des A-Ventils

                                If main.asTemperaturSensor_Temperatur(main.ST_Archiv.astA_Ventil(i).bSensor_Temperatur_Ausgang) > 0 And main.bOnline = 1 Then
                                    ' The temperature value appears only when it is above 0 and
                                    ' main.bOnline is 1; zero or negative readings draw no text.
                                    gCanvas.DrawString(main.asTemperaturSensor_Temperatur(main.ST_Archiv.astA_Ventil(i).bSensor_Temperatur_Ausgang) & "°C", New Font("Arial", 16), New SolidBrush(Color.Red), 140, iPosY + 20)

                                End If

                            End If

                            ' The row advances only for A valves that matched this B valve.
                            iPosY = iPosY + 60
                        End If
                    Next


                    ' The B valve's row lies below its A valve rows; the two label lines sit 30
                    ' and 20 pixels above it at x=715.
                    gCanvas.DrawString(main.asSpracharray(3) & main.iZaehler.ToString, New Font("Arial", 8), New SolidBrush(Color.White), 715, iPosY - 30)

                    gCanvas.DrawString(main.ST_Archiv.astB_Ventil(main.iZaehler).sName, New Font("Arial", 8), New SolidBrush(Color.White), 715, iPosY - 20)


                    ' Fehler checken
                    If main.Fehler_b(main.iZaehler) > 0 Then
                        ' In the error state, the horizontal B line from x=600 to 800 and the
                        ' vertical connector at x=600 are drawn in red. The connector runs from
                        ' iVentilKos, which is the end of the previous B block or 28 for the first
                        ' block, down to this row.
                        gCanvas.DrawLine(New Pen(Color.Red), 600, iPosY + 8, 800, iPosY + 8)
                        gCanvas.DrawImage(main.ImageList3.Images.Item(2), 720, iPosY - 4)
                        gCanvas.DrawLine(New Pen(Color.Red), 600, iVentilKos, 600, iPosY + 8)

                        ' Only in the error branch is the left feed line from x=0 to 130 also
                        ' drawn here, together with a vertical line at x=130.
                        gCanvas.DrawLine(New Pen(Color.Yellow), 0, iPosY + 8, 130, iPosY + 8)
                        gCanvas.DrawLine(New Pen(Color.Yellow), 130, iVentilKos, 130, iPosY + 8)

                    Else

                        ' B - Ventile offen
                        If main.abB_Ventil_offen(main.iZaehler) = 1 Then
                            ' Open, closed and moving each colour both the horizontal B line and
                            ' the vertical connector; as with the A valves, both flags at 1 leave
                            ' the black closed drawing on top.
                            gCanvas.DrawLine(New Pen(Color.GreenYellow), 600, iPosY + 8, 800, iPosY + 8)
                            gCanvas.DrawImage(main.ImageList3.Images.Item(0), 720, iPosY - 4)
                            gCanvas.DrawLine(New Pen(Color.GreenYellow), 600, iVentilKos, 600, iPosY + 8)
                        End If

                        ' B-Ventile Zu

                        If main.abB_Ventil_zu(main.iZaehler) = 1 Then
                            gCanvas.DrawLine(New Pen(Color.Black), 600, iPosY + 8, 800, iPosY + 8)
                            gCanvas.DrawImage(main.ImageList3.Images.Item(1), 720, iPosY - 4)
                            gCanvas.DrawLine(New Pen(Color.Black), 600, iVentilKos, 600, iPosY + 8)
                        End If

                        ' B-Ventile in Bewegung
                        If main.abB_Ventil_offen(main.iZaehler) = 0 And main.abB_Ventil_zu(main.iZaehler) = 0 Then
                            gCanvas.DrawLine(New Pen(Color.Yellow), 600, iPosY + 8, 800, iPosY + 8)
                            gCanvas.DrawImage(main.ImageList3.Images.Item(7), 720, iPosY - 4)
                            gCanvas.DrawLine(New Pen(Color.Yellow), 600, iVentilKos, 600, iPosY + 8)
                        End If


                    End If

                    ' 27.08.2016
                    bTemperaturSensorplacesetzen = 0


                    ' ---------------------------------------------------------------------------------------------------------------------
                    For i = 1 To 50
                        ' After the first matching A valve has drawn the volume sensor, the flag
                        ' blocks all further matches in this B block.
                        If bTemperaturSensorplacesetzen = 0 Then
                            ' Berechnung Volumen 
                            If main.ST_Archiv.astA_Ventil(i).bVentilNummer > 0 And main.ST_Archiv.astA_Ventil(i).bzugeordnetesB_Ventil = main.iZaehler Then
                                ' The volume sensor is drawn when the matching A valve runs
                                ' program 2 or the B valve has a volume sensor number above 0; the
                                ' B valve's sensor number is used in both cases.
                                If (main.ST_Archiv.astA_Ventil(i).bProgramm = 2 Or (main.ST_Archiv.astB_Ventil(main.iZaehler).bSensor_Volumen > 0)) Then
                                    gCanvas.DrawString(main.asSpracharray(6) & " " & main.ST_Archiv.astB_Ventil(main.iZaehler).bSensor_Volumen.ToString, New Font("Arial", 8), New SolidBrush(Color.White), 628, iPosY - 30)

                                    ' The B valve's bSensor_Volumen selects the name in
                                    ' astVolumen_Sensoren, so it has to be a valid index into that
                                    ' table.
                                    gCanvas.DrawString(main.ST_Archiv.astVolumen_Sensoren(main.ST_Archiv.astB_Ventil(main.iZaehler).bSensor_Volumen).sName, New Font("Arial", 8), New SolidBrush(Color.White), 628, iPosY - 20)



                                    ' B-Ventil Der Sensor hat den Wert im alten 

                                    If main.asVolumenSensor_volumen(main.ST_Archiv.astB_Ventil(main.iZaehler).bSensor_Volumen) > 0 And main.bOnline = 1 Then
                                        ' The format "#,#0.0" shows group separators and one
                                        ' decimal place using the current culture, for example
                                        ' 12345.67 becomes 12,345.7 with English settings.
                                        gCanvas.DrawString(main.asVolumenSensor_volumen(main.ST_Archiv.astB_Ventil(main.iZaehler).bSensor_Volumen).ToString("#,#0.0"), New Font("Arial", 16), New SolidBrush(Color.Red), 620, iPosY + 20)
                                    End If

                                    ' A value above 0 in main.Fehler_sv for the sensor selects
                                    ' icon 6 instead of icon 5.
                                    If main.Fehler_sv(main.ST_Archiv.astB_Ventil(main.iZaehler).bSensor_Volumen) > 0 Then
                                        gCanvas.DrawImage(main.ImageList3.Images.Item(6), 630, iPosY - 4)
                                    Else
                                        gCanvas.DrawImage(main.ImageList3.Images.Item(5), 630, iPosY - 4)
                                    End If

                                    bTemperaturSensorplacesetzen = 1

                                End If

                            End If
                        End If

                    Next

                    ' ---------------------------------------------------------------------------------------------------------------


                    iPosY = iPosY + 60
                    ' The next B block's vertical connector starts at this B row's line, which is
                    ' iPosY + 8 of the row just finished.
                    iVentilKos = iPosY + 8

                End If

            Next

            ' Temperatur Sensoren  
            ' nur eingänge und ausgänge beider art  Form a_ und c_ Ventil 


            If bWaermeFluss = 1 Then
                ' The trunk runs from y=28, the first row's line, down to the row below the last B
                ' block, and a horizontal feed line runs from x=0 to this point.
                gCanvas.DrawLine(New Pen(Color.Yellow), 130, 28, 130, iPosY + 8)
                gCanvas.DrawLine(New Pen(Color.Yellow), 0, iPosY + 8, 130, iPosY + 8)
            End If

            ' A-Ventil Temperatur Sensoren

            For i = 1 To 50
                If main.ST_Archiv.astA_Ventil(i).bProgramm = 3 Then

                    ' An input sensor slot whose bSensorNumber is 0 is skipped. The drawn sensors
                    ' use the current iPosY at the left edge, and iPosY does not advance here, so
                    ' the C section starts on that same row.
                    If Not main.ST_Archiv.astTemperatur_Sensoren(main.ST_Archiv.astA_Ventil(i).bSensor_Temperatur_Eingang).bSensorNummer = 0 Then
                        If (main.Fehler_st(main.ST_Archiv.astA_Ventil(i).bSensor_Temperatur_Eingang) > 0) Then
                            gCanvas.DrawImage(main.ImageList3.Images.Item(4), 10, iPosY - 4)
                        Else
                            gCanvas.DrawImage(main.ImageList3.Images.Item(3), 10, iPosY - 4)
                        End If

                        gCanvas.DrawString(main.asSpracharray(6) & " " & (main.ST_Archiv.astA_Ventil(i).bSensor_Temperatur_Eingang - 1).ToString + "; " + main.ST_Archiv.astTemperatur_Sensoren(main.ST_Archiv.astA_Ventil(i).bSensor_Temperatur_Eingang).sName, New Font("Arial", 8), New SolidBrush(Color.White), 5, iPosY - 20)


                        If main.asTemperaturSensor_Temperatur(main.ST_Archiv.astA_Ventil(i).bSensor_Temperatur_Eingang) > 0 And main.bOnline = 1 Then

                            gCanvas.DrawString(main.asTemperaturSensor_Temperatur(main.ST_Archiv.astA_Ventil(i).bSensor_Temperatur_Eingang) & "°C", New Font("Arial", 16), New SolidBrush(Color.Red), 1, iPosY + 20)
                        End If

                    End If
                End If

            Next

            'C-Ventil Temperatur Sensor Form 

            For i = 1 To 50
                ' For C valves the program number is read from the field Program, not bProgramm.
                If main.ST_Archiv.astC_Ventil(i).Program = 3 Then

                    If Not main.ST_Archiv.astTemperatur_Sensoren(main.ST_Archiv.astC_Ventil(i).bSensor_Temperatur_Eingang).bSensorNummer = 0 Then
                        If (main.Fehler_st(main.ST_Archiv.astC_Ventil(i).bSensor_Temperatur_Eingang) > 0) Then
                            gCanvas.DrawImage(main.ImageList3.Images.Item(4), 10, iPosY - 4)
                        Else
                            gCanvas.DrawImage(main.ImageList3.Images.Item(3), 10, iPosY - 4)
                        End If

                        gCanvas.DrawString(main.asSpracharray(6) & " " & (main.ST_Archiv.astC_Ventil(i).bSensor_Temperatur_Eingang - 1).ToString + "; " + main.ST_Archiv.astTemperatur_Sensoren(main.ST_Archiv.astC_Ventil(i).bSensor_Temperatur_Eingang).sName, New Font("Arial", 8), New SolidBrush(Color.White), 5, iPosY - 20)


                        If main.asTemperaturSensor_Temperatur(main.ST_Archiv.astC_Ventil(i).bSensor_Temperatur_Eingang) > 0 And main.bOnline = 1 Then

                            gCanvas.DrawString(main.asTemperaturSensor_Temperatur(main.ST_Archiv.astC_Ventil(i).bSensor_Temperatur_Eingang) & "°C", New Font("Arial", 16), New SolidBrush(Color.Red), 1, iPosY + 20)
                        End If

                    End If
                End If

            Next

            ' C-Ventile Darstellung 
            iKosinusY = 0
            i = 0

            ' Each configured C valve gets its own row; its line spans from x=130 to 800, so it is
            ' not cut at x=600 like the A lines.
            For i = 1 To 50
                If main.ST_Archiv.astC_Ventil(i).bVentilNummer > 0 Then
                    bWaermeFluss = 1
                    iVentilKos = iPosY + 8

                    gCanvas.DrawString(main.asSpracharray(5) & " " & i.ToString + "; " + main.ST_Archiv.astC_Ventil(i).sName, New Font("Arial", 8), New SolidBrush(Color.White), iPosx + 5, iPosY - 20)


                    ' A value above 0 in main.Fehler_c overrides the open and closed flags;
                    ' otherwise the same colour and icon rules apply as for A valves.
                    If main.Fehler_c(i) > 0 Then
                        gCanvas.DrawLine(New Pen(Color.Red), 130, iPosY + 8, 800, iPosY + 8)
                        gCanvas.DrawImage(main.ImageList3.Images.Item(2), iPosx + 10, iPosY - 4)
                    Else

                        If main.abC_Ventil_offen(i) = 1 Then
                            gCanvas.DrawLine(New Pen(Color.YellowGreen), 130, iPosY + 8, 800, iPosY + 8)
                            gCanvas.DrawImage(main.ImageList3.Images.Item(0), iPosx + 10, iPosY - 4)
                        End If
                        If main.abC_Ventil_zu(i) = 1 Then
                            gCanvas.DrawLine(New Pen(Color.Black), 130, iPosY + 8, 800, iPosY + 8)
                            gCanvas.DrawImage(main.ImageList3.Images.Item(1), iPosx + 10, iPosY - 4)
                        End If

                        If main.abC_Ventil_offen(i) = 0 And main.abC_Ventil_zu(i) = 0 Then
                            gCanvas.DrawLine(New Pen(Color.Yellow), 130, iPosY + 8, 800, iPosY + 8)
                            gCanvas.DrawImage(main.ImageList3.Images.Item(7), iPosx + 10, iPosY - 4)
                        End If

                    End If

                    ' 27.01.2015
                    ' Welches Programm 2 Volumen und Temperatur


                    If main.ST_Archiv.astC_Ventil(i).Program = 2 Or main.ST_Archiv.astC_Ventil(i).bSensor_Volumen > 0 Then

                        ' The volume block for a C valve sits at x=280 to 285, between the trunk
                        ' and the valve icon.
                        gCanvas.DrawString(main.asSpracharray(6) & " " & main.ST_Archiv.astC_Ventil(i).bSensor_Volumen.ToString + "; " + main.ST_Archiv.astVolumen_Sensoren(main.ST_Archiv.astC_Ventil(i).bSensor_Volumen).sName, New Font("Arial", 8), New SolidBrush(Color.White), 285, iPosY - 20)

                        iKosinusY = CInt(main.asVolumenSensor_volumen(main.ST_Archiv.astC_Ventil(i).bSensor_Volumen))
                        ' As with B valves, the volume value is shown only when it is above 0 and
                        ' main.bOnline is 1.
                        If main.asVolumenSensor_volumen(main.ST_Archiv.astC_Ventil(i).bSensor_Volumen) > 0 And main.bOnline = 1 Then
                            gCanvas.DrawString(main.asVolumenSensor_volumen(main.ST_Archiv.astC_Ventil(i).bSensor_Volumen).ToString("#,#0.0"), New Font("Arial", 16), New SolidBrush(Color.Red), 280, iPosY + 20)
                        End If
                        If main.Fehler_sv(main.ST_Archiv.astC_Ventil(i).bSensor_Volumen) > 0 Then
                            gCanvas.DrawImage(main.ImageList3.Images.Item(6), 280, iPosY - 4)

                        Else
                            gCanvas.DrawImage(main.ImageList3.Images.Item(5), 280, iPosY - 4)
                        End If

                    End If

                    ' Temperatur Sensoren bei Wärmetauscher Anlagen.
                    If main.ST_Archiv.astC_Ventil(i).Program = 3 Then
                        ' With program 3, the output temperature sensor is drawn at x=150, with
                        ' the same error icon choice and index-minus-one label as for A valves.
                        If (main.Fehler_st(main.ST_Archiv.astC_Ventil(i).bSensor_Temperatur_Ausgang) > 0) Then
                            gCanvas.DrawImage(main.ImageList3.Images.Item(4), 150, iPosY - 4)
                        Else
                            gCanvas.DrawImage(main.ImageList3.Images.Item(3), 150, iPosY - 4)
                        End If
                        gCanvas.DrawString(main.asSpracharray(6) & " " & (main.ST_Archiv.astC_Ventil(i).bSensor_Temperatur_Ausgang - 1).ToString + "; " + main.ST_Archiv.astTemperatur_Sensoren(main.ST_Archiv.astC_Ventil(i).bSensor_Temperatur_Ausgang).sName, New Font("Arial", 8), New SolidBrush(Color.White), 155, iPosY - 20)

                        If main.asTemperaturSensor_Temperatur(main.ST_Archiv.astC_Ventil(i).bSensor_Temperatur_Ausgang) > 0 And main.bOnline = 1 Then
                            gCanvas.DrawString(main.asTemperaturSensor_Temperatur(main.ST_Archiv.astC_Ventil(i).bSensor_Temperatur_Ausgang) & "°C", New Font("Arial", 16), New SolidBrush(Color.Red), 150, iPosY + 20)
                        End If
                    End If

                    ' iPosY advances only for configured C valves, so empty slots leave no gap.
                    iPosY = iPosY + 60
                End If

            Next

            If bWaermeFluss = 1 Then
                ' Because iPosY was already advanced past the last C row, iPosY - 52 lands on that
                ' row's line. For example, a last row at y=200 has its line at 208, iPosY becomes
                ' 260, and 260 - 52 = 208.
                gCanvas.DrawLine(New Pen(Color.Yellow), 130, 28, 130, iPosY - 52)
            End If

            ' Temperartur Sensoren zeichnen 1-51
            iVentilKos = 70
            i = 0
            ' The sensor grid starts 50 pixels below the last valve row; cells are 140 pixels
            ' wide, starting at x=70.
            iPosY = iPosY + 50
            For i = 1 To 51
                If main.ST_Archiv.astTemperatur_Sensoren(i).bSensorNummer > 0 Then

                    ' The temperature grid lists every configured sensor from 1 to 51, whether or
                    ' not a valve refers to it.
                    If (main.Fehler_st(i) > 0) Then
                        gCanvas.DrawImage(main.ImageList3.Images.Item(4), iVentilKos, iPosY - 4)
                    Else
                        gCanvas.DrawImage(main.ImageList3.Images.Item(3), iVentilKos, iPosY - 4)
                    End If
                    ' The grid label also shows the index minus one, matching the labels in the
                    ' valve rows.
                    gCanvas.DrawString(main.asSpracharray(6) & " " & (i - 1).ToString, New Font("Arial", 8), New SolidBrush(Color.White), iVentilKos - 5, iPosY - 30)

                    gCanvas.DrawString(main.ST_Archiv.astTemperatur_Sensoren(i).sName, New Font("Arial", 8), New SolidBrush(Color.White), iVentilKos - 5, iPosY - 20)
                    ' Here the value is shown only strictly between 0 and 100, and only while
                    ' main.bOnline is 1.
                    If main.asTemperaturSensor_Temperatur(i) > 0 And main.asTemperaturSensor_Temperatur(i) < 100 And main.bOnline = 1 Then
                        gCanvas.DrawString(main.asTemperaturSensor_Temperatur(i) & "°C", New Font("Arial", 16), New SolidBrush(Color.Red), iVentilKos - 10, iPosY + 20)
                    End If

                    ' The grid wraps after the cell at x=630: the x positions 70, 210, 350, 490
                    ' and 630 give five cells per row, and each new row is 80 pixels lower.
                    If iVentilKos > 500 Then
                        iPosY = iPosY + 80
                        iVentilKos = 70

                    Else
                        iVentilKos = iVentilKos + 140
                    End If

                End If
            Next

            ' Volumen Sensoren zeichnen wenn Volumen =True
            iVentilKos = 70
            i = 0
            ' The volume grid begins 80 pixels below the current temperature row, even if that row
            ' is empty or was just wrapped.
            iPosY = iPosY + 80
            '05.07.2016
            'Liste wird in der temporären Varriablen durchgesucht

            For i = 1 To 50
                If main.ST_Archiv.astVolumen_Sensoren(i).bSensorNummer > 0 Then

                    If (main.Fehler_sv(i) > 0) Then
                        gCanvas.DrawImage(main.ImageList3.Images.Item(6), iVentilKos, iPosY - 4)
                    Else
                        gCanvas.DrawImage(main.ImageList3.Images.Item(5), iVentilKos, iPosY - 4)
                    End If
                    ' Unlike temperature sensors, volume sensors are labelled with their index
                    ' unchanged.
                    gCanvas.DrawString(main.asSpracharray(6) & " " & (i).ToString, New Font("Arial", 8), New SolidBrush(Color.White), iVentilKos - 5, iPosY - 30)

                    gCanvas.DrawString(main.ST_Archiv.astVolumen_Sensoren(i).sName, New Font("Arial", 8), New SolidBrush(Color.White), iVentilKos - 5, iPosY - 20)
                    ' Values above 0 are shown in the same culture-dependent "#,#0.0" format used
                    ' in the valve rows.
                    If main.asVolumenSensor_volumen(i) > 0 And main.bOnline = 1 Then

                        gCanvas.DrawString(main.asVolumenSensor_volumen(i).ToString("#,#0.0"), New Font("Arial", 16), New SolidBrush(Color.Red), iVentilKos - 10, iPosY + 20)
                    End If
                    If iVentilKos > 500 Then
                        iPosY = iPosY + 80
                        iVentilKos = 70
                    Else
                        iVentilKos = iVentilKos + 140
                    End If

                End If
            Next

            ' Entwässerungen zeichnen
            ' 04.10.2016
            iVentilKos = 70
            i = 0

            ' Drainages use the same five-cell wrapping grid, starting 80 pixels below the last
            ' volume row.
            iPosY = iPosY + 80
            For i = 1 To 50
                If main.ST_Archiv.astEntwaesserungen(i).bVentilNummer > 0 Then
                    ' Icon 0 is drawn when the open transfer value is above 0, otherwise icon 1.
                    ' When the closed transfer value is also above 0, icon 2 is drawn on top at
                    ' the same spot.
                    If main.aiEntwaesserungen_offen_uebertragung(i) > 0 Then
                        gCanvas.DrawImage(main.ImageList3.Images.Item(0), iVentilKos, iPosY - 4)
                    Else
                        gCanvas.DrawImage(main.ImageList3.Images.Item(1), iVentilKos, iPosY - 4)
                    End If
                    If main.aiEntwaesserungen_zu_uebertragung(i) > 0 Then
                        gCanvas.DrawImage(main.ImageList3.Images.Item(2), iVentilKos, iPosY - 4)
                    End If

                    ' The drainage label takes a different entry from main.asSpracharray and shows
                    ' the index unchanged.
                    gCanvas.DrawString(main.asSpracharray(132) & " " & (i).ToString, New Font("Arial", 8), New SolidBrush(Color.White), iVentilKos - 5, iPosY - 30)

                    gCanvas.DrawString(main.ST_Archiv.astEntwaesserungen(i).sName, New Font("Arial", 8), New SolidBrush(Color.White), iVentilKos - 5, iPosY - 20)

                    If iVentilKos > 500 Then
                        iPosY = iPosY + 80
                        iVentilKos = 70
                    Else
                        iVentilKos = iVentilKos + 140
                    End If

                End If
            Next

            ' The Graphics object comes from CreateGraphics, so it is disposed here after the last
            ' drawing call.
            gCanvas.Dispose()
        End If

    End Sub
End Module
