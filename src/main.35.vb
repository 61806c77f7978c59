Partial Class main

    Private Sub rbTemperaturA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAbsoluteTempA.CheckedChanged, rbDiffernzTempA.CheckedChanged
        A_Ventile.CheckEinstellungTemperatur(cb_Ventil_Nummer_A_Ventile.SelectedIndex)
    End Sub

    Private Sub rbDiffernzTempC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDiffernzTempC.CheckedChanged
        C_Ventile.CheckEinstellungTemperatur(cb_Ventil_Nummer_C_Ventile.SelectedIndex)
    End Sub

End Class
