' Downloads two protocol text files from an FTP server whose address is read over ADS, shows them,
' and exports the first into a language-specific Excel template; it also drives a serial test
' panel that sends framed messages. A timer tick calls ftp_thread and ftp_thread2. While
' bProtokollKaltWasser or bProtokollWarmWasser is 1, they start worker threads running
' ftp_Kaltwasser and ftp2_WarmWasser. Each worker downloads its file to the local disk, deletes it
' on the server, acknowledges it through an ADS write and clears its flag. The tick then restores
' the buttons, displays the protocol, and stops itself once both flags are 0. GKanal and SWWKanal
' rebuild channel combo boxes from ST_Archiv, marking channels taken by other entries.
Imports Microsoft.Office.Interop
Imports FTP
Imports System.IO
Imports ASmsCtrl_NS
Imports System.Data.OleDb
Imports TwinCAT.Ads
Imports TwinCAT
Imports TwinCAT.Ads.TypeSystem
Imports System.Runtime.InteropServices


Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 1 by both FTP workers on every path through their inner transfer block.
    ''' </summary>
    Dim bThreadKill As Byte
    ''' <summary>
    ''' FTP host, read again from the PLC before each transfer and shared by both workers.
    ''' </summary>
    Public sIpAdresse As String
    ''' <summary>
    ''' ADS variable handle passed to adsClient.ReadAny, which reads it as a string of length 20
    ''' holding the FTP host.
    ''' </summary>
    Public iIpAdresse_uebertragung As Integer
    ''' <summary>
    ''' While 1, ftp_thread2 keeps the warm-water transfer going; every exit of ftp2_WarmWasser sets
    ''' it back to 0, which Timer3_Tick takes as finished.
    ''' </summary>
    Public bProtokollWarmWasser As Byte
    '===== FTP end
    Public iComPort As Integer
    ''' <summary>
    ''' Form-level loop counter shared by GKanal and SWWKanal.
    ''' </summary>
    Public iZaehler2 As Integer
    ''' <summary>
    ''' ADS handle that receives a byte 1 once Protokoll.txt has been deleted on the server.
    ''' </summary>
    Public ProtokollErstzugriff_uebertragung As Integer
    ''' <summary>
    ''' ADS handle that receives a byte 1 once Protokoll2.txt has been deleted on the server.
    ''' </summary>
    Public iProtokollErstzugriff_uebertragung2 As Integer
    ''' <summary>
    ''' Last started cold-water worker; its IsAlive check lets only one such transfer run at a time.
    ''' </summary>
    Private oKaltwasserThread As System.Threading.Thread
    ''' <summary>
    ''' Last started warm-water worker, checked the same way by ftp_thread2.
    ''' </summary>
    Private oWarmwasserThread As System.Threading.Thread

    ''' <summary>
    ''' Runs on a worker thread. It logs in anonymously on port 21, fetches ftp\Protokoll.txt into
    ''' the local 1.txt and removes it on the server. On every path through the online branch, and
    ''' on any exception, bProtokollKaltWasser ends at 0.
    ''' </summary>
    Public Sub ftp_Kaltwasser()
        Try
            Dim ftp As clsFTP
            Dim filesize As Long
            If bOnline = 1 Then
                ' The argument array {20} gives the string length ReadAny reads; a failure here is
                ' outside the inner Try and lands in the outer Catch, which also clears the flag.
                sIpAdresse = adsClient.ReadAny(iIpAdresse_uebertragung, GetType(String), {20}).ToString
                Try
                    ftp = New clsFTP(sIpAdresse, ".", "Anonymous", "Pass", 21)
                    ' If login fails nothing is downloaded, yet the Finally still closes the
                    ' connection and clears the flag.
                    If ftp.Login = True Then
                        ' Binary mode transfers the file bytes without line-ending translation.
                        ftp.SetBinaryMode(True)
                        ftp.DownloadFile("ftp\Protokoll.txt", "c:\Telviro\1.txt")
                        ' The PLC acknowledgement is written only when the delete succeeds, so a
                        ' failed delete leaves that variable unwritten.
                        If ftp.DeleteFile("ftp\Protokoll.txt") = True Then
                            adsClient.WriteAny(ProtokollErstzugriff_uebertragung, CByte(1))
                        End If
                    End If
                Catch ex As Exception
                    ' The Finally below runs after this Catch as well, so the close and the flag
                    ' reset happen again there.
                    bProtokollKaltWasser = 0
                    bThreadKill = 1
                    ftp.CloseConnection()
                    bThreadKill = 1
                Finally
                    ' Runs on success and on failure; the flag at 0 is what makes Timer3_Tick show
                    ' the protocol and re-enable the buttons.
                    ftp.CloseConnection()
                    bThreadKill = 1
                    bProtokollKaltWasser = 0
                End Try
                filesize = ftp.GetFileSize("c:\Telviro\1.txt")
                ftp.CloseConnection()
                bThreadKill = 1
                bProtokollKaltWasser = 0
            Else
                ' Offline, the user gets message 79 and the flag is not changed on this path.
                MessageBox.Show(asSpracharray(79))
            End If
        Catch ex As Exception
            bProtokollKaltWasser = 0
        End Try

    End Sub

    ''' <summary>
    ''' Counterpart of ftp_Kaltwasser for Protokoll2.txt, the local 2.txt,
    ''' iProtokollErstzugriff_uebertragung2 and bProtokollWarmWasser; offline it shows no message.
    ''' </summary>
    Public Sub ftp2_WarmWasser()
        Try
            Dim ftp As clsFTP
            If bOnline = 1 Then
                sIpAdresse = adsClient.ReadAny(iIpAdresse_uebertragung, GetType(String), {20}).ToString
                Try
                    ftp = New clsFTP(sIpAdresse, ".", "Anonymous", "Pass", 21)
                    If ftp.Login = True Then
                        ftp.SetBinaryMode(True)
                        ftp.DownloadFile("ftp\Protokoll2.txt", "c:\Telviro\2.txt")
                        If ftp.DeleteFile("ftp\Protokoll2.txt") = True Then
                            adsClient.WriteAny(iProtokollErstzugriff_uebertragung2, CByte(1))
                        End If
                    End If
                Catch ex As Exception
                    bProtokollWarmWasser = 0
                    bThreadKill = 1
                    ftp.CloseConnection()
                    bThreadKill = 1
                Finally
                    ftp.CloseConnection()
                    bThreadKill = 1
                    bProtokollWarmWasser = 0
                End Try
            Else
            End If
            ' Reached in both branches; in each, the flag ends at 0, either on the lines below or
            ' in the outer Catch.
            ftp.CloseConnection()
            bThreadKill = 1
            bThreadKill = 1
            bProtokollWarmWasser = 0
        Catch ex As Exception
            bProtokollWarmWasser = 0
        End Try
    End Sub

    ''' <summary>
    ''' Called on every timer tick. Because iZaehler is a local set to 0 on each call, every tick
    ''' decides afresh from bOnline and bProtokollKaltWasser whether a worker is needed.
    ''' </summary>
    Public Sub ftp_thread()

        Dim iZaehler As Integer = 0
        If iZaehler = 0 Then
            ' A new Thread object is built on each call but is started only by the check below.
            Dim ftpThread1 As New System.Threading.Thread(AddressOf ftp_Kaltwasser)
            If bOnline = 1 Then
                If bProtokollKaltWasser = 1 Then
                    '==================================================  
                    Button59.Text = asSpracharray(99)
                    ' Button58 and Button48 stay hidden until Timer3_Tick sees the flag at 0 and
                    ' shows them again.
                    Button58.Hide()
                    Button48.Hide()
                    If iZaehler = 0 Then
                        ' A thread is started only when no earlier transfer thread is still running.
                        ' The worker's reset to 0 ends the polling.
                        If oKaltwasserThread Is Nothing OrElse Not oKaltwasserThread.IsAlive Then
                            oKaltwasserThread = ftpThread1
                            ftpThread1.Start()
                        End If
                        iZaehler = 1
                    Else
                        ftpThread1.Abort()
                        bProtokollKaltWasser = 0
                        iZaehler = 0
                    End If
                Else
                    If iZaehler = 1 Then
                        ftpThread1.Abort()
                        bProtokollKaltWasser = 0
                        iZaehler = 0
                    End If
                End If
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as ftp_thread for the warm-water side, using Button77, Button78, Button76 and
    ''' oWarmwasserThread.
    ''' </summary>
    Public Sub ftp_thread2()

        Dim iZaehler As Integer = 0
        If iZaehler = 0 Then
            Dim ftpThread2 As New System.Threading.Thread(AddressOf ftp2_WarmWasser)
            If bOnline = 1 Then
                If bProtokollWarmWasser = 1 Then
                    '==================================================  
                    Button77.Text = asSpracharray(99)
                    Button78.Hide()
                    Button76.Hide()
                    If iZaehler = 0 Then
                        ' Starts a worker only if no earlier warm-water worker is still alive.
                        If oWarmwasserThread Is Nothing OrElse Not oWarmwasserThread.IsAlive Then
                            oWarmwasserThread = ftpThread2
                            ftpThread2.Start()
                        End If
                        iZaehler = 1
                    Else
                        ftpThread2.Abort()
                        bProtokollWarmWasser = 0
                        iZaehler = 0
                    End If
                Else
                    If iZaehler = 1 Then
                        ftpThread2.Abort()
                        bProtokollWarmWasser = 0
                        iZaehler = 0
                    End If
                End If
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' ftpThread here is the timer whose Tick this handles, not a thread. The flag checks run after
    ''' the starter calls, so a worker that finished before this tick is handled in the same tick. A
    ''' side already at 0 is redisplayed on each tick until the other side also reaches 0.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ftpThread.Tick
        '**********************************************************************
        '*Routine zum Zugewinnen von der Protokolldatei                       *
        '**********************************************************************

        If bOnline = 1 Then
            ' The flags are written by the workers on their own threads and read here on the UI
            ' thread.
            ftp_thread()
            ftp_thread2()
        Else
            '****************************************************
            Button59.Text = asSpracharray(100)
            Button58.Show()
            Button48.Show()
            Button77.Text = asSpracharray(100)
            Button78.Show()
            Button76.Show()
        End If

        '************************************************

        If bProtokollKaltWasser = 0 Then
            ' Restores the cold-water controls and reloads the display from the downloaded file.
            Button59.Text = asSpracharray(100)
            Button58.Show()
            Button48.Show()
            BtnKwProtSpeichernTxt.Show()
            ProtokollKwAnzeigen()
            PbKwProtokollLaden.Style = ProgressBarStyle.Blocks
        End If

        If bProtokollWarmWasser = 0 Then
            '==============================================================
            ProgressBar_TWW.Enabled = False
            Button77.Text = asSpracharray(100)
            Button78.Show()
            Button76.Show()
            btnWWProtSpeichernTxt.Show()
            '==============================================================
            ProtokollWwAnzeigen()
            PbWwProtokollLaden.Style = ProgressBarStyle.Blocks
        End If

        ' The timer stops only when both flags are 0; something else must enable it again for a
        ' new transfer.
        If bProtokollKaltWasser = 0 And bProtokollWarmWasser = 0 Then
            Cursor = Cursors.Default
            ftpThread.Enabled = False
        End If

    End Sub


    '******************************************************************************

    Private Sub entfernen_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entfernen_b.Click
        '**********************************************************************
        '*Ruft die Entwaesserung Ventil entfernen Routine von B_Ventile auf   *
        '*------------------------------------------------------------------- *
        '**********************************************************************

        If cb_Ventil_Nummer_B_Ventile.SelectedIndex = 0 Then Exit Sub
        ' Reached only when an entry other than index 0 is chosen in cb_Ventil_Nummer_B_Ventile.
        Call B_Ventile.Ventil_Entfernen()
    End Sub


    '******************************************************************************

    Private Sub Button48_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        '**********************************************************************
        '*Speichert die Protokolldatei als Excel-Datei                        *
        '*------------------------------------------------------------------- *
        '**********************************************************************
        Dim oApp As Excel.Application = Nothing
        ' Declared outside the Try so the Catch can close the workbook and quit Excel.
        Dim oBooks As Excel.Workbook = Nothing
        Try
            Dim bTest As Byte
            Dim County As Integer
            Dim Char_Nr As Integer
            Dim Rows As Integer
            Dim iZaehler As Integer

            Dim El As Integer
            Dim Inhalt() As String
            Dim Spalte() As String

            Dim s As String
            Dim g As String
            Dim Datei As String
            Dim R_Offset As Integer
            Const Trennzeichen As String = ";"

            Dim oSheet As Excel.Worksheet
            Dim oRange As Excel.Range

            ' If Excel cannot be created, oApp stays Nothing and the Catch reports that Excel was
            ' not found.
            oApp = New Excel.ApplicationClass
            oApp.Visible = False

            Select bAktuelleSprache
                Case 1
                    ' Only language values 1 and 2 open a template. Any other value leaves oBooks
                    ' unset, so the access on the next line fails into the Catch and the user sees
                    ' the error's message.
                    oBooks = oApp.Workbooks.Open("c:\Telviro\1.xls")
                Case 2
                    oBooks = oApp.Workbooks.Open("c:\Telviro\1_EN.xls")
                Case Else
            End Select

            oSheet = CType(oBooks.Worksheets(1), Excel.Worksheet)
            oRange = CType(oSheet.Range("A1"), Excel.Range)
            Rows = oRange.CurrentRegion.Rows.Count     'Zeilenanzahl in Excel-File

            Datei = "c:\Telviro\1.txt"
            ListView4.Clear()

            ' Dir returns an empty string for a missing file; the user is told, and the save
            ' dialog still follows with the template unchanged.
            If Len(Dir(Datei, FileAttribute.Normal)) = 0 Then
                MsgBox(asSpracharray(95) & Datei & asSpracharray(96), MsgBoxStyle.Information, asSpracharray(12))
            Else
                ' The whole file is read as one block: g is filled with LOF spaces, one per byte,
                ' and FileGet overwrites them.
                Dim iHandle As Integer = FreeFile()
                FileOpen(iHandle, Datei, OpenMode.Binary, OpenAccess.Read)
                g = Space(LOF(iHandle))
                FileGet(iHandle, g)
                FileClose(iHandle)

                ' An empty or whitespace-only file writes nothing to the sheet.
                If Len(Trim(g)) > 0 Then
                    ' Lines are split on CR LF; a trailing newline gives an empty last element,
                    ' which writes no cells.
                    Inhalt = Split(g, vbNewLine)
                    '=========================übertragung der gelesenen Werte in das 1. Tabellenblatt
                    Spalte = Split(Inhalt(0), Trennzeichen)
                    ' County is the header line's separator count, one less than its field count;
                    ' the header itself is not written.
                    County = UBound(Spalte)      'Anzahl der Spalten in der TXT Datei
                    For Char_Nr = 0 To UBound(Spalte) - 1
                    Next Char_Nr
                    '======================übertragung der Elemente des Teilstrings in die Zellen des 1. Tabellenblatts
                    For iZaehler = 1 To UBound(Inhalt)
                        Spalte = Split(Inhalt(iZaehler), Trennzeichen)
                        ' A line with more fields than the header is cut to County + 1 fields; for
                        ' example header "a;b;c" gives County 2, and "1;2;3;4" becomes
                        ' "1","2","3".
                        If UBound(Spalte) > County Then
                            ReDim Preserve Spalte(County)
                        End If
                        For El = 0 To UBound(Spalte) - 1
                            oRange.Offset(iZaehler + 13, El).Value = Spalte(El)
                        Next El
                    Next iZaehler
                End If
            End If

            ' On Cancel the filled workbook is closed below without being saved.
            If SaveFileDialog3.ShowDialog = Windows.Forms.DialogResult.OK Then
                '=====================================================
                sDateiname = SaveFileDialog3.FileName
                ' CheckXLSFileName takes the name ByRef and may append ".xls" to it.
                Call Me.CheckXLSFileName(sDateiname)
                oBooks.SaveAs(sDateiname, , , , , , Excel.XlSaveAsAccessMode.xlNoChange)
            End If

            ' Close(False) does not save again, so the template file on disk keeps its contents
            ' when the dialog was cancelled.
            oBooks.Close(False)
            oApp.Quit()
            ProtokollKwAnzeigen()

        Catch ex As Exception
            If oApp Is Nothing Then
                MsgBox("Excel not found")
            Else
                Try
                    ' A failure while closing is ignored so that Excel is still quit and the
                    ' original message shown.
                    If oBooks IsNot Nothing Then oBooks.Close(False)
                Catch
                End Try
                oApp.Quit()
                MsgBox(ex.Message)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' InStr gives the 1-based position of the first ".xls", ignoring case. The name is left alone
    ''' only when that position is Len - 3. For example "a.xls" and "a.XLS" stay, "a" becomes
    ''' "a.xls", and "a.xlsx" becomes "a.xlsx.xls".
    ''' </summary>
    Sub CheckXLSFileName(ByRef SString)
        If Not InStr(SString, ".xls", CompareMethod.Text) = Len(SString) - 3 Then
            SString = SString + ".xls"
        End If
    End Sub

    Private Sub BtnKwProtSpeichernTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKwProtSpeichernTxt.Click
        Call Me.SaveKWAndWWProt(1)
    End Sub

    Private Sub ProtokollTxtSpeichern(ByVal Quelldatei As String, ByVal Zieldatei As String)
        ' The save dialog has already asked whether an existing Zieldatei is to be replaced.
        File.Copy(Quelldatei, Zieldatei, True)
    End Sub


    Private Sub Button66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button66.Click
        Dim s As String
        Dim sTx As String
        Dim sHelp As String
        Dim cKS As Char, cHelp As Char


        ' Clearing both buffers keeps earlier received data from showing up in the reply to this
        ' command.
        moRS232.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)

        ' A fixed AT tone-dial command string.
        sTx = "atdt001700000000"


        If chkAddCR.Checked Then sTx += vbCr
        moRS232.Write(sTx)
        txtRx.Text = String.Empty
        txtRx.Refresh()
        lbHex.Items.Clear()
        ' Button1_Click is called directly with no sender and no event args.
        If chkAutorx.Checked Then Button1_Click(Nothing, Nothing)
    End Sub
    'ACHTUNG!!!!
    'TEST
    Private Sub btnOpenCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenCom.Click
        ' Each click creates a new Rs232 object in moRS232.
        moRS232 = New Rs232()
        Try
            Try
                With moRS232
                    .Port = iComPort
                    ' Integer.Parse throws on non-numeric text; the inner Catch shows the message
                    ' and the port stays closed.
                    .BaudRate = Integer.Parse(tb_BaudRate_SMS.Text)
                    .DataBit = 8
                    .StopBit = Rs232.DataStopBit.StopBit_1
                    .Parity = Rs232.DataParity.Parity_None
                    .Timeout = Integer.Parse(tb_Timeout_SMS.Text)
                End With
                moRS232.Open()
                ' DTR and RTS are set only after the port has opened.
                moRS232.Dtr = (chkDTR.CheckState = CheckState.Checked)
                moRS232.Rts = (chkRTS.CheckState = CheckState.Checked)
                If chkEvents.Checked Then  ' Events are checked
                    moRS232.EnableEvents()
                End If
                chkEvents.Enabled = True
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Connection Error", MessageBoxButtons.OK)
            End Try
        Finally
            ' The Finally runs after an error too, so the buttons follow the port's actual IsOpen
            ' state.
            btnCloseCom.Enabled = moRS232.IsOpen
            btnOpenCom.Enabled = Not moRS232.IsOpen
            btnTx.Enabled = moRS232.IsOpen
            btnRx.Enabled = moRS232.IsOpen
            btnCheck.Enabled = moRS232.IsOpen
        End Try
    End Sub

    ''' <summary>
    ''' Builds one frame: Chr(2), slash-separated fields, the message as hex, a five-digit length, a
    ''' two-digit hex checksum and Chr(3). The frame is written to moRS232 after the intermediate
    ''' values are shown in message boxes.
    ''' </summary>
    Private Sub btnTx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTx.Click
        Dim sTx As String
        Dim sHelp As String
        Dim cKS As Char, cHelp As Char
        Dim iCR As Integer
        Dim iKS As Integer
        Dim iLen As Integer
        Dim iHelp As Integer

        ' Its size does not matter, since ToCharArray later assigns a new array.
        Dim char_liste(300) As Char
        Dim char_name As Char
        Dim Text_1 As String = ""
        Dim cHelp1 As String
        Dim cliste(300) As Char


        'Version 3.5 Datei
        sTx += Chr(2)


        '************ 1.Parameter Satzkennung        01
        '************ 5.Parameter Auftragsart        O =Online

        '************ 6.Parameter Meldungsparameter
        '---------------------abhängig von Auftragsart und Satzkennung----------------------------
        '--------------------- bei Anmeldung und Abmeldung Handy-Nr ---------------------------------
        '----------------------bei Anmeldung und Abmeldung STG-Nr------------------------------------


        '**********************  An/Ab Meldung mit Absender und Empfänger Absender /Empfänger /D *******************
        '*************************************** anders ************************************************************
        'bsender ist Telviro: 8. Parameter='Absender / Empfänger  : /Telviro/DE   empfänger wird der calc Name
        sTx += "0"
        sTx += "1"
        sTx += "/"
        sTx += "0"
        ' The five zeros at indexes 4 to 8 hold the place of the length digits, which overwrite
        ' them later.
        sTx += "0"
        sTx += "0"
        sTx += "0"
        sTx += "0"
        sTx += "/"
        sTx += "O"
        sTx += "/"
        sTx += "0"
        sTx += "1"
        sTx += "/"
        ' Recipient and sender are inserted as typed; a "/" inside either would read as an extra
        ' separator.
        sTx += tb_Empaenger_SMS.Text
        sTx += "/"
        sTx += tb_Absender_SMS.Text
        sTx += "/"
        '9.Parameter = 3=IQ ohne Absender und mit Empfänger Name 
        '               2=Pager Version ohne Absender und Empfänger 
        '9.Parameter = 5=Global ohne Absender und mit Empfänger Nummer

        sTx += "/"
        sTx += "3"
        sTx += "/"

        sHelp = txt.Text
        '***********   Wandle STRING in CHAR-LISTE um
        cliste = sHelp.ToCharArray()
        '**********    HEX in sTx kodieren
        For Zaehler As Integer = 1 To txt.TextLength      'unterschiede zwischen Zaehler und char-liste prüfen
            ' Each character becomes its UTF-16 code in hex without separator, padded to two
            ' digits. For example, "A" gives "41", a tab "09" and "é" "E9". One above 255 yields
            ' three or four.
            sTx += Hex(AscW(cliste(Zaehler - 1))).PadLeft(2, "0"c)
        Next Zaehler


        '************  Laenge messages 

        'Erst den Trenner Telviro-File 'Chr(39)!!
        'Achtung sollte ein Text mit Absender und Empfänger dabei sein, dann zählt vor der Länge noch

        sTx += "/"


        ' The length counts every character between Chr(2) and Chr(3): Chr(2) is left out and the
        ' two checksum characters are counted.
        iLen = sTx.Length + 1

        ' For example a 40-character sTx gives iLen 41, which is written as "00041".
        char_liste = sTx.ToCharArray

        MsgBox("Laenge " + CStr(iLen))

        ' Writes the length as five decimal digits at indexes 4 to 8, adding 48 to get the digit
        ' character. For example, iLen 1234 gives "0","1","2","3","4". Chr(3) and the optional CR
        ' are not counted. Five digits hold at most 99999.
        If iLen > 9999 Then                        'laengeninfo 4.stellen mit Prüfzeichen                  
            iHelp = Fix(iLen / 10000)
            char_liste(4) = ChrW(iHelp + 48)
            iLen = iLen - (iHelp * 10000)
        Else
            char_liste(4) = "0"
        End If

        If iLen > 999 Then
            iHelp = Fix(iLen / 1000)
            char_liste(5) = ChrW(iHelp + 48)
            iLen = iLen - (iHelp * 1000)
        Else
            char_liste(5) = "0"
        End If

        If iLen > 99 Then
            iHelp = Fix(iLen / 100)
            char_liste(6) = ChrW(iHelp + 48)
            iLen = iLen - (iHelp * 100)
        Else
            char_liste(6) = "0"
        End If

        If iLen > 9 Then
            iHelp = Fix(iLen / 10)
            char_liste(7) = ChrW(iHelp + 48)
            iLen = iLen - (iHelp * 10)
        Else
            char_liste(7) = "0"
        End If

        If iLen > 0 Then
            iHelp = iLen
            char_liste(8) = ChrW(iHelp + 48)
        Else
            char_liste(8) = "0"
        End If

        ' Rebuilds the string from the array with the length digits in place, then splits it again
        ' for the checksum.
        sTx = New String(char_liste)
        char_liste = sTx.ToCharArray

        'checksumme bilden

        For Zaehler As Integer = 2 To sTx.Length
            ' Sums the codes of every character from index 1 onward, which leaves out Chr(2) and
            ' includes the length digits.
            iKS = iKS + AscW(char_liste(Zaehler - 1))
        Next Zaehler


        MsgBox("Cks :" + CStr(iKS))
        ' Keeps the low byte; for example a sum of 2600 gives 40, which becomes hex "28".
        iKS = iKS And 255
        ' This box shows the masked value in decimal; the hex form is built on the next statement.
        MsgBox("Cks Hex: " + CStr(iKS))

        ' The checksum is padded to two hex characters, so a value below 16 gets a leading zero.
        sTx += Hex(iKS).PadLeft(2, "0"c)      'Prüfzeichen

        'Version 3.5 Datei Ende
        sTx += Chr(3)


        MsgBox(sTx)


        moRS232.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
        cHelp1 = txtTx.Text
        If chkAddCR.Checked Then sTx += vbCr
        moRS232.Write(sTx)
        txtRx.Text = String.Empty
        txtRx.Refresh()
        lbHex.Items.Clear()
        If chkAutorx.Checked Then Button1_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Disables event handling and updates the buttons from IsOpen after closing.
    ''' </summary>
    Private Sub btnCloseCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseCom.Click
        chkEvents.Enabled = False
        moRS232.Close()
        btnCloseCom.Enabled = moRS232.IsOpen
        btnOpenCom.Enabled = Not moRS232.IsOpen
        btnTx.Enabled = moRS232.IsOpen
        btnRx.Enabled = moRS232.IsOpen
        btnCheck.Enabled = moRS232.IsOpen
    End Sub

    ''' <summary>
    ''' The Handles clause wires only rb_Com_1_SMS, so from it sender is that button and iComPort
    ''' becomes 3 whether it was checked or unchecked; any other sender gives 2.
    ''' </summary>
    Private Sub optCom1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Com_1_SMS.CheckedChanged
        If (sender Is rb_Com_1_SMS) Then
            iComPort = 3
        Else
            iComPort = 2
        End If
    End Sub

    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        ' Check if specified port is available.
        Try
            ' Tests the number typed in txtPortNum, not iComPort; non-numeric text lands in the
            ' Catch.
            If Rs232.IsPortAvailable(Integer.Parse(txtPortNum.Text)) Then
                MessageBox.Show("Port available", "Port test", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Port NOT available", "Port test", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show("Port test failed", "Port test", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when an entry above index 0 is chosen. Each of entries 1 to 50 rewrites the combo
    ''' item at its own channel number: "--------" when that channel is above 0 and differs from the
    ''' chosen entry's channel, otherwise a label. RemoveAt followed by Insert at the same index
    ''' keeps the item count and positions.
    ''' </summary>
    Public Sub GKanal()

        Dim iStandart_Index As Integer
        Dim iHelp As Integer
        Dim iZaehler As Integer
        Dim iAktuelle_Auswahl_GMeldung As Integer
        Dim iGomeldung_Limitanteil_STG_Sp_Q As Integer

        iAktuelle_Auswahl_GMeldung = cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedIndex                    'akt. Index vor Füllung Kanalnummer speichern

        If cb_Geberit_Nummer_Entwaesserung.SelectedIndex > 0 Then
            '******************************** Standart Kanalanzahl Ueberpruefung *******************************************
            For iZaehler2 = 1 To 50
                If ST_Archiv.astEntwaesserungen(iZaehler2).bKanalNummer > 0 And ST_Archiv.astEntwaesserungen(iZaehler2).bKanalNummer <> ST_Archiv.astEntwaesserungen(cb_Geberit_Nummer_Entwaesserung.SelectedIndex).bKanalNummer Then
                    cb_Geberit_Kanal_Nummer_Entwaesserung.Items.RemoveAt(ST_Archiv.astEntwaesserungen(iZaehler2).bKanalNummer)
                    cb_Geberit_Kanal_Nummer_Entwaesserung.Items.Insert(ST_Archiv.astEntwaesserungen(iZaehler2).bKanalNummer, "--------")
                Else
                    cb_Geberit_Kanal_Nummer_Entwaesserung.Items.RemoveAt(ST_Archiv.astEntwaesserungen(iZaehler2).bKanalNummer)
                    ' Subtraction binds tighter than &, so aiKanalnummern value 6 gives text 87
                    ' followed by " 5". Entries with channel 0 also land here and rewrite item 0.
                    cb_Geberit_Kanal_Nummer_Entwaesserung.Items.Insert(ST_Archiv.astEntwaesserungen(iZaehler2).bKanalNummer, asSpracharray(87) & " " & aiKanalnummern(ST_Archiv.astEntwaesserungen(iZaehler2).bKanalNummer) - 1)
                End If
            Next iZaehler2
            ' Resets item 0, which entries with channel 0 overwrote in the loop, to an empty
            ' string.
            cb_Geberit_Kanal_Nummer_Entwaesserung.Items.RemoveAt(0)
            cb_Geberit_Kanal_Nummer_Entwaesserung.Items.Insert(0, "")
            ' The earlier selection is restored because the remove and insert can change the
            ' selected item.
            If iAktuelle_Auswahl_GMeldung > 0 Then
                cb_Geberit_Kanal_Nummer_Entwaesserung.SelectedIndex = iAktuelle_Auswahl_GMeldung
            End If
        End If

    End Sub


    ''' <summary>
    ''' Same rebuild as GKanal for entries 1 to 100 of astTemperaturSensorWarmWasser, labelled "SWW"
    ''' plus the channel number minus 1.
    ''' </summary>
    Public Sub SWWKanal()

        Dim iStandart_Index As Integer
        Dim iHelp As Integer
        Dim iZaehler As Integer
        Dim iAktuelle_Auswahl_SWW As Integer
        Dim iGomeldung_Limitanteil_STG_Sp_Q As Integer

        iAktuelle_Auswahl_SWW = cb_SensorenWW_Kanal.SelectedIndex                    'akt. Index vor Füllung Kanalnummer speichern

        If cb_SensorenWW_Nummer.SelectedIndex > 0 Then
            '******************************** Standart Kanalanzahl Ueberpruefung *******************************************
            For iZaehler2 = 1 To 100
                If ST_Archiv.astTemperaturSensorWarmWasser(iZaehler2).bKanalNummer > 0 And ST_Archiv.astTemperaturSensorWarmWasser(iZaehler2).bKanalNummer <> ST_Archiv.astTemperaturSensorWarmWasser(cb_SensorenWW_Nummer.SelectedIndex).bKanalNummer Then
                    cb_SensorenWW_Kanal.Items.RemoveAt(ST_Archiv.astTemperaturSensorWarmWasser(iZaehler2).bKanalNummer)
                    cb_SensorenWW_Kanal.Items.Insert(ST_Archiv.astTemperaturSensorWarmWasser(iZaehler2).bKanalNummer, "--------")
                Else
                    cb_SensorenWW_Kanal.Items.RemoveAt(ST_Archiv.astTemperaturSensorWarmWasser(iZaehler2).bKanalNummer)
                    cb_SensorenWW_Kanal.Items.Insert(ST_Archiv.astTemperaturSensorWarmWasser(iZaehler2).bKanalNummer, "SWW " & aiKanalnummern(ST_Archiv.astTemperaturSensorWarmWasser(iZaehler2).bKanalNummer) - 1)
                End If
            Next
            cb_SensorenWW_Kanal.Items.RemoveAt(0)
            cb_SensorenWW_Kanal.Items.Insert(0, "")
            If iAktuelle_Auswahl_SWW > 0 Then
                cb_SensorenWW_Kanal.SelectedIndex = iAktuelle_Auswahl_SWW
            Else
                ' With no earlier selection (index 0 or -1), item 1 is selected.
                cb_SensorenWW_Kanal.SelectedIndex = 1
            End If
        End If
    End Sub


End Class
