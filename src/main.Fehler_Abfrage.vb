' Keeps the form's language, its cyclic display and its PLC link in step with one another. The
' French and Spanish menu handlers copy one language column into asSpracharray and relabel the
' controls. Fehler polls valve, drain, sensor and general fault data over ADS into ST_Archiv and
' the module-level arrays. The toolbar button switches between online and offline. Fehler needs a
' connected adsClient and filled handle fields, and any exception during a poll drops the form
' into the offline display state.
Imports TwinCAT.Ads


Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fehler reads configuration numbers from this object and writes fault records into it, so it
    ''' must exist before the first poll, or the poll falls into the offline Catch branch.
    ''' </summary>
    Public ST_Archiv As cArchiv

    Public astFehlermeldungen_Allgemein As cFehlermeldungen_Allgemein

    'warmwasser

    'entwässerung
    'a ventile

    'fehlermeldungen
    'a Ventile
    Public aiFehler_Allgemein_ZeitKommt_D As Integer
    ''' <summary>
    ''' This field and the Kommt_D field above, plus the two Geht fields, hold ADS variable handles
    ''' that Fehler passes to ReadAny, not the timestamps themselves.
    ''' </summary>
    Public aiFehler_Allgemein_ZeitKommt_T As Integer
    Public aiFehler_Allgemein_ZeitGeht_D As Integer
    Public aiFehler_Allgemein_ZeitGeht_T As Integer

    ''' <summary>
    ''' ADS handle for the general fault byte, which is read into
    ''' ST_Archiv.astFehlermeldungen_Allgemein.bStoerung.
    ''' </summary>
    Public Fehler_all_ueber As Integer


    ''' <summary>
    ''' Handle whose byte value lands in bQuitdone on every poll.
    ''' </summary>
    Public iQuitdone_uebertragung As Integer
    Public bQuitdone As Byte

    ''' <summary>
    ''' Shared loop counter for both language handlers; after a handler it is left at its last exit
    ''' value, for example 3051 when the form has controls.
    ''' </summary>
    Public iZaehler As Integer

    ''' <summary>
    ''' Set to 3 by the French handler and 4 by the Spanish handler.
    ''' </summary>
    Public bAktuelleSprache As Byte

    ''' <summary>
    ''' Single client shared by the poll and the toolbar button; the button disposes it in both
    ''' branches.
    ''' </summary>
    Public adsClient As TwinCAT.Ads.TcAdsClient
    Public iAktuelleZeit As Integer
    Public udiAktuellesDatum As Integer

    ''' <summary>
    ''' Handles for the PLC time and date that Fehler reads into iAktuelleZeit and
    ''' udiAktuellesDatum.
    ''' </summary>
    Public iverbindung_AktuelleZeit As Integer
    Public udiverbindung_AktuellesDatum As Integer
    ''' <summary>
    ''' Set to 1 when going online, and back to 0 when going offline or when a poll fails.
    ''' </summary>
    Public bFehlerVerbindungen As Byte

    ''' <summary>
    ''' Switches the UI to French in two passes: the 200 message texts first, then the label of
    ''' every control found in the language table.
    ''' </summary>
    Private Sub FranzösichToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FranzösichToolStripMenuItem.Click
        Dim ctlCtrol As Control
        Dim bGefunden As Boolean

        ' The message array is shifted by one against the table: asSpracharray(1) takes
        ' astSprachen(2), and asSpracharray(200) takes astSprachen(201).
        iZaehler = 1
        Do Until iZaehler > 200
            asSpracharray(iZaehler) = astSprachen(iZaehler + 1).Französisch
            iZaehler = iZaehler + 1
        Loop


        ' Each control is compared against the 2901 table entries 150 through 3050. The loop never
        ' exits early, so if a name appears twice, the later entry's text wins.
        For Each ctlCtrol In CollectedControls(Me)
            iZaehler = 150
            Do Until iZaehler > 3050
                bGefunden = ctlCtrol.Name() = astSprachen(iZaehler).Control

                If bGefunden = True Then
                    ctlCtrol.Text() = astSprachen(iZaehler).Französisch

                End If

                iZaehler = iZaehler + 1
            Loop
        Next


        Parameter.parameter()
        ' The language code is stored after Parameter.parameter() has run and before
        ' Baum_Aktuallisieren().
        bAktuelleSprache = 3
        Baum_Aktuallisieren()
    End Sub
    ''' <summary>
    ''' Mirrors the French handler except for the Spanisch column and code 4, so any change to the
    ''' index ranges must be made in both handlers.
    ''' </summary>
    Private Sub SpanischToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpanischToolStripMenuItem.Click
        Dim ctlCtrol As Control
        Dim bGefunden As Boolean
        iZaehler = 1
        Do Until iZaehler > 200
            asSpracharray(iZaehler) = astSprachen(iZaehler + 1).Spanisch
            iZaehler = iZaehler + 1
        Loop

        For Each ctlCtrol In CollectedControls(Me)
            iZaehler = 150
            Do Until iZaehler > 3050
                bGefunden = ctlCtrol.Name() = astSprachen(iZaehler).Control

                If bGefunden = True Then
                    ctlCtrol.Text() = astSprachen(iZaehler).Spanisch
                End If

                iZaehler = iZaehler + 1
            Loop
        Next

        Parameter.parameter()
        bAktuelleSprache = 4
        Baum_Aktuallisieren()
    End Sub
    


    ''' <summary>
    ''' Runs on every TWK_Uebersicht tick: graphics first, then vis(). Nothing here catches
    ''' exceptions.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TWK_Uebersicht.Tick
        'Timer aufruf notwendig bei sperrung timer wird keine Prozedur durchgeführt

        Darstellung.grafik_anzeigen()
        vis()

    End Sub
    ''' <summary>
    ''' Refreshes all fault and state data in one pass, group by group. Only slots whose configured
    ''' number is above zero are read, so unconfigured slots cost no ADS traffic. Reads happen in
    ''' order, so an exception stops the rest of the pass, and values after the failing read keep
    ''' their previous poll's contents.
    ''' </summary>
    Public Sub Fehler()
        Try
            Dim iII As Integer = 1
            ' Slots 1 to 50 of the A valves; index 0 is never read.
            While iII <= 50
                If ST_Archiv.astA_Ventil(iII).bVentilNummer > 0 Then

                    abA_Ventil_offen(iII) = adsClient.ReadAny(aiA_Ventil_offen_uebertragung(iII), GetType(Byte))
                    abA_Ventil_zu(iII) = adsClient.ReadAny(aiA_Ventil_zu_uebertragung(iII), GetType(Byte))

                    ' The ReadAny overload with an Integer() type and the argument {8} returns a
                    ' new eight-element array, which replaces the stored timestamp array.
                    ST_Archiv.astFehlermeldungen_A_Ventil(iII).asZeitstempelKommt_D = adsClient.ReadAny(Fehler_a_ZeitKommt_D(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_A_Ventil(iII).asZeitstempelKommt_T = adsClient.ReadAny(Fehler_a_ZeitKommt_T(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_A_Ventil(iII).asZeitstempelGeht_D = adsClient.ReadAny(Fehler_a_ZeitGeht_D(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_A_Ventil(iII).asZeitstempelGeht_T = adsClient.ReadAny(Fehler_a_ZeitGeht_T(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_A_Ventil(iII).bStoerung = adsClient.ReadAny(aiFehler_A_Ventil_ueberagung(iII), GetType(Byte))
                End If


                iII += 1
            End While


            iII = 1
            ' Only ten slots, 1 to 10, exist for B valves, unlike the 50 of the A and C groups.
            While iII <= 10


                If ST_Archiv.astB_Ventil(iII).bVentilNummer > 0 Then


                    abB_Ventil_offen(iII) = adsClient.ReadAny(aiB_Ventil_offen_uebertragung(iII), GetType(Byte))
                    abB_Ventil_zu(iII) = adsClient.ReadAny(aiB_Ventil_zu_uebertragung(iII), GetType(Byte))

                    ST_Archiv.astFehlermeldungen_B_Ventil(iII).asZeitstempelKommt_D = adsClient.ReadAny(aiFehler_B_Ventil_ZeitKommt_D(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_B_Ventil(iII).asZeitstempelKommt_T = adsClient.ReadAny(aiFehler_B_Ventil_ZeitKommt_T(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_B_Ventil(iII).asZeitstempelGeht_D = adsClient.ReadAny(aiFehler_B_Ventil_ZeitGeht_D(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_B_Ventil(iII).asZeitstempelGeht_T = adsClient.ReadAny(aiFehler_B_Ventil_ZeitGeht_T(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_B_Ventil(iII).bStoerung = adsClient.ReadAny(aiFehler_B_Ventil_ueberagung(iII), GetType(Byte))
                End If

                iII += 1
            End While


            iII = 1
            ' C valves 1 to 50. Here the open and closed states are read after the fault record,
            ' not before it.
            While iII <= 50
                If ST_Archiv.astC_Ventil(iII).bVentilNummer > 0 Then

                    ST_Archiv.astFehlermeldungen_C_Ventil(iII).asZeitstempelKommt_D = adsClient.ReadAny(aiFehler_C_Ventil_ZeitKommt_D(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_C_Ventil(iII).asZeitstempelKommt_T = adsClient.ReadAny(aiFehler_C_Ventil_ZeitKommt_T(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_C_Ventil(iII).asZeitstempelGeht_D = adsClient.ReadAny(aiFehler_C_Ventil_ZeitGeht_D(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_C_Ventil(iII).asZeitstempelGeht_T = adsClient.ReadAny(aiFehler_C_Ventil_ZeitGeht_T(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_C_Ventil(iII).bStoerung = adsClient.ReadAny(aiFehler_C_Ventil_ueberagung(iII), GetType(Byte))

                    abC_Ventil_offen(iII) = adsClient.ReadAny(aiC_Ventil_offen_uebertragung(iII), GetType(Byte))
                    abC_Ventil_zu(iII) = adsClient.ReadAny(aiC_Ventil_zu_uebertragung(iII), GetType(Byte))
                End If

                iII += 1
            End While
            iII = 1
            ' Drains 1 to 50. Besides the drain fault record, this also reads into
            ' abC_Ventil_offen/zu through the C valve handles and into the two aiEntwaesserungen
            ' arrays, so for configured drains, those C slots are written twice in one pass.
            While iII <= 50
                If ST_Archiv.astEntwaesserungen(iII).bVentilNummer > 0 Then
                    ST_Archiv.astFehlermeldungen_Entwaesserungen(iII).asZeitstempelKommt_D = adsClient.ReadAny(aiFehler_Entwaesserungen_ZeitKommt_D(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_Entwaesserungen(iII).asZeitstempelKommt_T = adsClient.ReadAny(aiFehler_Entwaesserungen_ZeitKommt_T(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_Entwaesserungen(iII).asZeitstempelGeht_D = adsClient.ReadAny(aiFehler_Entwaesserungen_ZeitGeht_D(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_Entwaesserungen(iII).asZeitstempelGeht_T = adsClient.ReadAny(aiFehler_Entwaesserungen_ZeitGeht_T(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_Entwaesserungen(iII).bStoerung = adsClient.ReadAny(aiFehler_Entwaesserung_uebertragung(iII), GetType(Byte))

                    abC_Ventil_offen(iII) = adsClient.ReadAny(aiC_Ventil_offen_uebertragung(iII), GetType(Byte))
                    abC_Ventil_zu(iII) = adsClient.ReadAny(aiC_Ventil_zu_uebertragung(iII), GetType(Byte))
                    aiEntwaesserungen_offen_uebertragung(iII) = adsClient.ReadAny(iDB_Entwaesserung_uebertragen(iII), GetType(Byte))
                    aiEntwaesserungen_zu_uebertragung(iII) = adsClient.ReadAny(DB_E_z_ue(iII), GetType(Byte))
                End If

                iII += 1
            End While

            iII = 1
            ' Volume sensors 1 to 50 deliver a single Single value each, with no timestamp record.
            While iII <= 50
                If (ST_Archiv.astVolumen_Sensoren(iII).bSensorNummer > 0) Then
                    asVolumenSensor_volumen(iII) = adsClient.ReadAny(aiFehler_VolumenSensorenl_uebertragung(iII), GetType(Single))

                End If

                iII += 1
            End While
            iII = 1

            ' The temperature sensor loop runs to 51, one slot past the other 50-slot groups.
            While iII <= 51
                If (ST_Archiv.astTemperatur_Sensoren(iII).bSensorNummer > 0) Then
                    asTemperaturSensor_Temperatur(iII) = adsClient.ReadAny(aiFehler_TemperaturSensoren_uebertragung(iII), GetType(Single))
                    ST_Archiv.astFehlermeldungen_TemperaturSensoren(iII).asZeitstempelKommt_D = adsClient.ReadAny(aiFehler_TemperaturSensoren_ZeitKommt_D(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_TemperaturSensoren(iII).asZeitstempelKommt_T = adsClient.ReadAny(aiFehler_TemperaturSensoren_ZeitKommt_T(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_TemperaturSensoren(iII).asZeitstempelGeht_D = adsClient.ReadAny(aiFehler_TemperaturSensoren_ZeitGeht_D(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_TemperaturSensoren(iII).asZeitstempelGeht_T = adsClient.ReadAny(aiFehler_TemperaturSensoren_ZeitGeht_T(iII), GetType(Integer()), (New Integer() {8}))
                    ST_Archiv.astFehlermeldungen_TemperaturSensoren(iII).bStoerung = adsClient.ReadAny(aiFehler_TemperaturSensoren_ueberagung(iII), GetType(Byte))
                End If

                iII = iII + 1
            End While
            iII = 1
            ' Hot water sensors 1 to 100 read a temperature and three threshold or disinfection
            ' flag bytes, with no timestamp record.
            While iII <= 100


                If ST_Archiv.astTemperaturSensorWarmWasser(iII).bSensorNummer > 0 Then
                    asTemperaturSensorWarmWasser_Temperatur(iII) = adsClient.ReadAny(aiFehler_TemperaturSensorenWarmWasser_uebertragung(iII), GetType(Single))
                    bMinTemperaturschwelle_WarmWasser(iII) = adsClient.ReadAny(bMinTemperaturschwelle_ue_TWW(iII), GetType(Byte))
                    bMaxTemperaturschwelle_WarmWasser(iII) = adsClient.ReadAny(bMaxTemperaturschwelle_ue_TWW(iII), GetType(Byte))
                    bThermischeDesinfektion_WarmWasser(iII) = adsClient.ReadAny(bThermischeDesinfektion_ue_TWW(iII), GetType(Byte))
                End If
                iII = iII + 1
            End While
            ' The general fault record is a single structure, read once per pass rather than per
            ' index.
            ST_Archiv.astFehlermeldungen_Allgemein.asZeitstempelKommt_D = adsClient.ReadAny(aiFehler_Allgemein_ZeitKommt_D, GetType(Integer()), (New Integer() {8}))
            ST_Archiv.astFehlermeldungen_Allgemein.asZeitstempelKommt_T = adsClient.ReadAny(aiFehler_Allgemein_ZeitKommt_T, GetType(Integer()), (New Integer() {8}))
            ST_Archiv.astFehlermeldungen_Allgemein.asZeitstempelGeht_D = adsClient.ReadAny(aiFehler_Allgemein_ZeitGeht_D, GetType(Integer()), (New Integer() {8}))
            ST_Archiv.astFehlermeldungen_Allgemein.asZeitstempelGeht_T = adsClient.ReadAny(aiFehler_Allgemein_ZeitGeht_T, GetType(Integer()), (New Integer() {8}))
            ST_Archiv.astFehlermeldungen_Allgemein.bStoerung = adsClient.ReadAny(Fehler_all_ueber, GetType(Byte))
            bQuitdone = adsClient.ReadAny(iQuitdone_uebertragung, GetType(Byte))

            ' Time and date are read last, so they refresh only when every earlier read in the
            ' pass has succeeded.
            iAktuelleZeit = adsClient.ReadAny(iverbindung_AktuelleZeit, GetType(Integer))
            udiAktuellesDatum = adsClient.ReadAny(udiverbindung_AktuellesDatum, GetType(Integer))


        Catch
            ' Any exception in the pass, from ADS or from a missing array slot, lands here. It
            ' resets the button to the offline image and text (entry 88) and shows message 89. The
            ' client is not disposed here; the next click on the button does that.
            bOnline = 0
            ToolStripButton9.Image = ImageList1.Images(1)
            ToolStripButton9.Text = asSpracharray(88)
            bFehlerVerbindungen = 0
            MsgBox(asSpracharray(89))
        End Try
    End Sub



    ''' <summary>
    ''' Toggles the connection. When bOnline is 0, the current client is disposed, the list view is
    ''' rebuilt and Verbindung() is called. Otherwise the display is switched to offline and the
    ''' client is disposed.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        If bOnline = 0 Then

            adsClient.Dispose()

            ' The wait cursor is not reset in this handler.
            Me.Cursor = Cursors.WaitCursor
            ToolStripButton9.Image = ImageList1.Images(1)
            ToolStripButton9.Text = asSpracharray(90)
            Console.Write("Online gedrückt               ")
            bFehlerVerbindungen = 1


            ' Listview Columns hinzufügen bzw. Formatieren
            ListView1.Clear()
            ListView1.GridLines = True

            ' Column 0 is only one pixel wide. Headers 1 to 6 come from asSpracharray, so they
            ' show the language that was active when the connection was opened.
            ListView1.Columns.Insert(0, "", 1, HorizontalAlignment.Center)
            ListView1.Columns.Insert(1, asSpracharray(9), 60, HorizontalAlignment.Center)
            ListView1.Columns.Insert(2, asSpracharray(39), 130, HorizontalAlignment.Center)
            ListView1.Columns.Insert(3, asSpracharray(40), 80, HorizontalAlignment.Center)
            ListView1.Columns.Insert(4, asSpracharray(41), 100, HorizontalAlignment.Center)
            ListView1.Columns.Insert(5, asSpracharray(12), 100, HorizontalAlignment.Center)
            ListView1.Columns.Insert(6, asSpracharray(13), 230, HorizontalAlignment.Center)


            Verbindung()

        Else
            ' Offline branch: four checkboxes are unchecked and two menu items are greyed out
            ' before the client is disposed.
            CheckBox1.Checked = False
            CheckBox22.Checked = False
            CheckBox7.Checked = False
            CheckBox20.Checked = False
            bOnline = 0
            ToolStripButton9.Image = ImageList1.Images(1)
            ToolStripButton9.Text = asSpracharray(88)

            ÜbertragenToolStripMenuItem.Enabled = False
            ÜbertragenToolStripMenuItem.ForeColor = Color.Gray
            ToolStripMenuItem2.Enabled = False
            ToolStripMenuItem2.ForeColor = Color.Gray


            ' Disposed after the UI has been reset, so a failure here leaves the display already
            ' showing offline.
            adsClient.Dispose()
            bFehlerVerbindungen = 0

            bOnline = 0
            ToolStripButton9.Image = ImageList1.Images(1)


            ToolStripButton9.Text = asSpracharray(88)

        End If
    End Sub

End Class
