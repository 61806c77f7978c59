' Fills the C-valve start and stop temperature inputs and their unit labels for one valve,
' depending on whether difference or absolute mode is selected. Saved values are shown only when
' the valve's saved mode matches the selected mode; otherwise fixed defaults are used.
Option Strict Off
Option Explicit On

Partial Module C_Ventile
    Public Sub CheckEinstellungTemperatur(ByVal iVentilnummer)
        Try

            If main.rbDiffernzTempC.Checked Then
                ' A saved iTAbsolut of 1 marks difference values; any other value falls back to 8
                ' K start and 3 K stop.
                If main.ST_Archiv.astC_Ventil(iVentilnummer).iTAbsolut = 1 Then
                    main.nud_Temperatur_Start_C_Ventile.Value = main.ST_Archiv.astC_Ventil(iVentilnummer).bStartdeltaTemperatur
                    main.nud_Temperatur_Stopp_C_Ventile.Value = main.ST_Archiv.astC_Ventil(iVentilnummer).bStoppdeltaTemperatur
                Else
                    main.nud_Temperatur_Start_C_Ventile.Value = 8
                    main.nud_Temperatur_Stopp_C_Ventile.Value = 3
                End If
                main.nud_Temperatur_Start_C_Ventile.Maximum = 20
                main.nud_Temperatur_Stopp_C_Ventile.Maximum = 19
                main.Label301.Text = "Kelvin"
                main.Label300.Text = "Kelvin"

            Else
                ' Maximum is raised before Value is set, so saved or default values up to 40 are
                ' accepted.
                main.nud_Temperatur_Start_C_Ventile.Maximum = 40
                main.nud_Temperatur_Stopp_C_Ventile.Maximum = 39
                main.Label301.Text = "°C"
                main.Label300.Text = "°C"
                If main.ST_Archiv.astC_Ventil(iVentilnummer).iTAbsolut = 2 Then
                    main.nud_Temperatur_Start_C_Ventile.Value = main.ST_Archiv.astC_Ventil(iVentilnummer).bStartdeltaTemperatur
                    main.nud_Temperatur_Stopp_C_Ventile.Value = main.ST_Archiv.astC_Ventil(iVentilnummer).bStoppdeltaTemperatur
                Else
                    main.nud_Temperatur_Start_C_Ventile.Value = 25
                    main.nud_Temperatur_Stopp_C_Ventile.Value = 23

                End If

            End If

        Catch
        End Try

    End Sub

End Module
