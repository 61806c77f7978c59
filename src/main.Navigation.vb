' Routes clicks on the main form's toolbar, buttons and schedule lists to shared helper objects
' and tab pages. Most toolbar handlers pass their own button number to Button_Leiste.toolbar and
' then select a tab page. The valve schedule lists and buttons hand their events to A_Ventile,
' B_Ventile, C_Ventile or the drain valve helper. The cold-water log flow asks for confirmation,
' deletes the old local log file, sets bProtokollKaltWasser and enables ftpThread.
Imports System.Threading
Imports System.IO
Imports Microsoft.Win32
Imports TwinCAT.Ads
Imports Microsoft.Office.Interop
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 1 by Button59_Click when a cold-water log load is started.
    ''' </summary>
    Public bProtokollKaltWasser As Byte
    Public FileName, sDateiname As String

    ''' <summary>
    ''' Set to 2 by ToolStripButton14 before it shows TabPage7. ToolStripButton11 shows the same tab
    ''' without changing this value.
    ''' </summary>
    Public bUebersicht As Byte

    Friend WithEvents tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents OK As System.Windows.Forms.Button

    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_A_Ventile_Wochentag_entfernen.Click
        A_Ventile.wochentag_entfernen()
    End Sub

    Private Sub Schaltzeiten_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Zeiten_A_Ventile.SelectedIndexChanged
        A_Ventile.Schaltzeiten_Index_Aenderung()
    End Sub

    Private Sub Zeiten_c_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Zeiten_c.SelectedIndexChanged
        C_Ventile.Schaltzeiten_Index_Aenderung()
    End Sub

    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        B_Ventile.wochentag_lesen()
    End Sub

    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        C_Ventile.wochentag_lesen()
    End Sub

    Private Sub zeiten_b_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles zeiten_b.SelectedIndexChanged
        B_Ventile.Schaltzeiten_Index_Aenderung()
    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        Button_Leiste.toolbar(11)
        Me.tab.SelectedTab = Me.TabPage7
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        Button_Leiste.toolbar(10)
        Me.tab.SelectedTab = Me.TabPage2
    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        Button_Leiste.toolbar(12)
        Me.tab.SelectedTab = Me.TabPage21

        ' Opens the log tab and then runs the same display routine as Button58, so both show the
        ' log the same way.
        ProtokollKwAnzeigen()
    End Sub

    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
    End Sub

    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        bUebersicht = 2
        Button_Leiste.toolbar(14)
        Me.tab.SelectedTab = Me.TabPage7
    End Sub

    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click

        ' Shows the split container and hides both toolstrips before switching to TabPage1, then
        ' shows the two picture boxes.
        SplitContainer1.Show()
        ToolStrip1.Hide()
        ToolStrip2.Hide()

        Button_Leiste.toolbar(15)
        Me.tab.SelectedTab = Me.TabPage1

        PictureBox11.Show()
        PictureBox12.Show()

    End Sub

    Private Sub ToolStripButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
        Button_Leiste.toolbar(16)
        Me.tab.SelectedTab = Me.TabPage50
    End Sub

    Private Sub ToolStripButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Button_Leiste.toolbar(17)
        Me.tab.SelectedTab = Me.TabPage2
    End Sub

    Private Sub ToolStripButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton18.Click
        Button_Leiste.toolbar(18)
        Me.tab.SelectedTab = Me.TabPage1
    End Sub

    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click

        ProtokollKwAnzeigen()

    End Sub

    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click

        ' The prompt text comes from language entry 167, and only Yes continues. When bOnline is
        ' not 1, the user sees message 79 and nothing else changes.
        If MessageBox.Show(asSpracharray(167), "", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            If bOnline = 1 Then
                Cursor = Cursors.WaitCursor
                PbKwProtokollLaden.Style = ProgressBarStyle.Marquee

                ' Dir returns an empty string when the file is absent, so Kill runs only if an
                ' earlier log file exists. The next load therefore never finds stale data there.
                If Len(Dir("c:\Telviro\1.txt", FileAttribute.Normal)) > 0 Then
                    Kill("c:\Telviro\1.txt")
                End If

                ' Enabling ftpThread starts the load. Button59 is then relabelled with language
                ' entry 99, and the display, Button48 and save buttons are hidden so they cannot
                ' be used during the load.
                ftpThread.Enabled = True
                bProtokollKaltWasser = 1
                Button59.Text = asSpracharray(99)
                Button58.Hide()
                Button48.Hide()
                BtnKwProtSpeichernTxt.Hide()

            Else
                MsgBox(asSpracharray(79), MsgBoxStyle.OkOnly, "")

            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the local log file to the path chosen in SaveFileDialog3. Cancelling the dialog
    ''' copies nothing.
    ''' </summary>
    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.SaveFileDialog3.ShowDialog = Windows.Forms.DialogResult.OK Then
            sDateiname = Me.SaveFileDialog3.FileName
            FileCopy("c:\Telviro\1.txt", sDateiname)
        End If
    End Sub


    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        ' After the weekday is read, the selection handler is called directly, so the valve-index
        ' update runs exactly as if the user had changed the combo box.
        Geberit.wochentag_lesen()
        cbGeberit_nummer_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub cbGeberit_nummer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_Geberit_Nummer_Entwaesserung.SelectedIndexChanged
        Geberit.Ventil_Index_Aenderung()
    End Sub
End Class
