Partial Class main
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        '
        'Startzeit_stunden_c_2
        '
        resources.ApplyResources(Me.Startzeit_stunden_c_2, "Startzeit_stunden_c_2")
        Me.Startzeit_stunden_c_2.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.Startzeit_stunden_c_2.Name = "Startzeit_stunden_c_2"
        '
        'TabPage33
        '
        Me.TabPage33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage33.Controls.Add(Me.Label412)
        Me.TabPage33.Controls.Add(Me.nud_Dauer_Sekunden_3Intervall_C_Ventile)
        Me.TabPage33.Controls.Add(Me.Label413)
        Me.TabPage33.Controls.Add(Me.Label414)
        Me.TabPage33.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile)
        Me.TabPage33.Controls.Add(Me.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile)
        Me.TabPage33.Controls.Add(Me.Label415)
        Me.TabPage33.Controls.Add(Me.nud_Spuelmenge_3Intervall_C_Ventile)
        Me.TabPage33.Controls.Add(Me.Label416)
        Me.TabPage33.Controls.Add(Me.Label417)
        Me.TabPage33.Controls.Add(Me.Label418)
        Me.TabPage33.Controls.Add(Me.nud_Dauer_Minuten_3Intervall_C_Ventile)
        Me.TabPage33.Controls.Add(Me.Label419)
        Me.TabPage33.Controls.Add(Me.Label420)
        Me.TabPage33.Controls.Add(Me.Label421)
        Me.TabPage33.Controls.Add(Me.nud_Startzeit_Sekunden_3Intervall_C_Ventile)
        Me.TabPage33.Controls.Add(Me.Label422)
        Me.TabPage33.Controls.Add(Me.nud_Startzeit_Minuten_3Intervall_C_Ventile)
        Me.TabPage33.Controls.Add(Me.Label423)
        Me.TabPage33.Controls.Add(Me.Startzeit_stunden_c_3)
        resources.ApplyResources(Me.TabPage33, "TabPage33")
        Me.TabPage33.Name = "TabPage33"
        '
        'Label412
        '
        resources.ApplyResources(Me.Label412, "Label412")
        Me.Label412.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label412.ForeColor = System.Drawing.Color.Black
        Me.Label412.Name = "Label412"
        Me.Label412.Tag = "2"
        '
        'nud_Dauer_Sekunden_3Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Dauer_Sekunden_3Intervall_C_Ventile, "nud_Dauer_Sekunden_3Intervall_C_Ventile")
        Me.nud_Dauer_Sekunden_3Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_3Intervall_C_Ventile.Name = "nud_Dauer_Sekunden_3Intervall_C_Ventile"
        '
        'Label413
        '
        resources.ApplyResources(Me.Label413, "Label413")
        Me.Label413.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label413.ForeColor = System.Drawing.Color.Black
        Me.Label413.Name = "Label413"
        Me.Label413.Tag = "2"
        '
        'Label414
        '
        resources.ApplyResources(Me.Label414, "Label414")
        Me.Label414.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label414.ForeColor = System.Drawing.Color.Black
        Me.Label414.Name = "Label414"
        Me.Label414.Tag = "2"
        '
        'nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile, "nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile.Name = "nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile"
        '
        'nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile, "nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile")
        Me.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile.Name = "nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile"
        '
        'Label415
        '
        resources.ApplyResources(Me.Label415, "Label415")
        Me.Label415.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label415.ForeColor = System.Drawing.Color.Black
        Me.Label415.Name = "Label415"
        Me.Label415.Tag = "2"
        '
        'nud_Spuelmenge_3Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Spuelmenge_3Intervall_C_Ventile, "nud_Spuelmenge_3Intervall_C_Ventile")
        Me.nud_Spuelmenge_3Intervall_C_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_3Intervall_C_Ventile.Name = "nud_Spuelmenge_3Intervall_C_Ventile"
        '
        'Label416
        '
        resources.ApplyResources(Me.Label416, "Label416")
        Me.Label416.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label416.ForeColor = System.Drawing.Color.Black
        Me.Label416.Name = "Label416"
        Me.Label416.Tag = "2"
        '
        'Label417
        '
        resources.ApplyResources(Me.Label417, "Label417")
        Me.Label417.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label417.ForeColor = System.Drawing.Color.Black
        Me.Label417.Name = "Label417"
        Me.Label417.Tag = "2"
        '
        'Label418
        '
        resources.ApplyResources(Me.Label418, "Label418")
        Me.Label418.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label418.ForeColor = System.Drawing.Color.Black
        Me.Label418.Name = "Label418"
        Me.Label418.Tag = "2"
        '
        'nud_Dauer_Minuten_3Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Dauer_Minuten_3Intervall_C_Ventile, "nud_Dauer_Minuten_3Intervall_C_Ventile")
        Me.nud_Dauer_Minuten_3Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_3Intervall_C_Ventile.Name = "nud_Dauer_Minuten_3Intervall_C_Ventile"
        '
        'Label419
        '
        resources.ApplyResources(Me.Label419, "Label419")
        Me.Label419.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label419.ForeColor = System.Drawing.Color.Black
        Me.Label419.Name = "Label419"
        Me.Label419.Tag = "2"
        '
        'Label420
        '
        resources.ApplyResources(Me.Label420, "Label420")
        Me.Label420.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label420.ForeColor = System.Drawing.Color.Black
        Me.Label420.Name = "Label420"
        Me.Label420.Tag = "2"
        '
        'Label421
        '
        resources.ApplyResources(Me.Label421, "Label421")
        Me.Label421.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label421.ForeColor = System.Drawing.Color.Black
        Me.Label421.Name = "Label421"
        '
        'nud_Startzeit_Sekunden_3Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Startzeit_Sekunden_3Intervall_C_Ventile, "nud_Startzeit_Sekunden_3Intervall_C_Ventile")
        Me.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Sekunden_3Intervall_C_Ventile.Name = "nud_Startzeit_Sekunden_3Intervall_C_Ventile"
        '
        'Label422
        '
        resources.ApplyResources(Me.Label422, "Label422")
        Me.Label422.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label422.ForeColor = System.Drawing.Color.Black
        Me.Label422.Name = "Label422"
        Me.Label422.Tag = "2"
        '
        'nud_Startzeit_Minuten_3Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Startzeit_Minuten_3Intervall_C_Ventile, "nud_Startzeit_Minuten_3Intervall_C_Ventile")
        Me.nud_Startzeit_Minuten_3Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_3Intervall_C_Ventile.Name = "nud_Startzeit_Minuten_3Intervall_C_Ventile"
        '
        'Label423
        '
        resources.ApplyResources(Me.Label423, "Label423")
        Me.Label423.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label423.ForeColor = System.Drawing.Color.Black
        Me.Label423.Name = "Label423"
        '
        'Startzeit_stunden_c_3
        '
        Me.Startzeit_stunden_c_3.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.Startzeit_stunden_c_3, "Startzeit_stunden_c_3")
        Me.Startzeit_stunden_c_3.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.Startzeit_stunden_c_3.Name = "Startzeit_stunden_c_3"
        '
        'TabPage34
        '
        Me.TabPage34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage34.Controls.Add(Me.Label424)
        Me.TabPage34.Controls.Add(Me.nud_Dauer_Sekunden_4Intervall_C_Ventile)
        Me.TabPage34.Controls.Add(Me.Label425)
        Me.TabPage34.Controls.Add(Me.Label426)
        Me.TabPage34.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile)
        Me.TabPage34.Controls.Add(Me.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile)
        Me.TabPage34.Controls.Add(Me.Label427)
        Me.TabPage34.Controls.Add(Me.nud_Spuelmenge_4Intervall_C_Ventile)
        Me.TabPage34.Controls.Add(Me.Label428)
        Me.TabPage34.Controls.Add(Me.Label429)
        Me.TabPage34.Controls.Add(Me.Label430)
        Me.TabPage34.Controls.Add(Me.nud_Dauer_Minuten_4Intervall_C_Ventile)
        Me.TabPage34.Controls.Add(Me.Label431)
        Me.TabPage34.Controls.Add(Me.Label432)
        Me.TabPage34.Controls.Add(Me.Label433)
        Me.TabPage34.Controls.Add(Me.nud_Startzeit_Sekunden_4Intervall_C_Ventile)
        Me.TabPage34.Controls.Add(Me.Label434)
        Me.TabPage34.Controls.Add(Me.nud_Startzeit_Minuten_4Intervall_C_Ventile)
        Me.TabPage34.Controls.Add(Me.Label435)
        Me.TabPage34.Controls.Add(Me.Startzeit_stunden_c_4)
        resources.ApplyResources(Me.TabPage34, "TabPage34")
        Me.TabPage34.Name = "TabPage34"
        '
        'Label424
        '
        resources.ApplyResources(Me.Label424, "Label424")
        Me.Label424.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label424.ForeColor = System.Drawing.Color.Black
        Me.Label424.Name = "Label424"
        Me.Label424.Tag = "2"
        '
        'nud_Dauer_Sekunden_4Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Dauer_Sekunden_4Intervall_C_Ventile, "nud_Dauer_Sekunden_4Intervall_C_Ventile")
        Me.nud_Dauer_Sekunden_4Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_4Intervall_C_Ventile.Name = "nud_Dauer_Sekunden_4Intervall_C_Ventile"
        '
        'Label425
        '
        resources.ApplyResources(Me.Label425, "Label425")
        Me.Label425.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label425.ForeColor = System.Drawing.Color.Black
        Me.Label425.Name = "Label425"
        Me.Label425.Tag = "2"
        '
        'Label426
        '
        resources.ApplyResources(Me.Label426, "Label426")
        Me.Label426.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label426.ForeColor = System.Drawing.Color.Black
        Me.Label426.Name = "Label426"
        Me.Label426.Tag = "2"
        '
        'nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile, "nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile.Name = "nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile"
        '
        'nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile, "nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile")
        Me.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile.Name = "nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile"
        '
        'Label427
        '
        resources.ApplyResources(Me.Label427, "Label427")
        Me.Label427.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label427.ForeColor = System.Drawing.Color.Black
        Me.Label427.Name = "Label427"
        Me.Label427.Tag = "2"
        '
        'nud_Spuelmenge_4Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Spuelmenge_4Intervall_C_Ventile, "nud_Spuelmenge_4Intervall_C_Ventile")
        Me.nud_Spuelmenge_4Intervall_C_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_4Intervall_C_Ventile.Name = "nud_Spuelmenge_4Intervall_C_Ventile"
        '
        'Label428
        '
        resources.ApplyResources(Me.Label428, "Label428")
        Me.Label428.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label428.ForeColor = System.Drawing.Color.Black
        Me.Label428.Name = "Label428"
        Me.Label428.Tag = "2"
        '
        'Label429
        '
        resources.ApplyResources(Me.Label429, "Label429")
        Me.Label429.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label429.ForeColor = System.Drawing.Color.Black
        Me.Label429.Name = "Label429"
        Me.Label429.Tag = "2"
        '
        'Label430
        '
        resources.ApplyResources(Me.Label430, "Label430")
        Me.Label430.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label430.ForeColor = System.Drawing.Color.Black
        Me.Label430.Name = "Label430"
        Me.Label430.Tag = "2"
        '
        'nud_Dauer_Minuten_4Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Dauer_Minuten_4Intervall_C_Ventile, "nud_Dauer_Minuten_4Intervall_C_Ventile")
        Me.nud_Dauer_Minuten_4Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_4Intervall_C_Ventile.Name = "nud_Dauer_Minuten_4Intervall_C_Ventile"
        '
        'Label431
        '
        resources.ApplyResources(Me.Label431, "Label431")
        Me.Label431.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label431.ForeColor = System.Drawing.Color.Black
        Me.Label431.Name = "Label431"
        Me.Label431.Tag = "2"
        '
        'Label432
        '
        resources.ApplyResources(Me.Label432, "Label432")
        Me.Label432.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label432.ForeColor = System.Drawing.Color.Black
        Me.Label432.Name = "Label432"
        Me.Label432.Tag = "2"
        '
        'Label433
        '
        resources.ApplyResources(Me.Label433, "Label433")
        Me.Label433.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label433.ForeColor = System.Drawing.Color.Black
        Me.Label433.Name = "Label433"
        '
        'nud_Startzeit_Sekunden_4Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Startzeit_Sekunden_4Intervall_C_Ventile, "nud_Startzeit_Sekunden_4Intervall_C_Ventile")
        Me.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Sekunden_4Intervall_C_Ventile.Name = "nud_Startzeit_Sekunden_4Intervall_C_Ventile"
        '
        'Label434
        '
        resources.ApplyResources(Me.Label434, "Label434")
        Me.Label434.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label434.ForeColor = System.Drawing.Color.Black
        Me.Label434.Name = "Label434"
        Me.Label434.Tag = "2"
        '
        'nud_Startzeit_Minuten_4Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Startzeit_Minuten_4Intervall_C_Ventile, "nud_Startzeit_Minuten_4Intervall_C_Ventile")
        Me.nud_Startzeit_Minuten_4Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_4Intervall_C_Ventile.Name = "nud_Startzeit_Minuten_4Intervall_C_Ventile"
        '
        'Label435
        '
        resources.ApplyResources(Me.Label435, "Label435")
        Me.Label435.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label435.ForeColor = System.Drawing.Color.Black
        Me.Label435.Name = "Label435"
        '
        'Startzeit_stunden_c_4
        '
        Me.Startzeit_stunden_c_4.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.Startzeit_stunden_c_4, "Startzeit_stunden_c_4")
        Me.Startzeit_stunden_c_4.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.Startzeit_stunden_c_4.Name = "Startzeit_stunden_c_4"
        '
        'TabPage35
        '
        Me.TabPage35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage35.Controls.Add(Me.Label436)
        Me.TabPage35.Controls.Add(Me.nud_Dauer_Sekunden_5Intervall_C_Ventile)
        Me.TabPage35.Controls.Add(Me.Label437)
        Me.TabPage35.Controls.Add(Me.Label438)
        Me.TabPage35.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile)
        Me.TabPage35.Controls.Add(Me.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile)
        Me.TabPage35.Controls.Add(Me.Label439)
        Me.TabPage35.Controls.Add(Me.nud_Spuelmenge_5Intervall_C_Ventile)
        Me.TabPage35.Controls.Add(Me.Label440)
        Me.TabPage35.Controls.Add(Me.Label441)
        Me.TabPage35.Controls.Add(Me.Label442)
        Me.TabPage35.Controls.Add(Me.nud_Dauer_Minuten_5Intervall_C_Ventile)
        Me.TabPage35.Controls.Add(Me.Label443)
        Me.TabPage35.Controls.Add(Me.Label444)
        Me.TabPage35.Controls.Add(Me.Label445)
        Me.TabPage35.Controls.Add(Me.nud_Startzeit_Sekunden_5Intervall_C_Ventile)
        Me.TabPage35.Controls.Add(Me.Label446)
        Me.TabPage35.Controls.Add(Me.nud_Startzeit_Minuten_5Intervall_C_Ventile)
        Me.TabPage35.Controls.Add(Me.Label447)
        Me.TabPage35.Controls.Add(Me.Startzeit_stunden_c_5)
        resources.ApplyResources(Me.TabPage35, "TabPage35")
        Me.TabPage35.Name = "TabPage35"
        '
        'Label436
        '
        resources.ApplyResources(Me.Label436, "Label436")
        Me.Label436.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label436.ForeColor = System.Drawing.Color.Black
        Me.Label436.Name = "Label436"
        Me.Label436.Tag = "2"
        '
        'nud_Dauer_Sekunden_5Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Dauer_Sekunden_5Intervall_C_Ventile, "nud_Dauer_Sekunden_5Intervall_C_Ventile")
        Me.nud_Dauer_Sekunden_5Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_5Intervall_C_Ventile.Name = "nud_Dauer_Sekunden_5Intervall_C_Ventile"
        '
        'Label437
        '
        resources.ApplyResources(Me.Label437, "Label437")
        Me.Label437.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label437.ForeColor = System.Drawing.Color.Black
        Me.Label437.Name = "Label437"
        Me.Label437.Tag = "2"
        '
        'Label438
        '
        resources.ApplyResources(Me.Label438, "Label438")
        Me.Label438.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label438.ForeColor = System.Drawing.Color.Black
        Me.Label438.Name = "Label438"
        Me.Label438.Tag = "2"
        '
        'nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile, "nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile.Name = "nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile"
        '
        'nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile, "nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile")
        Me.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile.Name = "nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile"
        '
        'Label439
        '
        resources.ApplyResources(Me.Label439, "Label439")
        Me.Label439.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label439.ForeColor = System.Drawing.Color.Black
        Me.Label439.Name = "Label439"
        Me.Label439.Tag = "2"
        '
        'nud_Spuelmenge_5Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Spuelmenge_5Intervall_C_Ventile, "nud_Spuelmenge_5Intervall_C_Ventile")
        Me.nud_Spuelmenge_5Intervall_C_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_5Intervall_C_Ventile.Name = "nud_Spuelmenge_5Intervall_C_Ventile"
        '
        'Label440
        '
        resources.ApplyResources(Me.Label440, "Label440")
        Me.Label440.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label440.ForeColor = System.Drawing.Color.Black
        Me.Label440.Name = "Label440"
        Me.Label440.Tag = "2"
        '
        'Label441
        '
        resources.ApplyResources(Me.Label441, "Label441")
        Me.Label441.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label441.ForeColor = System.Drawing.Color.Black
        Me.Label441.Name = "Label441"
        Me.Label441.Tag = "2"
        '
        'Label442
        '
        resources.ApplyResources(Me.Label442, "Label442")
        Me.Label442.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label442.ForeColor = System.Drawing.Color.Black
        Me.Label442.Name = "Label442"
        Me.Label442.Tag = "2"
        '
        'nud_Dauer_Minuten_5Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Dauer_Minuten_5Intervall_C_Ventile, "nud_Dauer_Minuten_5Intervall_C_Ventile")
        Me.nud_Dauer_Minuten_5Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_5Intervall_C_Ventile.Name = "nud_Dauer_Minuten_5Intervall_C_Ventile"
        '
        'Label443
        '
        resources.ApplyResources(Me.Label443, "Label443")
        Me.Label443.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label443.ForeColor = System.Drawing.Color.Black
        Me.Label443.Name = "Label443"
        Me.Label443.Tag = "2"
        '
        'Label444
        '
        resources.ApplyResources(Me.Label444, "Label444")
        Me.Label444.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label444.ForeColor = System.Drawing.Color.Black
        Me.Label444.Name = "Label444"
        Me.Label444.Tag = "2"
        '
        'Label445
        '
        resources.ApplyResources(Me.Label445, "Label445")
        Me.Label445.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label445.ForeColor = System.Drawing.Color.Black
        Me.Label445.Name = "Label445"
        '
        'nud_Startzeit_Sekunden_5Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Startzeit_Sekunden_5Intervall_C_Ventile, "nud_Startzeit_Sekunden_5Intervall_C_Ventile")
        Me.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Sekunden_5Intervall_C_Ventile.Name = "nud_Startzeit_Sekunden_5Intervall_C_Ventile"
        '
        'Label446
        '
        resources.ApplyResources(Me.Label446, "Label446")
        Me.Label446.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label446.ForeColor = System.Drawing.Color.Black
        Me.Label446.Name = "Label446"
        Me.Label446.Tag = "2"
        '
        'nud_Startzeit_Minuten_5Intervall_C_Ventile
        '
        resources.ApplyResources(Me.nud_Startzeit_Minuten_5Intervall_C_Ventile, "nud_Startzeit_Minuten_5Intervall_C_Ventile")
        Me.nud_Startzeit_Minuten_5Intervall_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_5Intervall_C_Ventile.Name = "nud_Startzeit_Minuten_5Intervall_C_Ventile"
        '
        'Label447
        '
        resources.ApplyResources(Me.Label447, "Label447")
        Me.Label447.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label447.ForeColor = System.Drawing.Color.Black
        Me.Label447.Name = "Label447"
        '
        'Startzeit_stunden_c_5
        '
        Me.Startzeit_stunden_c_5.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.Startzeit_stunden_c_5, "Startzeit_stunden_c_5")
        Me.Startzeit_stunden_c_5.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.Startzeit_stunden_c_5.Name = "Startzeit_stunden_c_5"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Gray
        Me.Panel13.Controls.Add(Me.Label70)
        Me.Panel13.Controls.Add(Me.cb_Ventil_Nummer_C_Ventile)
        Me.Panel13.Controls.Add(Me.Label68)
        Me.Panel13.Controls.Add(Me.tb_Kommentar_C_Ventile)
        Me.Panel13.Controls.Add(Me.Label71)
        Me.Panel13.Controls.Add(Me.Label69)
        Me.Panel13.Controls.Add(Me.tb_Ventil_Name_C_Ventile)
        Me.Panel13.Controls.Add(Me.cb_Kanal_Nummer_C_Ventile)
        resources.ApplyResources(Me.Panel13, "Panel13")
        Me.Panel13.Name = "Panel13"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.BackColor = System.Drawing.Color.Gray
        Me.Label70.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label70.Name = "Label70"
        Me.Label70.Tag = "2"
        '
        'cb_Ventil_Nummer_C_Ventile
        '
        resources.ApplyResources(Me.cb_Ventil_Nummer_C_Ventile, "cb_Ventil_Nummer_C_Ventile")
        Me.cb_Ventil_Nummer_C_Ventile.FormattingEnabled = True
        Me.cb_Ventil_Nummer_C_Ventile.Name = "cb_Ventil_Nummer_C_Ventile"
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.BackColor = System.Drawing.Color.Gray
        Me.Label68.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label68.Name = "Label68"
        Me.Label68.Tag = "2"
        '
        'tb_Kommentar_C_Ventile
        '
        resources.ApplyResources(Me.tb_Kommentar_C_Ventile, "tb_Kommentar_C_Ventile")
        Me.tb_Kommentar_C_Ventile.Name = "tb_Kommentar_C_Ventile"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.BackColor = System.Drawing.Color.Gray
        Me.Label71.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label71.Name = "Label71"
        Me.Label71.Tag = "2"
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.BackColor = System.Drawing.Color.Gray
        Me.Label69.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label69.Name = "Label69"
        Me.Label69.Tag = "2"
        '
        'tb_Ventil_Name_C_Ventile
        '
        resources.ApplyResources(Me.tb_Ventil_Name_C_Ventile, "tb_Ventil_Name_C_Ventile")
        Me.tb_Ventil_Name_C_Ventile.Name = "tb_Ventil_Name_C_Ventile"
        '
        'cb_Kanal_Nummer_C_Ventile
        '
        resources.ApplyResources(Me.cb_Kanal_Nummer_C_Ventile, "cb_Kanal_Nummer_C_Ventile")
        Me.cb_Kanal_Nummer_C_Ventile.FormattingEnabled = True
        Me.cb_Kanal_Nummer_C_Ventile.Name = "cb_Kanal_Nummer_C_Ventile"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.Tag = "2"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.Tag = "2"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Silver
        Me.Panel14.Controls.Add(Me.cb_Ueberlauf_C_Ventile)
        Me.Panel14.Controls.Add(Me.Label75)
        Me.Panel14.Controls.Add(Me.Label472)
        Me.Panel14.Controls.Add(Me.Label473)
        Me.Panel14.Controls.Add(Me.cb_Routine_Wochentag_C_Ventile)
        Me.Panel14.Controls.Add(Me.nud_Routine_Dauer_Sekunden_C_Ventile)
        Me.Panel14.Controls.Add(Me.Label474)
        Me.Panel14.Controls.Add(Me.Label475)
        Me.Panel14.Controls.Add(Me.nud_Routine_Dauer_Minuten_C_Ventile)
        Me.Panel14.Controls.Add(Me.Label476)
        Me.Panel14.Controls.Add(Me.Label477)
        Me.Panel14.Controls.Add(Me.Label478)
        Me.Panel14.Controls.Add(Me.Label479)
        Me.Panel14.Controls.Add(Me.nud_Routine_Startzeit_Minuten_C_Ventile)
        Me.Panel14.Controls.Add(Me.nud_Routine_Startzeit_Stunden_C_Ventile)
        Me.Panel14.Controls.Add(Me.nud_Routine_Startzeit_Sekunden_C_Ventile)
        Me.Panel14.Controls.Add(Me.Label480)
        Me.Panel14.Controls.Add(Me.Nenngroesse_c)
        Me.Panel14.Controls.Add(Me.Label294)
        Me.Panel14.Controls.Add(Me.cb_Temperatur_Sensor_C_Vetile)
        Me.Panel14.Controls.Add(Me.cb_Volumen_Sensor_C_Ventile)
        Me.Panel14.Controls.Add(Me.Label141)
        Me.Panel14.Controls.Add(Me.Label142)
        Me.Panel14.Controls.Add(Me.Label73)
        Me.Panel14.Controls.Add(Me.cb_Programmtyp_C_Ventile)
        resources.ApplyResources(Me.Panel14, "Panel14")
        Me.Panel14.Name = "Panel14"
        '
        'cb_Ueberlauf_C_Ventile
        '
        resources.ApplyResources(Me.cb_Ueberlauf_C_Ventile, "cb_Ueberlauf_C_Ventile")
        Me.cb_Ueberlauf_C_Ventile.FormattingEnabled = True
        Me.cb_Ueberlauf_C_Ventile.Name = "cb_Ueberlauf_C_Ventile"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.BackColor = System.Drawing.Color.Silver
        Me.Label75.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label75.Name = "Label75"
        Me.Label75.Tag = "2"
        '
        'Label472
        '
        resources.ApplyResources(Me.Label472, "Label472")
        Me.Label472.BackColor = System.Drawing.Color.Silver
        Me.Label472.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label472.Name = "Label472"
        Me.Label472.Tag = "2"
        '
        'Label473
        '
        resources.ApplyResources(Me.Label473, "Label473")
        Me.Label473.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label473.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label473.Name = "Label473"
        Me.Label473.Tag = "2"
        '
        'cb_Routine_Wochentag_C_Ventile
        '
        resources.ApplyResources(Me.cb_Routine_Wochentag_C_Ventile, "cb_Routine_Wochentag_C_Ventile")
        Me.cb_Routine_Wochentag_C_Ventile.FormattingEnabled = True
        Me.cb_Routine_Wochentag_C_Ventile.Name = "cb_Routine_Wochentag_C_Ventile"
        '
        'nud_Routine_Dauer_Sekunden_C_Ventile
        '
        resources.ApplyResources(Me.nud_Routine_Dauer_Sekunden_C_Ventile, "nud_Routine_Dauer_Sekunden_C_Ventile")
        Me.nud_Routine_Dauer_Sekunden_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Routine_Dauer_Sekunden_C_Ventile.Name = "nud_Routine_Dauer_Sekunden_C_Ventile"
        '
        'Label474
        '
        resources.ApplyResources(Me.Label474, "Label474")
        Me.Label474.BackColor = System.Drawing.Color.Silver
        Me.Label474.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label474.Name = "Label474"
        Me.Label474.Tag = "2"
        '
        'Label475
        '
        resources.ApplyResources(Me.Label475, "Label475")
        Me.Label475.BackColor = System.Drawing.Color.Silver
        Me.Label475.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label475.Name = "Label475"
        Me.Label475.Tag = "2"
        '
        'nud_Routine_Dauer_Minuten_C_Ventile
        '
        resources.ApplyResources(Me.nud_Routine_Dauer_Minuten_C_Ventile, "nud_Routine_Dauer_Minuten_C_Ventile")
        Me.nud_Routine_Dauer_Minuten_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Routine_Dauer_Minuten_C_Ventile.Name = "nud_Routine_Dauer_Minuten_C_Ventile"
        Me.nud_Routine_Dauer_Minuten_C_Ventile.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label476
        '
        resources.ApplyResources(Me.Label476, "Label476")
        Me.Label476.BackColor = System.Drawing.Color.Silver
        Me.Label476.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label476.Name = "Label476"
        Me.Label476.Tag = "2"
        '
        'Label477
        '
        resources.ApplyResources(Me.Label477, "Label477")
        Me.Label477.BackColor = System.Drawing.Color.Silver
        Me.Label477.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label477.Name = "Label477"
        Me.Label477.Tag = "2"
        '
        'Label478
        '
        resources.ApplyResources(Me.Label478, "Label478")
        Me.Label478.BackColor = System.Drawing.Color.Silver
        Me.Label478.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label478.Name = "Label478"
        Me.Label478.Tag = "2"
        '
        'Label479
        '
        resources.ApplyResources(Me.Label479, "Label479")
        Me.Label479.BackColor = System.Drawing.Color.Silver
        Me.Label479.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label479.Name = "Label479"
        '
        'nud_Routine_Startzeit_Minuten_C_Ventile
        '
        resources.ApplyResources(Me.nud_Routine_Startzeit_Minuten_C_Ventile, "nud_Routine_Startzeit_Minuten_C_Ventile")
        Me.nud_Routine_Startzeit_Minuten_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Routine_Startzeit_Minuten_C_Ventile.Name = "nud_Routine_Startzeit_Minuten_C_Ventile"
        '
        'nud_Routine_Startzeit_Stunden_C_Ventile
        '
        Me.nud_Routine_Startzeit_Stunden_C_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Routine_Startzeit_Stunden_C_Ventile, "nud_Routine_Startzeit_Stunden_C_Ventile")
        Me.nud_Routine_Startzeit_Stunden_C_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Routine_Startzeit_Stunden_C_Ventile.Name = "nud_Routine_Startzeit_Stunden_C_Ventile"
        Me.nud_Routine_Startzeit_Stunden_C_Ventile.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nud_Routine_Startzeit_Sekunden_C_Ventile
        '
        resources.ApplyResources(Me.nud_Routine_Startzeit_Sekunden_C_Ventile, "nud_Routine_Startzeit_Sekunden_C_Ventile")
        Me.nud_Routine_Startzeit_Sekunden_C_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Routine_Startzeit_Sekunden_C_Ventile.Name = "nud_Routine_Startzeit_Sekunden_C_Ventile"
        '
        'Label480
        '
        resources.ApplyResources(Me.Label480, "Label480")
        Me.Label480.BackColor = System.Drawing.Color.Silver
        Me.Label480.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label480.Name = "Label480"
        '
        'Nenngroesse_c
        '
        resources.ApplyResources(Me.Nenngroesse_c, "Nenngroesse_c")
        Me.Nenngroesse_c.FormattingEnabled = True
        Me.Nenngroesse_c.Name = "Nenngroesse_c"
        '
        'Label294
        '
        resources.ApplyResources(Me.Label294, "Label294")
        Me.Label294.BackColor = System.Drawing.Color.Silver
        Me.Label294.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label294.Name = "Label294"
        '
        'cb_Temperatur_Sensor_C_Vetile
        '
        resources.ApplyResources(Me.cb_Temperatur_Sensor_C_Vetile, "cb_Temperatur_Sensor_C_Vetile")
        Me.cb_Temperatur_Sensor_C_Vetile.FormattingEnabled = True
        Me.cb_Temperatur_Sensor_C_Vetile.Name = "cb_Temperatur_Sensor_C_Vetile"
        '
        'cb_Volumen_Sensor_C_Ventile
        '
        resources.ApplyResources(Me.cb_Volumen_Sensor_C_Ventile, "cb_Volumen_Sensor_C_Ventile")
        Me.cb_Volumen_Sensor_C_Ventile.FormattingEnabled = True
        Me.cb_Volumen_Sensor_C_Ventile.Name = "cb_Volumen_Sensor_C_Ventile"
        '
        'Label141
        '
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.BackColor = System.Drawing.Color.Silver
        Me.Label141.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label141.Name = "Label141"
        Me.Label141.Tag = "2"
        '
        'Label142
        '
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.BackColor = System.Drawing.Color.Silver
        Me.Label142.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label142.Name = "Label142"
        Me.Label142.Tag = "2"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.BackColor = System.Drawing.Color.Silver
        Me.Label73.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label73.Name = "Label73"
        Me.Label73.Tag = "2"
        '
        'cb_Programmtyp_C_Ventile
        '
        resources.ApplyResources(Me.cb_Programmtyp_C_Ventile, "cb_Programmtyp_C_Ventile")
        Me.cb_Programmtyp_C_Ventile.FormattingEnabled = True
        Me.cb_Programmtyp_C_Ventile.Items.AddRange(New Object() {resources.GetString("cb_Programmtyp_C_Ventile.Items"), resources.GetString("cb_Programmtyp_C_Ventile.Items1"), resources.GetString("cb_Programmtyp_C_Ventile.Items2"), resources.GetString("cb_Programmtyp_C_Ventile.Items3")})
        Me.cb_Programmtyp_C_Ventile.Name = "cb_Programmtyp_C_Ventile"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Yellow
        Me.Panel15.Controls.Add(Me.Label74)
        resources.ApplyResources(Me.Panel15, "Panel15")
        Me.Panel15.Name = "Panel15"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.BackColor = System.Drawing.Color.Yellow
        Me.Label74.Name = "Label74"
        Me.Label74.Tag = "2"
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TabPage7.Controls.Add(Me.Label11422)
        Me.TabPage7.Controls.Add(Me.cbFilter)
        Me.TabPage7.Controls.Add(Me.Label1147)
        Me.TabPage7.Controls.Add(Me.Label1336)
        Me.TabPage7.Controls.Add(Me.Label1344)
        Me.TabPage7.Controls.Add(Me.Label1354)
        Me.TabPage7.Controls.Add(Me.Panel11)
        Me.TabPage7.Controls.Add(Me.Button8)
        Me.TabPage7.Controls.Add(Me.Button9)
        Me.TabPage7.Controls.Add(Me.Panel10)
        Me.TabPage7.Controls.Add(Me.ListView8)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label11422
        '
        resources.ApplyResources(Me.Label11422, "Label11422")
        Me.Label11422.BackColor = System.Drawing.Color.Tomato
        Me.Label11422.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label11422.Name = "Label11422"
        Me.Label11422.Tag = "2"
        '
        'cbFilter
        '
        Me.cbFilter.FormattingEnabled = True
        Me.cbFilter.Items.AddRange(New Object() {resources.GetString("cbFilter.Items"), resources.GetString("cbFilter.Items1"), resources.GetString("cbFilter.Items2"), resources.GetString("cbFilter.Items3"), resources.GetString("cbFilter.Items4")})
        resources.ApplyResources(Me.cbFilter, "cbFilter")
        Me.cbFilter.Name = "cbFilter"
        '
        'Label1147
        '
        Me.Label1147.BackColor = System.Drawing.Color.Blue
        Me.Label1147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1147, "Label1147")
        Me.Label1147.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1147.Name = "Label1147"
        Me.Label1147.Tag = "2"
        '
        'Label1336
        '
        Me.Label1336.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1336.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1336, "Label1336")
        Me.Label1336.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1336.Name = "Label1336"
        Me.Label1336.Tag = "2"
        '
        'Label1344
        '
        Me.Label1344.BackColor = System.Drawing.Color.Yellow
        Me.Label1344.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1344, "Label1344")
        Me.Label1344.ForeColor = System.Drawing.Color.Black
        Me.Label1344.Name = "Label1344"
        Me.Label1344.Tag = "2"
        '
        'Label1354
        '
        Me.Label1354.BackColor = System.Drawing.Color.Red
        Me.Label1354.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1354, "Label1354")
        Me.Label1354.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1354.Name = "Label1354"
        Me.Label1354.Tag = "2"
        '
        'Panel11
        '
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Controls.Add(Me.PictureBox3)
        Me.Panel11.Controls.Add(Me.PictureBox8)
        Me.Panel11.Name = "Panel11"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.AccessibleRole = System.Windows.Forms.AccessibleRole.ScrollBar
        Me.PictureBox8.BackColor = System.Drawing.Color.Gainsboro
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'Button8
        '
        resources.ApplyResources(Me.Button8, "Button8")
        Me.Button8.Name = "Button8"
        Me.Button8.Tag = "2"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button9, "Button9")
        Me.Button9.Name = "Button9"
        Me.Button9.Tag = "2"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Yellow
        Me.Panel10.Controls.Add(Me.Label31)
        Me.Panel10.Controls.Add(Me.Label54)
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Name = "Panel10"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.BackColor = System.Drawing.Color.Yellow
        Me.Label31.Name = "Label31"
        Me.Label31.Tag = "2"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.BackColor = System.Drawing.Color.Yellow
        Me.Label54.Name = "Label54"
        Me.Label54.Tag = "2"
        '
        'ListView8
        '
        resources.ApplyResources(Me.ListView8, "ListView8")
        Me.ListView8.Name = "ListView8"
        Me.ListView8.UseCompatibleStateImageBehavior = False
        Me.ListView8.View = System.Windows.Forms.View.Details
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TabPage2.Controls.Add(Me.Panel58)
        Me.TabPage2.Controls.Add(Me.Panel76)
        Me.TabPage2.Controls.Add(Me.email)
        Me.TabPage2.Controls.Add(Me.Panel57)
        Me.TabPage2.Controls.Add(Me.Panel31)
        Me.TabPage2.Controls.Add(Me.Panel29)
        Me.TabPage2.Controls.Add(Me.Panel19)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel58
        '
        Me.Panel58.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel58.Controls.Add(Me.pcTime)
        Me.Panel58.Controls.Add(Me.pcDate)
        Me.Panel58.Controls.Add(Me.Button20)
        Me.Panel58.Controls.Add(Me.Label646)
        resources.ApplyResources(Me.Panel58, "Panel58")
        Me.Panel58.Name = "Panel58"
        '
        'pcTime
        '
        Me.pcTime.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.pcTime, "pcTime")
        Me.pcTime.ForeColor = System.Drawing.Color.Black
        Me.pcTime.Name = "pcTime"
        '
        'pcDate
        '
        Me.pcDate.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.pcDate, "pcDate")
        Me.pcDate.ForeColor = System.Drawing.Color.Black
        Me.pcDate.Name = "pcDate"
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button20, "Button20")
        Me.Button20.Name = "Button20"
        Me.Button20.Tag = "2"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Label646
        '
        resources.ApplyResources(Me.Label646, "Label646")
        Me.Label646.BackColor = System.Drawing.Color.Gainsboro
        Me.Label646.ForeColor = System.Drawing.Color.Black
        Me.Label646.Name = "Label646"
        Me.Label646.Tag = "2"
        '
        'Panel76
        '
        Me.Panel76.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel76.Controls.Add(Me.tbAmsNeu)
        Me.Panel76.Controls.Add(Me.Label628)
        Me.Panel76.Controls.Add(Me.tbNameNeu)
        Me.Panel76.Controls.Add(Me.Label135)
        Me.Panel76.Controls.Add(Me.tb_StandardgatewayNeu)
        Me.Panel76.Controls.Add(Me.tb_SubnetzmaskeNeu)
        Me.Panel76.Controls.Add(Me.tb_IP_AdresseNeu)
        Me.Panel76.Controls.Add(Me.Button46)
        Me.Panel76.Controls.Add(Me.Label620)
        Me.Panel76.Controls.Add(Me.Label591)
        Me.Panel76.Controls.Add(Me.Label621)
        Me.Panel76.Controls.Add(Me.Label622)
        resources.ApplyResources(Me.Panel76, "Panel76")
        Me.Panel76.Name = "Panel76"
        '
        'tbAmsNeu
        '
        Me.tbAmsNeu.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tbAmsNeu, "tbAmsNeu")
        Me.tbAmsNeu.ForeColor = System.Drawing.Color.Black
        Me.tbAmsNeu.Name = "tbAmsNeu"
        '
        'Label628
        '
        resources.ApplyResources(Me.Label628, "Label628")
        Me.Label628.BackColor = System.Drawing.Color.Gainsboro
        Me.Label628.ForeColor = System.Drawing.Color.Black
        Me.Label628.Name = "Label628"
        Me.Label628.Tag = "2"
        '
        'tbNameNeu
        '
        Me.tbNameNeu.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tbNameNeu, "tbNameNeu")
        Me.tbNameNeu.ForeColor = System.Drawing.Color.Black
        Me.tbNameNeu.Name = "tbNameNeu"
        '
        'Label135
        '
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.BackColor = System.Drawing.Color.Gainsboro
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.Name = "Label135"
        Me.Label135.Tag = "2"
        '
        'tb_StandardgatewayNeu
        '
        Me.tb_StandardgatewayNeu.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_StandardgatewayNeu, "tb_StandardgatewayNeu")
        Me.tb_StandardgatewayNeu.ForeColor = System.Drawing.Color.Black
        Me.tb_StandardgatewayNeu.Name = "tb_StandardgatewayNeu"
        '
        'tb_SubnetzmaskeNeu
        '
        Me.tb_SubnetzmaskeNeu.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_SubnetzmaskeNeu, "tb_SubnetzmaskeNeu")
        Me.tb_SubnetzmaskeNeu.ForeColor = System.Drawing.Color.Black
        Me.tb_SubnetzmaskeNeu.Name = "tb_SubnetzmaskeNeu"
        '
        'tb_IP_AdresseNeu
        '
        Me.tb_IP_AdresseNeu.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_IP_AdresseNeu, "tb_IP_AdresseNeu")
        Me.tb_IP_AdresseNeu.ForeColor = System.Drawing.Color.Black
        Me.tb_IP_AdresseNeu.Name = "tb_IP_AdresseNeu"
        '
        'Button46
        '
        Me.Button46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button46, "Button46")
        Me.Button46.Name = "Button46"
        Me.Button46.Tag = "2"
        Me.Button46.UseVisualStyleBackColor = False
        '
        'Label620
        '
        resources.ApplyResources(Me.Label620, "Label620")
        Me.Label620.BackColor = System.Drawing.Color.Gainsboro
        Me.Label620.ForeColor = System.Drawing.Color.Black
        Me.Label620.Name = "Label620"
        Me.Label620.Tag = "2"
        '
        'Label591
        '
        resources.ApplyResources(Me.Label591, "Label591")
        Me.Label591.BackColor = System.Drawing.Color.Gainsboro
        Me.Label591.ForeColor = System.Drawing.Color.Black
        Me.Label591.Name = "Label591"
        Me.Label591.Tag = "2"
        '
        'Label621
        '
        resources.ApplyResources(Me.Label621, "Label621")
        Me.Label621.BackColor = System.Drawing.Color.Gainsboro
        Me.Label621.ForeColor = System.Drawing.Color.Black
        Me.Label621.Name = "Label621"
        Me.Label621.Tag = "2"
        '
        'Label622
        '
        resources.ApplyResources(Me.Label622, "Label622")
        Me.Label622.BackColor = System.Drawing.Color.Gainsboro
        Me.Label622.ForeColor = System.Drawing.Color.Black
        Me.Label622.Name = "Label622"
        Me.Label622.Tag = "2"
        '
        'email
        '
        Me.email.BackColor = System.Drawing.Color.Gainsboro
        Me.email.Controls.Add(Me.CheckBox20)
        Me.email.Controls.Add(Me.Panel72)
        resources.ApplyResources(Me.email, "email")
        Me.email.Name = "email"
        '
        'CheckBox20
        '
        resources.ApplyResources(Me.CheckBox20, "CheckBox20")
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Tag = "2"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'Panel72
        '
        Me.Panel72.BackColor = System.Drawing.Color.Black
        Me.Panel72.Controls.Add(Me.Button1)
        Me.Panel72.Controls.Add(Me.Label303)
        Me.Panel72.Controls.Add(Me.ComboBox59)
        resources.ApplyResources(Me.Panel72, "Panel72")
        Me.Panel72.Name = "Panel72"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.Tag = "2"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label303
        '
        resources.ApplyResources(Me.Label303, "Label303")
        Me.Label303.BackColor = System.Drawing.Color.Black
        Me.Label303.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label303.Name = "Label303"
        Me.Label303.Tag = "2"
        '
        'ComboBox59
        '
        Me.ComboBox59.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ComboBox59, "ComboBox59")
        Me.ComboBox59.FormattingEnabled = True
        Me.ComboBox59.Name = "ComboBox59"
        '
        'Panel57
        '
        Me.Panel57.BackColor = System.Drawing.Color.Silver
        Me.Panel57.Controls.Add(Me.CheckBox22)
        Me.Panel57.Controls.Add(Me.Panel60)
        Me.Panel57.Controls.Add(Me.CheckBox7)
        Me.Panel57.Controls.Add(Me.Panel30)
        Me.Panel57.Controls.Add(Me.Panel20)
        Me.Panel57.Controls.Add(Me.CheckBox1)
        Me.Panel57.Controls.Add(Me.Label284)
        resources.ApplyResources(Me.Panel57, "Panel57")
        Me.Panel57.Name = "Panel57"
        '
        'CheckBox22
        '
        resources.ApplyResources(Me.CheckBox22, "CheckBox22")
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Tag = "2"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'Panel60
        '
        Me.Panel60.BackColor = System.Drawing.Color.Black
        Me.Panel60.Controls.Add(Me.Label291)
        Me.Panel60.Controls.Add(Me.Label289)
        Me.Panel60.Controls.Add(Me.cb_B_Ventil_Hand)
        Me.Panel60.Controls.Add(Me.nud_Oeffnungzeit_B_Ventile)
        Me.Panel60.Controls.Add(Me.Label285)
        Me.Panel60.Controls.Add(Me.clb_zu_A_Ventile)
        Me.Panel60.Controls.Add(Me.Button49)
        Me.Panel60.Controls.Add(Me.Label287)
        resources.ApplyResources(Me.Panel60, "Panel60")
        Me.Panel60.Name = "Panel60"
        '
        'Label291
        '
        resources.ApplyResources(Me.Label291, "Label291")
        Me.Label291.BackColor = System.Drawing.Color.Black
        Me.Label291.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label291.Name = "Label291"
        Me.Label291.Tag = "2"
        '
        'Label289
        '
        resources.ApplyResources(Me.Label289, "Label289")
        Me.Label289.BackColor = System.Drawing.Color.Black
        Me.Label289.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label289.Name = "Label289"
        Me.Label289.Tag = "2"
        '
        'cb_B_Ventil_Hand
        '
        Me.cb_B_Ventil_Hand.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cb_B_Ventil_Hand, "cb_B_Ventil_Hand")
        Me.cb_B_Ventil_Hand.FormattingEnabled = True
        Me.cb_B_Ventil_Hand.Name = "cb_B_Ventil_Hand"
        '
        'nud_Oeffnungzeit_B_Ventile
        '
        resources.ApplyResources(Me.nud_Oeffnungzeit_B_Ventile, "nud_Oeffnungzeit_B_Ventile")
        Me.nud_Oeffnungzeit_B_Ventile.Name = "nud_Oeffnungzeit_B_Ventile"
        Me.nud_Oeffnungzeit_B_Ventile.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label285
        '
        resources.ApplyResources(Me.Label285, "Label285")
        Me.Label285.BackColor = System.Drawing.Color.Black
        Me.Label285.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label285.Name = "Label285"
        Me.Label285.Tag = "2"
        '
        'clb_zu_A_Ventile
        '
        Me.clb_zu_A_Ventile.CheckOnClick = True
        resources.ApplyResources(Me.clb_zu_A_Ventile, "clb_zu_A_Ventile")
        Me.clb_zu_A_Ventile.FormattingEnabled = True
        Me.clb_zu_A_Ventile.Name = "clb_zu_A_Ventile"
        '
        'Button49
        '
        Me.Button49.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button49, "Button49")
        Me.Button49.Name = "Button49"
        Me.Button49.Tag = "2"
        Me.Button49.UseVisualStyleBackColor = False
        '
        'Label287
        '
        resources.ApplyResources(Me.Label287, "Label287")
        Me.Label287.BackColor = System.Drawing.Color.Black
        Me.Label287.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label287.Name = "Label287"
        Me.Label287.Tag = "2"
        '
        'CheckBox7
        '
        resources.ApplyResources(Me.CheckBox7, "CheckBox7")
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Tag = "2"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.Black
        Me.Panel30.Controls.Add(Me.Label292)
        Me.Panel30.Controls.Add(Me.Label288)
        Me.Panel30.Controls.Add(Me.nud_Oeffnungzeit_C_Ventile)
        Me.Panel30.Controls.Add(Me.Button21)
        Me.Panel30.Controls.Add(Me.Label139)
        Me.Panel30.Controls.Add(Me.cb_C_Ventil_Hand)
        resources.ApplyResources(Me.Panel30, "Panel30")
        Me.Panel30.Name = "Panel30"
        '
        'Label292
        '
        resources.ApplyResources(Me.Label292, "Label292")
        Me.Label292.BackColor = System.Drawing.Color.Black
        Me.Label292.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label292.Name = "Label292"
        Me.Label292.Tag = "2"
        '
        'Label288
        '
        resources.ApplyResources(Me.Label288, "Label288")
        Me.Label288.BackColor = System.Drawing.Color.Black
        Me.Label288.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label288.Name = "Label288"
        Me.Label288.Tag = "2"
        '
        'nud_Oeffnungzeit_C_Ventile
        '
        resources.ApplyResources(Me.nud_Oeffnungzeit_C_Ventile, "nud_Oeffnungzeit_C_Ventile")
        Me.nud_Oeffnungzeit_C_Ventile.Name = "nud_Oeffnungzeit_C_Ventile"
        Me.nud_Oeffnungzeit_C_Ventile.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button21, "Button21")
        Me.Button21.Name = "Button21"
        Me.Button21.Tag = "2"
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Label139
        '
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.BackColor = System.Drawing.Color.Black
        Me.Label139.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label139.Name = "Label139"
        Me.Label139.Tag = "2"
        '
        'cb_C_Ventil_Hand
        '
        Me.cb_C_Ventil_Hand.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cb_C_Ventil_Hand, "cb_C_Ventil_Hand")
        Me.cb_C_Ventil_Hand.FormattingEnabled = True
        Me.cb_C_Ventil_Hand.Name = "cb_C_Ventil_Hand"
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.Black
        Me.Panel20.Controls.Add(Me.Label290)
        Me.Panel20.Controls.Add(Me.Label286)
        Me.Panel20.Controls.Add(Me.nud_Oeffnungzeit_A_Ventile)
        Me.Panel20.Controls.Add(Me.Button6)
        Me.Panel20.Controls.Add(Me.Label6)
        Me.Panel20.Controls.Add(Me.cb_A_Ventil_Hand)
        resources.ApplyResources(Me.Panel20, "Panel20")
        Me.Panel20.Name = "Panel20"
        '
        'Label290
        '
        resources.ApplyResources(Me.Label290, "Label290")
        Me.Label290.BackColor = System.Drawing.Color.Black
        Me.Label290.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label290.Name = "Label290"
        Me.Label290.Tag = "2"
        '
        'Label286
        '
        resources.ApplyResources(Me.Label286, "Label286")
        Me.Label286.BackColor = System.Drawing.Color.Black
        Me.Label286.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label286.Name = "Label286"
        Me.Label286.Tag = "2"
    End Sub

End Class
