''' <summary>
''' Rebuilds four manual-control combo boxes on the main form from the archived valve configuration.
''' For each slot, a valve number above zero yields a labelled entry, and any other value yields a
''' "------" placeholder. All four loops share the form-level counter main.iZaehler.
''' </summary>
Module Handsteuerung
    Public Sub Hand()

        'A Ventile für Handsteuerung belegen
        For main.iZaehler = 1 To 50

            ' RemoveAt then Insert at the same index replaces that entry in place, so each list
            ' needs items up to its highest slot beforehand, or RemoveAt throws; item 0 is never
            ' touched. Example: slot 7 configured becomes asSpracharray(4) & " 7".
            If main.ST_Archiv.astA_Ventil(main.iZaehler).bVentilNummer > 0 Then

                main.cb_A_Ventil_Hand.Items.RemoveAt(main.iZaehler)
                main.cb_A_Ventil_Hand.Items.Insert(main.iZaehler, main.asSpracharray(4) & " " & main.iZaehler)

            Else

                main.cb_A_Ventil_Hand.Items.RemoveAt(main.iZaehler)
                main.cb_A_Ventil_Hand.Items.Insert(main.iZaehler, "------")

            End If

        Next

        'B Ventile für Handsteuerung belegen
        For main.iZaehler = 1 To 10

            ' B valves cover only slots 1 to 10 and take their label from asSpracharray(3).
            If main.ST_Archiv.astB_Ventil(main.iZaehler).bVentilNummer > 0 Then

                main.cb_B_Ventil_Hand.Items.RemoveAt(main.iZaehler)
                main.cb_B_Ventil_Hand.Items.Insert(main.iZaehler, main.asSpracharray(3) & " " & main.iZaehler)

            Else

                main.cb_B_Ventil_Hand.Items.RemoveAt(main.iZaehler)
                main.cb_B_Ventil_Hand.Items.Insert(main.iZaehler, "------")

            End If

        Next

        'C Ventile für Handsteuerung belegen
        For main.iZaehler = 1 To 50

            ' C valves use asSpracharray(5) as their label.
            If main.ST_Archiv.astC_Ventil(main.iZaehler).bVentilNummer > 0 Then

                main.cb_C_Ventil_Hand.Items.RemoveAt(main.iZaehler)
                main.cb_C_Ventil_Hand.Items.Insert(main.iZaehler, main.asSpracharray(5) & " " & main.iZaehler)

            Else

                main.cb_C_Ventil_Hand.Items.RemoveAt(main.iZaehler)
                main.cb_C_Ventil_Hand.Items.Insert(main.iZaehler, "------")

            End If

        Next

        'Entwässerungen Handsteuerung belegen
        For main.iZaehler = 1 To 50

            ' Drains use the fixed prefix "HS - " rather than a language-array entry.
            If main.ST_Archiv.astEntwaesserungen(main.iZaehler).bVentilNummer > 0 Then

                main.ComboBox59.Items.RemoveAt(main.iZaehler)
                main.ComboBox59.Items.Insert(main.iZaehler, "HS - " & main.iZaehler)

            Else

                main.ComboBox59.Items.RemoveAt(main.iZaehler)
                main.ComboBox59.Items.Insert(main.iZaehler, "------")

            End If

        Next

    End Sub
End Module
