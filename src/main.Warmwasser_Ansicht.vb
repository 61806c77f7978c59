' Drives two screens of the main form: a per-sensor temperature list and a log file fetched from a
' controller, plus a network-settings dialog that is written to that controller over TwinCAT ADS.
' A confirm button deletes the old local log text file, sets a shared request flag and starts a
' timer; a second button fills an Excel template with that text file and saves a copy. A recurring
' timer rebuilds the sensor list from shared arrays, filtered and coloured by per-sensor flags.
' Two mode buttons switch the form between two layouts by setting bTWK and toggling controls,
' toolbar buttons and tab colours. Most handlers act only while bOnline is 1, and all user text
' comes from asSpracharray.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Net.Sockets
Imports System
Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports TwinCAT.Ads
Imports ASmsCtrl
Imports System.Text
Imports System.Data.OleDb
Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports System.Security
Imports System.Security.Cryptography
Imports System.Object

Partial Public Class main
    Inherits System.Windows.Forms.Form


#Region "*** PROTOKOLL WW ***"
    ''' <summary>
    ''' Asks for confirmation, then prepares a new log download. The old c:\Telviro\2.txt is deleted
    ''' first, so a later export cannot pick up a file from an earlier run. Setting
    ''' bProtokollWarmWasser to 1 and enabling ftpThread is the hand-off to the transfer. The view,
    ''' export and save buttons are hidden while the file is being fetched, and this handler never
    ''' shows them again.
    ''' </summary>
    Private Sub Button77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button77.Click

        If MessageBox.Show(asSpracharray(167), "", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then


            If bOnline = 1 Then
                ' Dir returns a name only when the file exists, so Kill runs only when there is
                ' something to delete.
                If Len(Dir("c:\Telviro\2.txt", FileAttribute.Normal)) > 0 Then
                    Kill("c:\Telviro\2.txt")

                End If

                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                PbWwProtokollLaden.Style = ProgressBarStyle.Marquee
                ftpThread.Enabled = True
                bProtokollWarmWasser = 1
                ProgressBar_TWW.Enabled = True
                Button77.Text = asSpracharray(99)
                Button78.Hide()
                Button76.Hide()
                btnWWProtSpeichernTxt.Hide()
            Else
                ' When offline, nothing is deleted and no flag or timer is touched; only the
                ' message is shown.
                MsgBox(asSpracharray(79))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles ProgressBar_TWW.Tick but has an empty body, so enabling that timer in Button77_Click
    ''' does no work here.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar_TWW.Tick

    End Sub

    ''' <summary>
    ''' Displaying the downloaded log is left entirely to ProtokollWwAnzeigen.
    ''' </summary>
    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click

        ProtokollWwAnzeigen()
    End Sub

    ''' <summary>
    ''' Copies the semicolon-separated log c:\Telviro\2.txt into a hidden Excel instance built from
    ''' a language-specific template, and offers to save the result under a new name. The template
    ''' itself is never changed, because the workbook is closed without saving. Any failure,
    ''' including a missing Excel installation, ends up in the Catch below, which shuts Excel down
    ''' again.
    ''' </summary>
    Private Sub Button76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button76.Click

        Dim xlsWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing    'Deklaration für xls
        Dim xlsApp As Microsoft.Office.Interop.Excel.Application = Nothing      'Deklaration für xls
        Try
            Dim xlsSheet As Microsoft.Office.Interop.Excel.Worksheet                'Deklaration für xls
            xlsApp = New Microsoft.Office.Interop.Excel.Application                 'Deklaration für xls
            Dim xlsRange As Microsoft.Office.Interop.Excel.Range                    'Deklaration für xls
            Dim iRowcount As Integer                                              'Deklaration für xls
            xlsApp.Visible = False                                                  'EXCELDATEI UNSICHTBAR

            ' Only language values 1 and 2 open a template. Any other value leaves xlsWorkBook as
            ' Nothing, so the Worksheets access below throws and the Catch branch closes Excel and
            ' shows the error.
            Select Case bAktuelleSprache
                Case 1
                    xlsWorkBook = xlsApp.Workbooks.Open("c:\Telviro\2.xls")    'VORLAGE/2. TABELLENSEITE ÖFFNEN
                Case 2
                    xlsWorkBook = xlsApp.Workbooks.Open("c:\Telviro\2_EN.xls")    'VORLAGE/2. TABELLENSEITE ÖFFNEN

            End Select

            xlsSheet = xlsWorkBook.Worksheets.Item(1)                                                   'AUSWAHL DER AKTIVEN SEITE
            ' A1 is the anchor for the Offset calls that place the data rows.
            xlsRange = xlsSheet.Range("A1")
            iRowcount = xlsRange.CurrentRegion.Rows.Count


            Dim Datensatz() As String                                               'Deklaration für .txt
            Dim DS() As String                                                      'Deklaration für .txt
            Dim F As Integer                                                        'Deklaration für .txt
            Dim Max As Integer                                                      'Deklaration für .txt
            Dim i As Integer                                                        'Deklaration für .txt
            Dim strG As String                                                      'Deklaration für .txt
            Dim strK As String                                                      'Deklaration für .txt
            Dim strFile As String                                                   'Deklaration für .txt
            Dim strLine() As String                                                 'Deklaration für .txt

            strG = ";"                                                              'JEDE ZEILE ,TRENNEN
            ' Must be the same file that Button77_Click deletes before a new download.
            strFile = "c:\Telviro\2.txt"                                      'ORDNER UND DATEI AUSWÄHLEN, AUS WELCHER DATEI DAS PROTOKOLL VERSENDET WERDEN SOLL

            ListView7.Clear()                                                             'DATENANSICHT LÖSCHEN

            ' If the file is missing, the message is shown, but the save dialog below still runs,
            ' so the template can be saved with no data rows.
            If Len(Dir(strFile, FileAttribute.Normal)) = 0 Then
                MsgBox(asSpracharray(95) & _
                       strFile & asSpracharray(96), MsgBoxStyle.Information, asSpracharray(12))                 'PRÜFEN OB DATEI VORHANDEN
            Else


                ' The whole file is read in binary mode into a string pre-sized to the file
                ' length. FileGet fills exactly that many characters. F is only a file number here
                ' and is reused later as the column counter after FileClose has freed it.
                F = FreeFile()                                                         'ERSTVERFÜGBARE FREEFILE
                FileOpen(F, strFile, OpenMode.Binary, OpenAccess.Read)                 'DATEI .txt ÖFFNEN
                strK = Space(LOF(F))                                                   'LÄNGE DER DATEI .txt
                FileGet(F, strK)
                FileClose(F)                                                           'DATEI .txt SCHLIEßEN
                ' An empty or whitespace-only file writes no rows, yet the workbook can still be
                ' saved.
                If Len(Trim(strK)) > 0 Then
                    ' Lines must be separated by CR LF. strLine(0) is the header line: it is not
                    ' written to the sheet and only fixes Max, the highest allowed field index.
                    strLine = Split(strK, vbNewLine)
                    DS = Split(strLine(0), strG)
                    Max = UBound(DS, 1)
                    ' Data line i goes to sheet row i+23, because the offset from A1 is i+22. The
                    ' first data line therefore lands in row 24, leaving rows 1 to 23 to the
                    ' template.
                    For i = 1 To UBound(strLine, 1)
                        Datensatz = Split(strLine(i), strG)
                        ' Lines with more fields than the header are cut to the header's width.
                        ' For example, with header "a;b;c;" (Max = 3), the line "1;2;3;4;5" is cut
                        ' to four entries.
                        If UBound(Datensatz) > Max Then
                            ReDim Preserve Datensatz(Max)
                        End If
                        ' Stops one entry short of the last. For "1;2;3;" the split gives four
                        ' entries, F runs 0 to 2, and columns A to C receive 1, 2 and 3.
                        For F = 0 To UBound(Datensatz) - 1
                            xlsRange.Offset(i + 22, F).Value = Datensatz(F)
                        Next
                    Next
                End If
            End If

            'DIALOG ZUM SPEICHERN AUFRUFEN UND DATEI SPEICHERN
            If SaveFileDialog3.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The chosen name is kept in the shared field sDateiname and passed to
                ' CheckXLSFileName before SaveAs uses it.
                sDateiname = SaveFileDialog3.FileName
                CheckXLSFileName(sDateiname)
                xlsWorkBook.SaveAs(sDateiname)
            End If


            ' Closing with False discards changes to the opened template. If the user cancelled
            ' the dialog, the filled sheet is simply dropped. Quit ends the hidden Excel instance
            ' started above.
            xlsWorkBook.Close(False)                                               'Workbook schließen
            xlsApp.Quit()                                                          'EXCEL SCHLIESSEN

        Catch ex As Exception

            ' xlsApp is still Nothing only when creating the Excel application failed, so that
            ' case gets its own message.
            If xlsApp Is Nothing Then
                MsgBox(asSpracharray(173))                                          'EXCEL NICHT INSTALLIERT
            Else
                ' Closing the workbook has its own Try, so a failure there does not stop
                ' xlsApp.Quit from ending the Excel process.
                Try
                    If xlsWorkBook IsNot Nothing Then xlsWorkBook.Close(False)
                Catch
                End Try
                xlsApp.Quit()
                MsgBox(ex.Message)
            End If

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Any close of the form, whatever triggers it, runs Schliessen first.
    ''' </summary>
    Private Sub neu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Schliessen()

    End Sub

#Region "Einstellung IP-Adresse einstellen"


    ''' <summary>
    ''' Handles changes to tb_IP_Adresse but does nothing.
    ''' </summary>
    Private Sub TextBox44_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_IP_Adresse.TextChanged

    End Sub

