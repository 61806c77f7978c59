' Forwards the valve-editing controls of this form to the A_Ventile and B_Ventile objects. For A
' valves, changing the selection, pressing OK and pressing remove each call one A_Ventile method;
' OK also reruns the selection handler afterwards. For B valves, only saving is handled here.
Imports TwinCAT.Ads
Imports Microsoft.VisualBasic
Imports Microsoft.Office.Interop


Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "Register"
    Private Sub cbVentil_a_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cb_Ventil_Nummer_A_Ventile.MouseClick
        ' Clicking the combo box resets its background to white, replacing whatever colour it had.
        cb_Ventil_Nummer_A_Ventile.BackColor = Color.White

    End Sub
    Private Sub cbVentil_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Ventil_Nummer_A_Ventile.SelectedIndexChanged

        A_Ventile.Ventil_Index_Aenderung()
    End Sub
    Private Sub Speichern_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_A_Ventile_OK.Click
        A_Ventile.Ventil_Werte_Uebernehmen()

        ' Rerunning the selection handler after storing passes the current selection through
        ' Ventil_Index_Aenderung again.
        cbVentil_SelectedIndexChanged_1(sender, e)

    End Sub
    Private Sub entfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_A_Ventile_entfernen.Click
        A_Ventile.Ventil_Entfernen()
    End Sub
#End Region
    Private Sub speichern_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles speichern_b.Click
        ' Entry 0 of the B combo box is refused: nothing is stored, and a message is shown from
        ' asSpracharray entry 94.
        If cb_Ventil_Nummer_B_Ventile.SelectedIndex <> 0 Then
            B_Ventile.Ventil_Werte_Uebernehmen()

            cbVentil_b_SelectedIndexChanged_1(sender, e)
        Else
            MsgBox(asSpracharray(94), MsgBoxStyle.OkOnly, "")
        End If
    End Sub
End Class
