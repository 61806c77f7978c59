Partial Class main
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.rbNi100.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.rbPt1000, "rbPt1000")
        Me.rbPt1000.Checked = True
        Me.rbPt1000.ForeColor = System.Drawing.Color.White
        Me.rbPt1000.Name = "rbPt1000"
        Me.rbPt1000.TabStop = True
        Me.rbPt1000.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.rbPt500, "rbPt500")
        Me.rbPt500.Checked = True
        Me.rbPt500.ForeColor = System.Drawing.Color.White
        Me.rbPt500.Name = "rbPt500"
        Me.rbPt500.TabStop = True
        Me.rbPt500.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.rbPt200, "rbPt200")
        Me.rbPt200.Checked = True
        Me.rbPt200.ForeColor = System.Drawing.Color.White
        Me.rbPt200.Name = "rbPt200"
        Me.rbPt200.TabStop = True
        Me.rbPt200.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.rbPt100, "rbPt100")
        Me.rbPt100.Checked = True
        Me.rbPt100.ForeColor = System.Drawing.Color.White
        Me.rbPt100.Name = "rbPt100"
        Me.rbPt100.TabStop = True
        Me.rbPt100.UseVisualStyleBackColor = True
        Me.Label1353.BackColor = System.Drawing.Color.Blue
        Me.Label1353.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1353, "Label1353")
        Me.Label1353.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1353.Name = "Label1353"
        Me.Label1353.Tag = "2"
        Me.Label1343.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1343.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1343, "Label1343")
        Me.Label1343.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1343.Name = "Label1343"
        Me.Label1343.Tag = "2"
        Me.Label1333.BackColor = System.Drawing.Color.Yellow
        Me.Label1333.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1333, "Label1333")
        Me.Label1333.ForeColor = System.Drawing.Color.Black
        Me.Label1333.Name = "Label1333"
        Me.Label1333.Tag = "2"
        Me.Label1145.BackColor = System.Drawing.Color.Red
        Me.Label1145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1145, "Label1145")
        Me.Label1145.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1145.Name = "Label1145"
        Me.Label1145.Tag = "2"
        Me.blau.BackColor = System.Drawing.Color.Blue
        Me.blau.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.blau, "blau")
        Me.blau.Name = "blau"
        Me.gruen.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gruen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.gruen, "gruen")
        Me.gruen.Name = "gruen"
        Me.gelb.BackColor = System.Drawing.Color.Yellow
        Me.gelb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.gelb, "gelb")
        Me.gelb.Name = "gelb"
        Me.Panel83.BackColor = System.Drawing.Color.Red
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel83, "Panel83")
        Me.Panel83.Name = "Panel83"
        Me.tb_Thermische_SensorWW.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.tb_Thermische_SensorWW, "tb_Thermische_SensorWW")
        Me.tb_Thermische_SensorWW.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.tb_Thermische_SensorWW.Minimum = New Decimal(New Integer() {70, 0, 0, 0})
        Me.tb_Thermische_SensorWW.Name = "tb_Thermische_SensorWW"
        Me.tb_Thermische_SensorWW.Value = New Decimal(New Integer() {72, 0, 0, 0})
        Me.tb_Min_SensorWW.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.tb_Min_SensorWW, "tb_Min_SensorWW")
        Me.tb_Min_SensorWW.Maximum = New Decimal(New Integer() {65, 0, 0, 0})
        Me.tb_Min_SensorWW.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.tb_Min_SensorWW.Name = "tb_Min_SensorWW"
        Me.tb_Min_SensorWW.Value = New Decimal(New Integer() {40, 0, 0, 0})
        Me.tb_Max_SensorWW.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.tb_Max_SensorWW, "tb_Max_SensorWW")
        Me.tb_Max_SensorWW.Maximum = New Decimal(New Integer() {70, 0, 0, 0})
        Me.tb_Max_SensorWW.Minimum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.tb_Max_SensorWW.Name = "tb_Max_SensorWW"
        Me.tb_Max_SensorWW.Value = New Decimal(New Integer() {45, 0, 0, 0})
        resources.ApplyResources(Me.Label659, "Label659")
        Me.Label659.BackColor = System.Drawing.Color.Silver
        Me.Label659.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label659.Name = "Label659"
        Me.Label659.Tag = "2"
        resources.ApplyResources(Me.Label661, "Label661")
        Me.Label661.BackColor = System.Drawing.Color.Silver
        Me.Label661.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label661.Name = "Label661"
        Me.Label661.Tag = "2"
        resources.ApplyResources(Me.Label660, "Label660")
        Me.Label660.BackColor = System.Drawing.Color.Silver
        Me.Label660.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label660.Name = "Label660"
        Me.Label660.Tag = "2"
        Me.Panel18.BackColor = System.Drawing.Color.Yellow
        Me.Panel18.Controls.Add(Me.Label81)
        resources.ApplyResources(Me.Panel18, "Panel18")
        Me.Panel18.Name = "Panel18"
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.BackColor = System.Drawing.Color.Yellow
        Me.Label81.Name = "Label81"
        Me.Label81.Tag = "2"
        Me.TabPage1.BackColor = System.Drawing.Color.LemonChiffon
        Me.TabPage1.Controls.Add(Me.btSpracheErzeugen)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.btSpracheErzeugen, "btSpracheErzeugen")
        Me.btSpracheErzeugen.Name = "btSpracheErzeugen"
        Me.btSpracheErzeugen.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        Me.Label7.Tag = "2"
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        Me.Label5.Tag = "2"
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        Me.Label4.Tag = "2"
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.Name = "TextBox4"
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.TabPage3.BackColor = System.Drawing.Color.Tomato
        Me.TabPage3.Controls.Add(Me.Button10)
        Me.TabPage3.Controls.Add(Me.Panel9)
        Me.TabPage3.Controls.Add(Me.Panel8)
        Me.TabPage3.Controls.Add(Me.Panel7)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Controls.Add(Me.btn_A_Ventile_entfernen)
        Me.TabPage3.Controls.Add(Me.btn_A_Ventile_OK)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Button10, "Button10")
        Me.Button10.Name = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.GroupBox3)
        Me.Panel9.Controls.Add(Me.btEinfügen_W_A)
        Me.Panel9.Controls.Add(Me.btEinfügen_T_A)
        Me.Panel9.Controls.Add(Me.btKopieren_W_A)
        Me.Panel9.Controls.Add(Me.btKopieren_T_A)
        Me.Panel9.Controls.Add(Me.Label462)
        Me.Panel9.Controls.Add(Me.Label458)
        Me.Panel9.Controls.Add(Me.Label459)
        Me.Panel9.Controls.Add(Me.nud_Sperrzeit_Start_Sekunden_A_Ventile)
        Me.Panel9.Controls.Add(Me.Label460)
        Me.Panel9.Controls.Add(Me.nud_Sperrzeit_Start_MInuten_A_Ventile)
        Me.Panel9.Controls.Add(Me.Label461)
        Me.Panel9.Controls.Add(Me.nud_Sperrzeit_Start_Stunden_A_Ventile)
        Me.Panel9.Controls.Add(Me.Label454)
        Me.Panel9.Controls.Add(Me.Label455)
        Me.Panel9.Controls.Add(Me.nud_Sperrzeit_End_Sekunden_A_Ventile)
        Me.Panel9.Controls.Add(Me.Label456)
        Me.Panel9.Controls.Add(Me.nud_Sperrzeit_End_Minuten_A_Ventile)
        Me.Panel9.Controls.Add(Me.Label457)
        Me.Panel9.Controls.Add(Me.nud_Sperrzeit_End_Stunden_A_Ventile)
        Me.Panel9.Controls.Add(Me.Label448)
        Me.Panel9.Controls.Add(Me.btn_A_Ventile_Wochentag_entfernen)
        Me.Panel9.Controls.Add(Me.Label449)
        Me.Panel9.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_A_Ventile)
        Me.Panel9.Controls.Add(Me.btn_A_Ventile_Wochentag_OK)
        Me.Panel9.Controls.Add(Me.nud_maxSpuelzeit_Minuten_A_Ventile)
        Me.Panel9.Controls.Add(Me.Label297)
        Me.Panel9.Controls.Add(Me.Label450)
        Me.Panel9.Controls.Add(Me.Label296)
        Me.Panel9.Controls.Add(Me.cb_Wochentage_A_Ventile)
        Me.Panel9.Controls.Add(Me.nud_Temperatur_Stopp_A_Ventile)
        Me.Panel9.Controls.Add(Me.nud_Temperatur_Start_A_Ventile)
        Me.Panel9.Controls.Add(Me.Label32)
        Me.Panel9.Controls.Add(Me.Label30)
        Me.Panel9.Controls.Add(Me.Zeiten_A_Ventile)
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Name = "Label8"
        Me.Label8.Tag = "2"
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.rbDiffernzTempA)
        Me.GroupBox3.Controls.Add(Me.rbAbsoluteTempA)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        resources.ApplyResources(Me.rbDiffernzTempA, "rbDiffernzTempA")
        Me.rbDiffernzTempA.Checked = True
        Me.rbDiffernzTempA.Name = "rbDiffernzTempA"
        Me.rbDiffernzTempA.TabStop = True
        Me.rbDiffernzTempA.Tag = "2"
        Me.rbDiffernzTempA.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.rbAbsoluteTempA, "rbAbsoluteTempA")
        Me.rbAbsoluteTempA.Name = "rbAbsoluteTempA"
        Me.rbAbsoluteTempA.Tag = "2"
        Me.rbAbsoluteTempA.UseVisualStyleBackColor = True
        Me.btEinfügen_W_A.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btEinfügen_W_A, "btEinfügen_W_A")
        Me.btEinfügen_W_A.Name = "btEinfügen_W_A"
        Me.btEinfügen_W_A.Tag = "2"
        Me.btEinfügen_W_A.UseVisualStyleBackColor = False
        Me.btEinfügen_T_A.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btEinfügen_T_A, "btEinfügen_T_A")
        Me.btEinfügen_T_A.Name = "btEinfügen_T_A"
        Me.btEinfügen_T_A.Tag = "2"
        Me.btEinfügen_T_A.UseVisualStyleBackColor = False
        Me.btKopieren_W_A.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btKopieren_W_A, "btKopieren_W_A")
        Me.btKopieren_W_A.Name = "btKopieren_W_A"
        Me.btKopieren_W_A.Tag = "2"
        Me.btKopieren_W_A.UseVisualStyleBackColor = False
        Me.btKopieren_T_A.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btKopieren_T_A, "btKopieren_T_A")
        Me.btKopieren_T_A.Name = "btKopieren_T_A"
        Me.btKopieren_T_A.Tag = "2"
        Me.btKopieren_T_A.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label462, "Label462")
        Me.Label462.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label462.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label462.Name = "Label462"
        Me.Label462.Tag = "2"
        resources.ApplyResources(Me.Label458, "Label458")
        Me.Label458.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label458.ForeColor = System.Drawing.Color.Black
        Me.Label458.Name = "Label458"
        Me.Label458.Tag = "2"
        resources.ApplyResources(Me.Label459, "Label459")
        Me.Label459.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label459.ForeColor = System.Drawing.Color.Black
        Me.Label459.Name = "Label459"
        resources.ApplyResources(Me.nud_Sperrzeit_Start_Sekunden_A_Ventile, "nud_Sperrzeit_Start_Sekunden_A_Ventile")
        Me.nud_Sperrzeit_Start_Sekunden_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Sperrzeit_Start_Sekunden_A_Ventile.Name = "nud_Sperrzeit_Start_Sekunden_A_Ventile"
        resources.ApplyResources(Me.Label460, "Label460")
        Me.Label460.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label460.ForeColor = System.Drawing.Color.Black
        Me.Label460.Name = "Label460"
        Me.Label460.Tag = "2"
        resources.ApplyResources(Me.nud_Sperrzeit_Start_MInuten_A_Ventile, "nud_Sperrzeit_Start_MInuten_A_Ventile")
        Me.nud_Sperrzeit_Start_MInuten_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Sperrzeit_Start_MInuten_A_Ventile.Name = "nud_Sperrzeit_Start_MInuten_A_Ventile"
        resources.ApplyResources(Me.Label461, "Label461")
        Me.Label461.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label461.ForeColor = System.Drawing.Color.Black
        Me.Label461.Name = "Label461"
        Me.nud_Sperrzeit_Start_Stunden_A_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Sperrzeit_Start_Stunden_A_Ventile, "nud_Sperrzeit_Start_Stunden_A_Ventile")
        Me.nud_Sperrzeit_Start_Stunden_A_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Sperrzeit_Start_Stunden_A_Ventile.Name = "nud_Sperrzeit_Start_Stunden_A_Ventile"
        resources.ApplyResources(Me.Label454, "Label454")
        Me.Label454.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label454.ForeColor = System.Drawing.Color.Black
        Me.Label454.Name = "Label454"
        Me.Label454.Tag = "2"
        resources.ApplyResources(Me.Label455, "Label455")
        Me.Label455.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label455.ForeColor = System.Drawing.Color.Black
        Me.Label455.Name = "Label455"
        resources.ApplyResources(Me.nud_Sperrzeit_End_Sekunden_A_Ventile, "nud_Sperrzeit_End_Sekunden_A_Ventile")
        Me.nud_Sperrzeit_End_Sekunden_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Sperrzeit_End_Sekunden_A_Ventile.Name = "nud_Sperrzeit_End_Sekunden_A_Ventile"
        resources.ApplyResources(Me.Label456, "Label456")
        Me.Label456.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label456.ForeColor = System.Drawing.Color.Black
        Me.Label456.Name = "Label456"
        Me.Label456.Tag = "2"
        resources.ApplyResources(Me.nud_Sperrzeit_End_Minuten_A_Ventile, "nud_Sperrzeit_End_Minuten_A_Ventile")
        Me.nud_Sperrzeit_End_Minuten_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Sperrzeit_End_Minuten_A_Ventile.Name = "nud_Sperrzeit_End_Minuten_A_Ventile"
        resources.ApplyResources(Me.Label457, "Label457")
        Me.Label457.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label457.ForeColor = System.Drawing.Color.Black
        Me.Label457.Name = "Label457"
        Me.nud_Sperrzeit_End_Stunden_A_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Sperrzeit_End_Stunden_A_Ventile, "nud_Sperrzeit_End_Stunden_A_Ventile")
        Me.nud_Sperrzeit_End_Stunden_A_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Sperrzeit_End_Stunden_A_Ventile.Name = "nud_Sperrzeit_End_Stunden_A_Ventile"
        resources.ApplyResources(Me.Label448, "Label448")
        Me.Label448.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label448.ForeColor = System.Drawing.Color.Black
        Me.Label448.Name = "Label448"
        Me.Label448.Tag = "2"
        Me.btn_A_Ventile_Wochentag_entfernen.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btn_A_Ventile_Wochentag_entfernen, "btn_A_Ventile_Wochentag_entfernen")
        Me.btn_A_Ventile_Wochentag_entfernen.Name = "btn_A_Ventile_Wochentag_entfernen"
        Me.btn_A_Ventile_Wochentag_entfernen.Tag = "2"
        Me.btn_A_Ventile_Wochentag_entfernen.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label449, "Label449")
        Me.Label449.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label449.ForeColor = System.Drawing.Color.Black
        Me.Label449.Name = "Label449"
        Me.Label449.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_A_Ventile, "nud_maxSpuelzeit_Sekunden_A_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_A_Ventile.Name = "nud_maxSpuelzeit_Sekunden_A_Ventile"
        Me.btn_A_Ventile_Wochentag_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btn_A_Ventile_Wochentag_OK, "btn_A_Ventile_Wochentag_OK")
        Me.btn_A_Ventile_Wochentag_OK.Name = "btn_A_Ventile_Wochentag_OK"
        Me.btn_A_Ventile_Wochentag_OK.Tag = "2"
        Me.btn_A_Ventile_Wochentag_OK.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_A_Ventile, "nud_maxSpuelzeit_Minuten_A_Ventile")
        Me.nud_maxSpuelzeit_Minuten_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_A_Ventile.Name = "nud_maxSpuelzeit_Minuten_A_Ventile"
        Me.nud_maxSpuelzeit_Minuten_A_Ventile.Value = New Decimal(New Integer() {5, 0, 0, 0})
        resources.ApplyResources(Me.Label297, "Label297")
        Me.Label297.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label297.ForeColor = System.Drawing.Color.Black
        Me.Label297.Name = "Label297"
        Me.Label297.Tag = "2"
        resources.ApplyResources(Me.Label450, "Label450")
        Me.Label450.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label450.ForeColor = System.Drawing.Color.Black
        Me.Label450.Name = "Label450"
        Me.Label450.Tag = "2"
        resources.ApplyResources(Me.Label296, "Label296")
        Me.Label296.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label296.ForeColor = System.Drawing.Color.Black
        Me.Label296.Name = "Label296"
        Me.Label296.Tag = "2"
        resources.ApplyResources(Me.cb_Wochentage_A_Ventile, "cb_Wochentage_A_Ventile")
        Me.cb_Wochentage_A_Ventile.FormattingEnabled = True
        Me.cb_Wochentage_A_Ventile.Name = "cb_Wochentage_A_Ventile"
        resources.ApplyResources(Me.nud_Temperatur_Stopp_A_Ventile, "nud_Temperatur_Stopp_A_Ventile")
        Me.nud_Temperatur_Stopp_A_Ventile.Maximum = New Decimal(New Integer() {19, 0, 0, 0})
        Me.nud_Temperatur_Stopp_A_Ventile.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nud_Temperatur_Stopp_A_Ventile.Name = "nud_Temperatur_Stopp_A_Ventile"
        Me.nud_Temperatur_Stopp_A_Ventile.Value = New Decimal(New Integer() {5, 0, 0, 0})
        resources.ApplyResources(Me.nud_Temperatur_Start_A_Ventile, "nud_Temperatur_Start_A_Ventile")
        Me.nud_Temperatur_Start_A_Ventile.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nud_Temperatur_Start_A_Ventile.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nud_Temperatur_Start_A_Ventile.Name = "nud_Temperatur_Start_A_Ventile"
        Me.nud_Temperatur_Start_A_Ventile.Value = New Decimal(New Integer() {8, 0, 0, 0})
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Name = "Label32"
        Me.Label32.Tag = "2"
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Name = "Label30"
        Me.Label30.Tag = "2"
        Me.Zeiten_A_Ventile.Controls.Add(Me.TabPage36)
        Me.Zeiten_A_Ventile.Controls.Add(Me.TabPage22)
        Me.Zeiten_A_Ventile.Controls.Add(Me.TabPage23)
        Me.Zeiten_A_Ventile.Controls.Add(Me.TabPage24)
        Me.Zeiten_A_Ventile.Controls.Add(Me.TabPage25)
        resources.ApplyResources(Me.Zeiten_A_Ventile, "Zeiten_A_Ventile")
        Me.Zeiten_A_Ventile.Name = "Zeiten_A_Ventile"
        Me.Zeiten_A_Ventile.SelectedIndex = 0
        Me.TabPage36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage36.Controls.Add(Me.Label304)
        Me.TabPage36.Controls.Add(Me.nud_Dauer_Sekunden_1Intervall_A_Ventile)
        Me.TabPage36.Controls.Add(Me.Label305)
        Me.TabPage36.Controls.Add(Me.Label306)
        Me.TabPage36.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile)
        Me.TabPage36.Controls.Add(Me.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile)
        Me.TabPage36.Controls.Add(Me.Label307)
        Me.TabPage36.Controls.Add(Me.nud_Spuelmenge_1Intervall_A_Ventile)
        Me.TabPage36.Controls.Add(Me.Label308)
        Me.TabPage36.Controls.Add(Me.Label309)
        Me.TabPage36.Controls.Add(Me.Label310)
        Me.TabPage36.Controls.Add(Me.nud_Dauer_Minuten_1Intervall_A_Ventile)
        Me.TabPage36.Controls.Add(Me.Label311)
        Me.TabPage36.Controls.Add(Me.Label312)
        Me.TabPage36.Controls.Add(Me.Label313)
        Me.TabPage36.Controls.Add(Me.nud_Startzeit_Sekunden_1Intervall_A_Ventile)
        Me.TabPage36.Controls.Add(Me.Label314)
        Me.TabPage36.Controls.Add(Me.nud_Startzeit_Minuten_1Intervall_A_Ventile)
        Me.TabPage36.Controls.Add(Me.Label315)
        Me.TabPage36.Controls.Add(Me.nud_Startzeit_Stunden_1Intervall_A_Ventile)
        resources.ApplyResources(Me.TabPage36, "TabPage36")
        Me.TabPage36.Name = "TabPage36"
        resources.ApplyResources(Me.Label304, "Label304")
        Me.Label304.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label304.ForeColor = System.Drawing.Color.Black
        Me.Label304.Name = "Label304"
        Me.Label304.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Sekunden_1Intervall_A_Ventile, "nud_Dauer_Sekunden_1Intervall_A_Ventile")
        Me.nud_Dauer_Sekunden_1Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_1Intervall_A_Ventile.Name = "nud_Dauer_Sekunden_1Intervall_A_Ventile"
        resources.ApplyResources(Me.Label305, "Label305")
        Me.Label305.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label305.ForeColor = System.Drawing.Color.Black
        Me.Label305.Name = "Label305"
        Me.Label305.Tag = "2"
        resources.ApplyResources(Me.Label306, "Label306")
        Me.Label306.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label306.ForeColor = System.Drawing.Color.Black
        Me.Label306.Name = "Label306"
        Me.Label306.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile, "nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile.Name = "nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile, "nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile")
        Me.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Name = "nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile"
        Me.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile.Value = New Decimal(New Integer() {10, 0, 0, 0})
        resources.ApplyResources(Me.Label307, "Label307")
        Me.Label307.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label307.ForeColor = System.Drawing.Color.Black
        Me.Label307.Name = "Label307"
        Me.Label307.Tag = "2"
        resources.ApplyResources(Me.nud_Spuelmenge_1Intervall_A_Ventile, "nud_Spuelmenge_1Intervall_A_Ventile")
        Me.nud_Spuelmenge_1Intervall_A_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_1Intervall_A_Ventile.Name = "nud_Spuelmenge_1Intervall_A_Ventile"
        resources.ApplyResources(Me.Label308, "Label308")
        Me.Label308.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label308.ForeColor = System.Drawing.Color.Black
        Me.Label308.Name = "Label308"
        Me.Label308.Tag = "2"
        resources.ApplyResources(Me.Label309, "Label309")
        Me.Label309.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label309.ForeColor = System.Drawing.Color.Black
        Me.Label309.Name = "Label309"
        Me.Label309.Tag = "2"
        resources.ApplyResources(Me.Label310, "Label310")
        Me.Label310.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label310.ForeColor = System.Drawing.Color.Black
        Me.Label310.Name = "Label310"
        Me.Label310.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Minuten_1Intervall_A_Ventile, "nud_Dauer_Minuten_1Intervall_A_Ventile")
        Me.nud_Dauer_Minuten_1Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_1Intervall_A_Ventile.Name = "nud_Dauer_Minuten_1Intervall_A_Ventile"
        resources.ApplyResources(Me.Label311, "Label311")
        Me.Label311.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label311.ForeColor = System.Drawing.Color.Black
        Me.Label311.Name = "Label311"
        Me.Label311.Tag = "2"
        resources.ApplyResources(Me.Label312, "Label312")
        Me.Label312.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label312.ForeColor = System.Drawing.Color.Black
        Me.Label312.Name = "Label312"
        Me.Label312.Tag = "2"
        resources.ApplyResources(Me.Label313, "Label313")
        Me.Label313.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label313.ForeColor = System.Drawing.Color.Black
        Me.Label313.Name = "Label313"
        resources.ApplyResources(Me.nud_Startzeit_Sekunden_1Intervall_A_Ventile, "nud_Startzeit_Sekunden_1Intervall_A_Ventile")
        Me.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Sekunden_1Intervall_A_Ventile.Name = "nud_Startzeit_Sekunden_1Intervall_A_Ventile"
        resources.ApplyResources(Me.Label314, "Label314")
        Me.Label314.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label314.ForeColor = System.Drawing.Color.Black
        Me.Label314.Name = "Label314"
        Me.Label314.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_Minuten_1Intervall_A_Ventile, "nud_Startzeit_Minuten_1Intervall_A_Ventile")
        Me.nud_Startzeit_Minuten_1Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_1Intervall_A_Ventile.Name = "nud_Startzeit_Minuten_1Intervall_A_Ventile"
        resources.ApplyResources(Me.Label315, "Label315")
        Me.Label315.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label315.ForeColor = System.Drawing.Color.Black
        Me.Label315.Name = "Label315"
        Me.nud_Startzeit_Stunden_1Intervall_A_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_Stunden_1Intervall_A_Ventile, "nud_Startzeit_Stunden_1Intervall_A_Ventile")
        Me.nud_Startzeit_Stunden_1Intervall_A_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_Stunden_1Intervall_A_Ventile.Name = "nud_Startzeit_Stunden_1Intervall_A_Ventile"
        Me.TabPage22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage22.Controls.Add(Me.Label295)
        Me.TabPage22.Controls.Add(Me.nud_Dauer_Sekunden_2Intervall_A_Ventile)
        Me.TabPage22.Controls.Add(Me.Label28)
        Me.TabPage22.Controls.Add(Me.Label29)
        Me.TabPage22.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile)
        Me.TabPage22.Controls.Add(Me.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile)
        Me.TabPage22.Controls.Add(Me.Label27)
        Me.TabPage22.Controls.Add(Me.nud_Spuelmenge_2Intervall_A_Ventile)
        Me.TabPage22.Controls.Add(Me.Label26)
        Me.TabPage22.Controls.Add(Me.Label25)
        Me.TabPage22.Controls.Add(Me.Label24)
        Me.TabPage22.Controls.Add(Me.nud_Dauer_Minuten_2Intervall_A_Ventile)
        Me.TabPage22.Controls.Add(Me.Label23)
        Me.TabPage22.Controls.Add(Me.Label22)
        Me.TabPage22.Controls.Add(Me.Label19)
        Me.TabPage22.Controls.Add(Me.nud_Startzeit_Sekunden_2Intervall_A_Ventile)
        Me.TabPage22.Controls.Add(Me.Label20)
        Me.TabPage22.Controls.Add(Me.nud_Startzeit_Minuten_2Intervall_A_Ventile)
        Me.TabPage22.Controls.Add(Me.Label21)
        Me.TabPage22.Controls.Add(Me.nud_Startzeit_Stunden_2Intervall_A_Ventile)
        resources.ApplyResources(Me.TabPage22, "TabPage22")
        Me.TabPage22.Name = "TabPage22"
        resources.ApplyResources(Me.Label295, "Label295")
        Me.Label295.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label295.ForeColor = System.Drawing.Color.Black
        Me.Label295.Name = "Label295"
        Me.Label295.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Sekunden_2Intervall_A_Ventile, "nud_Dauer_Sekunden_2Intervall_A_Ventile")
        Me.nud_Dauer_Sekunden_2Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_2Intervall_A_Ventile.Name = "nud_Dauer_Sekunden_2Intervall_A_Ventile"
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Name = "Label28"
        Me.Label28.Tag = "2"
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Name = "Label29"
        Me.Label29.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile, "nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile.Name = "nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile, "nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile")
        Me.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Name = "nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile"
        Me.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile.Value = New Decimal(New Integer() {10, 0, 0, 0})
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Name = "Label27"
        Me.Label27.Tag = "2"
        resources.ApplyResources(Me.nud_Spuelmenge_2Intervall_A_Ventile, "nud_Spuelmenge_2Intervall_A_Ventile")
        Me.nud_Spuelmenge_2Intervall_A_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_2Intervall_A_Ventile.Name = "nud_Spuelmenge_2Intervall_A_Ventile"
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Name = "Label26"
        Me.Label26.Tag = "2"
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Name = "Label25"
        Me.Label25.Tag = "2"
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Name = "Label24"
        Me.Label24.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Minuten_2Intervall_A_Ventile, "nud_Dauer_Minuten_2Intervall_A_Ventile")
        Me.nud_Dauer_Minuten_2Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_2Intervall_A_Ventile.Name = "nud_Dauer_Minuten_2Intervall_A_Ventile"
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Name = "Label23"
        Me.Label23.Tag = "2"
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Name = "Label22"
        Me.Label22.Tag = "2"
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Name = "Label19"
        resources.ApplyResources(Me.nud_Startzeit_Sekunden_2Intervall_A_Ventile, "nud_Startzeit_Sekunden_2Intervall_A_Ventile")
        Me.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Sekunden_2Intervall_A_Ventile.Name = "nud_Startzeit_Sekunden_2Intervall_A_Ventile"
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Name = "Label20"
        Me.Label20.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_Minuten_2Intervall_A_Ventile, "nud_Startzeit_Minuten_2Intervall_A_Ventile")
        Me.nud_Startzeit_Minuten_2Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_2Intervall_A_Ventile.Name = "nud_Startzeit_Minuten_2Intervall_A_Ventile"
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Name = "Label21"
        Me.nud_Startzeit_Stunden_2Intervall_A_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_Stunden_2Intervall_A_Ventile, "nud_Startzeit_Stunden_2Intervall_A_Ventile")
        Me.nud_Startzeit_Stunden_2Intervall_A_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_Stunden_2Intervall_A_Ventile.Name = "nud_Startzeit_Stunden_2Intervall_A_Ventile"
        Me.TabPage23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage23.Controls.Add(Me.Label316)
        Me.TabPage23.Controls.Add(Me.nud_Dauer_Sekunden_3Intervall_A_Ventile)
        Me.TabPage23.Controls.Add(Me.Label317)
        Me.TabPage23.Controls.Add(Me.Label318)
        Me.TabPage23.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile)
        Me.TabPage23.Controls.Add(Me.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile)
        Me.TabPage23.Controls.Add(Me.Label319)
        Me.TabPage23.Controls.Add(Me.nud_Spuelmenge_3Intervall_A_Ventile)
        Me.TabPage23.Controls.Add(Me.Label320)
        Me.TabPage23.Controls.Add(Me.Label321)
        Me.TabPage23.Controls.Add(Me.Label322)
        Me.TabPage23.Controls.Add(Me.nud_Dauer_Minuten_3Intervall_A_Ventile)
        Me.TabPage23.Controls.Add(Me.Label323)
        Me.TabPage23.Controls.Add(Me.Label324)
        Me.TabPage23.Controls.Add(Me.Label325)
        Me.TabPage23.Controls.Add(Me.Startzeit_sekunden_a_3)
        Me.TabPage23.Controls.Add(Me.Label326)
        Me.TabPage23.Controls.Add(Me.nud_Startzeit_Minuten_3Intervall_A_Ventile)
        Me.TabPage23.Controls.Add(Me.Label327)
        Me.TabPage23.Controls.Add(Me.nud_Startzeit_Stunden_3Intervall_A_Ventile)
        resources.ApplyResources(Me.TabPage23, "TabPage23")
        Me.TabPage23.Name = "TabPage23"
        resources.ApplyResources(Me.Label316, "Label316")
        Me.Label316.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label316.ForeColor = System.Drawing.Color.Black
        Me.Label316.Name = "Label316"
        Me.Label316.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Sekunden_3Intervall_A_Ventile, "nud_Dauer_Sekunden_3Intervall_A_Ventile")
        Me.nud_Dauer_Sekunden_3Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_3Intervall_A_Ventile.Name = "nud_Dauer_Sekunden_3Intervall_A_Ventile"
        resources.ApplyResources(Me.Label317, "Label317")
        Me.Label317.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label317.ForeColor = System.Drawing.Color.Black
        Me.Label317.Name = "Label317"
        Me.Label317.Tag = "2"
        resources.ApplyResources(Me.Label318, "Label318")
        Me.Label318.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label318.ForeColor = System.Drawing.Color.Black
        Me.Label318.Name = "Label318"
        Me.Label318.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile, "nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile.Name = "nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile, "nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile")
        Me.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Name = "nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile"
        Me.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile.Value = New Decimal(New Integer() {10, 0, 0, 0})
        resources.ApplyResources(Me.Label319, "Label319")
        Me.Label319.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label319.ForeColor = System.Drawing.Color.Black
        Me.Label319.Name = "Label319"
        Me.Label319.Tag = "2"
        resources.ApplyResources(Me.nud_Spuelmenge_3Intervall_A_Ventile, "nud_Spuelmenge_3Intervall_A_Ventile")
        Me.nud_Spuelmenge_3Intervall_A_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_3Intervall_A_Ventile.Name = "nud_Spuelmenge_3Intervall_A_Ventile"
        resources.ApplyResources(Me.Label320, "Label320")
        Me.Label320.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label320.ForeColor = System.Drawing.Color.Black
        Me.Label320.Name = "Label320"
        Me.Label320.Tag = "2"
        resources.ApplyResources(Me.Label321, "Label321")
        Me.Label321.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label321.ForeColor = System.Drawing.Color.Black
        Me.Label321.Name = "Label321"
        Me.Label321.Tag = "2"
        resources.ApplyResources(Me.Label322, "Label322")
        Me.Label322.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label322.ForeColor = System.Drawing.Color.Black
        Me.Label322.Name = "Label322"
        Me.Label322.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Minuten_3Intervall_A_Ventile, "nud_Dauer_Minuten_3Intervall_A_Ventile")
        Me.nud_Dauer_Minuten_3Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_3Intervall_A_Ventile.Name = "nud_Dauer_Minuten_3Intervall_A_Ventile"
        resources.ApplyResources(Me.Label323, "Label323")
        Me.Label323.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label323.ForeColor = System.Drawing.Color.Black
        Me.Label323.Name = "Label323"
        Me.Label323.Tag = "2"
        resources.ApplyResources(Me.Label324, "Label324")
        Me.Label324.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label324.ForeColor = System.Drawing.Color.Black
        Me.Label324.Name = "Label324"
        Me.Label324.Tag = "2"
        resources.ApplyResources(Me.Label325, "Label325")
        Me.Label325.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label325.ForeColor = System.Drawing.Color.Black
        Me.Label325.Name = "Label325"
        resources.ApplyResources(Me.Startzeit_sekunden_a_3, "Startzeit_sekunden_a_3")
        Me.Startzeit_sekunden_a_3.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.Startzeit_sekunden_a_3.Name = "Startzeit_sekunden_a_3"
        resources.ApplyResources(Me.Label326, "Label326")
        Me.Label326.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label326.ForeColor = System.Drawing.Color.Black
        Me.Label326.Name = "Label326"
        Me.Label326.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_Minuten_3Intervall_A_Ventile, "nud_Startzeit_Minuten_3Intervall_A_Ventile")
        Me.nud_Startzeit_Minuten_3Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_Minuten_3Intervall_A_Ventile.Name = "nud_Startzeit_Minuten_3Intervall_A_Ventile"
        resources.ApplyResources(Me.Label327, "Label327")
        Me.Label327.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label327.ForeColor = System.Drawing.Color.Black
        Me.Label327.Name = "Label327"
        Me.nud_Startzeit_Stunden_3Intervall_A_Ventile.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_Stunden_3Intervall_A_Ventile, "nud_Startzeit_Stunden_3Intervall_A_Ventile")
        Me.nud_Startzeit_Stunden_3Intervall_A_Ventile.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_Stunden_3Intervall_A_Ventile.Name = "nud_Startzeit_Stunden_3Intervall_A_Ventile"
        Me.TabPage24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage24.Controls.Add(Me.Label328)
        Me.TabPage24.Controls.Add(Me.nud_Dauer_Sekunden_4Intervall_A_Ventile)
        Me.TabPage24.Controls.Add(Me.Label329)
        Me.TabPage24.Controls.Add(Me.Label330)
        Me.TabPage24.Controls.Add(Me.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile)
        Me.TabPage24.Controls.Add(Me.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile)
        Me.TabPage24.Controls.Add(Me.Label331)
        Me.TabPage24.Controls.Add(Me.nud_Spuelmenge_4Intervall_A_Ventile)
        Me.TabPage24.Controls.Add(Me.Label332)
        Me.TabPage24.Controls.Add(Me.Label333)
        Me.TabPage24.Controls.Add(Me.Label334)
        Me.TabPage24.Controls.Add(Me.nud_Dauer_Minuten_4Intervall_A_Ventile)
        Me.TabPage24.Controls.Add(Me.Label335)
        Me.TabPage24.Controls.Add(Me.Label336)
        Me.TabPage24.Controls.Add(Me.Label337)
        Me.TabPage24.Controls.Add(Me.Startzeit_sekunden_a_4)
        Me.TabPage24.Controls.Add(Me.Label338)
        Me.TabPage24.Controls.Add(Me.nud_Startzeit_Minuten_4Intervall_A_Ventile)
        Me.TabPage24.Controls.Add(Me.Label339)
        Me.TabPage24.Controls.Add(Me.Startzeit_stunden_a_4)
        resources.ApplyResources(Me.TabPage24, "TabPage24")
        Me.TabPage24.Name = "TabPage24"
        resources.ApplyResources(Me.Label328, "Label328")
        Me.Label328.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label328.ForeColor = System.Drawing.Color.Black
        Me.Label328.Name = "Label328"
        Me.Label328.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Sekunden_4Intervall_A_Ventile, "nud_Dauer_Sekunden_4Intervall_A_Ventile")
        Me.nud_Dauer_Sekunden_4Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Sekunden_4Intervall_A_Ventile.Name = "nud_Dauer_Sekunden_4Intervall_A_Ventile"
        resources.ApplyResources(Me.Label329, "Label329")
        Me.Label329.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label329.ForeColor = System.Drawing.Color.Black
        Me.Label329.Name = "Label329"
        Me.Label329.Tag = "2"
        resources.ApplyResources(Me.Label330, "Label330")
        Me.Label330.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label330.ForeColor = System.Drawing.Color.Black
        Me.Label330.Name = "Label330"
        Me.Label330.Tag = "2"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile, "nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile")
        Me.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile.Name = "nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile"
        resources.ApplyResources(Me.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile, "nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile")
        Me.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Name = "nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile"
        Me.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile.Value = New Decimal(New Integer() {10, 0, 0, 0})
        resources.ApplyResources(Me.Label331, "Label331")
        Me.Label331.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label331.ForeColor = System.Drawing.Color.Black
        Me.Label331.Name = "Label331"
        Me.Label331.Tag = "2"
        resources.ApplyResources(Me.nud_Spuelmenge_4Intervall_A_Ventile, "nud_Spuelmenge_4Intervall_A_Ventile")
        Me.nud_Spuelmenge_4Intervall_A_Ventile.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nud_Spuelmenge_4Intervall_A_Ventile.Name = "nud_Spuelmenge_4Intervall_A_Ventile"
        resources.ApplyResources(Me.Label332, "Label332")
        Me.Label332.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label332.ForeColor = System.Drawing.Color.Black
        Me.Label332.Name = "Label332"
        Me.Label332.Tag = "2"
        resources.ApplyResources(Me.Label333, "Label333")
        Me.Label333.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label333.ForeColor = System.Drawing.Color.Black
        Me.Label333.Name = "Label333"
        Me.Label333.Tag = "2"
        resources.ApplyResources(Me.Label334, "Label334")
        Me.Label334.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label334.ForeColor = System.Drawing.Color.Black
        Me.Label334.Name = "Label334"
        Me.Label334.Tag = "2"
        resources.ApplyResources(Me.nud_Dauer_Minuten_4Intervall_A_Ventile, "nud_Dauer_Minuten_4Intervall_A_Ventile")
        Me.nud_Dauer_Minuten_4Intervall_A_Ventile.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Dauer_Minuten_4Intervall_A_Ventile.Name = "nud_Dauer_Minuten_4Intervall_A_Ventile"
        resources.ApplyResources(Me.Label335, "Label335")
        Me.Label335.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label335.ForeColor = System.Drawing.Color.Black
        Me.Label335.Name = "Label335"
        Me.Label335.Tag = "2"
        resources.ApplyResources(Me.Label336, "Label336")
        Me.Label336.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label336.ForeColor = System.Drawing.Color.Black
        Me.Label336.Name = "Label336"
        Me.Label336.Tag = "2"
        resources.ApplyResources(Me.Label337, "Label337")
    End Sub

End Class
