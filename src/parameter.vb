''' <summary>
''' Rebuilds the main form's selection lists, captions and start-up defaults from the language table
''' main.asSpracharray, and resets the archive's per-valve rinse schedules and nominal-size run
''' times. Both subs follow the same path: they derive the seven weekday names into main.asTage,
''' clear and refill the valve, sensor, size, weekday and channel lists, and fill the shared channel
''' arrays main.aiKanalnummern and main.iKanalVolumen. They then call the sensor and toolbar helper
''' routines, build the tree, hide controls, choose default selections and relabel fixed list items.
''' Both drive their loops with the field main.iZaehler, and parameter also uses main.iZaehler2, so
''' those fields hold the final loop value afterwards. parameter additionally covers the SensorenWW
''' lists, the filter list and TabControl4, and numbers its channels contiguously.
''' </summary>
Module Parameter
    ''' <summary>
    ''' The table-based texts are read from main.asSpracharray at call time, so the table must
    ''' already hold the wanted language before this runs, and running it again after a language
    ''' change rebuilds those texts. It also writes defaults into ST_Archiv and the NumericUpDown
    ''' fields, so any schedule or maximum rinse time loaded before the call is replaced. Channel
    ''' labels here are numbered in blocks of sixteen per hundred, unlike the contiguous range that
    ''' parameter builds.
    ''' </summary>
    Public Sub Parameter_schreiben()
        Dim i As Integer
        Dim ibZaehler As Integer
        ' iFarbenZaehler starts at 1, so main.iKanalVolumen is filled from index 1. ibZaehler
        ' starts at VB's default of 0, so main.aiKanalnummern is filled from index 0. Both advance
        ' once per channel, so iKanalVolumen(k + 1) and aiKanalnummern(k) are written in the same
        ' pass.
        Dim iFarbenZaehler As Integer = 1
        '-------------------------
        Dim adKanalnummern As Integer
        Dim a As Integer

        ' asTage is built before the weekday loop because that loop copies from it. Slots 0 to 6
        ' take table entries 109 to 115 in that order, so weekday list row n holds entry 109 + n.
        main.asTage(0) = main.asSpracharray(109)
        main.asTage(1) = main.asSpracharray(110)
        main.asTage(2) = main.asSpracharray(111)
        main.asTage(3) = main.asSpracharray(112)
        main.asTage(4) = main.asSpracharray(113)
        main.asTage(5) = main.asSpracharray(114)
        main.asTage(6) = main.asSpracharray(115)

        ' The lists are emptied before refilling so that a repeated call does not stack a second
        ' set of rows on them. Each list then gets one or more fixed rows at the front and
        ' numbered rows after them, and the SelectedIndex defaults further down count on that
        ' layout.
        main.cb_Ventil_Nummer_A_Ventile.Items.Clear()             ' Combobox Füllen
        main.cb_A_Ventil_Hand.Items.Clear()                       ' Combobox Füllen
        main.cb_Ventil_Nummer_B_Ventile.Items.Clear()             ' Combobox Füllen
        main.cb_Ventil_Nummer_C_Ventile.Items.Clear()             ' Combobox Füllen
        main.cb_zugeordnetes_AVentil_B_Ventile.Items.Clear()      ' Combobox Füllen
        main.cb_Temperatur_Sensor_A_Ventile.Items.Clear()         ' Combobox Füllen
        main.cb_Volumen_Sensor_A_Ventile.Items.Clear()            ' Combobox Füllen
        main.cb_Sensor_Nummer_Volumen_Sensoren.Items.Clear()      ' Combobox Füllen
        main.tb_Sensor_Nummer_Temperatur_Sensoren.Items.Clear()   ' Combobox Füllen
        main.cb_Volumen_Sensor_C_Ventile.Items.Clear()            ' Combobox Füllen
        main.cb_Nenngroesse_A_Ventile.Items.Clear()               ' Combobox Füllen
        main.cb_Nenngroesse_B_Ventile.Items.Clear()               ' Combobox Füllen
        main.Nenngroesse_c.Items.Clear()                          ' Combobox Füllen
        main.cb_Temperatur_Sensor_C_Vetile.Items.Clear()          ' Combobox Füllen
        main.cb_Volumen_Sensor_B_Ventile.Items.Clear()            ' Combobox Füllen
        main.cb_Kanal_Nummer_A_Ventile.Items.Clear()              ' Combobox Füllen
        main.cb_Kanal_Nummer_B_Ventile.Items.Clear()              ' Combobox Füllen
        main.cb_Kanal_Nummer_C_Ventile.Items.Clear()              ' Combobox Füllen
        main.ComboBox59.Items.Clear()                             ' Combobox Füllen
        main.Kanal_Nummer_Volumen_Sensoren.Items.Clear()          ' Combobox Füllen
        main.cb_Kanal_Nummer_Temperatur_Sensoren.Items.Clear()    ' Combobox Füllen
        main.cb_Geberit_Kanal_Nummer_Entwaesserung.Items.Clear()  ' Combobox Füllen
        main.cb_Geberit_Nummer_Entwaesserung.Items.Clear()        ' Combobox Füllen
        ' Panel67 is hidden in the middle of the list reset, so it starts hidden after every call
        ' whatever state it was in before.
        main.Panel67.Hide()
        main.cb_Geberit_Wochentag_Entwaesserung.Items.Clear()     ' Combobox Füllen
        main.cb_Wochentage_A_Ventile.Items.Clear()                ' Combobox Füllen
        main.cb_Wochentag_B_Ventile.Items.Clear()                 ' Combobox Füllen
        main.nud_Wochentag_C_Ventile.Items.Clear()                ' Combobox Füllen
        main.CbRoutine_Wochentag_a.Items.Clear()                  ' Combobox Füllen
        main.cb_Routine_Wochentag_B_Ventile.Items.Clear()         ' Combobox Füllen
        main.cb_Routine_Wochentag_C_Ventile.Items.Clear()         ' Combobox Füllen
        main.cb_Geberit_Wochentag_Entwaesserung.Items.Clear()     ' Combobox Füllen


        'alle Ventile in den A-Ventil-Combox eintragen
        main.cb_Ventil_Nummer_A_Ventile.Items.Add(main.asSpracharray(1))
        main.cb_A_Ventil_Hand.Items.Add(main.asSpracharray(1))
        main.ComboBox59.Items.Add(main.asSpracharray(1))
        main.cb_B_Ventil_Hand.Items.Add(main.asSpracharray(1))
        main.cb_C_Ventil_Hand.Items.Add(main.asSpracharray(1))
        main.cb_Ventil_Nummer_B_Ventile.Items.Add(main.asSpracharray(1))   'siehe auch B-Ventile
        main.cb_Ventil_Nummer_C_Ventile.Items.Add(main.asSpracharray(1))   ' siehe auch C-Ventile
        main.cb_zugeordnetes_AVentil_B_Ventile.Items.Add(main.asSpracharray(1))
        main.cb_Geberit_Nummer_Entwaesserung.Items.Add(main.asSpracharray(1))
        ' clb_zu_A_Ventile gets this entry-1 row plus one "--------" row for each A-valve in the A
        ' loop, 51 rows in all, so row n lines up with A-valve n.
        main.clb_zu_A_Ventile.Items.Add(main.asSpracharray(1))  'BA 57 Alle B-Ventile
        ' Sensor, size and temperature lists use table entry 2 for their index-0 row, while the
        ' valve lists use entry 1.
        main.cb_Temperatur_Sensor_A_Ventile.Items.Add(main.asSpracharray(2))
        main.cb_Volumen_Sensor_A_Ventile.Items.Add(main.asSpracharray(2))
        'Ventil Überlauf
        main.cb_Ueberlauf_B_Ventile.Items.Add(main.asSpracharray(149))
        main.cb_Ueberlauf_C_Ventile.Items.Add(main.asSpracharray(149))

        main.cb_Sensor_Nummer_Volumen_Sensoren.Items.Add(main.asSpracharray(2))
        main.tb_Sensor_Nummer_Temperatur_Sensoren.Items.Add(main.asSpracharray(2))

        main.cb_Volumen_Sensor_C_Ventile.Items.Add(main.asSpracharray(2))
        main.cb_Nenngroesse_A_Ventile.Items.Add(main.asSpracharray(2))
        main.cb_Nenngroesse_B_Ventile.Items.Add(main.asSpracharray(2))
        main.Nenngroesse_c.Items.Add(main.asSpracharray(2))
        main.cb_Temperatur_Sensor_C_Vetile.Items.Add(main.asSpracharray(2))
        ' cb_Volumen_Sensor_A_Ventile already received entry 2 a few steps above, so after this
        ' second add it holds two entry-2 rows. The A loop's sensor n then sits at index n + 1;
        ' for example, sensor 1 is at index 2 and sensor 50 at index 51.
        main.cb_Volumen_Sensor_A_Ventile.Items.Add(main.asSpracharray(2))  ' Volumen Sensoren in den A-Ventilen anmelden
        main.cb_Volumen_Sensor_B_Ventile.Items.Add(main.asSpracharray(2))  ' Volumen Sensoren in den B-Ventilen anmelden
        ' This empty row gives cb_zugeordnetes_AVentil_B_Ventile the entry-1 row at index 0 and a
        ' blank at index 1. A-valve n therefore lands at index n + 1 when the A loop adds it, and
        ' A-valve 50 ends at index 51.
        main.cb_zugeordnetes_AVentil_B_Ventile.Items.Add("")

        ' Die Wochentage eintragen
        For main.iZaehler = 0 To 6
            main.cb_Wochentage_A_Ventile.Items.Add(main.asTage(main.iZaehler))
            main.cb_Wochentag_B_Ventile.Items.Add(main.asTage(main.iZaehler))
            main.nud_Wochentag_C_Ventile.Items.Add(main.asTage(main.iZaehler))
            main.CbRoutine_Wochentag_a.Items.Add(main.asTage(main.iZaehler))
            main.cb_Routine_Wochentag_B_Ventile.Items.Add(main.asTage(main.iZaehler))
            main.cb_Routine_Wochentag_C_Ventile.Items.Add(main.asTage(main.iZaehler))
            main.cb_Geberit_Wochentag_Entwaesserung.Items.Add(main.asTage(main.iZaehler))
        Next

        ' Nenngrösse Ventile B-Ventile
        For main.iZaehler = 1 To 10
            main.cb_Ventil_Nummer_B_Ventile.Items.Add(main.asSpracharray(3) & main.iZaehler)
            main.cb_B_Ventil_Hand.Items.Add(main.asSpracharray(3) & main.iZaehler)

            main.cb_Nenngroesse_A_Ventile.Items.Add("N - " & main.iZaehler)  'Nenngröße in die Combox eintrage
            main.cb_Nenngroesse_B_Ventile.Items.Add("N - " & main.iZaehler)  'Nenngröße in die Combox eintrage
            main.Nenngroesse_c.Items.Add("N - " & main.iZaehler)  'Nenngröße in die Combox eintrage
        Next

        ' Fifty drainage units are labelled with table entry 87 plus the number, and ComboBox59
        ' gets "HS- 1" to "HS- 50". Both lists have an entry-1 row at index 0, so unit n is at
        ' index n in each.
        For main.iZaehler = 1 To 50  'Geberitbereich
            main.cb_Geberit_Nummer_Entwaesserung.Items.Add(main.asSpracharray(87) & main.iZaehler)  'Hydroschott

            main.ComboBox59.Items.Add("HS- " & main.iZaehler)  'Hydroschott für die Hydroschottliste
        Next

        ' Fifty overflow sensor choices, table entry 6 plus the number, follow the entry-149 row.
        ' Sensor n is therefore at index n in both overflow lists.
        For main.iZaehler = 1 To 50
            main.cb_Ueberlauf_B_Ventile.Items.Add(main.asSpracharray(6) & main.iZaehler)
            main.cb_Ueberlauf_C_Ventile.Items.Add(main.asSpracharray(6) & main.iZaehler)
        Next

        ' A - Ventile
        For main.iZaehler = 1 To 50
            main.cb_Ventil_Nummer_A_Ventile.Items.Add(main.asSpracharray(4) & main.iZaehler)   ' Ventil - Nummer
            main.cb_A_Ventil_Hand.Items.Add(main.asSpracharray(4) & main.iZaehler)
            main.cb_zugeordnetes_AVentil_B_Ventile.Items.Add(main.asSpracharray(4) & main.iZaehler)  ' A-Ventile auch bei den B-Ventilen eintragen
            main.clb_zu_A_Ventile.Items.Add("--------")  'BA 57 Alle B-Ventile
            main.cb_Volumen_Sensor_A_Ventile.Items.Add(main.asSpracharray(6) & main.iZaehler)   ' Volumen Sensoren in den A-Ventilen anmelden
            ' All 35 slots receive 600. These writes replace whatever ST_Archiv held for valves 1
            ' to 50, so calling this sub after archived settings are loaded resets them.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = 600
        Next
        ' C - Ventile
        For main.iZaehler = 1 To 50
            ' The C-valve loop mirrors the A loop, with fifty rows labelled by entry 5 and the
            ' same 35 schedule slots per valve set to 600. The B volume-sensor list is filled here
            ' too; it has a single entry-2 row in front, so sensor n is at index n there, whereas
            ' in the A list it is at n + 1.
            main.cb_Ventil_Nummer_C_Ventile.Items.Add(main.asSpracharray(5) & main.iZaehler)
            main.cb_C_Ventil_Hand.Items.Add(main.asSpracharray(5) & main.iZaehler)
            main.cb_Volumen_Sensor_C_Ventile.Items.Add(main.asSpracharray(6) & main.iZaehler)
            main.cb_Volumen_Sensor_B_Ventile.Items.Add(main.asSpracharray(6) & main.iZaehler)
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = 600
        Next

        ' B - Ventile
        For main.iZaehler = 1 To 10
            ' B-valves get only their schedule here, ten valves with 35 slots each at 600. Their
            ' list rows come from the ten-pass loop above, so the B range is 1 to 10 in both the
            ' lists and the archive.
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = 600
        Next

        For main.iZaehler = 1 To 50
            ' The volume-sensor number list gets fifty numbered rows after its entry-2 row, so the
            ' SelectedIndex = 1 default below picks sensor 1.
            main.cb_Sensor_Nummer_Volumen_Sensoren.Items.Add(main.asSpracharray(6) & main.iZaehler)
        Next

        ' The temperature lists run to 51, one more than the volume lists. Each has its entry-2
        ' row at index 0, so sensor n is at index n and sensor 51 at index 51. The A list labels
        ' read "T " plus the number; the other two use table entry 6 as the prefix.
        For a = 1 To 51
            main.tb_Sensor_Nummer_Temperatur_Sensoren.Items.Add(main.asSpracharray(6) & a)
            main.cb_Temperatur_Sensor_A_Ventile.Items.Add("T " & a)
            main.cb_Temperatur_Sensor_C_Vetile.Items.Add(main.asSpracharray(6) & a)
        Next

        ' adKanalnummern is the hundreds base of the displayed channel numbers. It is 100 for the
        ' first block of sixteen and is raised by 100 after each block.
        adKanalnummern = 100
        ' Blank rows give these channel lists an empty index 0, so channel row k, counting from 1,
        ' was added in the same pass that wrote aiKanalnummern(k - 1).
        main.cb_Geberit_Kanal_Nummer_Entwaesserung.Items.Add("")
        main.cb_Kanal_Nummer_A_Ventile.Items.Add("")

        main.cb_Kanal_Nummer_B_Ventile.Items.Add("")
        main.cb_Kanal_Nummer_C_Ventile.Items.Add("")
        ' Label560 gets entry 55, the same text the tree uses for its channel node below.
        main.Label560.Text = main.asSpracharray(55)   'BA49 Kanäle auf Null setzen
        'BA57
        main.Kanal_Nummer_Volumen_Sensoren.Items.Add(main.asSpracharray(7)) ' siehe aber Sensoren
        main.cb_Kanal_Nummer_Temperatur_Sensoren.Items.Add("")  ' siehe aber Sensoren

        Dim aiKanalnummern(170) As Integer
        ' Ten blocks of sixteen give 160 channels. The stored number is 100 + index + (a - 1) * 16
        ' and runs without gaps: block 1 gives 101 to 116, block 2 gives 117 to 132, and block 10
        ' ends at 260. The displayed number is index + adKanalnummern instead: block 1 shows 101
        ' to 116, block 2 shows 201 to 216, and block 10 shows 1001 to 1016.
        For a = 1 To 10
            For index = 1 To 16
                ' ibZaehler runs from 0 to 159 across the double loop, so main.aiKanalnummern
                ' needs at least 160 elements. For example, a = 3 and index = 5 write index 37
                ' with 100 + 5 + 32 = 137.
                main.aiKanalnummern(ibZaehler) = (100 + index) + ((a - 1) * 16)              ' 0 = Kanal T 1
                aiKanalnummern(ibZaehler) = (100 + index) + ((a - 1) * 16)
                ' The same displayed number goes into the three valve channel lists and, with the
                ' prefixes "D- ", "T- " and "HS- ", into the sensor and drainage channel lists.
                ' Each of these lists therefore ends with 160 numbered rows after its index-0 row.
                main.cb_Kanal_Nummer_A_Ventile.Items.Add(main.asSpracharray(7) & (index + adKanalnummern))
                main.cb_Kanal_Nummer_B_Ventile.Items.Add(main.asSpracharray(7) & (index + adKanalnummern))
                main.cb_Kanal_Nummer_C_Ventile.Items.Add(main.asSpracharray(7) & (index + adKanalnummern))
                'BA 57
                main.Kanal_Nummer_Volumen_Sensoren.Items.Add("D- " & (index + adKanalnummern))
                main.cb_Kanal_Nummer_Temperatur_Sensoren.Items.Add("T- " & (index + adKanalnummern))
                main.cb_Geberit_Kanal_Nummer_Entwaesserung.Items.Add("HS- " & (index + adKanalnummern))
                ' iKanalVolumen stores the displayed number, not the stored one, at indices 1 to
                ' 160. For example, a = 2 and index = 1 store 201 at iKanalVolumen(17), while
                ' aiKanalnummern(16) receives 117.
                main.iKanalVolumen(iFarbenZaehler) = (index + adKanalnummern)
                iFarbenZaehler = iFarbenZaehler + 1
                ibZaehler = ibZaehler + 1
            Next
            adKanalnummern = adKanalnummern + 100          '100  200
        Next

        ' Startwert eingeben
        main.nud_Oeffnungzeit_A_Ventile.Value = 5
        main.nud_Oeffnungzeit_B_Ventile.Value = 5
        main.nud_Oeffnungzeit_C_Ventile.Value = 5

        ' The toolbar and sensor-transfer helpers run after every list above is rebuilt and before
        ' the default selections below. Anything they read from these lists therefore sees the new
        ' rows but not the selections made later.
        toolbar(1)
        VolumenSensoren_Aktuallisieren_B_Ventile()   '' Volumensensoren in das B - Ventil übertragen
        VolumenSensoren_Aktuallisieren_C_Ventile() '' Volumensensoren in das C - Ventil übertragen
        TemperaturSensoren_Aktuallisieren_AVentile()  '' Temperatursensoren in das A - Ventil übertragen
        TemperaturSensoren_Aktuallisieren_CVentile()  '' Temperatursensoren in das C - Ventil übertragen
        zuB_Ventile()    ' Neu Signalname in BVentile schreiben

        ' Clearing first stops repeated calls from stacking copies of the tree. It then gets one
        ' root labelled with entry 16 and six children with entries 17 to 21 and 55, and both the
        ' root and its first child are expanded.
        main.TreeView1.Nodes().Clear()
        main.TreeView1.Nodes.Add(New TreeNode(main.asSpracharray(16)))                  ' Grundvariablen

        main.TreeView1.Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(17)))  ' A - Ventile
        main.TreeView1.Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(18)))  ' B - Ventile
        main.TreeView1.Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(19)))  ' C - Ventile
        main.TreeView1.Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(20)))  ' Volumen - Sensoren
        main.TreeView1.Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(21)))  ' Temperatur - Sensoren
        main.TreeView1.Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(55)))  ' Kanal
        main.TreeView1.Nodes(0).Expand()
        main.TreeView1.Nodes(0).Nodes(0).Expand()

        ' Panels verstecken abschnittsübergreifende Leerung bestimmter Variablen

        main.Panel20.Hide()
        main.Label6.Hide()
        main.Button6.Hide()

        ' BV 2 Panel 30 Verstecken für Systembedienung
        main.Label286.Hide()
        main.Label290.Hide()
        main.nud_Oeffnungzeit_A_Ventile.Hide()
        main.Label291.Hide()
        main.Label289.Hide()
        main.nud_Oeffnungzeit_B_Ventile.Hide()
        main.Label292.Hide()
        main.Label288.Hide()
        main.nud_Oeffnungzeit_C_Ventile.Hide()
        main.Panel30.Hide()
        main.Label139.Hide()
        main.Button21.Hide()
        main.Panel60.Hide()
        main.Label287.Hide()
        main.Label285.Hide()
        main.Button49.Hide()                    ' verstekcen
        main.cb_B_Ventil_Hand.Hide()            ' verstekcen
        main.clb_zu_A_Ventile.Hide()            ' verstekcen
        main.cb_A_Ventil_Hand.Hide()            ' verstekcen
        ' Setting SelectedIndex raises each list's SelectedIndexChanged event, so any handlers on
        ' main run during this block in the order written. The chosen indices rely on the layouts
        ' built above: index 1 is the first numbered valve, sensor or channel, and index 0 is the
        ' fixed front row or the first weekday.
        main.Programm.SelectedIndex = 1          ' Automatik schalten
        main.cb_Programmtyp_B_Ventile.SelectedIndex = 1
        ' iProgrammTyp is set to 1 next to the program-type selections at index 1, which keeps the
        ' field and the lists in step.
        main.iProgrammTyp = 1
        main.Schaltauswahl.SelectedIndex = 1    ' Nur die Intervall Zeiten schaltet
        main.cb_Ventil_Nummer_A_Ventile.SelectedIndex = 1
        main.cb_Ventil_Nummer_B_Ventile.SelectedIndex = 1
        main.cb_Ventil_Nummer_C_Ventile.SelectedIndex = 1
        main.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex = 1
        main.cb_Wochentage_A_Ventile.SelectedIndex = 0
        main.cb_Wochentag_B_Ventile.SelectedIndex = 0
        main.nud_Wochentag_C_Ventile.SelectedIndex = 0
        ' Index 4 in this routine weekday list is asTage(4), table entry 113. The plain weekday
        ' lists start at index 0, entry 109.
        main.CbRoutine_Wochentag_a.SelectedIndex = 4
        main.cb_Routine_Wochentag_B_Ventile.SelectedIndex = 0
        main.cb_Kanal_Nummer_A_Ventile.SelectedIndex = 1
        main.cb_Kanal_Nummer_B_Ventile.SelectedIndex = 1
        main.cb_Kanal_Nummer_C_Ventile.SelectedIndex = 1
        main.Kanal_Nummer_Volumen_Sensoren.SelectedIndex = 1
        main.Kanal_Nummer_Volumen_Sensoren.SelectedIndex = 1
        main.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex = 1
        main.cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedIndex = 1
        main.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex = 1
        main.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex = 1
        ' Index 0 here selects the entry-2 row. The C temperature list, by contrast, starts on
        ' sensor 1.
        main.cb_Temperatur_Sensor_A_Ventile.SelectedIndex = 0
        main.cb_Temperatur_Sensor_C_Vetile.SelectedIndex = 1
        main.cb_Volumen_Sensor_C_Ventile.SelectedIndex = 1
        main.cb_Geberit_Nummer_Entwaesserung.SelectedIndex = 1
        main.cb_Routine_Wochentag_C_Ventile.SelectedIndex = 4
        main.cb_Geberit_Wochentag_Entwaesserung.SelectedIndex = 0
        main.cb_A_Ventil_Hand.SelectedIndex = 1

        ' Display Ventile Zeiten zurücksetzen
        main.cb_Nenngroesse_A_Ventile.SelectedIndex = 1
        main.cb_Nenngroesse_B_Ventile.SelectedIndex = 2
        main.Nenngroesse_c.SelectedIndex = 1

        ' Only nominal sizes 1 and 2 get run times here: size 1 gets 40 and 40, size 2 gets 90 and
        ' 15. The B default of "N - 2" therefore refers to the second pair.
        main.ST_Archiv.astNenngroesse(1).bLaufzeit1 = 40
        main.ST_Archiv.astNenngroesse(1).bLaufzeit2 = 40
        main.ST_Archiv.astNenngroesse(2).bLaufzeit1 = 90
        main.ST_Archiv.astNenngroesse(2).bLaufzeit2 = 15

        main.Nenngroesse_c.SelectedIndex = 1
        main.cb_Ueberlauf_B_Ventile.SelectedIndex = 0
        main.cb_Ueberlauf_C_Ventile.SelectedIndex = 0

        ' Buttons 6, 49 and 21 are hidden above and made grey here, so they appear grey whenever
        ' other code shows them again.
        main.Button6.BackColor = Color.Gray       '  Ventil abhängiges Baye-System
        main.Button49.BackColor = Color.Gray       '  Ventil abhängiges Baye-System
        main.Button21.BackColor = Color.Gray       '  Ventil abhängiges Baye-System

        'Toolbar
        main.ToolStripButton2.Text = main.asSpracharray(17)
        main.ToolStripButton1.Text = main.asSpracharray(107)
        main.ToolStripButton3.Text = main.asSpracharray(18)
        main.ToolStripButton4.Text = main.asSpracharray(19)
        main.ToolStripButton5.Text = main.asSpracharray(108)
        main.ToolStripButton7.Text = main.asSpracharray(102)
        main.ToolStripButton8.Text = main.asSpracharray(103)
        main.ToolStripButton9.Text = main.asSpracharray(88)
        main.ToolStripButton10.Text = main.asSpracharray(104)
        main.ToolStripButton12.Text = main.asSpracharray(105)
        main.ToolStripButton13.Text = ""
        main.ToolStripButton14.Text = main.asSpracharray(107)
        main.ToolStripButton15.Text = main.asSpracharray(76)
        main.ToolStripButton16.Text = ""
        main.ToolStripButton18.Text = ""
        ' Die Comboxen mit den richtigen Texten füllen, dabei immer darauf achten, dass die Texte zu den eingestellten Werten passen


        main.cb_Programmtyp_A_Ventile.Items(0) = main.asSpracharray(116)              '"keine Funktion"
        ' The program-type lists are neither cleared nor filled in this module, so they must
        ' already hold at least four rows for A and C and three for B. Assigning Items(3) to a
        ' shorter list throws ArgumentOutOfRangeException.
        main.cb_Programmtyp_A_Ventile.Items(1) = main.asSpracharray(117)              '"automatisch"
        main.cb_Programmtyp_A_Ventile.Items(2) = main.asSpracharray(118)              '"manuell"
        main.cb_Programmtyp_A_Ventile.Items(3) = main.asSpracharray(119)              '"Schaltauto"


        main.cb_Programmtyp_B_Ventile.Items(0) = main.asSpracharray(116)              '"keine Funktion"
        main.cb_Programmtyp_B_Ventile.Items(1) = main.asSpracharray(117)              '"automatisch"
        main.cb_Programmtyp_B_Ventile.Items(2) = main.asSpracharray(118)              '"manuell" 

        main.cb_Programmtyp_C_Ventile.Items(0) = main.asSpracharray(116)              '"keine Funktion"
        main.cb_Programmtyp_C_Ventile.Items(1) = main.asSpracharray(117)              '"automatisch"
        main.cb_Programmtyp_C_Ventile.Items(2) = main.asSpracharray(118)              '"manuell"
        main.cb_Programmtyp_C_Ventile.Items(3) = main.asSpracharray(119)              '"Schaltauto"

        '/////////////////////////////       WOCHENTAGE        ///////////////////////////////////////////////////////////////////
        main.cb_Wochentage_A_Ventile.Items(0) = main.asSpracharray(109)
        main.cb_Wochentage_A_Ventile.Items(1) = main.asSpracharray(110)
        main.cb_Wochentage_A_Ventile.Items(2) = main.asSpracharray(111)
        main.cb_Wochentage_A_Ventile.Items(3) = main.asSpracharray(112)
        main.cb_Wochentage_A_Ventile.Items(4) = main.asSpracharray(113)
        main.cb_Wochentage_A_Ventile.Items(5) = main.asSpracharray(114)
        main.cb_Wochentage_A_Ventile.Items(6) = main.asSpracharray(115)

        main.cb_Wochentag_B_Ventile.Items(0) = main.asSpracharray(109)
        main.cb_Wochentag_B_Ventile.Items(1) = main.asSpracharray(110)
        main.cb_Wochentag_B_Ventile.Items(2) = main.asSpracharray(111)
        main.cb_Wochentag_B_Ventile.Items(3) = main.asSpracharray(112)
        main.cb_Wochentag_B_Ventile.Items(4) = main.asSpracharray(113)
        main.cb_Wochentag_B_Ventile.Items(5) = main.asSpracharray(114)
        main.cb_Wochentag_B_Ventile.Items(6) = main.asSpracharray(115)

        main.nud_Wochentag_C_Ventile.Items(0) = main.asSpracharray(109)
        main.nud_Wochentag_C_Ventile.Items(1) = main.asSpracharray(110)
        main.nud_Wochentag_C_Ventile.Items(2) = main.asSpracharray(111)
        main.nud_Wochentag_C_Ventile.Items(3) = main.asSpracharray(112)
        main.nud_Wochentag_C_Ventile.Items(4) = main.asSpracharray(113)
        main.nud_Wochentag_C_Ventile.Items(5) = main.asSpracharray(114)
        main.nud_Wochentag_C_Ventile.Items(6) = main.asSpracharray(115)

        main.cb_Geberit_Wochentag_Entwaesserung.Items(0) = main.asSpracharray(109)
        main.cb_Geberit_Wochentag_Entwaesserung.Items(1) = main.asSpracharray(110)
        main.cb_Geberit_Wochentag_Entwaesserung.Items(2) = main.asSpracharray(111)
        main.cb_Geberit_Wochentag_Entwaesserung.Items(3) = main.asSpracharray(112)
        main.cb_Geberit_Wochentag_Entwaesserung.Items(4) = main.asSpracharray(113)
        main.cb_Geberit_Wochentag_Entwaesserung.Items(5) = main.asSpracharray(114)
        main.cb_Geberit_Wochentag_Entwaesserung.Items(6) = main.asSpracharray(115)

        main.cb_Routine_Wochentag_C_Ventile.Items(0) = main.asSpracharray(109)
        main.cb_Routine_Wochentag_C_Ventile.Items(1) = main.asSpracharray(110)
        main.cb_Routine_Wochentag_C_Ventile.Items(2) = main.asSpracharray(111)
        main.cb_Routine_Wochentag_C_Ventile.Items(3) = main.asSpracharray(112)
        main.cb_Routine_Wochentag_C_Ventile.Items(4) = main.asSpracharray(113)
        main.cb_Routine_Wochentag_C_Ventile.Items(5) = main.asSpracharray(114)
        main.cb_Routine_Wochentag_C_Ventile.Items(6) = main.asSpracharray(115)

        main.CbRoutine_Wochentag_a.Items(0) = main.asSpracharray(109)
        main.CbRoutine_Wochentag_a.Items(1) = main.asSpracharray(110)
        main.CbRoutine_Wochentag_a.Items(2) = main.asSpracharray(111)
        main.CbRoutine_Wochentag_a.Items(3) = main.asSpracharray(112)
        main.CbRoutine_Wochentag_a.Items(4) = main.asSpracharray(113)
        main.CbRoutine_Wochentag_a.Items(5) = main.asSpracharray(114)
        main.CbRoutine_Wochentag_a.Items(6) = main.asSpracharray(115)

        main.cb_Routine_Wochentag_B_Ventile.Items(0) = main.asSpracharray(109)
        main.cb_Routine_Wochentag_B_Ventile.Items(1) = main.asSpracharray(110)
        main.cb_Routine_Wochentag_B_Ventile.Items(2) = main.asSpracharray(111)
        main.cb_Routine_Wochentag_B_Ventile.Items(3) = main.asSpracharray(112)
        main.cb_Routine_Wochentag_B_Ventile.Items(4) = main.asSpracharray(113)
        main.cb_Routine_Wochentag_B_Ventile.Items(5) = main.asSpracharray(114)
        main.cb_Routine_Wochentag_B_Ventile.Items(6) = main.asSpracharray(115)


        ' Label138 and Label75 get entries 121 and 122 before the size lists and their labels are
        ' hidden.
        main.Label138.Text = main.asSpracharray(121)            ' Spülen mit Schaltauto
        main.Label75.Text = main.asSpracharray(122)             ' Info-Text anzeigebereich

        ' CheckBox20 gets entry 55 here and entry 124 further down, and the later text is the one
        ' that remains.
        main.CheckBox20.Text = main.asSpracharray(55)
        main.Label136.Hide()
        main.Label137.Hide()
        main.Label294.Hide()
        main.cb_Nenngroesse_A_Ventile.Hide()
        main.cb_Nenngroesse_B_Ventile.Hide()
        main.Nenngroesse_c.Hide()
        main.Button8.Hide()

        ' Die maximale Spülzeit eingeben, damit die Ventile geöffnet werden können.
        main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = 10

        main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = 10

        main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = 10

        main.nud_maxSpuelzeit_Minuten_A_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_C_Ventile.Value = 10


        'BA119
        main.ch_Fehler1_SMS.Text = main.asSpracharray(43)
        main.ch_Fehler2_SMS.Text = main.asSpracharray(44)
        main.ch_Fehler3_SMS.Text = main.asSpracharray(45)
        main.ch_Fehler4_SMS.Text = main.asSpracharray(46)
        main.ch_Fehler5_SMS.Text = main.asSpracharray(47)
        main.ch_Fehler6_SMS.Text = main.asSpracharray(48)
        main.ch_Fehler7_SMS.Text = main.asSpracharray(49)
        main.ch_Fehler8_SMS.Text = main.asSpracharray(50)


        ' CheckBox20.text        'BA 49 Zeitdauer bis zum Start
        main.CheckBox20.Text = main.asSpracharray(124)
        ' Label303 and Button1 get entries 55 and 92. Button49 also gets entry 92 at the end, so
        ' both buttons carry the same caption.
        main.Label303.Text = main.asSpracharray(55)     'BA 57 Kanäle auf Null setzen
        main.Button1.Text = main.asSpracharray(92)    'BA 57 In Hand schalten

        ' Panel72 is hidden after every text has been set.
        main.Panel72.Hide()
        main.Button49.Text = main.asSpracharray(92)          'BA 57 In Hand schalten

    End Sub
    '''<summary>
    ''' Parameter für die Sprache aufrufen 
    ''' </summary>
    Public Sub parameter() ' Parameter für die Sprache aufrufen

        ' parameter rebuilds the same lists and defaults as Parameter_schreiben. It also clears
        ' and fills the overflow, hand, assignment and SensorenWW lists, relabels cbFilter and the
        ' tab pages of TabControl4, and numbers channels from 101 to 210 without gaps. Its loops
        ' are Do Until with an increment at the end, so each counter stops one past its bound; for
        ' example, main.iZaehler is 51 after a loop over 1 to 50. Like the other sub, it reads the
        ' table at call time and resets the ST_Archiv schedules.
        Dim i As Integer
        Dim ibZaehler As Integer
        Dim iFarbenZaehler As Integer = 1
        'Allgemeine Variablen
        Dim adKanalnummern As Integer
        Dim a As Integer

        ' asTage has to be set before the weekday loop copies it. Entries 109 to 115 go into slots
        ' 0 to 6.
        main.asTage(0) = main.asSpracharray(109)
        main.asTage(1) = main.asSpracharray(110)
        main.asTage(2) = main.asSpracharray(111)
        main.asTage(3) = main.asSpracharray(112)
        main.asTage(4) = main.asSpracharray(113)
        main.asTage(5) = main.asSpracharray(114)
        main.asTage(6) = main.asSpracharray(115)

        main.cb_Ventil_Nummer_A_Ventile.Items.Clear()             ' Combobox Füllen
        main.cb_A_Ventil_Hand.Items.Clear()                       ' Combobox Füllen
        main.cb_Ventil_Nummer_B_Ventile.Items.Clear()             ' Combobox Füllen
        main.cb_Ventil_Nummer_C_Ventile.Items.Clear()             ' Combobox Füllen
        main.cb_zugeordnetes_AVentil_B_Ventile.Items.Clear()      ' Combobox Füllen
        main.cb_Temperatur_Sensor_A_Ventile.Items.Clear()         ' Combobox Füllen
        main.cb_Volumen_Sensor_A_Ventile.Items.Clear()            ' Combobox Füllen
        ' These lists are emptied before the adds below, so repeated calls leave each of them with
        ' its front rows and a single set of numbered rows.
        main.cb_Ueberlauf_B_Ventile.Items.Clear()                 ' Combobox Füllen
        main.cb_Ueberlauf_C_Ventile.Items.Clear()                 ' Combobox Füllen
        main.cb_B_Ventil_Hand.Items.Clear()                       ' Combobox Füllen
        main.cb_C_Ventil_Hand.Items.Clear()                       ' Combobox Füllen
        main.clb_zu_A_Ventile.Items.Clear()                       ' Combobox Füllen
        main.cb_Sensor_Nummer_Volumen_Sensoren.Items.Clear()      ' Combobox Füllen
        main.tb_Sensor_Nummer_Temperatur_Sensoren.Items.Clear()   ' Combobox Füllen
        main.cb_Volumen_Sensor_C_Ventile.Items.Clear()            ' Combobox Füllen
        main.cb_Nenngroesse_A_Ventile.Items.Clear()               ' Combobox Füllen
        main.cb_Nenngroesse_B_Ventile.Items.Clear()               ' Combobox Füllen
        main.Nenngroesse_c.Items.Clear()                          ' Combobox Füllen
        main.cb_Temperatur_Sensor_C_Vetile.Items.Clear()          ' Combobox Füllen
        main.cb_Volumen_Sensor_B_Ventile.Items.Clear()            ' Combobox Füllen
        main.cb_Kanal_Nummer_A_Ventile.Items.Clear()              ' Combobox Füllen
        main.cb_Kanal_Nummer_B_Ventile.Items.Clear()              ' Combobox Füllen
        main.cb_Kanal_Nummer_C_Ventile.Items.Clear()              ' Combobox Füllen
        main.ComboBox59.Items.Clear()                             ' Combobox Füllen
        main.Kanal_Nummer_Volumen_Sensoren.Items.Clear()          ' Combobox Füllen
        main.cb_Kanal_Nummer_Temperatur_Sensoren.Items.Clear()    ' Combobox Füllen
        main.cb_Geberit_Kanal_Nummer_Entwaesserung.Items.Clear()  ' Combobox Füllen
        main.cb_SensorenWW_Kanal.Items.Clear()                     ' Combobox Füllen
        main.cb_Geberit_Nummer_Entwaesserung.Items.Clear()        ' Combobox Füllen
        main.cb_SensorenWW_Nummer.Items.Clear()                   ' Combobox Füllen
        ' Panel67 starts hidden after each call.
        main.Panel67.Hide()
        main.cb_Geberit_Wochentag_Entwaesserung.Items.Clear()     ' Combobox Füllen
        main.cb_SensorenWW_Wochentag.Items.Clear()                ' Combobox Füllen
        main.cb_Wochentage_A_Ventile.Items.Clear()                ' Combobox Füllen
        main.cb_Wochentag_B_Ventile.Items.Clear()                 ' Combobox Füllen
        main.nud_Wochentag_C_Ventile.Items.Clear()                ' Combobox Füllen
        main.CbRoutine_Wochentag_a.Items.Clear()                  ' Combobox Füllen
        main.cb_Routine_Wochentag_B_Ventile.Items.Clear()         ' Combobox Füllen
        main.cb_Routine_Wochentag_C_Ventile.Items.Clear()         ' Combobox Füllen
        main.cb_Geberit_Wochentag_Entwaesserung.Items.Clear()     ' Combobox Füllen
        main.cb_SensorenWW_Wochentag.Items.Clear()                ' Combobox Füllen

        'alle Ventile in den A-Ventil-Combox eintragen
        main.cb_Ventil_Nummer_A_Ventile.Items.Add(main.asSpracharray(1))
        main.cb_A_Ventil_Hand.Items.Add(main.asSpracharray(1))
        main.ComboBox59.Items.Add(main.asSpracharray(1))
        main.cb_B_Ventil_Hand.Items.Add(main.asSpracharray(1))
        main.cb_C_Ventil_Hand.Items.Add(main.asSpracharray(1))
        main.cb_Ventil_Nummer_B_Ventile.Items.Add(main.asSpracharray(1))   'siehe auch B-Ventile
        main.cb_Ventil_Nummer_C_Ventile.Items.Add(main.asSpracharray(1))   ' siehe auch C-Ventile
        main.cb_zugeordnetes_AVentil_B_Ventile.Items.Add(main.asSpracharray(1))
        main.cb_Geberit_Nummer_Entwaesserung.Items.Add(main.asSpracharray(1))
        ' The SensorenWW number list starts with entry 2 and then receives "SWW 1" to "SWW 50"
        ' inside the C loop. SWW sensor n therefore sits at index n, and the default of index 1
        ' picks SWW 1.
        main.cb_SensorenWW_Nummer.Items.Add(main.asSpracharray(2))
        main.clb_zu_A_Ventile.Items.Add(main.asSpracharray(1))  'BA 57 Alle B-Ventile
        main.cb_Temperatur_Sensor_A_Ventile.Items.Add(main.asSpracharray(2))
        main.cb_Volumen_Sensor_A_Ventile.Items.Add(main.asSpracharray(2))
        'Ventil Überlauf
        main.cb_Ueberlauf_B_Ventile.Items.Add(main.asSpracharray(149))
        main.cb_Ueberlauf_C_Ventile.Items.Add(main.asSpracharray(149))
        main.cb_Sensor_Nummer_Volumen_Sensoren.Items.Add(main.asSpracharray(2))
        main.tb_Sensor_Nummer_Temperatur_Sensoren.Items.Add(main.asSpracharray(2))
        main.cb_Volumen_Sensor_C_Ventile.Items.Add(main.asSpracharray(2))
        main.cb_Nenngroesse_A_Ventile.Items.Add(main.asSpracharray(2))
        main.cb_Nenngroesse_B_Ventile.Items.Add(main.asSpracharray(2))
        main.Nenngroesse_c.Items.Add(main.asSpracharray(2))
        main.cb_Temperatur_Sensor_C_Vetile.Items.Add(main.asSpracharray(2))
        ' This is the second entry-2 row in cb_Volumen_Sensor_A_Ventile, so the A loop's sensor n
        ' ends at index n + 1 here as well.
        main.cb_Volumen_Sensor_A_Ventile.Items.Add(main.asSpracharray(2))  ' Volumen Sensoren in den A-Ventilen anmelden
        main.cb_Volumen_Sensor_B_Ventile.Items.Add(main.asSpracharray(2))  ' Volumen Sensoren in den B-Ventilen anmelden
        ' The blank row puts A-valve n at index n + 1 in the assignment list once the A loop has
        ' run.
        main.cb_zugeordnetes_AVentil_B_Ventile.Items.Add("")

        ' Die Wochentage eintragen
        main.iZaehler = 0
        Do Until main.iZaehler > 6
            main.cb_Wochentage_A_Ventile.Items.Add(main.asTage(main.iZaehler))
            main.cb_Wochentag_B_Ventile.Items.Add(main.asTage(main.iZaehler))
            main.nud_Wochentag_C_Ventile.Items.Add(main.asTage(main.iZaehler))
            main.CbRoutine_Wochentag_a.Items.Add(main.asTage(main.iZaehler))
            main.cb_Routine_Wochentag_B_Ventile.Items.Add(main.asTage(main.iZaehler))
            main.cb_Routine_Wochentag_C_Ventile.Items.Add(main.asTage(main.iZaehler))
            main.cb_Geberit_Wochentag_Entwaesserung.Items.Add(main.asTage(main.iZaehler))
            ' The SensorenWW weekday list gets the same seven rows, which makes its Items(0) to
            ' Items(6) assignments below valid.
            main.cb_SensorenWW_Wochentag.Items.Add(main.asTage(main.iZaehler))
            main.iZaehler = main.iZaehler + 1
        Loop

        ' Nenngrösse Ventile B-Ventile
        main.iZaehler = 1
        ' Ten passes add B-valves 1 to 10 and sizes "N - 1" to "N - 10". Each lands at index n
        ' behind its list's front row.
        Do Until main.iZaehler > 10
            main.cb_Ventil_Nummer_B_Ventile.Items.Add(main.asSpracharray(3) & main.iZaehler)
            main.cb_B_Ventil_Hand.Items.Add(main.asSpracharray(3) & main.iZaehler)

            main.cb_Nenngroesse_A_Ventile.Items.Add("N - " & main.iZaehler)  'Nenngröße in die Combox eintrage
            main.cb_Nenngroesse_B_Ventile.Items.Add("N - " & main.iZaehler)  'Nenngröße in die Combox eintrage
            main.Nenngroesse_c.Items.Add("N - " & main.iZaehler)  'Nenngröße in die Combox eintrage
            main.iZaehler = main.iZaehler + 1
        Loop

        ' Geberitbereich
        main.iZaehler = 1
        ' Fifty drainage units are labelled with entry 87, and ComboBox59 gets "HS- 1" to "HS-
        ' 50". Unit n is at index n in both.
        Do Until main.iZaehler > 50
            main.cb_Geberit_Nummer_Entwaesserung.Items.Add(main.asSpracharray(87) & main.iZaehler)  'Hydroschott

            main.ComboBox59.Items.Add("HS- " & main.iZaehler)  'Hydroschott für die Hydroschottliste
            main.iZaehler = main.iZaehler + 1
        Loop

        main.iZaehler = 1
        ' Fifty overflow sensors follow the entry-149 row, which the default of index 0 selects.
        Do Until main.iZaehler > 50
            main.cb_Ueberlauf_B_Ventile.Items.Add(main.asSpracharray(6) & main.iZaehler)
            main.cb_Ueberlauf_C_Ventile.Items.Add(main.asSpracharray(6) & main.iZaehler)
            main.iZaehler = main.iZaehler + 1
        Loop

        ' A - Ventile
        main.iZaehler = 1
        ' Each A-valve gets its rows in five lists and 35 schedule slots set to 600. The lists are
        ' independent, so the order of the adds inside the body does not change any list's layout.
        Do Until main.iZaehler > 50
            main.cb_Ventil_Nummer_A_Ventile.Items.Add(main.asSpracharray(4) & main.iZaehler)   ' Ventil - Nummer
            main.cb_A_Ventil_Hand.Items.Add(main.asSpracharray(4) & main.iZaehler)
            main.cb_Volumen_Sensor_A_Ventile.Items.Add(main.asSpracharray(6) & main.iZaehler)   ' Volumen Sensoren in den A-Ventilen anmelden
            main.clb_zu_A_Ventile.Items.Add("--------")  'BA 57 Alle B-Ventile
            main.cb_zugeordnetes_AVentil_B_Ventile.Items.Add(main.asSpracharray(4) & main.iZaehler)  ' A-Ventile auch bei den B-Ventilen eintragen
            ' Every weekday gets slots 0 to 4, replacing any archived A schedule for valves 1 to
            ' 50.
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = 600
            main.ST_Archiv.astA_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = 600
            main.iZaehler = main.iZaehler + 1
        Loop
        ' C - Ventile
        main.iZaehler = 1
        ' The C loop also feeds the SensorenWW number list and both the C and B volume-sensor
        ' lists, so each of these reaches fifty numbered rows in the same pass.
        Do Until main.iZaehler > 50
            main.cb_Ventil_Nummer_C_Ventile.Items.Add(main.asSpracharray(5) & main.iZaehler)
            main.cb_C_Ventil_Hand.Items.Add(main.asSpracharray(5) & main.iZaehler)
            main.cb_SensorenWW_Nummer.Items.Add("SWW " & main.iZaehler)
            main.cb_Volumen_Sensor_C_Ventile.Items.Add(main.asSpracharray(6) & main.iZaehler)
            main.cb_Volumen_Sensor_B_Ventile.Items.Add(main.asSpracharray(6) & main.iZaehler)
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = 600
            main.ST_Archiv.astC_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = 600
            main.iZaehler = main.iZaehler + 1
        Loop

        ' B - Ventile
        main.iZaehler = 1
        ' Ten B-valves get their 35 schedule slots set to 600. Index 0 of astB_Ventil is not
        ' touched.
        Do Until main.iZaehler > 10
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) = 600
            main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) = 600
            main.iZaehler = main.iZaehler + 1
        Loop

        main.iZaehler = 1
        ' The volume-sensor number list gets fifty rows behind its entry-2 row; the counter ends
        ' at 51.
        Do Until main.iZaehler > 50
            main.cb_Sensor_Nummer_Volumen_Sensoren.Items.Add(main.asSpracharray(6) & main.iZaehler)
            main.iZaehler = main.iZaehler + 1
        Loop

        main.iZaehler = 0
        ' The counter starts at 0 here and runs to 51. All three lists take sensors 1 to 51, so
        ' with the placeholder at index 0, index n is sensor n in each of them, as in
        ' Parameter_schreiben.
        Do Until main.iZaehler > 51
            ' The cap of 51 keeps this list at 51 numbered entries, 1 to 51.
            If main.iZaehler < 51 Then
                main.tb_Sensor_Nummer_Temperatur_Sensoren.Items.Add(main.asSpracharray(6) & (main.iZaehler + 1))
            End If
            If main.iZaehler > 0 Then
                main.cb_Temperatur_Sensor_A_Ventile.Items.Add("T " & main.iZaehler)
                main.cb_Temperatur_Sensor_C_Vetile.Items.Add(main.asSpracharray(6) & main.iZaehler)
            End If
            main.iZaehler = main.iZaehler + 1
        Loop

        ' adKanalnummern stays at 100 in this sub, so every channel number below is simply 100
        ' plus the counter.
        adKanalnummern = 100

        main.cb_Geberit_Kanal_Nummer_Entwaesserung.Items.Add("")
        ' The SensorenWW channel list has entry 2 at index 0, while the valve channel lists start
        ' with a blank row.
        main.cb_SensorenWW_Kanal.Items.Add(main.asSpracharray(2))
        main.cb_Kanal_Nummer_A_Ventile.Items.Add("")
        main.cb_Kanal_Nummer_B_Ventile.Items.Add("")
        main.cb_Kanal_Nummer_C_Ventile.Items.Add("")
        'BA57
        main.Kanal_Nummer_Volumen_Sensoren.Items.Add(main.asSpracharray(7)) ' siehe aber Sensoren
        main.cb_Kanal_Nummer_Temperatur_Sensoren.Items.Add("")  ' siehe aber Sensoren
        adKanalnummern = 100
        ' main.iZaehler2 is a second counter kept on main. After this loop it holds 111.
        main.iZaehler2 = 1
        ' The loop covers 110 channels: counter 1 gives 101 and counter 110 gives 210.
        ' aiKanalnummern(0) to (109) and iKanalVolumen(1) to (110) receive the same numbers, so
        ' valve channel row k displays the value stored in aiKanalnummern(k - 1); for example, row
        ' 5 shows 105.
        Do Until main.iZaehler2 > 110
            main.aiKanalnummern(ibZaehler) = main.iZaehler2 + adKanalnummern              ' 0 = Kanal T 1
            main.cb_Kanal_Nummer_A_Ventile.Items.Add(main.asSpracharray(7) & (main.iZaehler2 + adKanalnummern))
            main.cb_Kanal_Nummer_B_Ventile.Items.Add(main.asSpracharray(7) & (main.iZaehler2 + adKanalnummern))
            main.cb_Kanal_Nummer_C_Ventile.Items.Add(main.asSpracharray(7) & (main.iZaehler2 + adKanalnummern))
            ' SensorenWW channels use the "SWW- " prefix with the same numbers, 101 to 210.
            main.cb_SensorenWW_Kanal.Items.Add("SWW- " & (main.iZaehler2 + adKanalnummern))
            main.iKanalVolumen(iFarbenZaehler) = (main.iZaehler2 + adKanalnummern)
            iFarbenZaehler = iFarbenZaehler + 1
            ibZaehler = ibZaehler + 1
            main.iZaehler2 = main.iZaehler2 + 1
        Loop

        ' Volumensensoren Kanäle 1 - 50

        main.iZaehler2 = 1
        ' The + operator binds tighter than &, so the 100 is added before the text is joined.
        ' Counter 1 yields "D- 101" and counter 50 yields "D- 150", giving fifty rows after the
        ' entry-7 row.
        Do Until main.iZaehler2 > 50
            main.Kanal_Nummer_Volumen_Sensoren.Items.Add("D- " & main.iZaehler2 + 100)
            main.iZaehler2 = main.iZaehler2 + 1
        Loop

        'Temperatursensoren Kanäle 1 - 51
        main.iZaehler2 = 1
        ' There are 51 temperature channels, "T- 101" to "T- 151". The sum is again formed before
        ' concatenation, so the parentheses around the counter do not change the result.
        Do Until main.iZaehler2 > 51
            main.cb_Kanal_Nummer_Temperatur_Sensoren.Items.Add("T- " & (main.iZaehler2) + 100)
            main.iZaehler2 = main.iZaehler2 + 1
        Loop

        'Geberit
        main.iZaehler2 = 1
        ' There are fifty drainage channels, "HS- 101" to "HS- 150", behind the blank row, so the
        ' default of index 1 picks HS- 101.
        Do Until main.iZaehler2 > 50
            main.cb_Geberit_Kanal_Nummer_Entwaesserung.Items.Add("HS- " & (main.iZaehler2) + 100)
            main.iZaehler2 = main.iZaehler2 + 1
        Loop

        ' Startwert eingeben
        main.nud_Oeffnungzeit_A_Ventile.Value = 5
        main.nud_Oeffnungzeit_B_Ventile.Value = 5
        main.nud_Oeffnungzeit_C_Ventile.Value = 5

        ' The helpers run after all lists and channel arrays are rebuilt and before the default
        ' selections are made.
        toolbar(1)
        VolumenSensoren_Aktuallisieren_B_Ventile()   '' Volumensensoren in das B - Ventil übertragen
        VolumenSensoren_Aktuallisieren_C_Ventile() '' Volumensensoren in das C - Ventil übertragen
        TemperaturSensoren_Aktuallisieren_AVentile()  '' Temperatursensoren in das A - Ventil übertragen
        TemperaturSensoren_Aktuallisieren_CVentile()  '' Temperatursensoren in das C - Ventil übertragen
        zuB_Ventile()    ' Neu Signalname in BVentile schreiben

        ' The tree is rebuilt from scratch: a root with entry 16 and six children with entries 17
        ' to 21 and 55, with the root and its first child expanded.
        main.TreeView1.Nodes().Clear()
        main.TreeView1.Nodes.Add(New TreeNode(main.asSpracharray(16)))                  ' Grundvariablen

        main.TreeView1.Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(17)))  ' A - Ventile
        main.TreeView1.Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(18)))  ' B - Ventile
        main.TreeView1.Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(19)))  ' C - Ventile
        main.TreeView1.Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(20)))  ' Volumen - Sensoren
        main.TreeView1.Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(21)))  ' Temperatur - Sensoren
        main.TreeView1.Nodes(0).Nodes.Add(New TreeNode(main.asSpracharray(55)))  ' Kanal
        main.TreeView1.Nodes(0).Expand()
        main.TreeView1.Nodes(0).Nodes(0).Expand()

        ' Panels verstecken abschnittsübergreifende Leerung bestimmter Variablen

        main.Panel20.Hide()
        main.Label6.Hide()
        main.Button6.Hide()

        ' BV 2 Panel 30 Verstecken für Systembedienung
        main.Label286.Hide()
        main.Label290.Hide()
        main.nud_Oeffnungzeit_A_Ventile.Hide()
        main.Label291.Hide()
        main.Label289.Hide()
        main.nud_Oeffnungzeit_B_Ventile.Hide()
        main.Label292.Hide()
        main.Label288.Hide()
        main.nud_Oeffnungzeit_C_Ventile.Hide()
        main.Panel30.Hide()
        main.Label139.Hide()
        main.Button21.Hide()
        main.Panel60.Hide()
        main.Label287.Hide()
        main.Label285.Hide()
        main.Button49.Hide()                    ' verstekcen
        main.cb_B_Ventil_Hand.Hide()            ' verstekcen
        main.clb_zu_A_Ventile.Hide()            ' verstekcen
        main.cb_A_Ventil_Hand.Hide()            ' verstekcen
        ' Each SelectedIndex assignment raises that list's change event, so any handlers run
        ' during this block in the order written. The indices rely on the layouts above, where
        ' index 1 is the first numbered row.
        main.Programm.SelectedIndex = 1          ' Automatik schalten
        main.cb_Programmtyp_B_Ventile.SelectedIndex = 1
        main.iProgrammTyp = 1
        main.Schaltauswahl.SelectedIndex = 1    ' Nur die Intervall Zeiten schaltet
        main.cb_Ventil_Nummer_A_Ventile.SelectedIndex = 1
        main.cb_Ventil_Nummer_B_Ventile.SelectedIndex = 1
        main.cb_Ventil_Nummer_C_Ventile.SelectedIndex = 1
        main.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex = 1
        main.cb_Wochentage_A_Ventile.SelectedIndex = 0
        main.cb_Wochentag_B_Ventile.SelectedIndex = 0
        main.nud_Wochentag_C_Ventile.SelectedIndex = 0
        main.CbRoutine_Wochentag_a.SelectedIndex = 4
        main.cb_Routine_Wochentag_B_Ventile.SelectedIndex = 0
        main.cb_Kanal_Nummer_A_Ventile.SelectedIndex = 1
        main.cb_Kanal_Nummer_B_Ventile.SelectedIndex = 1
        main.cb_Kanal_Nummer_C_Ventile.SelectedIndex = 1
        main.Kanal_Nummer_Volumen_Sensoren.SelectedIndex = 1
        main.Kanal_Nummer_Volumen_Sensoren.SelectedIndex = 1
        main.cb_Kanal_Nummer_Temperatur_Sensoren.SelectedIndex = 1
        main.cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedIndex = 1
        main.cb_Sensor_Nummer_Volumen_Sensoren.SelectedIndex = 1
        main.tb_Sensor_Nummer_Temperatur_Sensoren.SelectedIndex = 1
        main.cb_Temperatur_Sensor_A_Ventile.SelectedIndex = 0
        main.cb_Temperatur_Sensor_C_Vetile.SelectedIndex = 1
        main.cb_Volumen_Sensor_C_Ventile.SelectedIndex = 1
        main.cb_Geberit_Nummer_Entwaesserung.SelectedIndex = 1
        ' SWW sensor 1 and the first weekday are selected, matching the index-1 and index-0
        ' choices used for the other lists.
        main.cb_SensorenWW_Nummer.SelectedIndex = 1
        main.cb_Routine_Wochentag_C_Ventile.SelectedIndex = 4
        main.cb_Geberit_Wochentag_Entwaesserung.SelectedIndex = 0
        main.cb_SensorenWW_Wochentag.SelectedIndex = 0
        main.cb_A_Ventil_Hand.SelectedIndex = 1

        ' Display Ventile Zeiten zurücksetzen
        main.cb_Nenngroesse_A_Ventile.SelectedIndex = 1
        main.cb_Nenngroesse_B_Ventile.SelectedIndex = 2
        main.Nenngroesse_c.SelectedIndex = 1

        ' Nominal sizes 1 and 2 get run times of 40 and 40, and 90 and 15, matching the size
        ' defaults just selected.
        main.ST_Archiv.astNenngroesse(1).bLaufzeit1 = 40
        main.ST_Archiv.astNenngroesse(1).bLaufzeit2 = 40
        main.ST_Archiv.astNenngroesse(2).bLaufzeit1 = 90
        main.ST_Archiv.astNenngroesse(2).bLaufzeit2 = 15

        main.Nenngroesse_c.SelectedIndex = 1
        main.cb_Ueberlauf_B_Ventile.SelectedIndex = 0
        main.cb_Ueberlauf_C_Ventile.SelectedIndex = 0

        main.Button6.BackColor = Color.Gray       '  Ventil abhängiges Baye-System
        main.Button49.BackColor = Color.Gray       '  Ventil abhängiges Baye-System
        main.Button21.BackColor = Color.Gray       '  Ventil abhängiges Baye-System

        'Toolbar
        main.ToolStripButton2.Text = main.asSpracharray(17)
        main.ToolStripButton1.Text = main.asSpracharray(107)
        main.ToolStripButton3.Text = main.asSpracharray(18)
        main.ToolStripButton4.Text = main.asSpracharray(19)
        main.ToolStripButton5.Text = main.asSpracharray(108)
        main.ToolStripButton7.Text = main.asSpracharray(102)
        main.ToolStripButton8.Text = main.asSpracharray(103)
        main.ToolStripButton9.Text = main.asSpracharray(88)
        main.ToolStripButton10.Text = main.asSpracharray(104)
        main.ToolStripButton12.Text = main.asSpracharray(105)
        main.ToolStripButton13.Text = ""
        main.ToolStripButton14.Text = main.asSpracharray(107)
        main.ToolStripButton15.Text = main.asSpracharray(76)
        ' Toolbar buttons 16 and 18 get table entries 133 and 178 here.
        main.ToolStripButton16.Text = main.asSpracharray(133)
        main.ToolStripButton18.Text = main.asSpracharray(178)
        ' Die Comboxen mit den richtigen Texten füllen, dabei immer darauf achten, dass die Texte zu den eingestellten Werten passen
        'Programmtyp A Ventile
        main.cb_Programmtyp_A_Ventile.Items(0) = main.asSpracharray(116)              '"keine Funktion"
        ' The program-type lists must already hold at least four rows for A and C and three for B,
        ' because only existing rows are relabelled by index.
        main.cb_Programmtyp_A_Ventile.Items(1) = main.asSpracharray(117)              '"automatisch"
        main.cb_Programmtyp_A_Ventile.Items(2) = main.asSpracharray(118)              '"manuell"
        main.cb_Programmtyp_A_Ventile.Items(3) = main.asSpracharray(119)              '"Schaltauto"

        'Programmtyp B Ventile
        main.cb_Programmtyp_B_Ventile.Items(0) = main.asSpracharray(116)              '"keine Funktion"
        main.cb_Programmtyp_B_Ventile.Items(1) = main.asSpracharray(117)              '"automatisch"
        main.cb_Programmtyp_B_Ventile.Items(2) = main.asSpracharray(118)              '"manuell" 

        'Programmtyp C Ventile
        main.cb_Programmtyp_C_Ventile.Items(0) = main.asSpracharray(116)              '"keine Funktion"
        main.cb_Programmtyp_C_Ventile.Items(1) = main.asSpracharray(117)              '"automatisch"
        main.cb_Programmtyp_C_Ventile.Items(2) = main.asSpracharray(118)              '"manuell"
        main.cb_Programmtyp_C_Ventile.Items(3) = main.asSpracharray(119)              '"Schaltauto"

        'Wochentag Ventile A
        main.cb_Wochentage_A_Ventile.Items(0) = main.asSpracharray(109)
        main.cb_Wochentage_A_Ventile.Items(1) = main.asSpracharray(110)
        main.cb_Wochentage_A_Ventile.Items(2) = main.asSpracharray(111)
        main.cb_Wochentage_A_Ventile.Items(3) = main.asSpracharray(112)
        main.cb_Wochentage_A_Ventile.Items(4) = main.asSpracharray(113)
        main.cb_Wochentage_A_Ventile.Items(5) = main.asSpracharray(114)
        main.cb_Wochentage_A_Ventile.Items(6) = main.asSpracharray(115)

        'Wochentag Ventile B 
        main.cb_Wochentag_B_Ventile.Items(0) = main.asSpracharray(109)
        main.cb_Wochentag_B_Ventile.Items(1) = main.asSpracharray(110)
        main.cb_Wochentag_B_Ventile.Items(2) = main.asSpracharray(111)
        main.cb_Wochentag_B_Ventile.Items(3) = main.asSpracharray(112)
        main.cb_Wochentag_B_Ventile.Items(4) = main.asSpracharray(113)
        main.cb_Wochentag_B_Ventile.Items(5) = main.asSpracharray(114)
        main.cb_Wochentag_B_Ventile.Items(6) = main.asSpracharray(115)

        'Wochentag Ventile C
        main.nud_Wochentag_C_Ventile.Items(0) = main.asSpracharray(109)
        main.nud_Wochentag_C_Ventile.Items(1) = main.asSpracharray(110)
        main.nud_Wochentag_C_Ventile.Items(2) = main.asSpracharray(111)
        main.nud_Wochentag_C_Ventile.Items(3) = main.asSpracharray(112)
        main.nud_Wochentag_C_Ventile.Items(4) = main.asSpracharray(113)
        main.nud_Wochentag_C_Ventile.Items(5) = main.asSpracharray(114)
        main.nud_Wochentag_C_Ventile.Items(6) = main.asSpracharray(115)

        'Geberit Wochentage
        main.cb_Geberit_Wochentag_Entwaesserung.Items(0) = main.asSpracharray(109)
        main.cb_Geberit_Wochentag_Entwaesserung.Items(1) = main.asSpracharray(110)
        main.cb_Geberit_Wochentag_Entwaesserung.Items(2) = main.asSpracharray(111)
        main.cb_Geberit_Wochentag_Entwaesserung.Items(3) = main.asSpracharray(112)
        main.cb_Geberit_Wochentag_Entwaesserung.Items(4) = main.asSpracharray(113)
        main.cb_Geberit_Wochentag_Entwaesserung.Items(5) = main.asSpracharray(114)
        main.cb_Geberit_Wochentag_Entwaesserung.Items(6) = main.asSpracharray(115)

        'SensorenWW Wochentage
        main.cb_SensorenWW_Wochentag.Items(0) = main.asSpracharray(109)
        ' The SensorenWW weekday rows are replaced in place by index; the seven rows added by the
        ' weekday loop make indices 0 to 6 valid.
        main.cb_SensorenWW_Wochentag.Items(1) = main.asSpracharray(110)
        main.cb_SensorenWW_Wochentag.Items(2) = main.asSpracharray(111)
        main.cb_SensorenWW_Wochentag.Items(3) = main.asSpracharray(112)
        main.cb_SensorenWW_Wochentag.Items(4) = main.asSpracharray(113)
        main.cb_SensorenWW_Wochentag.Items(5) = main.asSpracharray(114)
        main.cb_SensorenWW_Wochentag.Items(6) = main.asSpracharray(115)

        'Routine Wochentage C
        main.cb_Routine_Wochentag_C_Ventile.Items(0) = main.asSpracharray(109)
        main.cb_Routine_Wochentag_C_Ventile.Items(1) = main.asSpracharray(110)
        main.cb_Routine_Wochentag_C_Ventile.Items(2) = main.asSpracharray(111)
        main.cb_Routine_Wochentag_C_Ventile.Items(3) = main.asSpracharray(112)
        main.cb_Routine_Wochentag_C_Ventile.Items(4) = main.asSpracharray(113)
        main.cb_Routine_Wochentag_C_Ventile.Items(5) = main.asSpracharray(114)
        main.cb_Routine_Wochentag_C_Ventile.Items(6) = main.asSpracharray(115)

        'Routine Wochentage a
        main.CbRoutine_Wochentag_a.Items(0) = main.asSpracharray(109)
        main.CbRoutine_Wochentag_a.Items(1) = main.asSpracharray(110)
        main.CbRoutine_Wochentag_a.Items(2) = main.asSpracharray(111)
        main.CbRoutine_Wochentag_a.Items(3) = main.asSpracharray(112)
        main.CbRoutine_Wochentag_a.Items(4) = main.asSpracharray(113)
        main.CbRoutine_Wochentag_a.Items(5) = main.asSpracharray(114)
        main.CbRoutine_Wochentag_a.Items(6) = main.asSpracharray(115)

        'Routine Wochentage B
        main.cb_Routine_Wochentag_B_Ventile.Items(0) = main.asSpracharray(109)
        main.cb_Routine_Wochentag_B_Ventile.Items(1) = main.asSpracharray(110)
        main.cb_Routine_Wochentag_B_Ventile.Items(2) = main.asSpracharray(111)
        main.cb_Routine_Wochentag_B_Ventile.Items(3) = main.asSpracharray(112)
        main.cb_Routine_Wochentag_B_Ventile.Items(4) = main.asSpracharray(113)
        main.cb_Routine_Wochentag_B_Ventile.Items(5) = main.asSpracharray(114)
        main.cb_Routine_Wochentag_B_Ventile.Items(6) = main.asSpracharray(115)

        'Filter
        main.cbFilter.Items(0) = main.asSpracharray(155)
        ' cbFilter must already hold at least five rows. Rows 0 to 4 take entries 155, 153, 151,
        ' 150 and 152 in that order, so the row position does not follow the entry number, and row
        ' 0 is then selected, which raises its change event.
        main.cbFilter.Items(1) = main.asSpracharray(153)
        main.cbFilter.Items(2) = main.asSpracharray(151)
        main.cbFilter.Items(3) = main.asSpracharray(150)
        main.cbFilter.Items(4) = main.asSpracharray(152)
        main.cbFilter.SelectedIndex = 0

        ' TabControl4 needs at least six pages. Each caption is entry 134 followed by the page's
        ' number from one to six with a space on each side; for example, page 0 reads entry 134 &
        ' " 1 ".
        main.TabControl4.TabPages(0).Text = main.asSpracharray(134) & " 1 "
        main.TabControl4.TabPages(1).Text = main.asSpracharray(134) & " 2 "
        main.TabControl4.TabPages(2).Text = main.asSpracharray(134) & " 3 "
        main.TabControl4.TabPages(3).Text = main.asSpracharray(134) & " 4 "
        main.TabControl4.TabPages(4).Text = main.asSpracharray(134) & " 5 "
        main.TabControl4.TabPages(5).Text = main.asSpracharray(134) & " 6 "


        ' The nominal-size lists and their labels are hidden once their defaults are set, so the
        ' selections made above stay in effect.
        main.Label136.Hide()
        main.Label137.Hide()
        main.Label294.Hide()
        main.cb_Nenngroesse_A_Ventile.Hide()
        main.cb_Nenngroesse_B_Ventile.Hide()
        main.Nenngroesse_c.Hide()
        main.Button8.Hide()

        ' Die maximale Spülzeit eingeben, damit die Ventile geöffnet werden können.
        main.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = 10
        ' The five interval maxima for each valve group, plus the single A and C fields, all start
        ' at 10. Each control's range must admit that value, or setting Value throws
        ' ArgumentOutOfRangeException.
        main.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = 10

        main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = 10

        main.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Value = 10

        main.nud_maxSpuelzeit_Minuten_A_Ventile.Value = 10
        main.nud_maxSpuelzeit_Minuten_C_Ventile.Value = 10


        'BA119
        main.ch_Fehler1_SMS.Text = main.asSpracharray(43)
        ' The eight error check boxes take entries 43 to 50 in order.
        main.ch_Fehler2_SMS.Text = main.asSpracharray(44)
        main.ch_Fehler3_SMS.Text = main.asSpracharray(45)
        main.ch_Fehler4_SMS.Text = main.asSpracharray(46)
        main.ch_Fehler5_SMS.Text = main.asSpracharray(47)
        main.ch_Fehler6_SMS.Text = main.asSpracharray(48)
        main.ch_Fehler7_SMS.Text = main.asSpracharray(49)
        main.ch_Fehler8_SMS.Text = main.asSpracharray(50)


        ' CheckBox20.text        'BA 49 Zeitdauer bis zum Start
        main.CheckBox20.Text = main.asSpracharray(124)

        ' Panel72 is hidden last, after every caption has been set.
        main.Panel72.Hide()
    End Sub

End Module