#End Region


    ''' <summary>
    ''' Switches the form to the layout with bTWK = 1: shows TreeView1, the mail and panel controls,
    ''' hides ListView8 and the filter controls, colours all tabs CornflowerBlue and selects
    ''' TabPage1. Button79_Click builds the other layout. Each handler sets only the controls it
    ''' lists, so a control added to one layout must also be set in the other handler, or it keeps
    ''' whatever state the previous mode left. ToolStripButton9 and ToolStripButton11 are touched by
    ''' neither.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1000.Click


        bTWK = 1
        PictureBox11.Hide()
        PictureBox12.Hide()
        ToolStrip1.Show()
        ToolStrip2.Show()
        Button_Leiste.toolbar(15)
        ListView8.Hide()
        Label31.Show()
        Label54.Hide()
        Label81.Text = asSpracharray(108)
        Label31.Text = asSpracharray(163)
        Label11422.Hide()
        cbFilter.Hide()
        Label1354.Hide()
        Label1344.Hide()
        Label1147.Hide()
        Label1336.Hide()
        SplitContainer1.Hide()
        Panel57.Visible = True
        email.Visible = True
        Panel77.Hide()
        Me.TreeView1.Show()
        Me.TreeView2.Hide()
        Me.Panel16.Show()
        Me.Panel17.Show()
        Button9.Show()
        Me.Panel11.Show()
        Me.PictureBox3.Show()
        Me.PictureBox4.Show()
        PictureBox8.Hide()

        ' In both layout handlers, image 5 is always paired with Enabled = False and image 1 with
        ' Enabled = True, so the icon mirrors the enabled state. Here buttons 1, 6, 13 and 16 are
        ' disabled.
        ToolStripButton1.Image = ImageList1.Images(5)
        ToolStripButton1.Enabled = False
        ToolStripButton2.Image = ImageList1.Images(1)
        ToolStripButton2.Enabled = True
        ToolStripButton3.Image = ImageList1.Images(1)
        ToolStripButton3.Enabled = True
        ToolStripButton4.Image = ImageList1.Images(1)
        ToolStripButton4.Enabled = True
        ToolStripButton5.Image = ImageList1.Images(1)
        ToolStripButton5.Enabled = True
        ToolStripButton6.Image = ImageList1.Images(5)
        ToolStripButton6.Enabled = False
        ToolStripButton7.Image = ImageList1.Images(1)
        ToolStripButton7.Enabled = True
        ToolStripButton8.Image = ImageList1.Images(1)
        ToolStripButton8.Enabled = True
        ToolStripButton10.Image = ImageList1.Images(1)
        ToolStripButton10.Enabled = True
        ToolStripButton12.Image = ImageList1.Images(1)
        ToolStripButton12.Enabled = True
        ToolStripButton13.Image = ImageList1.Images(5)
        ToolStripButton13.Enabled = False
        ToolStripButton14.Image = ImageList1.Images(1)
        ToolStripButton14.Enabled = True
        ToolStripButton15.Image = ImageList1.Images(1)
        ToolStripButton15.Enabled = True
        ToolStripButton16.Image = ImageList1.Images(5)
        ToolStripButton16.Enabled = False

        Me.TabPage1.BackColor = Color.CornflowerBlue
        Me.TabPage2.BackColor = Color.CornflowerBlue
        Me.TabPage3.BackColor = Color.CornflowerBlue
        Me.TabPage4.BackColor = Color.CornflowerBlue
        Me.TabPage5.BackColor = Color.CornflowerBlue
        Me.TabPage6.BackColor = Color.CornflowerBlue
        Me.TabPage7.BackColor = Color.CornflowerBlue
        Me.TabPage8.BackColor = Color.CornflowerBlue
        Me.TabPage9.BackColor = Color.CornflowerBlue
        Me.TabPage10.BackColor = Color.CornflowerBlue
        Me.TabPage21.BackColor = Color.CornflowerBlue
        Me.TabPage50.BackColor = Color.CornflowerBlue

        PictureBox10.Hide()
        PictureBox2.Show()
        tab.SelectedTab = TabPage1

    End Sub

    ''' <summary>
    ''' Switches to the layout with bTWK = 0: shows ListView8, the filter combo box, TreeView2 and
    ''' Panel77, hides the mail controls and TreeView1, and colours all tabs Tomato. Unlike
    ''' Button47_Click, it leaves tab.SelectedTab unchanged.
    ''' </summary>
    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button79.Click

        bTWK = 0

        PictureBox11.Hide()
        PictureBox12.Hide()
        ToolStrip1.Show()
        ToolStrip2.Show()
        Button_Leiste.toolbar(15)
        Label54.Show()
        Label31.Hide()
        Label81.Text = asSpracharray(25)
        Label54.Text = asSpracharray(164)
        ListView8.Show()
        Label11422.Show()
        cbFilter.Show()
        Label1354.Show()
        Label1344.Show()
        Label1147.Show()
        Label1336.Show()
        SplitContainer1.Hide()
        Panel57.Visible = False
        email.Visible = False
        TreeView1.Hide()
        TreeView2.Show()
        Panel16.Hide()
        Panel17.Hide()
        Button9.Hide()
        PictureBox3.Hide()
        PictureBox4.Hide()
        PictureBox8.Hide()
        Panel77.Show()
        Panel11.Hide()

        ' In this layout, toolbar buttons 1, 5, 8, 10, 14, 15 and 16 are enabled and the rest
        ' listed here are disabled.
        ToolStripButton1.Image = ImageList1.Images(1)
        ToolStripButton1.Enabled = True
        ToolStripButton2.Image = ImageList1.Images(5)
        ToolStripButton2.Enabled = False
        ToolStripButton3.Image = ImageList1.Images(5)
        ToolStripButton3.Enabled = False
        ToolStripButton4.Image = ImageList1.Images(5)
        ToolStripButton4.Enabled = False
        ToolStripButton5.Image = ImageList1.Images(1)
        ToolStripButton5.Enabled = True
        ToolStripButton6.Image = ImageList1.Images(5)
        ToolStripButton6.Enabled = False
        ToolStripButton7.Image = ImageList1.Images(5)
        ToolStripButton7.Enabled = False
        ToolStripButton8.Image = ImageList1.Images(1)
        ToolStripButton8.Enabled = True
        ToolStripButton10.Image = ImageList1.Images(1)
        ToolStripButton10.Enabled = True

        ToolStripButton12.Image = ImageList1.Images(5)
        ToolStripButton12.Enabled = False
        ToolStripButton13.Image = ImageList1.Images(5)
        ToolStripButton13.Enabled = False
        ToolStripButton14.Image = ImageList1.Images(1)
        ToolStripButton14.Enabled = True
        ToolStripButton15.Image = ImageList1.Images(1)
        ToolStripButton15.Enabled = True
        ToolStripButton16.Image = ImageList1.Images(1)
        ToolStripButton16.Enabled = True


        Me.TabPage1.BackColor = Color.Tomato
        Me.TabPage2.BackColor = Color.Tomato
        Me.TabPage3.BackColor = Color.Tomato
        Me.TabPage4.BackColor = Color.Tomato
        Me.TabPage5.BackColor = Color.Tomato
        Me.TabPage6.BackColor = Color.Tomato
        Me.TabPage7.BackColor = Color.Tomato
        Me.TabPage8.BackColor = Color.Tomato
        Me.TabPage9.BackColor = Color.Tomato
        Me.TabPage10.BackColor = Color.Tomato
        Me.TabPage21.BackColor = Color.Tomato
        Me.TabPage50.BackColor = Color.Tomato

        PictureBox10.Show()
        PictureBox2.Hide()

    End Sub

    ''' <summary>
    ''' After confirmation, and only while online, sends the new IP address, subnet mask, gateway,
    ''' name and AMS text to the controller, each to its own handle. Each text goes out as ASCII
    ''' bytes followed by one zero byte.
    ''' </summary>
    Private Sub Button46_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click

        If MessageBox.Show(asSpracharray(171), "", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

            If bOnline = 1 Then
                ' If one write throws, the writes after it are skipped and the error is shown to the
                ' user.
                Try

                    ' The stream size is the text length plus one, to make room for the
                    ' terminating zero. A 9-character entry gives a 10-byte stream, with 9
                    ' character bytes and then the zero.
                    Dim AdsStr As New AdsStream(tb_IP_AdresseNeu.Text.Length + 1)
                    ' With ASCII encoding, each char becomes exactly one byte, so the byte count
                    ' matches the stream size. Characters outside ASCII are written as '?'.
                    Dim binReader As New BinaryWriter(AdsStr, System.Text.Encoding.ASCII)
                    binReader.Write(tb_IP_AdresseNeu.Text.ToCharArray())
                    binReader.Write(Chr(0))
                    adsClient.Write(iIp_AdresseNeu_uebertragung, AdsStr)

                    AdsStr = New AdsStream(tb_SubnetzmaskeNeu.Text.Length + 1)
                    binReader = New BinaryWriter(AdsStr, System.Text.Encoding.ASCII)
                    binReader.Write(tb_SubnetzmaskeNeu.Text.ToCharArray())
                    binReader.Write(Chr(0))
                    adsClient.Write(iSubnetzmaskeNeu_uebertragung, AdsStr)

                    AdsStr = New AdsStream(tb_StandardgatewayNeu.Text.Length + 1)
                    binReader = New BinaryWriter(AdsStr, System.Text.Encoding.ASCII)
                    binReader.Write(tb_StandardgatewayNeu.Text.ToCharArray())
                    binReader.Write(Chr(0))
                    adsClient.Write(iStandardgatewayNeu_uebertragung, AdsStr)

                    ' The one-byte flag is set to 1 after the three network strings have been
                    ' written and before the name and AMS values. If any earlier write throws, the
                    ' flag is never set.
                    adsClient.WriteAny(bIpUebernehmen_ueber, CByte(1))

                    AdsStr = New AdsStream(tbNameNeu.Text.Length + 1)
                    binReader = New BinaryWriter(AdsStr, System.Text.Encoding.ASCII)
                    binReader.Write(tbNameNeu.Text.ToCharArray())
                    binReader.Write(Chr(0))
                    adsClient.Write(iNameNeu_uebertragung, AdsStr)

                    AdsStr = New AdsStream(tbAmsNeu.Text.Length + 1)
                    binReader = New BinaryWriter(AdsStr, System.Text.Encoding.ASCII)
                    binReader.Write(tbAmsNeu.Text.ToCharArray())
                    binReader.Write(Chr(0))
                    adsClient.Write(iAMSNeu_uebertragung, AdsStr)

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            End If
        End If

    End Sub

    ''' <summary>
    ''' On every tick, ListView8 is rebuilt from the shared sensor arrays. Clear also removes the
    ''' columns, which is why the four columns are inserted again each time. When offline, the list
    ''' keeps only its headers.
    ''' </summary>
    Private Sub Timer4_Tick_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TWW_Uebersicht.Tick

        '*** NEU ***
        ListView8.Clear()

        ListView8.GridLines = True

        ListView8.Columns.Insert(0, asSpracharray(6), 100, HorizontalAlignment.Left)
        ListView8.Columns.Insert(1, asSpracharray(77), 240, HorizontalAlignment.Left)
        ListView8.Columns.Insert(2, asSpracharray(58), 410, HorizontalAlignment.Left)
        ListView8.Columns.Insert(3, "° C", 60, HorizontalAlignment.Left)

        If bOnline = 1 Then
            ' Sensor slots 1 to 100 are scanned, and a slot is listed only when its bSensorNummer
            ' is above 0. The row text is the label text followed by the slot index, for example
            ' "<label> 7". Image index 60 refers to the list's image list.
            For indexx As Integer = 1 To 100
                If ST_Archiv.astTemperaturSensorWarmWasser(indexx).bSensorNummer > 0 Then
                    ' Filter 0 lists every active sensor. The five filter blocks test different
                    ' SelectedIndex values, so for any one index at most one block adds the
                    ' sensor. An index outside 0 to 4, such as -1 with no selection, lists
                    ' nothing.
                    If cbFilter.SelectedIndex = 0 Then

                        Dim item As New ListViewItem((asSpracharray(6) & " " & indexx), 60)
                        item.SubItems.Add(ST_Archiv.astTemperaturSensorWarmWasser(indexx).sName)
                        item.SubItems.Add(ST_Archiv.astTemperaturSensorWarmWasser(indexx).sKommentar)
                        item.SubItems.Add(asTemperaturSensorWarmWasser_Temperatur(indexx))
                        item.ForeColor = Color.White
                        ' The colours are applied in order, so later flags win. The default is
                        ' white on green. The min flag gives blue, the max flag gives black on
                        ' yellow, and the disinfection flag gives a red background. A sensor with
                        ' all three flags ends up black on red, because only the max flag changes
                        ' the text colour.
                        item.BackColor = Color.Green

                        If bMinTemperaturschwelle_WarmWasser(indexx) = 1 Then
                            item.BackColor = Color.Blue
                        End If

                        If bMaxTemperaturschwelle_WarmWasser(indexx) = 1 Then
                            item.ForeColor = Color.Black
                            item.BackColor = Color.Yellow
                        End If

                        If bThermischeDesinfektion_WarmWasser(indexx) = 1 Then
                            item.BackColor = Color.Red
                        End If

                        ListView8.Items.Add(item)

                    End If

                End If

                If ST_Archiv.astTemperaturSensorWarmWasser(indexx).bSensorNummer > 0 Then
                    ' Filter 1 lists only sensors whose min flag is 1. Such a row can still turn
                    ' yellow or red if the other flags are also set.
                    If cbFilter.SelectedIndex = 1 Then
                        If bMinTemperaturschwelle_WarmWasser(indexx) = 1 Then
                            Dim item As New ListViewItem((asSpracharray(6) & " " & indexx), 60)
                            item.SubItems.Add(ST_Archiv.astTemperaturSensorWarmWasser(indexx).sName)
                            item.SubItems.Add(ST_Archiv.astTemperaturSensorWarmWasser(indexx).sKommentar)
                            item.SubItems.Add(asTemperaturSensorWarmWasser_Temperatur(indexx))
                            item.ForeColor = Color.White
                            item.BackColor = Color.Green

                            If bMinTemperaturschwelle_WarmWasser(indexx) = 1 Then
                                item.BackColor = Color.Blue
                            End If

                            If bMaxTemperaturschwelle_WarmWasser(indexx) = 1 Then
                                item.ForeColor = Color.Black
                                item.BackColor = Color.Yellow
                            End If

                            If bThermischeDesinfektion_WarmWasser(indexx) = 1 Then
                                item.BackColor = Color.Red
                            End If

                            ListView8.Items.Add(item)
                        End If
                    End If
                End If

                If ST_Archiv.astTemperaturSensorWarmWasser(indexx).bSensorNummer > 0 Then
                    ' Filter 2 lists sensors with the max flag set and the disinfection flag
                    ' clear, so these rows are always black on yellow.
                    If cbFilter.SelectedIndex = 2 Then
                        If bMaxTemperaturschwelle_WarmWasser(indexx) = 1 And bThermischeDesinfektion_WarmWasser(indexx) = 0 Then
                            Dim item As New ListViewItem((asSpracharray(6) & " " & indexx), 60)
                            item.SubItems.Add(ST_Archiv.astTemperaturSensorWarmWasser(indexx).sName)
                            item.SubItems.Add(ST_Archiv.astTemperaturSensorWarmWasser(indexx).sKommentar)
                            item.SubItems.Add(asTemperaturSensorWarmWasser_Temperatur(indexx))
                            item.ForeColor = Color.White
                            item.BackColor = Color.Green

                            If bMinTemperaturschwelle_WarmWasser(indexx) = 1 Then
                                item.BackColor = Color.Blue
                            End If

                            If bMaxTemperaturschwelle_WarmWasser(indexx) = 1 Then
                                item.ForeColor = Color.Black
                                item.BackColor = Color.Yellow
                            End If

                            If bThermischeDesinfektion_WarmWasser(indexx) = 1 Then
                                item.BackColor = Color.Red
                            End If

                            ListView8.Items.Add(item)
                        End If
                    End If
                End If

                If ST_Archiv.astTemperaturSensorWarmWasser(indexx).bSensorNummer > 0 Then
                    ' Filter 3 lists sensors with the disinfection flag set, so the background is
                    ' always red. The text is black if the max flag is also set, otherwise white.
                    If cbFilter.SelectedIndex = 3 Then
                        If bThermischeDesinfektion_WarmWasser(indexx) = 1 Then
                            Dim item As New ListViewItem((asSpracharray(6) & " " & indexx), 60)
                            item.SubItems.Add(ST_Archiv.astTemperaturSensorWarmWasser(indexx).sName)
                            item.SubItems.Add(ST_Archiv.astTemperaturSensorWarmWasser(indexx).sKommentar)
                            item.SubItems.Add(asTemperaturSensorWarmWasser_Temperatur(indexx))
                            item.ForeColor = Color.White
                            item.BackColor = Color.Green

                            If bMinTemperaturschwelle_WarmWasser(indexx) = 1 Then
                                item.BackColor = Color.Blue
                            End If

                            If bMaxTemperaturschwelle_WarmWasser(indexx) = 1 Then
                                item.ForeColor = Color.Black
                                item.BackColor = Color.Yellow
                            End If

                            If bThermischeDesinfektion_WarmWasser(indexx) = 1 Then
                                item.BackColor = Color.Red
                            End If

                            ListView8.Items.Add(item)
                        End If
                    End If
                End If

                If ST_Archiv.astTemperaturSensorWarmWasser(indexx).bSensorNummer > 0 Then
                    ' Filter 4 lists sensors with none of the three flags set, so every row shown
                    ' here keeps the default white on green.
                    If cbFilter.SelectedIndex = 4 Then
                        If bThermischeDesinfektion_WarmWasser(indexx) = 0 And bMinTemperaturschwelle_WarmWasser(indexx) = 0 And bMaxTemperaturschwelle_WarmWasser(indexx) = 0 Then
                            Dim item As New ListViewItem((asSpracharray(6) & " " & indexx), 60)
                            item.SubItems.Add(ST_Archiv.astTemperaturSensorWarmWasser(indexx).sName)
                            item.SubItems.Add(ST_Archiv.astTemperaturSensorWarmWasser(indexx).sKommentar)
                            item.SubItems.Add(asTemperaturSensorWarmWasser_Temperatur(indexx))
                            item.ForeColor = Color.White
                            item.BackColor = Color.Green

                            If bMinTemperaturschwelle_WarmWasser(indexx) = 1 Then
                                item.BackColor = Color.Blue
                            End If

                            If bMaxTemperaturschwelle_WarmWasser(indexx) = 1 Then
                                item.ForeColor = Color.Black
                                item.BackColor = Color.Yellow
                            End If

                            If bThermischeDesinfektion_WarmWasser(indexx) = 1 Then
                                item.BackColor = Color.Red
                            End If

                            ListView8.Items.Add(item)
                        End If
                    End If
                End If

            Next
        End If
    End Sub


End Class
