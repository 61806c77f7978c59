Partial Class main
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.Label337.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label337.ForeColor = System.Drawing.Color.Black
        Me.Label337.Name = "Label337"
        resources.ApplyResources(Me.Startzeit_sekunden_a_4, "Startzeit_sekunden_a_4")
        Me.Startzeit_sekunden_a_4.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.Startzeit_sekunden_a_4.Name = "Startzeit_sekunden_a_4"
        resources.ApplyResources(Me.Label338, "Label338")
        Me.Label338.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label338.ForeColor = System.Drawing.Color.Black
        Me.Label338.Name = "Label338"
        Me.Label338.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_Minuten_4Intervall_A_Ventile, "nud_Startzeit_Minuten_4Intervall_A_Ventile")
        Me.nud_Startzeit_Minuten_4Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_4Intervall_A_Ventile.Name = "nud_Startzeit_Minuten_4Intervall_A_Ventile"
        resources.ApplyResources(Me.Label339, "Label339")
        Me.Label339.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label339.ForeColor = System.Drawing.Color.Black
        Me.Label339.Name = "Label339"
        Me.Startzeit_stunden_a_4.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.Startzeit_stunden_a_4, "Startzeit_stunden_a_4")
        Me.Startzeit_stunden_a_4.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.Startzeit_stunden_a_4.Name = "Startzeit_stunden_a_4"
        Me.TabPage25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage25.Controls.Add(Me.Label340)
        Me.TabPage25.Controls.Add(Me.nud_Dauer_Sekunden_5Intervall_A_Ventile)
        Me.TabPage25.Controls.Add(Me.Label341)
        Me.TabPage25.Controls.Add(Me.Label342)
        Me.TabPage25.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile)
        Me.TabPage25.Controls.Add(Me.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile)
        Me.TabPage25.Controls.Add(Me.Label343)
        Me.TabPage25.Controls.Add(Me.nud_Spuelmenge_5Intervall_A_Ventile)
        Me.TabPage25.Controls.Add(Me.Label344)
        Me.TabPage25.Controls.Add(Me.Label345)
        Me.TabPage25.Controls.Add(Me.Label346)
        Me.TabPage25.Controls.Add(Me.nud_Dauer_Minuten_5Intervall_A_Ventile)
        Me.TabPage25.Controls.Add(Me.Label347)
        Me.TabPage25.Controls.Add(Me.Label348)
        Me.TabPage25.Controls.Add(Me.Label349)
        Me.TabPage25.Controls.Add(Me.Startzeit_sekunden_a_5)
        Me.TabPage25.Controls.Add(Me.Label350)
        Me.TabPage25.Controls.Add(Me.nud_Startzeit_Minuten_5Intervall_A_Ventile)
        Me.TabPage25.Controls.Add(Me.Label351)
        Me.TabPage25.Controls.Add(Me.nud_Startzeit_Stunden_5Intervall_A_Ventile)
        resources.ApplyResources(Me.TabPage25, "TabPage25")
        Me.TabPage25.Name = "TabPage25"
        resources.ApplyResources(Me.Label340, "Label340")
        Me.Label340.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label340.ForeColor = System.Drawing.Color.Black
        Me.Label340.Name = "Label340"
        Me.Label340.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Sekunden_5Intervall_A_Ventile, "nud_Dauer_Sekunden_5Intervall_A_Ventile")
        Me.nud_Dauer_Sekunden_5Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_5Intervall_A_Ventile.Name = "nud_Dauer_Sekunden_5Intervall_A_Ventile"
        resources.ApplyResources(Me.Label341, "Label341")
        Me.Label341.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label341.ForeColor = System.Drawing.Color.Black
        Me.Label341.Name = "Label341"
        Me.Label341.Tag = "2"
        resources.ApplyResources(Me.Label342, "Label342")
        Me.Label342.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label342.ForeColor = System.Drawing.Color.Black
        Me.Label342.Name = "Label342"
        Me.Label342.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile, "nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile.Name = "nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile, "nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile")
        Me.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Name = "nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile"
        Me.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile.Value = New Decimal(New Integer() {10, 0, 0, 0})
        resources.ApplyResources(Me.Label343, "Label343")
        Me.Label343.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label343.ForeColor = System.Drawing.Color.Black
        Me.Label343.Name = "Label343"
        Me.Label343.Tag = "2"
        resources.ApplyResources(Me.nud_Spuelmenge_5Intervall_A_Ventile, "nud_Spuelmenge_5Intervall_A_Ventile")
        Me.nud_Spuelmenge_5Intervall_A_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_5Intervall_A_Ventile.Name = "nud_Spuelmenge_5Intervall_A_Ventile"
        resources.ApplyResources(Me.Label344, "Label344")
        Me.Label344.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label344.ForeColor = System.Drawing.Color.Black
        Me.Label344.Name = "Label344"
        Me.Label344.Tag = "2"
        resources.ApplyResources(Me.Label345, "Label345")
        Me.Label345.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label345.ForeColor = System.Drawing.Color.Black
        Me.Label345.Name = "Label345"
        Me.Label345.Tag = "2"
        resources.ApplyResources(Me.Label346, "Label346")
        Me.Label346.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label346.ForeColor = System.Drawing.Color.Black
        Me.Label346.Name = "Label346"
        Me.Label346.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Minuten_5Intervall_A_Ventile, "nud_Dauer_Minuten_5Intervall_A_Ventile")
        Me.nud_Dauer_Minuten_5Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_5Intervall_A_Ventile.Name = "nud_Dauer_Minuten_5Intervall_A_Ventile"
        resources.ApplyResources(Me.Label347, "Label347")
        Me.Label347.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label347.ForeColor = System.Drawing.Color.Black
        Me.Label347.Name = "Label347"
        Me.Label347.Tag = "2"
        resources.ApplyResources(Me.Label348, "Label348")
        Me.Label348.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label348.ForeColor = System.Drawing.Color.Black
        Me.Label348.Name = "Label348"
        Me.Label348.Tag = "2"
        resources.ApplyResources(Me.Label349, "Label349")
        Me.Label349.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label349.ForeColor = System.Drawing.Color.Black
        Me.Label349.Name = "Label349"
        resources.ApplyResources(Me.Startzeit_sekunden_a_5, "Startzeit_sekunden_a_5")
        Me.Startzeit_sekunden_a_5.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.Startzeit_sekunden_a_5.Name = "Startzeit_sekunden_a_5"
        resources.ApplyResources(Me.Label350, "Label350")
        Me.Label350.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label350.ForeColor = System.Drawing.Color.Black
        Me.Label350.Name = "Label350"
        Me.Label350.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_Minuten_5Intervall_A_Ventile, "nud_Startzeit_Minuten_5Intervall_A_Ventile")
        Me.nud_Startzeit_Minuten_5Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_5Intervall_A_Ventile.Name = "nud_Startzeit_Minuten_5Intervall_A_Ventile"
        resources.ApplyResources(Me.Label351, "Label351")
        Me.Label351.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label351.ForeColor = System.Drawing.Color.Black
        Me.Label351.Name = "Label351"
        Me.nud_Startzeit_Stunden_5Intervall_A_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_Stunden_5Intervall_A_Ventile, "nud_Startzeit_Stunden_5Intervall_A_Ventile")
        Me.nud_Startzeit_Stunden_5Intervall_A_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_Stunden_5Intervall_A_Ventile.Name = "nud_Startzeit_Stunden_5Intervall_A_Ventile"
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Controls.Add(Me.Label629)
        Me.Panel8.Controls.Add(Me.cb_Volumen_Sensor_A_Ventile)
        Me.Panel8.Controls.Add(Me.Label138)
        Me.Panel8.Controls.Add(Me.cb_Nenngroesse_A_Ventile)
        Me.Panel8.Controls.Add(Me.Label136)
        Me.Panel8.Controls.Add(Me.cb_Temperatur_Sensor_A_Ventile)
        Me.Panel8.Controls.Add(Me.Label94)
        Me.Panel8.Controls.Add(Me.CbRoutine_Wochentag_a)
        Me.Panel8.Controls.Add(Me.nud_Routine_Dauer_Sekunden_A_Ventile)
        Me.Panel8.Controls.Add(Me.Label86)
        Me.Panel8.Controls.Add(Me.Label87)
        Me.Panel8.Controls.Add(Me.Label80)
        Me.Panel8.Controls.Add(Me.Label88)
        Me.Panel8.Controls.Add(Me.cb_zugeordnetes_BVentil_A_Ventile)
        Me.Panel8.Controls.Add(Me.Label18)
        Me.Panel8.Controls.Add(Me.nud_Routine_Dauer_Minuten_A_Ventile)
        Me.Panel8.Controls.Add(Me.Label12)
        Me.Panel8.Controls.Add(Me.cb_Programmtyp_A_Ventile)
        Me.Panel8.Controls.Add(Me.Label90)
        Me.Panel8.Controls.Add(Me.Label89)
        Me.Panel8.Controls.Add(Me.Label92)
        Me.Panel8.Controls.Add(Me.Label93)
        Me.Panel8.Controls.Add(Me.nud_Routine_Startzeit_Minuten_A_Ventile)
        Me.Panel8.Controls.Add(Me.nud_Routine_Startzeit_Stunden_A_Ventile)
        Me.Panel8.Controls.Add(Me.nud_Routine_Startzeit_Sekunden_A_Ventile)
        Me.Panel8.Controls.Add(Me.Label91)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        resources.ApplyResources(Me.Label629, "Label629")
        Me.Label629.BackColor = System.Drawing.Color.Silver
        Me.Label629.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label629.Name = "Label629"
        Me.Label629.Tag = "2"
        resources.ApplyResources(Me.cb_Volumen_Sensor_A_Ventile, "cb_Volumen_Sensor_A_Ventile")
        Me.cb_Volumen_Sensor_A_Ventile.FormattingEnabled = True
        Me.cb_Volumen_Sensor_A_Ventile.Name = "cb_Volumen_Sensor_A_Ventile"
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.BackColor = System.Drawing.Color.Silver
        Me.Label138.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label138.Name = "Label138"
        Me.Label138.Tag = "2"
        resources.ApplyResources(Me.cb_Nenngroesse_A_Ventile, "cb_Nenngroesse_A_Ventile")
        Me.cb_Nenngroesse_A_Ventile.FormattingEnabled = True
        Me.cb_Nenngroesse_A_Ventile.Name = "cb_Nenngroesse_A_Ventile"
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.BackColor = System.Drawing.Color.Silver
        Me.Label136.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label136.Name = "Label136"
        Me.Label136.Tag = "2"
        resources.ApplyResources(Me.cb_Temperatur_Sensor_A_Ventile, "cb_Temperatur_Sensor_A_Ventile")
        Me.cb_Temperatur_Sensor_A_Ventile.FormattingEnabled = True
        Me.cb_Temperatur_Sensor_A_Ventile.Name = "cb_Temperatur_Sensor_A_Ventile"
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label94.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label94.Name = "Label94"
        Me.Label94.Tag = "2"
        resources.ApplyResources(Me.CbRoutine_Wochentag_a, "CbRoutine_Wochentag_a")
        Me.CbRoutine_Wochentag_a.FormattingEnabled = True
        Me.CbRoutine_Wochentag_a.Name = "CbRoutine_Wochentag_a"
        Me.nud_Routine_Dauer_Sekunden_A_Ventile.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        resources.ApplyResources(Me.nud_Routine_Dauer_Sekunden_A_Ventile, "nud_Routine_Dauer_Sekunden_A_Ventile")
        Me.nud_Routine_Dauer_Sekunden_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Routine_Dauer_Sekunden_A_Ventile.Name = "nud_Routine_Dauer_Sekunden_A_Ventile"
        Me.nud_Routine_Dauer_Sekunden_A_Ventile.Value = New Decimal(New Integer() {30, 0, 0, 0})
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.BackColor = System.Drawing.Color.Silver
        Me.Label86.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label86.Name = "Label86"
        Me.Label86.Tag = "2"
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.BackColor = System.Drawing.Color.Silver
        Me.Label87.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label87.Name = "Label87"
        Me.Label87.Tag = "2"
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.BackColor = System.Drawing.Color.Silver
        Me.Label80.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label80.Name = "Label80"
        Me.Label80.Tag = "2"
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.BackColor = System.Drawing.Color.Silver
        Me.Label88.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label88.Name = "Label88"
        Me.Label88.Tag = "2"
        resources.ApplyResources(Me.cb_zugeordnetes_BVentil_A_Ventile, "cb_zugeordnetes_BVentil_A_Ventile")
        Me.cb_zugeordnetes_BVentil_A_Ventile.FormattingEnabled = True
        Me.cb_zugeordnetes_BVentil_A_Ventile.Items.AddRange(New Object() {resources.GetString("cb_zugeordnetes_BVentil_A_Ventile.Items"), resources.GetString("cb_zugeordnetes_BVentil_A_Ventile.Items1"), resources.GetString("cb_zugeordnetes_BVentil_A_Ventile.Items2"), resources.GetString("cb_zugeordnetes_BVentil_A_Ventile.Items3"), resources.GetString("cb_zugeordnetes_BVentil_A_Ventile.Items4"), resources.GetString("cb_zugeordnetes_BVentil_A_Ventile.Items5"), resources.GetString("cb_zugeordnetes_BVentil_A_Ventile.Items6"), resources.GetString("cb_zugeordnetes_BVentil_A_Ventile.Items7"), resources.GetString("cb_zugeordnetes_BVentil_A_Ventile.Items8"), resources.GetString("cb_zugeordnetes_BVentil_A_Ventile.Items9")})
        Me.cb_zugeordnetes_BVentil_A_Ventile.Name = "cb_zugeordnetes_BVentil_A_Ventile"
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.BackColor = System.Drawing.Color.Silver
        Me.Label18.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label18.Name = "Label18"
        Me.Label18.Tag = "2"
        resources.ApplyResources(Me.nud_Routine_Dauer_Minuten_A_Ventile, "nud_Routine_Dauer_Minuten_A_Ventile")
        Me.nud_Routine_Dauer_Minuten_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Routine_Dauer_Minuten_A_Ventile.Name = "nud_Routine_Dauer_Minuten_A_Ventile"
        Me.nud_Routine_Dauer_Minuten_A_Ventile.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.Color.Silver
        Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label12.Name = "Label12"
        Me.Label12.Tag = "2"
        resources.ApplyResources(Me.cb_Programmtyp_A_Ventile, "cb_Programmtyp_A_Ventile")
        Me.cb_Programmtyp_A_Ventile.FormattingEnabled = True
        Me.cb_Programmtyp_A_Ventile.Items.AddRange(New Object() {resources.GetString("cb_Programmtyp_A_Ventile.Items"), resources.GetString("cb_Programmtyp_A_Ventile.Items1"), resources.GetString("cb_Programmtyp_A_Ventile.Items2"), resources.GetString("cb_Programmtyp_A_Ventile.Items3")})
        Me.cb_Programmtyp_A_Ventile.Name = "cb_Programmtyp_A_Ventile"
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.BackColor = System.Drawing.Color.Silver
        Me.Label90.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label90.Name = "Label90"
        Me.Label90.Tag = "2"
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.BackColor = System.Drawing.Color.Silver
        Me.Label89.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label89.Name = "Label89"
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.BackColor = System.Drawing.Color.Silver
        Me.Label92.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label92.Name = "Label92"
        Me.Label92.Tag = "2"
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.BackColor = System.Drawing.Color.Silver
        Me.Label93.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label93.Name = "Label93"
        resources.ApplyResources(Me.nud_Routine_Startzeit_Minuten_A_Ventile, "nud_Routine_Startzeit_Minuten_A_Ventile")
        Me.nud_Routine_Startzeit_Minuten_A_Ventile.Name = "nud_Routine_Startzeit_Minuten_A_Ventile"
        Me.nud_Routine_Startzeit_Stunden_A_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Routine_Startzeit_Stunden_A_Ventile, "nud_Routine_Startzeit_Stunden_A_Ventile")
        Me.nud_Routine_Startzeit_Stunden_A_Ventile.InterceptArrowKeys = False
        Me.nud_Routine_Startzeit_Stunden_A_Ventile.Name = "nud_Routine_Startzeit_Stunden_A_Ventile"
        Me.nud_Routine_Startzeit_Stunden_A_Ventile.Value = New Decimal(New Integer() {10, 0, 0, 0})
        resources.ApplyResources(Me.nud_Routine_Startzeit_Sekunden_A_Ventile, "nud_Routine_Startzeit_Sekunden_A_Ventile")
        Me.nud_Routine_Startzeit_Sekunden_A_Ventile.Name = "nud_Routine_Startzeit_Sekunden_A_Ventile"
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.BackColor = System.Drawing.Color.Silver
        Me.Label91.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label91.Name = "Label91"
        Me.Panel7.BackColor = System.Drawing.Color.Gray
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.cb_Ventil_Nummer_A_Ventile)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.tb_Kommentar_A_Ventile)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.tb_Ventil_Name_A_Ventile)
        Me.Panel7.Controls.Add(Me.cb_Kanal_Nummer_A_Ventile)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Gray
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.Name = "Label1"
        Me.Label1.Tag = "2"
        Me.cb_Ventil_Nummer_A_Ventile.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cb_Ventil_Nummer_A_Ventile, "cb_Ventil_Nummer_A_Ventile")
        Me.cb_Ventil_Nummer_A_Ventile.FormattingEnabled = True
        Me.cb_Ventil_Nummer_A_Ventile.Name = "cb_Ventil_Nummer_A_Ventile"
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BackColor = System.Drawing.Color.Gray
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label14.Name = "Label14"
        Me.Label14.Tag = "2"
        resources.ApplyResources(Me.tb_Kommentar_A_Ventile, "tb_Kommentar_A_Ventile")
        Me.tb_Kommentar_A_Ventile.Name = "tb_Kommentar_A_Ventile"
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Gray
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label11.Name = "Label11"
        Me.Label11.Tag = "2"
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.Gray
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label10.Name = "Label10"
        Me.Label10.Tag = "2"
        resources.ApplyResources(Me.tb_Ventil_Name_A_Ventile, "tb_Ventil_Name_A_Ventile")
        Me.tb_Ventil_Name_A_Ventile.Name = "tb_Ventil_Name_A_Ventile"
        resources.ApplyResources(Me.cb_Kanal_Nummer_A_Ventile, "cb_Kanal_Nummer_A_Ventile")
        Me.cb_Kanal_Nummer_A_Ventile.FormattingEnabled = True
        Me.cb_Kanal_Nummer_A_Ventile.Name = "cb_Kanal_Nummer_A_Ventile"
        Me.Panel1.BackColor = System.Drawing.Color.Yellow
        Me.Panel1.Controls.Add(Me.Label48)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.BackColor = System.Drawing.Color.Yellow
        Me.Label48.Name = "Label48"
        Me.Label48.Tag = "2"
        Me.btn_A_Ventile_entfernen.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btn_A_Ventile_entfernen, "btn_A_Ventile_entfernen")
        Me.btn_A_Ventile_entfernen.Name = "btn_A_Ventile_entfernen"
        Me.btn_A_Ventile_entfernen.Tag = "2"
        Me.btn_A_Ventile_entfernen.UseVisualStyleBackColor = False
        Me.btn_A_Ventile_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btn_A_Ventile_OK, "btn_A_Ventile_OK")
        Me.btn_A_Ventile_OK.Name = "btn_A_Ventile_OK"
        Me.btn_A_Ventile_OK.Tag = "2"
        Me.btn_A_Ventile_OK.UseVisualStyleBackColor = False
        Me.TabPage4.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TabPage4.Controls.Add(Me.Panel6)
        Me.TabPage4.Controls.Add(Me.Panel5)
        Me.TabPage4.Controls.Add(Me.Panel3)
        Me.TabPage4.Controls.Add(Me.Panel2)
        Me.TabPage4.Controls.Add(Me.entfernen_b)
        Me.TabPage4.Controls.Add(Me.speichern_b)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.Panel6.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel6.Controls.Add(Me.btEinfuegen_W_B)
        Me.Panel6.Controls.Add(Me.btEinfuegen_T_B)
        Me.Panel6.Controls.Add(Me.btKopieren_W_B)
        Me.Panel6.Controls.Add(Me.btKopieren_T_B)
        Me.Panel6.Controls.Add(Me.Button54)
        Me.Panel6.Controls.Add(Me.Button55)
        Me.Panel6.Controls.Add(Me.Label85)
        Me.Panel6.Controls.Add(Me.cb_Wochentag_B_Ventile)
        Me.Panel6.Controls.Add(Me.zeiten_b)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        Me.btEinfuegen_W_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btEinfuegen_W_B, "btEinfuegen_W_B")
        Me.btEinfuegen_W_B.Name = "btEinfuegen_W_B"
        Me.btEinfuegen_W_B.Tag = "2"
        Me.btEinfuegen_W_B.UseVisualStyleBackColor = False
        Me.btEinfuegen_T_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btEinfuegen_T_B, "btEinfuegen_T_B")
        Me.btEinfuegen_T_B.Name = "btEinfuegen_T_B"
        Me.btEinfuegen_T_B.Tag = "2"
        Me.btEinfuegen_T_B.UseVisualStyleBackColor = False
        Me.btKopieren_W_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btKopieren_W_B, "btKopieren_W_B")
        Me.btKopieren_W_B.Name = "btKopieren_W_B"
        Me.btKopieren_W_B.Tag = "2"
        Me.btKopieren_W_B.UseVisualStyleBackColor = False
        Me.btKopieren_T_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btKopieren_T_B, "btKopieren_T_B")
        Me.btKopieren_T_B.Name = "btKopieren_T_B"
        Me.btKopieren_T_B.Tag = "2"
        Me.btKopieren_T_B.UseVisualStyleBackColor = False
        Me.Button54.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button54, "Button54")
        Me.Button54.Name = "Button54"
        Me.Button54.Tag = "2"
        Me.Button54.UseVisualStyleBackColor = False
        Me.Button55.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button55, "Button55")
        Me.Button55.Name = "Button55"
        Me.Button55.Tag = "2"
        Me.Button55.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label85.Name = "Label85"
        Me.Label85.Tag = "2"
        resources.ApplyResources(Me.cb_Wochentag_B_Ventile, "cb_Wochentag_B_Ventile")
        Me.cb_Wochentag_B_Ventile.FormattingEnabled = True
        Me.cb_Wochentag_B_Ventile.Name = "cb_Wochentag_B_Ventile"
        Me.zeiten_b.Controls.Add(Me.TabPage26)
        Me.zeiten_b.Controls.Add(Me.TabPage27)
        Me.zeiten_b.Controls.Add(Me.TabPage28)
        Me.zeiten_b.Controls.Add(Me.TabPage29)
        Me.zeiten_b.Controls.Add(Me.TabPage30)
        resources.ApplyResources(Me.zeiten_b, "zeiten_b")
        Me.zeiten_b.Name = "zeiten_b"
        Me.zeiten_b.SelectedIndex = 0
        Me.TabPage26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage26.Controls.Add(Me.Label352)
        Me.TabPage26.Controls.Add(Me.nud_Dauer_Sekunden_1Intervall_B_Ventile)
        Me.TabPage26.Controls.Add(Me.Label353)
        Me.TabPage26.Controls.Add(Me.Label354)
        Me.TabPage26.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile)
        Me.TabPage26.Controls.Add(Me.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile)
        Me.TabPage26.Controls.Add(Me.Label355)
        Me.TabPage26.Controls.Add(Me.nud_Spuelmenge_1Intervall_B_Ventile)
        Me.TabPage26.Controls.Add(Me.Label356)
        Me.TabPage26.Controls.Add(Me.Label357)
        Me.TabPage26.Controls.Add(Me.Label358)
        Me.TabPage26.Controls.Add(Me.nud_Dauer_Minuten_1Intervall_B_Ventile)
        Me.TabPage26.Controls.Add(Me.Label359)
        Me.TabPage26.Controls.Add(Me.Label360)
        Me.TabPage26.Controls.Add(Me.Label361)
        Me.TabPage26.Controls.Add(Me.nud_Startzeit_Sekunden_1Intervall_B_Ventile)
        Me.TabPage26.Controls.Add(Me.Label362)
        Me.TabPage26.Controls.Add(Me.nud_Startzeit_Minuten_1Intervall_B_Ventile)
        Me.TabPage26.Controls.Add(Me.Label363)
        Me.TabPage26.Controls.Add(Me.nud_Startzeit_Stunden_1Intervall_B_Ventile)
        resources.ApplyResources(Me.TabPage26, "TabPage26")
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label352, "Label352")
        Me.Label352.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label352.ForeColor = System.Drawing.Color.Black
        Me.Label352.Name = "Label352"
        Me.Label352.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Sekunden_1Intervall_B_Ventile, "nud_Dauer_Sekunden_1Intervall_B_Ventile")
        Me.nud_Dauer_Sekunden_1Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_1Intervall_B_Ventile.Name = "nud_Dauer_Sekunden_1Intervall_B_Ventile"
        resources.ApplyResources(Me.Label353, "Label353")
        Me.Label353.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label353.ForeColor = System.Drawing.Color.Black
        Me.Label353.Name = "Label353"
        Me.Label353.Tag = "2"
        resources.ApplyResources(Me.Label354, "Label354")
        Me.Label354.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label354.ForeColor = System.Drawing.Color.Black
        Me.Label354.Name = "Label354"
        Me.Label354.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile, "nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Name = "nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile, "nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile")
        Me.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Name = "nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile"
        resources.ApplyResources(Me.Label355, "Label355")
        Me.Label355.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label355.ForeColor = System.Drawing.Color.Black
        Me.Label355.Name = "Label355"
        Me.Label355.Tag = "2"
        resources.ApplyResources(Me.nud_Spuelmenge_1Intervall_B_Ventile, "nud_Spuelmenge_1Intervall_B_Ventile")
        Me.nud_Spuelmenge_1Intervall_B_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_1Intervall_B_Ventile.Name = "nud_Spuelmenge_1Intervall_B_Ventile"
        resources.ApplyResources(Me.Label356, "Label356")
        Me.Label356.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label356.ForeColor = System.Drawing.Color.Black
        Me.Label356.Name = "Label356"
        Me.Label356.Tag = "2"
        resources.ApplyResources(Me.Label357, "Label357")
        Me.Label357.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label357.ForeColor = System.Drawing.Color.Black
        Me.Label357.Name = "Label357"
        Me.Label357.Tag = "2"
        resources.ApplyResources(Me.Label358, "Label358")
        Me.Label358.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label358.ForeColor = System.Drawing.Color.Black
        Me.Label358.Name = "Label358"
        Me.Label358.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Minuten_1Intervall_B_Ventile, "nud_Dauer_Minuten_1Intervall_B_Ventile")
        Me.nud_Dauer_Minuten_1Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_1Intervall_B_Ventile.Name = "nud_Dauer_Minuten_1Intervall_B_Ventile"
        resources.ApplyResources(Me.Label359, "Label359")
        Me.Label359.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label359.ForeColor = System.Drawing.Color.Black
        Me.Label359.Name = "Label359"
        Me.Label359.Tag = "2"
        resources.ApplyResources(Me.Label360, "Label360")
        Me.Label360.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label360.ForeColor = System.Drawing.Color.Black
        Me.Label360.Name = "Label360"
        Me.Label360.Tag = "2"
        resources.ApplyResources(Me.Label361, "Label361")
        Me.Label361.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label361.ForeColor = System.Drawing.Color.Black
        Me.Label361.Name = "Label361"
        resources.ApplyResources(Me.nud_Startzeit_Sekunden_1Intervall_B_Ventile, "nud_Startzeit_Sekunden_1Intervall_B_Ventile")
        Me.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Name = "nud_Startzeit_Sekunden_1Intervall_B_Ventile"
        resources.ApplyResources(Me.Label362, "Label362")
        Me.Label362.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label362.ForeColor = System.Drawing.Color.Black
        Me.Label362.Name = "Label362"
        Me.Label362.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_Minuten_1Intervall_B_Ventile, "nud_Startzeit_Minuten_1Intervall_B_Ventile")
        Me.nud_Startzeit_Minuten_1Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_1Intervall_B_Ventile.Name = "nud_Startzeit_Minuten_1Intervall_B_Ventile"
        resources.ApplyResources(Me.Label363, "Label363")
        Me.Label363.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label363.ForeColor = System.Drawing.Color.Black
        Me.Label363.Name = "Label363"
        Me.nud_Startzeit_Stunden_1Intervall_B_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_Stunden_1Intervall_B_Ventile, "nud_Startzeit_Stunden_1Intervall_B_Ventile")
        Me.nud_Startzeit_Stunden_1Intervall_B_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_Stunden_1Intervall_B_Ventile.Name = "nud_Startzeit_Stunden_1Intervall_B_Ventile"
        Me.TabPage27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage27.Controls.Add(Me.Label364)
        Me.TabPage27.Controls.Add(Me.nud_Dauer_Sekunden_2Intervall_B_Ventile)
        Me.TabPage27.Controls.Add(Me.Label365)
        Me.TabPage27.Controls.Add(Me.Label366)
        Me.TabPage27.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile)
        Me.TabPage27.Controls.Add(Me.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile)
        Me.TabPage27.Controls.Add(Me.Label367)
        Me.TabPage27.Controls.Add(Me.nud_Spuelmenge_2Intervall_B_Ventile)
        Me.TabPage27.Controls.Add(Me.Label368)
        Me.TabPage27.Controls.Add(Me.Label369)
        Me.TabPage27.Controls.Add(Me.Label370)
        Me.TabPage27.Controls.Add(Me.nud_Dauer_Minuten_2Intervall_B_Ventile)
        Me.TabPage27.Controls.Add(Me.Label371)
        Me.TabPage27.Controls.Add(Me.Label372)
        Me.TabPage27.Controls.Add(Me.Label373)
        Me.TabPage27.Controls.Add(Me.nud_Startzeit_Sekunden_2Intervall_B_Ventile)
        Me.TabPage27.Controls.Add(Me.Label374)
        Me.TabPage27.Controls.Add(Me.nud_Startzeit_Minuten_2Intervall_B_Ventile)
        Me.TabPage27.Controls.Add(Me.Label375)
        Me.TabPage27.Controls.Add(Me.nud_Startzeit_Stunden_2Intervall_B_Ventile)
        resources.ApplyResources(Me.TabPage27, "TabPage27")
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label364, "Label364")
        Me.Label364.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label364.ForeColor = System.Drawing.Color.Black
        Me.Label364.Name = "Label364"
        Me.Label364.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Sekunden_2Intervall_B_Ventile, "nud_Dauer_Sekunden_2Intervall_B_Ventile")
        Me.nud_Dauer_Sekunden_2Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_2Intervall_B_Ventile.Name = "nud_Dauer_Sekunden_2Intervall_B_Ventile"
        resources.ApplyResources(Me.Label365, "Label365")
        Me.Label365.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label365.ForeColor = System.Drawing.Color.Black
        Me.Label365.Name = "Label365"
        Me.Label365.Tag = "2"
        resources.ApplyResources(Me.Label366, "Label366")
        Me.Label366.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label366.ForeColor = System.Drawing.Color.Black
        Me.Label366.Name = "Label366"
        Me.Label366.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile, "nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Name = "nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile, "nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile")
        Me.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Name = "nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile"
        resources.ApplyResources(Me.Label367, "Label367")
        Me.Label367.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label367.ForeColor = System.Drawing.Color.Black
        Me.Label367.Name = "Label367"
        Me.Label367.Tag = "2"
        resources.ApplyResources(Me.nud_Spuelmenge_2Intervall_B_Ventile, "nud_Spuelmenge_2Intervall_B_Ventile")
        Me.nud_Spuelmenge_2Intervall_B_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_2Intervall_B_Ventile.Name = "nud_Spuelmenge_2Intervall_B_Ventile"
        resources.ApplyResources(Me.Label368, "Label368")
        Me.Label368.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label368.ForeColor = System.Drawing.Color.Black
        Me.Label368.Name = "Label368"
        Me.Label368.Tag = "2"
        resources.ApplyResources(Me.Label369, "Label369")
        Me.Label369.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label369.ForeColor = System.Drawing.Color.Black
        Me.Label369.Name = "Label369"
        Me.Label369.Tag = "2"
        resources.ApplyResources(Me.Label370, "Label370")
        Me.Label370.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label370.ForeColor = System.Drawing.Color.Black
        Me.Label370.Name = "Label370"
        Me.Label370.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Minuten_2Intervall_B_Ventile, "nud_Dauer_Minuten_2Intervall_B_Ventile")
        Me.nud_Dauer_Minuten_2Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_2Intervall_B_Ventile.Name = "nud_Dauer_Minuten_2Intervall_B_Ventile"
        resources.ApplyResources(Me.Label371, "Label371")
        Me.Label371.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label371.ForeColor = System.Drawing.Color.Black
        Me.Label371.Name = "Label371"
        Me.Label371.Tag = "2"
        resources.ApplyResources(Me.Label372, "Label372")
        Me.Label372.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label372.ForeColor = System.Drawing.Color.Black
        Me.Label372.Name = "Label372"
        Me.Label372.Tag = "2"
        resources.ApplyResources(Me.Label373, "Label373")
        Me.Label373.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label373.ForeColor = System.Drawing.Color.Black
        Me.Label373.Name = "Label373"
        resources.ApplyResources(Me.nud_Startzeit_Sekunden_2Intervall_B_Ventile, "nud_Startzeit_Sekunden_2Intervall_B_Ventile")
        Me.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Name = "nud_Startzeit_Sekunden_2Intervall_B_Ventile"
        resources.ApplyResources(Me.Label374, "Label374")
        Me.Label374.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label374.ForeColor = System.Drawing.Color.Black
        Me.Label374.Name = "Label374"
        Me.Label374.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_Minuten_2Intervall_B_Ventile, "nud_Startzeit_Minuten_2Intervall_B_Ventile")
        Me.nud_Startzeit_Minuten_2Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_2Intervall_B_Ventile.Name = "nud_Startzeit_Minuten_2Intervall_B_Ventile"
        resources.ApplyResources(Me.Label375, "Label375")
        Me.Label375.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label375.ForeColor = System.Drawing.Color.Black
        Me.Label375.Name = "Label375"
        Me.nud_Startzeit_Stunden_2Intervall_B_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_Stunden_2Intervall_B_Ventile, "nud_Startzeit_Stunden_2Intervall_B_Ventile")
        Me.nud_Startzeit_Stunden_2Intervall_B_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_Stunden_2Intervall_B_Ventile.Name = "nud_Startzeit_Stunden_2Intervall_B_Ventile"
        Me.TabPage28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage28.Controls.Add(Me.Label376)
        Me.TabPage28.Controls.Add(Me.nud_Dauer_Sekunden_3Intervall_B_Ventile)
        Me.TabPage28.Controls.Add(Me.Label377)
        Me.TabPage28.Controls.Add(Me.Label378)
        Me.TabPage28.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile)
        Me.TabPage28.Controls.Add(Me.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile)
        Me.TabPage28.Controls.Add(Me.Label379)
        Me.TabPage28.Controls.Add(Me.nud_Spuelmenge_3Intervall_B_Ventile)
        Me.TabPage28.Controls.Add(Me.Label380)
        Me.TabPage28.Controls.Add(Me.Label381)
        Me.TabPage28.Controls.Add(Me.Label382)
        Me.TabPage28.Controls.Add(Me.nud_Dauer_Minuten_3Intervall_B_Ventile)
        Me.TabPage28.Controls.Add(Me.Label383)
        Me.TabPage28.Controls.Add(Me.Label384)
        Me.TabPage28.Controls.Add(Me.Label385)
        Me.TabPage28.Controls.Add(Me.nud_Startzeit_Sekunden_3Intervall_B_Ventile)
        Me.TabPage28.Controls.Add(Me.Label386)
        Me.TabPage28.Controls.Add(Me.nud_Startzeit_Minuten_3Intervall_B_Ventile)
        Me.TabPage28.Controls.Add(Me.Label387)
        Me.TabPage28.Controls.Add(Me.nud_Startzeit_Stunden_3Intervall_B_Ventile)
        resources.ApplyResources(Me.TabPage28, "TabPage28")
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label376, "Label376")
        Me.Label376.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label376.ForeColor = System.Drawing.Color.Black
        Me.Label376.Name = "Label376"
        Me.Label376.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Sekunden_3Intervall_B_Ventile, "nud_Dauer_Sekunden_3Intervall_B_Ventile")
        Me.nud_Dauer_Sekunden_3Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_3Intervall_B_Ventile.Name = "nud_Dauer_Sekunden_3Intervall_B_Ventile"
        resources.ApplyResources(Me.Label377, "Label377")
        Me.Label377.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label377.ForeColor = System.Drawing.Color.Black
        Me.Label377.Name = "Label377"
        Me.Label377.Tag = "2"
        resources.ApplyResources(Me.Label378, "Label378")
        Me.Label378.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label378.ForeColor = System.Drawing.Color.Black
        Me.Label378.Name = "Label378"
        Me.Label378.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile, "nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Name = "nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile, "nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile")
        Me.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Name = "nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile"
        resources.ApplyResources(Me.Label379, "Label379")
        Me.Label379.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label379.ForeColor = System.Drawing.Color.Black
        Me.Label379.Name = "Label379"
        Me.Label379.Tag = "2"
        resources.ApplyResources(Me.nud_Spuelmenge_3Intervall_B_Ventile, "nud_Spuelmenge_3Intervall_B_Ventile")
        Me.nud_Spuelmenge_3Intervall_B_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_3Intervall_B_Ventile.Name = "nud_Spuelmenge_3Intervall_B_Ventile"
        resources.ApplyResources(Me.Label380, "Label380")
        Me.Label380.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label380.ForeColor = System.Drawing.Color.Black
        Me.Label380.Name = "Label380"
        Me.Label380.Tag = "2"
        resources.ApplyResources(Me.Label381, "Label381")
        Me.Label381.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label381.ForeColor = System.Drawing.Color.Black
        Me.Label381.Name = "Label381"
        Me.Label381.Tag = "2"
        resources.ApplyResources(Me.Label382, "Label382")
        Me.Label382.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label382.ForeColor = System.Drawing.Color.Black
        Me.Label382.Name = "Label382"
        Me.Label382.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Minuten_3Intervall_B_Ventile, "nud_Dauer_Minuten_3Intervall_B_Ventile")
        Me.nud_Dauer_Minuten_3Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_3Intervall_B_Ventile.Name = "nud_Dauer_Minuten_3Intervall_B_Ventile"
        resources.ApplyResources(Me.Label383, "Label383")
        Me.Label383.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label383.ForeColor = System.Drawing.Color.Black
        Me.Label383.Name = "Label383"
        Me.Label383.Tag = "2"
        resources.ApplyResources(Me.Label384, "Label384")
        Me.Label384.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label384.ForeColor = System.Drawing.Color.Black
        Me.Label384.Name = "Label384"
        Me.Label384.Tag = "2"
        resources.ApplyResources(Me.Label385, "Label385")
        Me.Label385.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label385.ForeColor = System.Drawing.Color.Black
        Me.Label385.Name = "Label385"
        resources.ApplyResources(Me.nud_Startzeit_Sekunden_3Intervall_B_Ventile, "nud_Startzeit_Sekunden_3Intervall_B_Ventile")
        Me.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Name = "nud_Startzeit_Sekunden_3Intervall_B_Ventile"
        resources.ApplyResources(Me.Label386, "Label386")
        Me.Label386.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label386.ForeColor = System.Drawing.Color.Black
        Me.Label386.Name = "Label386"
        Me.Label386.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_Minuten_3Intervall_B_Ventile, "nud_Startzeit_Minuten_3Intervall_B_Ventile")
        Me.nud_Startzeit_Minuten_3Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_3Intervall_B_Ventile.Name = "nud_Startzeit_Minuten_3Intervall_B_Ventile"
        resources.ApplyResources(Me.Label387, "Label387")
        Me.Label387.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label387.ForeColor = System.Drawing.Color.Black
        Me.Label387.Name = "Label387"
        Me.nud_Startzeit_Stunden_3Intervall_B_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_Stunden_3Intervall_B_Ventile, "nud_Startzeit_Stunden_3Intervall_B_Ventile")
        Me.nud_Startzeit_Stunden_3Intervall_B_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_Stunden_3Intervall_B_Ventile.Name = "nud_Startzeit_Stunden_3Intervall_B_Ventile"
        Me.TabPage29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage29.Controls.Add(Me.Label388)
        Me.TabPage29.Controls.Add(Me.nud_Dauer_Sekunden_4Intervall_B_Ventile)
        Me.TabPage29.Controls.Add(Me.Label389)
        Me.TabPage29.Controls.Add(Me.Label390)
        Me.TabPage29.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile)
        Me.TabPage29.Controls.Add(Me.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile)
        Me.TabPage29.Controls.Add(Me.Label391)
        Me.TabPage29.Controls.Add(Me.nud_Spuelmenge_4Intervall_B_Ventile)
        Me.TabPage29.Controls.Add(Me.Label392)
        Me.TabPage29.Controls.Add(Me.Label393)
        Me.TabPage29.Controls.Add(Me.Label394)
        Me.TabPage29.Controls.Add(Me.nud_Dauer_Minuten_4Intervall_B_Ventile)
        Me.TabPage29.Controls.Add(Me.Label395)
        Me.TabPage29.Controls.Add(Me.Label396)
        Me.TabPage29.Controls.Add(Me.Label397)
        Me.TabPage29.Controls.Add(Me.nud_Startzeit_Sekunden_4Intervall_B_Ventile)
        Me.TabPage29.Controls.Add(Me.Label398)
        Me.TabPage29.Controls.Add(Me.nud_Startzeit_Minuten_4Intervall_B_Ventile)
        Me.TabPage29.Controls.Add(Me.Label399)
        Me.TabPage29.Controls.Add(Me.nud_Startzeit_Stunden_4Intervall_B_Ventile)
        resources.ApplyResources(Me.TabPage29, "TabPage29")
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label388, "Label388")
        Me.Label388.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label388.ForeColor = System.Drawing.Color.Black
        Me.Label388.Name = "Label388"
        Me.Label388.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Sekunden_4Intervall_B_Ventile, "nud_Dauer_Sekunden_4Intervall_B_Ventile")
        Me.nud_Dauer_Sekunden_4Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_4Intervall_B_Ventile.Name = "nud_Dauer_Sekunden_4Intervall_B_Ventile"
        resources.ApplyResources(Me.Label389, "Label389")
        Me.Label389.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label389.ForeColor = System.Drawing.Color.Black
        Me.Label389.Name = "Label389"
        Me.Label389.Tag = "2"
        resources.ApplyResources(Me.Label390, "Label390")
        Me.Label390.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label390.ForeColor = System.Drawing.Color.Black
        Me.Label390.Name = "Label390"
        Me.Label390.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile, "nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Name = "nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile, "nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile")
        Me.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
    End Sub

End Class
