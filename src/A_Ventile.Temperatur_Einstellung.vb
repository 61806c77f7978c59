' Shows one valve's stored start and stop temperatures in the two A-valve fields, in the mode
' picked by the differential radio button. Stored values are used only when the valve's iTAbsolut
' flag matches that mode; otherwise defaults appear, and limits and unit labels follow the mode.
Partial Module A_Ventile

    Public Sub CheckEinstellungTemperatur(ByVal iVentilnummer)
        Try
            If main.rbDiffernzTempA.Checked Then
                ' A flag of 1 marks the stored pair as differential; any other value, such as 2,
                ' gives the defaults of 8 and 3 Kelvin.
                If main.ST_Archiv.astA_Ventil(iVentilnummer).iTAbsolut = 1 Then
                    main.nud_Temperatur_Start_A_Ventile.Value = main.ST_Archiv.astA_Ventil(iVentilnummer).bStartdeltaTemperatur
                    main.nud_Temperatur_Stopp_A_Ventile.Value = main.ST_Archiv.astA_Ventil(iVentilnummer).bStoppdeltaTemperatur
                Else
                    main.nud_Temperatur_Start_A_Ventile.Value = 8
                    main.nud_Temperatur_Stopp_A_Ventile.Value = 3
                End If
                ' Setting limits after the values makes NumericUpDown clamp a larger Value, so a
                ' stored start of 25 would show as 20.
                main.nud_Temperatur_Start_A_Ventile.Maximum = 20
                main.nud_Temperatur_Stopp_A_Ventile.Maximum = 19
                main.Label296.Text = "Kelvin"
                main.Label297.Text = "Kelvin"
            Else
                ' Raised before assigning values, as for the C valves, since a Value above the
                ' current Maximum throws and the Catch skips the rest.
                main.nud_Temperatur_Start_A_Ventile.Maximum = 40
                main.nud_Temperatur_Stopp_A_Ventile.Maximum = 39
                ' Only a flag of 2 marks the stored pair as absolute; otherwise 25 and 23 °C
                ' appear.
                If main.ST_Archiv.astA_Ventil(iVentilnummer).iTAbsolut = 2 Then
                    Dim iStart As Integer, iStoppp As Integer
                    iStart = main.ST_Archiv.astA_Ventil(iVentilnummer).bStartdeltaTemperatur
                    iStoppp = main.ST_Archiv.astA_Ventil(iVentilnummer).bStoppdeltaTemperatur
                    main.nud_Temperatur_Start_A_Ventile.Value = main.ST_Archiv.astA_Ventil(iVentilnummer).bStartdeltaTemperatur
                    main.nud_Temperatur_Stopp_A_Ventile.Value = main.ST_Archiv.astA_Ventil(iVentilnummer).bStoppdeltaTemperatur
                Else
                    main.nud_Temperatur_Start_A_Ventile.Value = 25
                    main.nud_Temperatur_Stopp_A_Ventile.Value = 23
                End If
                main.Label296.Text = "°C"
                main.Label297.Text = "°C"

            End If
        Catch

        End Try

    End Sub

End Module
