Partial Class main
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Name = "nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile"
        resources.ApplyResources(Me.Label391, "Label391")
        Me.Label391.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label391.ForeColor = System.Drawing.Color.Black
        Me.Label391.Name = "Label391"
        Me.Label391.Tag = "2"
        resources.ApplyResources(Me.nud_Spuelmenge_4Intervall_B_Ventile, "nud_Spuelmenge_4Intervall_B_Ventile")
        Me.nud_Spuelmenge_4Intervall_B_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_4Intervall_B_Ventile.Name = "nud_Spuelmenge_4Intervall_B_Ventile"
        resources.ApplyResources(Me.Label392, "Label392")
        Me.Label392.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label392.ForeColor = System.Drawing.Color.Black
        Me.Label392.Name = "Label392"
        Me.Label392.Tag = "2"
        resources.ApplyResources(Me.Label393, "Label393")
        Me.Label393.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label393.ForeColor = System.Drawing.Color.Black
        Me.Label393.Name = "Label393"
        Me.Label393.Tag = "2"
        resources.ApplyResources(Me.Label394, "Label394")
        Me.Label394.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label394.ForeColor = System.Drawing.Color.Black
        Me.Label394.Name = "Label394"
        Me.Label394.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Minuten_4Intervall_B_Ventile, "nud_Dauer_Minuten_4Intervall_B_Ventile")
        Me.nud_Dauer_Minuten_4Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_4Intervall_B_Ventile.Name = "nud_Dauer_Minuten_4Intervall_B_Ventile"
        resources.ApplyResources(Me.Label395, "Label395")
        Me.Label395.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label395.ForeColor = System.Drawing.Color.Black
        Me.Label395.Name = "Label395"
        Me.Label395.Tag = "2"
        resources.ApplyResources(Me.Label396, "Label396")
        Me.Label396.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label396.ForeColor = System.Drawing.Color.Black
        Me.Label396.Name = "Label396"
        Me.Label396.Tag = "2"
        resources.ApplyResources(Me.Label397, "Label397")
        Me.Label397.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label397.ForeColor = System.Drawing.Color.Black
        Me.Label397.Name = "Label397"
        resources.ApplyResources(Me.nud_Startzeit_Sekunden_4Intervall_B_Ventile, "nud_Startzeit_Sekunden_4Intervall_B_Ventile")
        Me.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Name = "nud_Startzeit_Sekunden_4Intervall_B_Ventile"
        resources.ApplyResources(Me.Label398, "Label398")
        Me.Label398.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label398.ForeColor = System.Drawing.Color.Black
        Me.Label398.Name = "Label398"
        Me.Label398.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_Minuten_4Intervall_B_Ventile, "nud_Startzeit_Minuten_4Intervall_B_Ventile")
        Me.nud_Startzeit_Minuten_4Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_4Intervall_B_Ventile.Name = "nud_Startzeit_Minuten_4Intervall_B_Ventile"
        resources.ApplyResources(Me.Label399, "Label399")
        Me.Label399.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label399.ForeColor = System.Drawing.Color.Black
        Me.Label399.Name = "Label399"
        Me.nud_Startzeit_Stunden_4Intervall_B_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_Stunden_4Intervall_B_Ventile, "nud_Startzeit_Stunden_4Intervall_B_Ventile")
        Me.nud_Startzeit_Stunden_4Intervall_B_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_Stunden_4Intervall_B_Ventile.Name = "nud_Startzeit_Stunden_4Intervall_B_Ventile"
        Me.TabPage30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage30.Controls.Add(Me.Label400)
        Me.TabPage30.Controls.Add(Me.nud_Dauer_Sekunden_5Intervall_B_Ventile)
        Me.TabPage30.Controls.Add(Me.Label401)
        Me.TabPage30.Controls.Add(Me.Label402)
        Me.TabPage30.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile)
        Me.TabPage30.Controls.Add(Me.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile)
        Me.TabPage30.Controls.Add(Me.Label403)
        Me.TabPage30.Controls.Add(Me.nud_Spuelmenge_5Intervall_B_Ventile)
        Me.TabPage30.Controls.Add(Me.Label404)
        Me.TabPage30.Controls.Add(Me.Label405)
        Me.TabPage30.Controls.Add(Me.Label406)
        Me.TabPage30.Controls.Add(Me.nud_Dauer_Minuten_5Intervall_B_Ventile)
        Me.TabPage30.Controls.Add(Me.Label407)
        Me.TabPage30.Controls.Add(Me.Label408)
        Me.TabPage30.Controls.Add(Me.Label409)
        Me.TabPage30.Controls.Add(Me.nud_Startzeit_Sekunden_5Intervall_B_Ventile)
        Me.TabPage30.Controls.Add(Me.Label410)
        Me.TabPage30.Controls.Add(Me.nud_Startzeit_Minuten_5Intervall_B_Ventile)
        Me.TabPage30.Controls.Add(Me.Label411)
        Me.TabPage30.Controls.Add(Me.nud_Startzeit_Stunden_5Intervall_B_Ventile)
        resources.ApplyResources(Me.TabPage30, "TabPage30")
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label400, "Label400")
        Me.Label400.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label400.ForeColor = System.Drawing.Color.Black
        Me.Label400.Name = "Label400"
        Me.Label400.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Sekunden_5Intervall_B_Ventile, "nud_Dauer_Sekunden_5Intervall_B_Ventile")
        Me.nud_Dauer_Sekunden_5Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_5Intervall_B_Ventile.Name = "nud_Dauer_Sekunden_5Intervall_B_Ventile"
        resources.ApplyResources(Me.Label401, "Label401")
        Me.Label401.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label401.ForeColor = System.Drawing.Color.Black
        Me.Label401.Name = "Label401"
        Me.Label401.Tag = "2"
        resources.ApplyResources(Me.Label402, "Label402")
        Me.Label402.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label402.ForeColor = System.Drawing.Color.Black
        Me.Label402.Name = "Label402"
        Me.Label402.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile, "nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Name = "nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile, "nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile")
        Me.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Name = "nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile"
        resources.ApplyResources(Me.Label403, "Label403")
        Me.Label403.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label403.ForeColor = System.Drawing.Color.Black
        Me.Label403.Name = "Label403"
        Me.Label403.Tag = "2"
        resources.ApplyResources(Me.nud_Spuelmenge_5Intervall_B_Ventile, "nud_Spuelmenge_5Intervall_B_Ventile")
        Me.nud_Spuelmenge_5Intervall_B_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_5Intervall_B_Ventile.Name = "nud_Spuelmenge_5Intervall_B_Ventile"
        resources.ApplyResources(Me.Label404, "Label404")
        Me.Label404.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label404.ForeColor = System.Drawing.Color.Black
        Me.Label404.Name = "Label404"
        Me.Label404.Tag = "2"
        resources.ApplyResources(Me.Label405, "Label405")
        Me.Label405.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label405.ForeColor = System.Drawing.Color.Black
        Me.Label405.Name = "Label405"
        Me.Label405.Tag = "2"
        resources.ApplyResources(Me.Label406, "Label406")
        Me.Label406.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label406.ForeColor = System.Drawing.Color.Black
        Me.Label406.Name = "Label406"
        Me.Label406.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Minuten_5Intervall_B_Ventile, "nud_Dauer_Minuten_5Intervall_B_Ventile")
        Me.nud_Dauer_Minuten_5Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_5Intervall_B_Ventile.Name = "nud_Dauer_Minuten_5Intervall_B_Ventile"
        resources.ApplyResources(Me.Label407, "Label407")
        Me.Label407.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label407.ForeColor = System.Drawing.Color.Black
        Me.Label407.Name = "Label407"
        Me.Label407.Tag = "2"
        resources.ApplyResources(Me.Label408, "Label408")
        Me.Label408.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label408.ForeColor = System.Drawing.Color.Black
        Me.Label408.Name = "Label408"
        Me.Label408.Tag = "2"
        resources.ApplyResources(Me.Label409, "Label409")
        Me.Label409.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label409.ForeColor = System.Drawing.Color.Black
        Me.Label409.Name = "Label409"
        resources.ApplyResources(Me.nud_Startzeit_Sekunden_5Intervall_B_Ventile, "nud_Startzeit_Sekunden_5Intervall_B_Ventile")
        Me.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Name = "nud_Startzeit_Sekunden_5Intervall_B_Ventile"
        resources.ApplyResources(Me.Label410, "Label410")
        Me.Label410.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label410.ForeColor = System.Drawing.Color.Black
        Me.Label410.Name = "Label410"
        Me.Label410.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_Minuten_5Intervall_B_Ventile, "nud_Startzeit_Minuten_5Intervall_B_Ventile")
        Me.nud_Startzeit_Minuten_5Intervall_B_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_5Intervall_B_Ventile.Name = "nud_Startzeit_Minuten_5Intervall_B_Ventile"
        resources.ApplyResources(Me.Label411, "Label411")
        Me.Label411.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label411.ForeColor = System.Drawing.Color.Black
        Me.Label411.Name = "Label411"
        Me.nud_Startzeit_Stunden_5Intervall_B_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_Stunden_5Intervall_B_Ventile, "nud_Startzeit_Stunden_5Intervall_B_Ventile")
        Me.nud_Startzeit_Stunden_5Intervall_B_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_Stunden_5Intervall_B_Ventile.Name = "nud_Startzeit_Stunden_5Intervall_B_Ventile"
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Controls.Add(Me.Label630)
        Me.Panel5.Controls.Add(Me.cb_Volumen_Sensor_B_Ventile)
        Me.Panel5.Controls.Add(Me.cb_Ueberlauf_B_Ventile)
        Me.Panel5.Controls.Add(Me.cb_Nenngroesse_B_Ventile)
        Me.Panel5.Controls.Add(Me.Label293)
        Me.Panel5.Controls.Add(Me.Label137)
        Me.Panel5.Controls.Add(Me.Label132)
        Me.Panel5.Controls.Add(Me.Label95)
        Me.Panel5.Controls.Add(Me.cb_Routine_Wochentag_B_Ventile)
        Me.Panel5.Controls.Add(Me.Routine_Dauer_sekunden_b)
        Me.Panel5.Controls.Add(Me.Label97)
        Me.Panel5.Controls.Add(Me.Label98)
        Me.Panel5.Controls.Add(Me.Routine_Dauer_minuten_b)
        Me.Panel5.Controls.Add(Me.Label99)
        Me.Panel5.Controls.Add(Me.Label100)
        Me.Panel5.Controls.Add(Me.Label101)
        Me.Panel5.Controls.Add(Me.Label102)
        Me.Panel5.Controls.Add(Me.Routine_Startzeit_minuten_b)
        Me.Panel5.Controls.Add(Me.Routine_Startzeit_stunden_b)
        Me.Panel5.Controls.Add(Me.Routine_Startzeit_sekunden_b)
        Me.Panel5.Controls.Add(Me.Label103)
        Me.Panel5.Controls.Add(Me.Label83)
        Me.Panel5.Controls.Add(Me.Label44)
        Me.Panel5.Controls.Add(Me.cb_zugeordnetes_AVentil_B_Ventile)
        Me.Panel5.Controls.Add(Me.Label46)
        Me.Panel5.Controls.Add(Me.cb_Programmtyp_B_Ventile)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        resources.ApplyResources(Me.Label630, "Label630")
        Me.Label630.BackColor = System.Drawing.Color.Silver
        Me.Label630.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label630.Name = "Label630"
        Me.Label630.Tag = "2"
        resources.ApplyResources(Me.cb_Ueberlauf_B_Ventile, "cb_Ueberlauf_B_Ventile")
        Me.cb_Ueberlauf_B_Ventile.FormattingEnabled = True
        Me.cb_Ueberlauf_B_Ventile.Name = "cb_Ueberlauf_B_Ventile"
        resources.ApplyResources(Me.cb_Nenngroesse_B_Ventile, "cb_Nenngroesse_B_Ventile")
        Me.cb_Nenngroesse_B_Ventile.FormattingEnabled = True
        Me.cb_Nenngroesse_B_Ventile.Name = "cb_Nenngroesse_B_Ventile"
        resources.ApplyResources(Me.Label293, "Label293")
        Me.Label293.BackColor = System.Drawing.Color.Silver
        Me.Label293.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label293.Name = "Label293"
        Me.Label293.Tag = "2"
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.BackColor = System.Drawing.Color.Silver
        Me.Label137.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label137.Name = "Label137"
        Me.Label137.Tag = "2"
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.BackColor = System.Drawing.Color.Silver
        Me.Label132.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label132.Name = "Label132"
        Me.Label132.Tag = "2"
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label95.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label95.Name = "Label95"
        Me.Label95.Tag = "2"
        resources.ApplyResources(Me.cb_Routine_Wochentag_B_Ventile, "cb_Routine_Wochentag_B_Ventile")
        Me.cb_Routine_Wochentag_B_Ventile.FormattingEnabled = True
        Me.cb_Routine_Wochentag_B_Ventile.Name = "cb_Routine_Wochentag_B_Ventile"
        resources.ApplyResources(Me.Routine_Dauer_sekunden_b, "Routine_Dauer_sekunden_b")
        Me.Routine_Dauer_sekunden_b.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.Routine_Dauer_sekunden_b.Name = "Routine_Dauer_sekunden_b"
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.BackColor = System.Drawing.Color.Silver
        Me.Label97.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label97.Name = "Label97"
        Me.Label97.Tag = "2"
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.BackColor = System.Drawing.Color.Silver
        Me.Label98.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label98.Name = "Label98"
        Me.Label98.Tag = "2"
        resources.ApplyResources(Me.Routine_Dauer_minuten_b, "Routine_Dauer_minuten_b")
        Me.Routine_Dauer_minuten_b.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.Routine_Dauer_minuten_b.Name = "Routine_Dauer_minuten_b"
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.BackColor = System.Drawing.Color.Silver
        Me.Label99.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label99.Name = "Label99"
        Me.Label99.Tag = "2"
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.BackColor = System.Drawing.Color.Silver
        Me.Label100.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label100.Name = "Label100"
        Me.Label100.Tag = "2"
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.BackColor = System.Drawing.Color.Silver
        Me.Label101.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label101.Name = "Label101"
        Me.Label101.Tag = "2"
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.BackColor = System.Drawing.Color.Silver
        Me.Label102.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label102.Name = "Label102"
        resources.ApplyResources(Me.Routine_Startzeit_minuten_b, "Routine_Startzeit_minuten_b")
        Me.Routine_Startzeit_minuten_b.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.Routine_Startzeit_minuten_b.Name = "Routine_Startzeit_minuten_b"
        Me.Routine_Startzeit_stunden_b.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.Routine_Startzeit_stunden_b, "Routine_Startzeit_stunden_b")
        Me.Routine_Startzeit_stunden_b.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.Routine_Startzeit_stunden_b.Name = "Routine_Startzeit_stunden_b"
        resources.ApplyResources(Me.Routine_Startzeit_sekunden_b, "Routine_Startzeit_sekunden_b")
        Me.Routine_Startzeit_sekunden_b.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.Routine_Startzeit_sekunden_b.Name = "Routine_Startzeit_sekunden_b"
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.BackColor = System.Drawing.Color.Silver
        Me.Label103.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label103.Name = "Label103"
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.BackColor = System.Drawing.Color.Silver
        Me.Label83.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label83.Name = "Label83"
        Me.Label83.Tag = "2"
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.BackColor = System.Drawing.Color.Silver
        Me.Label44.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label44.Name = "Label44"
        Me.Label44.Tag = "2"
        Me.cb_zugeordnetes_AVentil_B_Ventile.CheckOnClick = True
        resources.ApplyResources(Me.cb_zugeordnetes_AVentil_B_Ventile, "cb_zugeordnetes_AVentil_B_Ventile")
        Me.cb_zugeordnetes_AVentil_B_Ventile.FormattingEnabled = True
        Me.cb_zugeordnetes_AVentil_B_Ventile.Name = "cb_zugeordnetes_AVentil_B_Ventile"
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.BackColor = System.Drawing.Color.Silver
        Me.Label46.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label46.Name = "Label46"
        Me.Label46.Tag = "2"
        resources.ApplyResources(Me.cb_Programmtyp_B_Ventile, "cb_Programmtyp_B_Ventile")
        Me.cb_Programmtyp_B_Ventile.FormattingEnabled = True
        Me.cb_Programmtyp_B_Ventile.Items.AddRange(New Object() {resources.GetString("cb_Programmtyp_B_Ventile.Items"), resources.GetString("cb_Programmtyp_B_Ventile.Items1"), resources.GetString("cb_Programmtyp_B_Ventile.Items2")})
        Me.cb_Programmtyp_B_Ventile.Name = "cb_Programmtyp_B_Ventile"
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.cb_Ventil_Nummer_B_Ventile)
        Me.Panel3.Controls.Add(Me.Label45)
        Me.Panel3.Controls.Add(Me.tb_Kommentar_B_Ventile)
        Me.Panel3.Controls.Add(Me.Label47)
        Me.Panel3.Controls.Add(Me.Label49)
        Me.Panel3.Controls.Add(Me.tb_Ventil_Name_B_Ventile)
        Me.Panel3.Controls.Add(Me.cb_Kanal_Nummer_B_Ventile)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Gray
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Name = "Label3"
        Me.Label3.Tag = "2"
        resources.ApplyResources(Me.cb_Ventil_Nummer_B_Ventile, "cb_Ventil_Nummer_B_Ventile")
        Me.cb_Ventil_Nummer_B_Ventile.FormattingEnabled = True
        Me.cb_Ventil_Nummer_B_Ventile.Name = "cb_Ventil_Nummer_B_Ventile"
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.BackColor = System.Drawing.Color.Gray
        Me.Label45.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label45.Name = "Label45"
        Me.Label45.Tag = "2"
        resources.ApplyResources(Me.tb_Kommentar_B_Ventile, "tb_Kommentar_B_Ventile")
        Me.tb_Kommentar_B_Ventile.Name = "tb_Kommentar_B_Ventile"
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.BackColor = System.Drawing.Color.Gray
        Me.Label47.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label47.Name = "Label47"
        Me.Label47.Tag = "2"
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.BackColor = System.Drawing.Color.Gray
        Me.Label49.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label49.Name = "Label49"
        Me.Label49.Tag = "2"
        resources.ApplyResources(Me.tb_Ventil_Name_B_Ventile, "tb_Ventil_Name_B_Ventile")
        Me.tb_Ventil_Name_B_Ventile.Name = "tb_Ventil_Name_B_Ventile"
        resources.ApplyResources(Me.cb_Kanal_Nummer_B_Ventile, "cb_Kanal_Nummer_B_Ventile")
        Me.cb_Kanal_Nummer_B_Ventile.FormattingEnabled = True
        Me.cb_Kanal_Nummer_B_Ventile.Name = "cb_Kanal_Nummer_B_Ventile"
        Me.Panel2.BackColor = System.Drawing.Color.Yellow
        Me.Panel2.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Yellow
        Me.Label2.Name = "Label2"
        Me.Label2.Tag = "2"
        Me.entfernen_b.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.entfernen_b, "entfernen_b")
        Me.entfernen_b.Name = "entfernen_b"
        Me.entfernen_b.Tag = "2"
        Me.entfernen_b.UseVisualStyleBackColor = False
        Me.speichern_b.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.speichern_b, "speichern_b")
        Me.speichern_b.Name = "speichern_b"
        Me.speichern_b.Tag = "2"
        Me.speichern_b.UseVisualStyleBackColor = False
        Me.TabPage5.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TabPage5.Controls.Add(Me.Panel12)
        Me.TabPage5.Controls.Add(Me.Panel13)
        Me.TabPage5.Controls.Add(Me.Button3)
        Me.TabPage5.Controls.Add(Me.Button4)
        Me.TabPage5.Controls.Add(Me.Panel14)
        Me.TabPage5.Controls.Add(Me.Panel15)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.Panel12.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel12.Controls.Add(Me.GroupBox4)
        Me.Panel12.Controls.Add(Me.btEinfügen_W_C)
        Me.Panel12.Controls.Add(Me.btEinfuegen_T_C)
        Me.Panel12.Controls.Add(Me.btKopieren_W_C)
        Me.Panel12.Controls.Add(Me.btKopieren_T_C)
        Me.Panel12.Controls.Add(Me.Label463)
        Me.Panel12.Controls.Add(Me.Label464)
        Me.Panel12.Controls.Add(Me.Label465)
        Me.Panel12.Controls.Add(Me.nud_Sperrzeit_Start_Sekunden_C_Ventile)
        Me.Panel12.Controls.Add(Me.Label466)
        Me.Panel12.Controls.Add(Me.nud_Sperrzeit_Start_Minuten_C_Ventile)
        Me.Panel12.Controls.Add(Me.Label467)
        Me.Panel12.Controls.Add(Me.nud_Sperrzeit_Start_Stunden_C_Ventile)
        Me.Panel12.Controls.Add(Me.Label468)
        Me.Panel12.Controls.Add(Me.Label469)
        Me.Panel12.Controls.Add(Me.nud_Sperrzeit_End_Sekunden_C_Ventile)
        Me.Panel12.Controls.Add(Me.Label470)
        Me.Panel12.Controls.Add(Me.nud_Sperrzeit_End_Minuten_C_Ventile)
        Me.Panel12.Controls.Add(Me.Label471)
        Me.Panel12.Controls.Add(Me.nud_Sperrzeit_End_Stunden_C_Ventile)
        Me.Panel12.Controls.Add(Me.Label451)
        Me.Panel12.Controls.Add(Me.Label452)
        Me.Panel12.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_C_Ventile)
        Me.Panel12.Controls.Add(Me.nud_maxSpuelzeit_Minuten_C_Ventile)
        Me.Panel12.Controls.Add(Me.Label453)
        Me.Panel12.Controls.Add(Me.Button56)
        Me.Panel12.Controls.Add(Me.Button57)
        Me.Panel12.Controls.Add(Me.Label300)
        Me.Panel12.Controls.Add(Me.Label301)
        Me.Panel12.Controls.Add(Me.Label113)
        Me.Panel12.Controls.Add(Me.nud_Wochentag_C_Ventile)
        Me.Panel12.Controls.Add(Me.nud_Temperatur_Stopp_C_Ventile)
        Me.Panel12.Controls.Add(Me.nud_Temperatur_Start_C_Ventile)
        Me.Panel12.Controls.Add(Me.Label55)
        Me.Panel12.Controls.Add(Me.Label56)
        Me.Panel12.Controls.Add(Me.Zeiten_c)
        resources.ApplyResources(Me.Panel12, "Panel12")
        Me.Panel12.Name = "Panel12"
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.rbDiffernzTempC)
        Me.GroupBox4.Controls.Add(Me.rbAbsolutTempC)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        resources.ApplyResources(Me.rbDiffernzTempC, "rbDiffernzTempC")
        Me.rbDiffernzTempC.Checked = True
        Me.rbDiffernzTempC.Name = "rbDiffernzTempC"
        Me.rbDiffernzTempC.TabStop = True
        Me.rbDiffernzTempC.Tag = "2"
        Me.rbDiffernzTempC.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.rbAbsolutTempC, "rbAbsolutTempC")
        Me.rbAbsolutTempC.Name = "rbAbsolutTempC"
        Me.rbAbsolutTempC.Tag = "2"
        Me.rbAbsolutTempC.UseVisualStyleBackColor = True
        Me.btEinfügen_W_C.AutoEllipsis = True
        Me.btEinfügen_W_C.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btEinfügen_W_C, "btEinfügen_W_C")
        Me.btEinfügen_W_C.Name = "btEinfügen_W_C"
        Me.btEinfügen_W_C.Tag = "2"
        Me.btEinfügen_W_C.UseVisualStyleBackColor = False
        Me.btEinfuegen_T_C.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btEinfuegen_T_C, "btEinfuegen_T_C")
        Me.btEinfuegen_T_C.Name = "btEinfuegen_T_C"
        Me.btEinfuegen_T_C.Tag = "2"
        Me.btEinfuegen_T_C.UseVisualStyleBackColor = False
        Me.btKopieren_W_C.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btKopieren_W_C, "btKopieren_W_C")
        Me.btKopieren_W_C.Name = "btKopieren_W_C"
        Me.btKopieren_W_C.Tag = "2"
        Me.btKopieren_W_C.UseVisualStyleBackColor = False
        Me.btKopieren_T_C.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btKopieren_T_C, "btKopieren_T_C")
        Me.btKopieren_T_C.Name = "btKopieren_T_C"
        Me.btKopieren_T_C.Tag = "2"
        Me.btKopieren_T_C.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label463, "Label463")
        Me.Label463.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label463.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label463.Name = "Label463"
        Me.Label463.Tag = "2"
        resources.ApplyResources(Me.Label464, "Label464")
        Me.Label464.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label464.ForeColor = System.Drawing.Color.Black
        Me.Label464.Name = "Label464"
        Me.Label464.Tag = "2"
        resources.ApplyResources(Me.Label465, "Label465")
        Me.Label465.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label465.ForeColor = System.Drawing.Color.Black
        Me.Label465.Name = "Label465"
        resources.ApplyResources(Me.nud_Sperrzeit_Start_Sekunden_C_Ventile, "nud_Sperrzeit_Start_Sekunden_C_Ventile")
        Me.nud_Sperrzeit_Start_Sekunden_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Sperrzeit_Start_Sekunden_C_Ventile.Name = "nud_Sperrzeit_Start_Sekunden_C_Ventile"
        resources.ApplyResources(Me.Label466, "Label466")
        Me.Label466.BackColor = System.Drawing.Color.Gainsboro
        Me.Label466.ForeColor = System.Drawing.Color.Black
        Me.Label466.Name = "Label466"
        Me.Label466.Tag = "2"
        resources.ApplyResources(Me.nud_Sperrzeit_Start_Minuten_C_Ventile, "nud_Sperrzeit_Start_Minuten_C_Ventile")
        Me.nud_Sperrzeit_Start_Minuten_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Sperrzeit_Start_Minuten_C_Ventile.Name = "nud_Sperrzeit_Start_Minuten_C_Ventile"
        resources.ApplyResources(Me.Label467, "Label467")
        Me.Label467.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label467.ForeColor = System.Drawing.Color.Black
        Me.Label467.Name = "Label467"
        Me.nud_Sperrzeit_Start_Stunden_C_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Sperrzeit_Start_Stunden_C_Ventile, "nud_Sperrzeit_Start_Stunden_C_Ventile")
        Me.nud_Sperrzeit_Start_Stunden_C_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Sperrzeit_Start_Stunden_C_Ventile.Name = "nud_Sperrzeit_Start_Stunden_C_Ventile"
        resources.ApplyResources(Me.Label468, "Label468")
        Me.Label468.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label468.ForeColor = System.Drawing.Color.Black
        Me.Label468.Name = "Label468"
        Me.Label468.Tag = "2"
        resources.ApplyResources(Me.Label469, "Label469")
        Me.Label469.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label469.ForeColor = System.Drawing.Color.Black
        Me.Label469.Name = "Label469"
        resources.ApplyResources(Me.nud_Sperrzeit_End_Sekunden_C_Ventile, "nud_Sperrzeit_End_Sekunden_C_Ventile")
        Me.nud_Sperrzeit_End_Sekunden_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Sperrzeit_End_Sekunden_C_Ventile.Name = "nud_Sperrzeit_End_Sekunden_C_Ventile"
        resources.ApplyResources(Me.Label470, "Label470")
        Me.Label470.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label470.ForeColor = System.Drawing.Color.Black
        Me.Label470.Name = "Label470"
        Me.Label470.Tag = "2"
        resources.ApplyResources(Me.nud_Sperrzeit_End_Minuten_C_Ventile, "nud_Sperrzeit_End_Minuten_C_Ventile")
        Me.nud_Sperrzeit_End_Minuten_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Sperrzeit_End_Minuten_C_Ventile.Name = "nud_Sperrzeit_End_Minuten_C_Ventile"
        resources.ApplyResources(Me.Label471, "Label471")
        Me.Label471.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label471.ForeColor = System.Drawing.Color.Black
        Me.Label471.Name = "Label471"
        Me.nud_Sperrzeit_End_Stunden_C_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Sperrzeit_End_Stunden_C_Ventile, "nud_Sperrzeit_End_Stunden_C_Ventile")
        Me.nud_Sperrzeit_End_Stunden_C_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Sperrzeit_End_Stunden_C_Ventile.Name = "nud_Sperrzeit_End_Stunden_C_Ventile"
        resources.ApplyResources(Me.Label451, "Label451")
        Me.Label451.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label451.ForeColor = System.Drawing.Color.Black
        Me.Label451.Name = "Label451"
        Me.Label451.Tag = "2"
        resources.ApplyResources(Me.Label452, "Label452")
        Me.Label452.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label452.ForeColor = System.Drawing.Color.Black
        Me.Label452.Name = "Label452"
        Me.Label452.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_C_Ventile, "nud_maxSpuelzeit_Sekunden_C_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_C_Ventile.Name = "nud_maxSpuelzeit_Sekunden_C_Ventile"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_C_Ventile, "nud_maxSpuelzeit_Minuten_C_Ventile")
        Me.nud_maxSpuelzeit_Minuten_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_C_Ventile.Name = "nud_maxSpuelzeit_Minuten_C_Ventile"
        resources.ApplyResources(Me.Label453, "Label453")
        Me.Label453.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label453.ForeColor = System.Drawing.Color.Black
        Me.Label453.Name = "Label453"
        Me.Label453.Tag = "2"
        Me.Button56.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button56, "Button56")
        Me.Button56.Name = "Button56"
        Me.Button56.Tag = "2"
        Me.Button56.UseVisualStyleBackColor = False
        Me.Button57.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button57, "Button57")
        Me.Button57.Name = "Button57"
        Me.Button57.Tag = "2"
        Me.Button57.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label300, "Label300")
        Me.Label300.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label300.ForeColor = System.Drawing.Color.Black
        Me.Label300.Name = "Label300"
        resources.ApplyResources(Me.Label301, "Label301")
        Me.Label301.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label301.ForeColor = System.Drawing.Color.Black
        Me.Label301.Name = "Label301"
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.BackColor = System.Drawing.Color.Gainsboro
        Me.Label113.Name = "Label113"
        Me.Label113.Tag = "2"
        resources.ApplyResources(Me.nud_Wochentag_C_Ventile, "nud_Wochentag_C_Ventile")
        Me.nud_Wochentag_C_Ventile.FormattingEnabled = True
        Me.nud_Wochentag_C_Ventile.Name = "nud_Wochentag_C_Ventile"
        resources.ApplyResources(Me.nud_Temperatur_Stopp_C_Ventile, "nud_Temperatur_Stopp_C_Ventile")
        Me.nud_Temperatur_Stopp_C_Ventile.Maximum = New Decimal(New Integer() {19, 0, 0, 0})
        Me.nud_Temperatur_Stopp_C_Ventile.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nud_Temperatur_Stopp_C_Ventile.Name = "nud_Temperatur_Stopp_C_Ventile"
        Me.nud_Temperatur_Stopp_C_Ventile.Value = New Decimal(New Integer() {5, 0, 0, 0})
        resources.ApplyResources(Me.nud_Temperatur_Start_C_Ventile, "nud_Temperatur_Start_C_Ventile")
        Me.nud_Temperatur_Start_C_Ventile.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nud_Temperatur_Start_C_Ventile.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nud_Temperatur_Start_C_Ventile.Name = "nud_Temperatur_Start_C_Ventile"
        Me.nud_Temperatur_Start_C_Ventile.Value = New Decimal(New Integer() {8, 0, 0, 0})
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.BackColor = System.Drawing.Color.Gainsboro
        Me.Label55.Name = "Label55"
        Me.Label55.Tag = "2"
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.BackColor = System.Drawing.Color.Gainsboro
        Me.Label56.Name = "Label56"
        Me.Label56.Tag = "2"
        Me.Zeiten_c.Controls.Add(Me.TabPage31)
        Me.Zeiten_c.Controls.Add(Me.TabPage32)
        Me.Zeiten_c.Controls.Add(Me.TabPage33)
        Me.Zeiten_c.Controls.Add(Me.TabPage34)
        Me.Zeiten_c.Controls.Add(Me.TabPage35)
        resources.ApplyResources(Me.Zeiten_c, "Zeiten_c")
        Me.Zeiten_c.Name = "Zeiten_c"
        Me.Zeiten_c.SelectedIndex = 0
        Me.TabPage31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage31.Controls.Add(Me.Label33)
        Me.TabPage31.Controls.Add(Me.nud_Dauer_Sekunden_1Intervall_C_Ventile)
        Me.TabPage31.Controls.Add(Me.Label34)
        Me.TabPage31.Controls.Add(Me.Label35)
        Me.TabPage31.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile)
        Me.TabPage31.Controls.Add(Me.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile)
        Me.TabPage31.Controls.Add(Me.Label36)
        Me.TabPage31.Controls.Add(Me.nud_Spuelmenge_1Intervall_C_Ventile)
        Me.TabPage31.Controls.Add(Me.Label37)
        Me.TabPage31.Controls.Add(Me.Label38)
        Me.TabPage31.Controls.Add(Me.Label39)
        Me.TabPage31.Controls.Add(Me.nud_Dauer_Minuten_1Intervall_C_Ventile)
        Me.TabPage31.Controls.Add(Me.Label40)
        Me.TabPage31.Controls.Add(Me.Label41)
        Me.TabPage31.Controls.Add(Me.Label42)
        Me.TabPage31.Controls.Add(Me.nud_Startzeit_Sekunden_1Intervall_C_Ventile)
        Me.TabPage31.Controls.Add(Me.Label43)
        Me.TabPage31.Controls.Add(Me.nud_Startzeit_Minuten_1Intervall_C_Ventile)
        Me.TabPage31.Controls.Add(Me.Label57)
        Me.TabPage31.Controls.Add(Me.nud_Startzeit_Stunden_1Intervall_C_Ventile)
        resources.ApplyResources(Me.TabPage31, "TabPage31")
        Me.TabPage31.Name = "TabPage31"
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Name = "Label33"
        Me.Label33.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Sekunden_1Intervall_C_Ventile, "nud_Dauer_Sekunden_1Intervall_C_Ventile")
        Me.nud_Dauer_Sekunden_1Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_1Intervall_C_Ventile.Name = "nud_Dauer_Sekunden_1Intervall_C_Ventile"
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Name = "Label34"
        Me.Label34.Tag = "2"
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Name = "Label35"
        Me.Label35.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile, "nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile.Name = "nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile, "nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile")
        Me.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile.Name = "nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile"
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Name = "Label36"
        Me.Label36.Tag = "2"
        resources.ApplyResources(Me.nud_Spuelmenge_1Intervall_C_Ventile, "nud_Spuelmenge_1Intervall_C_Ventile")
        Me.nud_Spuelmenge_1Intervall_C_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_1Intervall_C_Ventile.Name = "nud_Spuelmenge_1Intervall_C_Ventile"
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Name = "Label37"
        Me.Label37.Tag = "2"
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Name = "Label38"
        Me.Label38.Tag = "2"
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Name = "Label39"
        Me.Label39.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Minuten_1Intervall_C_Ventile, "nud_Dauer_Minuten_1Intervall_C_Ventile")
        Me.nud_Dauer_Minuten_1Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_1Intervall_C_Ventile.Name = "nud_Dauer_Minuten_1Intervall_C_Ventile"
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Name = "Label40"
        Me.Label40.Tag = "2"
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Name = "Label41"
        Me.Label41.Tag = "2"
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Name = "Label42"
        resources.ApplyResources(Me.nud_Startzeit_Sekunden_1Intervall_C_Ventile, "nud_Startzeit_Sekunden_1Intervall_C_Ventile")
        Me.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Sekunden_1Intervall_C_Ventile.Name = "nud_Startzeit_Sekunden_1Intervall_C_Ventile"
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Name = "Label43"
        Me.Label43.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_Minuten_1Intervall_C_Ventile, "nud_Startzeit_Minuten_1Intervall_C_Ventile")
        Me.nud_Startzeit_Minuten_1Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_1Intervall_C_Ventile.Name = "nud_Startzeit_Minuten_1Intervall_C_Ventile"
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Name = "Label57"
        Me.nud_Startzeit_Stunden_1Intervall_C_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_Stunden_1Intervall_C_Ventile, "nud_Startzeit_Stunden_1Intervall_C_Ventile")
        Me.nud_Startzeit_Stunden_1Intervall_C_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_Stunden_1Intervall_C_Ventile.Name = "nud_Startzeit_Stunden_1Intervall_C_Ventile"
        Me.TabPage32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage32.Controls.Add(Me.Label58)
        Me.TabPage32.Controls.Add(Me.nud_Dauer_Sekunden_2Intervall_C_Ventile)
        Me.TabPage32.Controls.Add(Me.Label59)
        Me.TabPage32.Controls.Add(Me.Label60)
        Me.TabPage32.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile)
        Me.TabPage32.Controls.Add(Me.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile)
        Me.TabPage32.Controls.Add(Me.Label61)
        Me.TabPage32.Controls.Add(Me.nud_Spuelmenge_2Intervall_C_Ventile)
        Me.TabPage32.Controls.Add(Me.Label62)
        Me.TabPage32.Controls.Add(Me.Label63)
        Me.TabPage32.Controls.Add(Me.Label64)
        Me.TabPage32.Controls.Add(Me.nud_Dauer_Minuten_2Intervall_C_Ventile)
        Me.TabPage32.Controls.Add(Me.Label65)
        Me.TabPage32.Controls.Add(Me.Label66)
        Me.TabPage32.Controls.Add(Me.Label67)
        Me.TabPage32.Controls.Add(Me.nud_Startzeit_Sekunden_2Intervall_C_Ventile)
        Me.TabPage32.Controls.Add(Me.Label298)
        Me.TabPage32.Controls.Add(Me.nud_Startzeit_Minuten_2Intervall_C_Ventile)
        Me.TabPage32.Controls.Add(Me.Label299)
        Me.TabPage32.Controls.Add(Me.Startzeit_stunden_c_2)
        resources.ApplyResources(Me.TabPage32, "TabPage32")
        Me.TabPage32.Name = "TabPage32"
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Name = "Label58"
        Me.Label58.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Sekunden_2Intervall_C_Ventile, "nud_Dauer_Sekunden_2Intervall_C_Ventile")
        Me.nud_Dauer_Sekunden_2Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_2Intervall_C_Ventile.Name = "nud_Dauer_Sekunden_2Intervall_C_Ventile"
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Name = "Label59"
        Me.Label59.Tag = "2"
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Name = "Label60"
        Me.Label60.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile, "nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile.Name = "nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile, "nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile")
        Me.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile.Name = "nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile"
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Name = "Label61"
        Me.Label61.Tag = "2"
        resources.ApplyResources(Me.nud_Spuelmenge_2Intervall_C_Ventile, "nud_Spuelmenge_2Intervall_C_Ventile")
        Me.nud_Spuelmenge_2Intervall_C_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_2Intervall_C_Ventile.Name = "nud_Spuelmenge_2Intervall_C_Ventile"
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Name = "Label62"
        Me.Label62.Tag = "2"
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Name = "Label63"
        Me.Label63.Tag = "2"
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Name = "Label64"
        Me.Label64.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Minuten_2Intervall_C_Ventile, "nud_Dauer_Minuten_2Intervall_C_Ventile")
        Me.nud_Dauer_Minuten_2Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_2Intervall_C_Ventile.Name = "nud_Dauer_Minuten_2Intervall_C_Ventile"
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Name = "Label65"
        Me.Label65.Tag = "2"
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Name = "Label66"
        Me.Label66.Tag = "2"
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Name = "Label67"
        resources.ApplyResources(Me.nud_Startzeit_Sekunden_2Intervall_C_Ventile, "nud_Startzeit_Sekunden_2Intervall_C_Ventile")
        Me.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Sekunden_2Intervall_C_Ventile.Name = "nud_Startzeit_Sekunden_2Intervall_C_Ventile"
        resources.ApplyResources(Me.Label298, "Label298")
        Me.Label298.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label298.ForeColor = System.Drawing.Color.Black
        Me.Label298.Name = "Label298"
        Me.Label298.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_Minuten_2Intervall_C_Ventile, "nud_Startzeit_Minuten_2Intervall_C_Ventile")
        Me.nud_Startzeit_Minuten_2Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_2Intervall_C_Ventile.Name = "nud_Startzeit_Minuten_2Intervall_C_Ventile"
        resources.ApplyResources(Me.Label299, "Label299")
        Me.Label299.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label299.ForeColor = System.Drawing.Color.Black
        Me.Label299.Name = "Label299"
        Me.Startzeit_stunden_c_2.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

End Class
