Imports System.IO
Imports TwinCAT.Ads

Partial Class main

    ''' <summary>
    ''' Copies the window's pixels into the device context hDestDC (the one of bmFormImage), as the
    ''' GDI call BitBlt with SRCCOPY does: the part of the client area from (xSrc, ySrc) with the
    ''' given width and height lands at (x, y). gdi32 isn't there, so the pixels are taken from
    ''' the screen where the window shows them instead of being read from hSrcDC.
    ''' </summary>
    Public Function BitBlt(ByVal hDestDC As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer,
                           ByVal hSrcDC As IntPtr, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer
        ' Only the part of the window that lies on the screen can be copied.
        Dim rcQuelle As Rectangle = Rectangle.Intersect(New Rectangle(PointToScreen(New Point(xSrc, ySrc)), New Size(nWidth, nHeight)), SystemInformation.VirtualScreen)

        If rcQuelle.Width <= 0 Or rcQuelle.Height <= 0 Then Return 0
        Using grZiel As Graphics = Graphics.FromHdc(hDestDC)
            grZiel.CopyFromScreen(rcQuelle.Location, New Point(x + rcQuelle.X - PointToScreen(New Point(xSrc, ySrc)).X, y + rcQuelle.Y - PointToScreen(New Point(xSrc, ySrc)).Y), rcQuelle.Size)
        End Using
        Return 1
    End Function

    ''' <summary>
    ''' Opens a file with the program that the system gives that kind of file, as the shell32
    ''' call ShellExecute does; nShowCmd 3 opens it maximised. Returns a value above 32 on success.
    ''' Where shell32 isn't there (Unix), the desktop's opener xdg-open gets the path, with "/" for
    ''' "\" as Mono maps it.
    ''' </summary>
    Public Function ShellExecuteA(ByVal hwnd As IntPtr, ByVal lpOperation As String, ByVal lpFile As String,
                                  ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        Dim psiStart As New ProcessStartInfo(lpFile, lpParameters)

        If Environment.OSVersion.Platform = PlatformID.Unix Then
            psiStart = New ProcessStartInfo("xdg-open", """" & lpFile.Replace("\", "/") & """")
            psiStart.UseShellExecute = False
        Else
            psiStart.UseShellExecute = True
            psiStart.Verb = lpOperation
        End If
        psiStart.WorkingDirectory = lpDirectory
        If nShowCmd = 3 Then psiStart.WindowStyle = ProcessWindowStyle.Maximized
        Try
            Process.Start(psiStart)
            Return 33
        Catch ex As Exception
            Return 2
        End Try
    End Function

#Region "Steuerung"
    ''' <summary>
    ''' Connects to the controller with the AMS Net ID in ip on port 801 and creates the variable
    ''' handle of every value the program reads or writes. A handle's symbol is "MAIN." and the
    ''' name of its field, with "[n]" for an element of an array.
    ''' </summary>
    Public Sub Verbindung()
        Try
            adsClient = New TcAdsClient()
            adsClient.Connect(ip.Text, 801)

            For iZaehler = 1 To 50
                aiA_Ventile_uebertragung(iZaehler) = fHandle("aiA_Ventile_uebertragung", iZaehler)
                aiA_Ventil_offen_uebertragung(iZaehler) = fHandle("aiA_Ventil_offen_uebertragung", iZaehler)
                aiA_Ventil_zu_uebertragung(iZaehler) = fHandle("aiA_Ventil_zu_uebertragung", iZaehler)
                Fehler_a_ZeitKommt_D(iZaehler) = fHandle("Fehler_a_ZeitKommt_D", iZaehler)
                Fehler_a_ZeitKommt_T(iZaehler) = fHandle("Fehler_a_ZeitKommt_T", iZaehler)
                Fehler_a_ZeitGeht_D(iZaehler) = fHandle("Fehler_a_ZeitGeht_D", iZaehler)
                Fehler_a_ZeitGeht_T(iZaehler) = fHandle("Fehler_a_ZeitGeht_T", iZaehler)
                aiFehler_A_Ventil_ueberagung(iZaehler) = fHandle("aiFehler_A_Ventil_ueberagung", iZaehler)

                aiC_Ventile_uebertragung(iZaehler) = fHandle("aiC_Ventile_uebertragung", iZaehler)
                aiC_Ventil_offen_uebertragung(iZaehler) = fHandle("aiC_Ventil_offen_uebertragung", iZaehler)
                aiC_Ventil_zu_uebertragung(iZaehler) = fHandle("aiC_Ventil_zu_uebertragung", iZaehler)
                aiFehler_C_Ventil_ZeitKommt_D(iZaehler) = fHandle("aiFehler_C_Ventil_ZeitKommt_D", iZaehler)
                aiFehler_C_Ventil_ZeitKommt_T(iZaehler) = fHandle("aiFehler_C_Ventil_ZeitKommt_T", iZaehler)
                aiFehler_C_Ventil_ZeitGeht_D(iZaehler) = fHandle("aiFehler_C_Ventil_ZeitGeht_D", iZaehler)
                aiFehler_C_Ventil_ZeitGeht_T(iZaehler) = fHandle("aiFehler_C_Ventil_ZeitGeht_T", iZaehler)
                aiFehler_C_Ventil_ueberagung(iZaehler) = fHandle("aiFehler_C_Ventil_ueberagung", iZaehler)

                aiEntwaesserungen_uebertragung(iZaehler) = fHandle("aiEntwaesserungen_uebertragung", iZaehler)
                aiFehler_Entwaesserungen_ZeitKommt_D(iZaehler) = fHandle("aiFehler_Entwaesserungen_ZeitKommt_D", iZaehler)
                aiFehler_Entwaesserungen_ZeitKommt_T(iZaehler) = fHandle("aiFehler_Entwaesserungen_ZeitKommt_T", iZaehler)
                aiFehler_Entwaesserungen_ZeitGeht_D(iZaehler) = fHandle("aiFehler_Entwaesserungen_ZeitGeht_D", iZaehler)
                aiFehler_Entwaesserungen_ZeitGeht_T(iZaehler) = fHandle("aiFehler_Entwaesserungen_ZeitGeht_T", iZaehler)
                aiFehler_Entwaesserung_uebertragung(iZaehler) = fHandle("aiFehler_Entwaesserung_uebertragung", iZaehler)
                iDB_Entwaesserung_uebertragen(iZaehler) = fHandle("iDB_Entwaesserung_uebertragen", iZaehler)
                DB_E_z_ue(iZaehler) = fHandle("DB_E_z_ue", iZaehler)

                aiVolumenSensoren_uebertragung(iZaehler) = fHandle("aiVolumenSensoren_uebertragung", iZaehler)
                aiFehler_VolumenSensorenl_uebertragung(iZaehler) = fHandle("aiFehler_VolumenSensorenl_uebertragung", iZaehler)
            Next

            For iZaehler = 1 To 10
                aiB_Ventile_uebertragung(iZaehler) = fHandle("aiB_Ventile_uebertragung", iZaehler)
                aiB_Ventile_uebertragung_Fuer_Steuerung(iZaehler) = fHandle("aiB_Ventile_uebertragung_Fuer_Steuerung", iZaehler)
                aiB_Ventil_offen_uebertragung(iZaehler) = fHandle("aiB_Ventil_offen_uebertragung", iZaehler)
                aiB_Ventil_zu_uebertragung(iZaehler) = fHandle("aiB_Ventil_zu_uebertragung", iZaehler)
                aiFehler_B_Ventil_ZeitKommt_D(iZaehler) = fHandle("aiFehler_B_Ventil_ZeitKommt_D", iZaehler)
                aiFehler_B_Ventil_ZeitKommt_T(iZaehler) = fHandle("aiFehler_B_Ventil_ZeitKommt_T", iZaehler)
                aiFehler_B_Ventil_ZeitGeht_D(iZaehler) = fHandle("aiFehler_B_Ventil_ZeitGeht_D", iZaehler)
                aiFehler_B_Ventil_ZeitGeht_T(iZaehler) = fHandle("aiFehler_B_Ventil_ZeitGeht_T", iZaehler)
                aiFehler_B_Ventil_ueberagung(iZaehler) = fHandle("aiFehler_B_Ventil_ueberagung", iZaehler)
            Next

            For iZaehler = 1 To 51
                aiTemperaturSensoren_uebertragung(iZaehler) = fHandle("aiTemperaturSensoren_uebertragung", iZaehler)
                aiFehler_TemperaturSensoren_uebertragung(iZaehler) = fHandle("aiFehler_TemperaturSensoren_uebertragung", iZaehler)
                aiFehler_TemperaturSensoren_ZeitKommt_D(iZaehler) = fHandle("aiFehler_TemperaturSensoren_ZeitKommt_D", iZaehler)
                aiFehler_TemperaturSensoren_ZeitKommt_T(iZaehler) = fHandle("aiFehler_TemperaturSensoren_ZeitKommt_T", iZaehler)
                aiFehler_TemperaturSensoren_ZeitGeht_D(iZaehler) = fHandle("aiFehler_TemperaturSensoren_ZeitGeht_D", iZaehler)
                aiFehler_TemperaturSensoren_ZeitGeht_T(iZaehler) = fHandle("aiFehler_TemperaturSensoren_ZeitGeht_T", iZaehler)
                aiFehler_TemperaturSensoren_ueberagung(iZaehler) = fHandle("aiFehler_TemperaturSensoren_ueberagung", iZaehler)
            Next

            For iZaehler = 1 To 100
                aiTemperaturSensorWW_uebertragung(iZaehler) = fHandle("aiTemperaturSensorWW_uebertragung", iZaehler)
                aiFehler_TemperaturSensorenWarmWasser_uebertragung(iZaehler) = fHandle("aiFehler_TemperaturSensorenWarmWasser_uebertragung", iZaehler)
                bMinTemperaturschwelle_ue_TWW(iZaehler) = fHandle("bMinTemperaturschwelle_ue_TWW", iZaehler)
                bMaxTemperaturschwelle_ue_TWW(iZaehler) = fHandle("bMaxTemperaturschwelle_ue_TWW", iZaehler)
                bThermischeDesinfektion_ue_TWW(iZaehler) = fHandle("bThermischeDesinfektion_ue_TWW", iZaehler)
            Next

            aiFehler_Allgemein_ZeitKommt_D = fHandle("aiFehler_Allgemein_ZeitKommt_D")
            aiFehler_Allgemein_ZeitKommt_T = fHandle("aiFehler_Allgemein_ZeitKommt_T")
            aiFehler_Allgemein_ZeitGeht_D = fHandle("aiFehler_Allgemein_ZeitGeht_D")
            aiFehler_Allgemein_ZeitGeht_T = fHandle("aiFehler_Allgemein_ZeitGeht_T")
            Fehler_all_ueber = fHandle("Fehler_all_ueber")
            iQuit = fHandle("iQuit")
            iQuitdone_uebertragung = fHandle("iQuitdone_uebertragung")
            iverbindung_AktuelleZeit = fHandle("iverbindung_AktuelleZeit")
            udiverbindung_AktuellesDatum = fHandle("udiverbindung_AktuellesDatum")
            iWerkseinstellung_uebertragung = fHandle("iWerkseinstellung_uebertragung")
            iGlobalHand_uebertragung = fHandle("iGlobalHand_uebertragung")
            iSpuelung_uebertragen = fHandle("iSpuelung_uebertragen")
            iIpAdresse_uebertragung = fHandle("iIpAdresse_uebertragung")
            iIp_AdresseNeu_uebertragung = fHandle("iIp_AdresseNeu_uebertragung")
            iSubnetzmaskeNeu_uebertragung = fHandle("iSubnetzmaskeNeu_uebertragung")
            iStandardgatewayNeu_uebertragung = fHandle("iStandardgatewayNeu_uebertragung")
            bIpUebernehmen_ueber = fHandle("bIpUebernehmen_ueber")
            iNameNeu_uebertragung = fHandle("iNameNeu_uebertragung")
            iAMSNeu_uebertragung = fHandle("iAMSNeu_uebertragung")
            iAmsNetID_uebertragung = fHandle("iAmsNetID_uebertragung")
            iProjekt_uebertragung = fHandle("iProjekt_uebertragung")
            iAnlage_uebertragung = fHandle("iAnlage_uebertragung")
            iBearbeiter_uebertragung = fHandle("iBearbeiter_uebertragung")
            ProtokollErstzugriff_uebertragung = fHandle("ProtokollErstzugriff_uebertragung")
            iProtokollErstzugriff_uebertragung2 = fHandle("iProtokollErstzugriff_uebertragung2")

            bOnline = 1
            ÜbertragenToolStripMenuItem.Enabled = True
            ÜbertragenToolStripMenuItem.ForeColor = SystemColors.ControlText
            ToolStripMenuItem2.Enabled = True
            ToolStripMenuItem2.ForeColor = SystemColors.ControlText
            ToolStripButton9.Image = ImageList1.Images(0)
            ToolStripButton9.Text = asSpracharray(90)
        Catch ex As Exception
            bOnline = 0
            bFehlerVerbindungen = 0
            ToolStripButton9.Image = ImageList1.Images(1)
            ToolStripButton9.Text = asSpracharray(88)
            MsgBox(asSpracharray(89))
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function fHandle(ByVal sVariable As String, Optional ByVal iIndex As Integer = -1) As Integer
        If iIndex >= 0 Then sVariable = sVariable & "[" & iIndex & "]"
        Return adsClient.CreateVariableHandle("MAIN." & sVariable)
    End Function

    ''' <summary>
    ''' Sends the whole configuration in ST_Archiv to the controller, through the handles the load
    ''' from the controller reads it by.
    ''' </summary>
    Public Sub Übertragen()
        If bOnline = 1 Then
            Try
                ' The header fields go into the archive first, as Datei › Speichern takes them.
                ST_Archiv.sAMS_NET_ID = ip.Text
                ST_Archiv.sProjekt = TextBox1.Text
                ST_Archiv.sAnlage = TextBox2.Text
                ST_Archiv.sBearbeiter = TextBox4.Text
                For iZaehler = 1 To 50
                    adsClient.WriteAny(aiA_Ventile_uebertragung(iZaehler), ST_Archiv.astA_Ventil(iZaehler))
                    adsClient.WriteAny(aiC_Ventile_uebertragung(iZaehler), ST_Archiv.astC_Ventil(iZaehler))
                    adsClient.WriteAny(aiEntwaesserungen_uebertragung(iZaehler), ST_Archiv.astEntwaesserungen(iZaehler))
                    adsClient.WriteAny(aiVolumenSensoren_uebertragung(iZaehler), ST_Archiv.astVolumen_Sensoren(iZaehler))
                Next
                For iZaehler = 1 To 10
                    astB_Ventil_Fuer_Steuerung(iZaehler).bVentilNummer = ST_Archiv.astB_Ventil(iZaehler).bVentilNummer
                    astB_Ventil_Fuer_Steuerung(iZaehler).bKanalNummer = ST_Archiv.astB_Ventil(iZaehler).bKanalNummer
                    astB_Ventil_Fuer_Steuerung(iZaehler).bSensor_Volumen = ST_Archiv.astB_Ventil(iZaehler).bSensor_Volumen
                    astB_Ventil_Fuer_Steuerung(iZaehler).bLaufzeitOeffnen = ST_Archiv.astB_Ventil(iZaehler).bLaufzeitOeffnen
                    astB_Ventil_Fuer_Steuerung(iZaehler).bUeberlaufsensor = ST_Archiv.astB_Ventil(iZaehler).bUeberlauf
                    astB_Ventil_Fuer_Steuerung(iZaehler).sName = ST_Archiv.astB_Ventil(iZaehler).sName
                    astB_Ventil_Fuer_Steuerung(iZaehler).sKommentar = ST_Archiv.astB_Ventil(iZaehler).sKommentar
                    adsClient.WriteAny(aiB_Ventile_uebertragung(iZaehler), astB_Ventil_Fuer_Steuerung(iZaehler))
                    adsClient.WriteAny(aiB_Ventile_uebertragung_Fuer_Steuerung(iZaehler), ST_Archiv.astB_Ventil(iZaehler))
                Next
                For iZaehler = 1 To 51
                    adsClient.WriteAny(aiTemperaturSensoren_uebertragung(iZaehler), ST_Archiv.astTemperatur_Sensoren(iZaehler))
                Next
                For iZaehler = 1 To 100
                    adsClient.WriteAny(aiTemperaturSensorWW_uebertragung(iZaehler), ST_Archiv.astTemperaturSensorWarmWasser(iZaehler))
                Next
                adsClient.WriteAny(iAmsNetID_uebertragung, ST_Archiv.sAMS_NET_ID)
                adsClient.WriteAny(iProjekt_uebertragung, ST_Archiv.sProjekt)
                adsClient.WriteAny(iAnlage_uebertragung, ST_Archiv.sAnlage)
                adsClient.WriteAny(iBearbeiter_uebertragung, ST_Archiv.sBearbeiter)
            Catch ex As Exception
                MessageBox.Show(asSpracharray(78))
            End Try
        Else
            MessageBox.Show(asSpracharray(79))
        End If
    End Sub

    ''' <summary>
    ''' Compares the fault values that Fehler() read with the previous ones: each fault that came
    ''' or went is added to ListView1, bStoermeldung stays 1 while a fault stands, and a fault that
    ''' comes sets bSMS_Alarm and the SMS text (device and name) for the SMS timer. While the
    ''' archive is shown (sStoermeldungen_Archiv = 1), ListView3 is refilled from the come and go
    ''' time stamps that the controller keeps for each device that is set up.
    ''' </summary>
    Public Sub Fehler_erkennen()
        Dim iNr As Integer

        If sStoermeldungen_Archiv = 1 Then
            ListView3.Clear()
            ListView3.GridLines = True
            For Each chSpalte As ColumnHeader In ListView1.Columns
                ListView3.Columns.Add(chSpalte.Text, chSpalte.Width, chSpalte.TextAlign)
            Next
        End If
        bStoermeldung = 0
        For iNr = 1 To 50
            Fehler_pruefen(ST_Archiv.astFehlermeldungen_A_Ventil(iNr), ST_Archiv.astA_Ventil(iNr).bVentilNummer > 0, Fehler_alt_a(iNr), asSpracharray(4) & iNr, ST_Archiv.astA_Ventil(iNr).sName)
            Fehler_pruefen(ST_Archiv.astFehlermeldungen_C_Ventil(iNr), ST_Archiv.astC_Ventil(iNr).bVentilNummer > 0, aiFehler_C_Ventil_alterWert(iNr), asSpracharray(5) & iNr, ST_Archiv.astC_Ventil(iNr).sName)
            Fehler_pruefen(ST_Archiv.astFehlermeldungen_Entwaesserungen(iNr), ST_Archiv.astEntwaesserungen(iNr).bVentilNummer > 0, aiFehler_Entwaesserungen_alterWert(iNr), asSpracharray(87) & iNr, ST_Archiv.astEntwaesserungen(iNr).sName)
        Next
        For iNr = 1 To 10
            Fehler_pruefen(ST_Archiv.astFehlermeldungen_B_Ventil(iNr), ST_Archiv.astB_Ventil(iNr).bVentilNummer > 0, aiFehler_B_Ventil_alterWert(iNr), asSpracharray(3) & iNr, ST_Archiv.astB_Ventil(iNr).sName)
        Next
        For iNr = 1 To 51
            Fehler_pruefen(ST_Archiv.astFehlermeldungen_TemperaturSensoren(iNr), ST_Archiv.astTemperatur_Sensoren(iNr).bSensorNummer > 0, aiFehler_TemperaturSensorenl_alterWert(iNr), "T-" & asSpracharray(6) & " " & (iNr - 1), ST_Archiv.astTemperatur_Sensoren(iNr).sName)
        Next
        Fehler_pruefen(ST_Archiv.astFehlermeldungen_Allgemein, True, aiFehler_Allgemeinl_alterWert, asSpracharray(104), "")
    End Sub

    ''' <summary>
    ''' oFehler is one astFehlermeldungen_* record; bEingerichtet tells whether its device is set up.
    ''' </summary>
    Private Sub Fehler_pruefen(ByVal oFehler As Object, ByVal bEingerichtet As Boolean, ByRef iAlterWert As Integer, ByVal sGeraet As String, ByVal sName As String)
        Dim lviFehler As ListViewItem
        Dim bStoerung As Byte = oFehler.bStoerung
        Dim iStempel As Integer

        If bStoerung <> 0 Then bStoermeldung = 1
        If bStoerung <> iAlterWert Then
            lviFehler = New ListViewItem("")
            lviFehler.SubItems.Add(CStr(iFehler_nummer))
            lviFehler.SubItems.Add(sGeraet)
            lviFehler.SubItems.Add(Now.ToShortDateString)
            lviFehler.SubItems.Add(Now.ToLongTimeString)
            If bStoerung <> 0 Then
                lviFehler.SubItems.Add(asSpracharray(181))
                lviFehler.ForeColor = Color.Red
                bSMS_Alarm = 1
                sSMS_Texte = Trim(sGeraet & " " & sName)
            Else
                lviFehler.SubItems.Add(asSpracharray(182))
            End If
            lviFehler.SubItems.Add(sName)
            ListView1.Items.Add(lviFehler)
            iFehler_nummer = iFehler_nummer + 1
            iAlterWert = bStoerung
        End If

        If sStoermeldungen_Archiv = 1 And bEingerichtet Then
            For iStempel = 0 To 7
                Archiv_Eintrag(oFehler.asZeitstempelKommt_D(iStempel), oFehler.asZeitstempelKommt_T(iStempel), asSpracharray(181), sGeraet, sName)
                Archiv_Eintrag(oFehler.asZeitstempelGeht_D(iStempel), oFehler.asZeitstempelGeht_T(iStempel), asSpracharray(182), sGeraet, sName)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds one time stamp of the controller (date DDMMYYYY, time HHMMSS) to ListView3 with the
    ''' columns of ListView1; a stamp of 0 is empty and adds nothing.
    ''' </summary>
    Private Sub Archiv_Eintrag(ByVal iDatum As Integer, ByVal iZeit As Integer, ByVal sArt As String, ByVal sGeraet As String, ByVal sName As String)
        If iDatum = 0 And iZeit = 0 Then Exit Sub
        ListView3.Items.Add(New ListViewItem({"", CStr(ListView3.Items.Count + 1), sGeraet, Format(iDatum, "00\.00\.0000"), Format(iZeit, "00\:00\:00"), sArt, sName}))
    End Sub
#End Region

#Region "Baum und Auswahllisten"
    ''' <summary>
    ''' Rebuilds TreeView1 from ST_Archiv: the root with the groups of A, B, C valves, volume and
    ''' temperature sensors and drainages, one node per entry that is set up, with its name,
    ''' channel and comment. The node texts are the ones Treeview.after_select turns back into a
    ''' page and an entry.
    ''' </summary>
    Public Sub Baum_Aktuallisieren()
        Dim iNr As Integer

        TreeView1.Nodes.Clear()
        TreeView1.Nodes.Add(New TreeNode(asSpracharray(16)))
        TreeView1.Nodes(0).Nodes.Add(New TreeNode(asSpracharray(17)))
        TreeView1.Nodes(0).Nodes.Add(New TreeNode(asSpracharray(18)))
        TreeView1.Nodes(0).Nodes.Add(New TreeNode(asSpracharray(19)))
        TreeView1.Nodes(0).Nodes.Add(New TreeNode(asSpracharray(20)))
        TreeView1.Nodes(0).Nodes.Add(New TreeNode(asSpracharray(21)))
        TreeView1.Nodes(0).Nodes.Add(New TreeNode(asSpracharray(55)))

        For iNr = 1 To 50
            With ST_Archiv.astA_Ventil(iNr)
                If .bVentilNummer > 0 Then Baum_Knoten(TreeView1.Nodes(0).Nodes(0), asSpracharray(11) & iNr, .sName, .bKanalNummer, .sKommentar)
            End With
            With ST_Archiv.astC_Ventil(iNr)
                If .bVentilNummer > 0 Then Baum_Knoten(TreeView1.Nodes(0).Nodes(2), asSpracharray(11) & iNr, .sName, .bKanalNummer, .sKommentar)
            End With
            With ST_Archiv.astVolumen_Sensoren(iNr)
                If .bSensorNummer > 0 Then Baum_Knoten(TreeView1.Nodes(0).Nodes(3), asSpracharray(6) & iNr, .sName, .bKanalNummer, .sKommentar)
            End With
        Next
        For iNr = 1 To 10
            With ST_Archiv.astB_Ventil(iNr)
                If .bVentilNummer > 0 Then Baum_Knoten(TreeView1.Nodes(0).Nodes(1), asSpracharray(11) & iNr, .sName, .bKanalNummer, .sKommentar)
            End With
        Next
        ' Entry n of the temperature sensor list is sensor n - 1.
        For iNr = 1 To 51
            With ST_Archiv.astTemperatur_Sensoren(iNr)
                If .bSensorNummer > 0 Then Baum_Knoten(TreeView1.Nodes(0).Nodes(4), "T-" & asSpracharray(6) & " " & (iNr - 1), .sName, .bKanalNummer, .sKommentar)
            End With
        Next
        Baum2_Aktuallisieren()

        TreeView1.Nodes(0).Expand()
    End Sub

    Private Sub Baum_Knoten(ByVal tnGruppe As TreeNode, ByVal sText As String, ByVal sName As String, ByVal bKanal As Byte, ByVal sKommentar As String)
        Dim tnEintrag As New TreeNode(sText)

        tnEintrag.Nodes.Add(New TreeNode(asSpracharray(127)))
        tnEintrag.Nodes(0).Nodes.Add(New TreeNode(sName))
        tnEintrag.Nodes.Add(New TreeNode(asSpracharray(57)))
        tnEintrag.Nodes(1).Nodes.Add(New TreeNode(CStr(iKanalVolumen(bKanal))))
        tnEintrag.Nodes.Add(New TreeNode(asSpracharray(58)))
        tnEintrag.Nodes(2).Nodes.Add(New TreeNode(sKommentar))
        tnGruppe.Nodes.Add(tnEintrag)
    End Sub

    ''' <summary>
    ''' Refills entries 1 to 50 of the overflow sensor list of the B valve page: a sensor that
    ''' another B or C valve uses shows "--------". The valve's own sensor is selected again.
    ''' </summary>
    Public Sub ÜberlaufSensoren_Aktuallisieren_B_Ventile()
        Dim iVentil As Integer = cb_Ventil_Nummer_B_Ventile.SelectedIndex

        If iVentil > 0 Then
            ÜberlaufSensoren_eintragen(cb_Ueberlauf_B_Ventile, iVentil, 0)
            cb_Ueberlauf_B_Ventile.SelectedIndex = ST_Archiv.astB_Ventil(iVentil).bUeberlauf
        End If
    End Sub

    Public Sub ÜberlaufSensoren_Aktuallisieren_C_Ventile()
        Dim iVentil As Integer = cb_Ventil_Nummer_C_Ventile.SelectedIndex

        If iVentil > 0 Then
            ÜberlaufSensoren_eintragen(cb_Ueberlauf_C_Ventile, 0, iVentil)
            cb_Ueberlauf_C_Ventile.SelectedIndex = ST_Archiv.astC_Ventil(iVentil).bUeberlauf
        End If
    End Sub

    Private Sub ÜberlaufSensoren_eintragen(ByVal cbListe As ComboBox, ByVal iAktBVentil As Integer, ByVal iAktCVentil As Integer)
        Dim ii As Integer
        Dim iVentil As Integer
        Dim bBenutzt As Boolean

        For ii = 1 To 50
            bBenutzt = False
            For iVentil = 1 To 50
                If iVentil <> iAktBVentil And ST_Archiv.astB_Ventil(iVentil).bUeberlauf = ii Then bBenutzt = True
                If iVentil <> iAktCVentil And ST_Archiv.astC_Ventil(iVentil).bUeberlauf = ii Then bBenutzt = True
            Next
            cbListe.Items.RemoveAt(ii)
            If bBenutzt Then
                cbListe.Items.Insert(ii, "--------")
            Else
                cbListe.Items.Insert(ii, asSpracharray(6) & ii)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets one interval (0 to 4) of one weekday (0 Sonntag to 6 Samstag) of a B valve to start
    ''' 0, duration 60 s, maximum flushing time 600 s and 10 litres. Nothing changes while no
    ''' valve, weekday or interval is chosen.
    ''' </summary>
    Public Sub LöscheZeitIntervallA_Ventil(ByVal iVentil As Integer, ByVal bIntervall As Byte, ByVal iWochentag As Integer)
        Dim aiStart() As Integer
        Dim ashDauer(), ashSpuelzeit(), ashSpuelmenge() As Short

        If iVentil < 1 Or iWochentag < 0 Or iWochentag > 6 Or bIntervall > 4 Then Exit Sub
        With ST_Archiv.astB_Ventil(iVentil)
            aiStart = { .audiStartzeitenSonntag, .audiStartzeitenMontag, .audiStartzeitenDienstag, .audiStartzeitenMittwoch, .audiStartzeitenDonnerstag, .audiStartzeitenFreitag, .audiStartzeitenSamstag}(iWochentag)
            ashDauer = { .audiDauerSonntag, .audiDauerMontag, .audiDauerDienstag, .audiDauerMittwoch, .audiDauerDonnerstag, .audiDauerFreitag, .audiDauerSamstag}(iWochentag)
            ashSpuelzeit = { .audiSpuelzeitSonntag, .audiSpuelzeitMontag, .audiSpuelzeitDienstag, .audiSpuelzeitMittwoch, .audiSpuelzeitDonnerstag, .audiSpuelzeitFreitag, .audiSpuelzeitSamstag}(iWochentag)
            ashSpuelmenge = { .audiSpuelmengeSonntag, .audiSpuelmengeMontag, .audiSpuelmengeDienstag, .audiSpuelmengeMittwoch, .audiSpuelmengeDonnerstag, .audiSpuelmengeFreitag, .audiSpuelmengeSamstag}(iWochentag)
        End With
        aiStart(bIntervall) = 0
        ashDauer(bIntervall) = 60
        ashSpuelzeit(bIntervall) = 600
        ashSpuelmenge(bIntervall) = 10
    End Sub
#End Region

#Region "Protokolle"
    ''' <summary>
    ''' Shows the cold-water log c:\Telviro\1.txt in ListView4.
    ''' </summary>
    Public Sub ProtokollKwAnzeigen()
        Protokoll_anzeigen("c:\Telviro\1.txt", ListView4)
    End Sub

    ''' <summary>
    ''' Shows the hot-water log c:\Telviro\2.txt in ListView7.
    ''' </summary>
    Public Sub ProtokollWwAnzeigen()
        Protokoll_anzeigen("c:\Telviro\2.txt", ListView7)
    End Sub

    ''' <summary>
    ''' A log is semicolon-separated text with lines ending CR LF, as the controller writes it; the
    ''' first line holds the column headers. A missing file leaves the list empty.
    ''' </summary>
    Private Sub Protokoll_anzeigen(ByVal Datei As String, ByVal lvProtokoll As ListView)
        Dim Inhalt() As String
        Dim iZeile As Integer

        lvProtokoll.Clear()
        lvProtokoll.View = View.Details
        lvProtokoll.GridLines = True
        If Len(Dir(Datei, FileAttribute.Normal)) = 0 Then Exit Sub

        Inhalt = Split(File.ReadAllText(Datei), vbNewLine)
        For Each sSpalte As String In Split(Inhalt(0), ";")
            lvProtokoll.Columns.Add(sSpalte, 100, HorizontalAlignment.Center)
        Next
        For iZeile = 1 To UBound(Inhalt)
            If Len(Trim(Inhalt(iZeile))) > 0 Then lvProtokoll.Items.Add(New ListViewItem(Split(Inhalt(iZeile), ";")))
        Next
    End Sub

    ''' <summary>
    ''' Saves log n (1 cold water, 2 hot water) as a text file under the name chosen in
    ''' SaveFileDialog3.
    ''' </summary>
    Public Sub SaveKWAndWWProt(ByVal n As Integer)
        If SaveFileDialog3.ShowDialog = Windows.Forms.DialogResult.OK Then
            ProtokollTxtSpeichern("c:\Telviro\" & n & ".txt", SaveFileDialog3.FileName)
        End If
    End Sub
#End Region

End Class
