Partial Class main
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Dim RadioButton6 As System.Windows.Forms.RadioButton = New System.Windows.Forms.RadioButton
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel34.SuspendLayout()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.Panel37.SuspendLayout()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel38.SuspendLayout()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel39.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel42.SuspendLayout()
        CType(Me.NumericUpDown37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel43.SuspendLayout()
        Me.Panel44.SuspendLayout()
        CType(Me.NumericUpDown47, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel45.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.Panel49.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel50.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown50, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage20.SuspendLayout()
        Me.Panel56.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel29.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sekunden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minuten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stunden, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage21.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.TabPage37.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage38.SuspendLayout()
        CType(Me.nud_Startzeit_1Intervall_Sekunden_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_1Intervall_Minuten_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_1Intervall_Stunden_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage39.SuspendLayout()
        CType(Me.nud_Startzeit_2Intervall_Sekunden_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_2Intervall_Minuten_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_2Intervall_Stunden_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage40.SuspendLayout()
        CType(Me.nud_Startzeit_3Intervall_Sekunden_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_3Intervall_Minuten_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_3Intervall_Stunden_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage41.SuspendLayout()
        CType(Me.nud_Startzeit_4Intervall_Sekunden_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_4Intervall_Minuten_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_4Intervall_Stunden_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage42.SuspendLayout()
        CType(Me.nud_Startzeit_5Intervall_Sekunden_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_5Intervall_Minuten_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_5Intervall_Stunden_Entwaesserung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel64.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.TabPage43.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.TabPage44.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage45.SuspendLayout()
        CType(Me.NumericUpDown53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown60, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage46.SuspendLayout()
        CType(Me.NumericUpDown61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown68, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage47.SuspendLayout()
        CType(Me.NumericUpDown69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown76, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage48.SuspendLayout()
        CType(Me.NumericUpDown77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown84, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage49.SuspendLayout()
        CType(Me.NumericUpDown85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown96, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown94, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel69.SuspendLayout()
        CType(Me.NumericUpDown51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown106, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel70.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.TabPage50.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel59.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadioButton6
        '
        resources.ApplyResources(RadioButton6, "RadioButton6")
        RadioButton6.Name = "RadioButton6"
        RadioButton6.UseVisualStyleBackColor = True
        '
        'cb_Volumen_Sensor_B_Ventile
        '
        resources.ApplyResources(Me.cb_Volumen_Sensor_B_Ventile, "cb_Volumen_Sensor_B_Ventile")
        Me.cb_Volumen_Sensor_B_Ventile.FormattingEnabled = True
        Me.cb_Volumen_Sensor_B_Ventile.Name = "cb_Volumen_Sensor_B_Ventile"
        '
        'StatusStrip1
        '
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiStripMenuItem, Me.SpracheToolStripMenuItem, Me.HilfeToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'DateiStripMenuItem
        '
        Me.DateiStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÖffnenToolStripMenuItem, Me.ToolStripMenuItem2, Me.SpeichernToolStripMenuItem, Me.ÜbertragenToolStripMenuItem, Me.ToolStripMenuItem1, Me.BeendenToolStripMenuItem1})
        Me.DateiStripMenuItem.Name = "DateiStripMenuItem"
        resources.ApplyResources(Me.DateiStripMenuItem, "DateiStripMenuItem")
        '
        'ÖffnenToolStripMenuItem
        '
        Me.ÖffnenToolStripMenuItem.Name = "ÖffnenToolStripMenuItem"
        resources.ApplyResources(Me.ÖffnenToolStripMenuItem, "ÖffnenToolStripMenuItem")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        resources.ApplyResources(Me.SpeichernToolStripMenuItem, "SpeichernToolStripMenuItem")
        '
        'ÜbertragenToolStripMenuItem
        '
        Me.ÜbertragenToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.ÜbertragenToolStripMenuItem.Name = "ÜbertragenToolStripMenuItem"
        resources.ApplyResources(Me.ÜbertragenToolStripMenuItem, "ÜbertragenToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'BeendenToolStripMenuItem1
        '
        Me.BeendenToolStripMenuItem1.Name = "BeendenToolStripMenuItem1"
        resources.ApplyResources(Me.BeendenToolStripMenuItem1, "BeendenToolStripMenuItem1")
        '
        'SpracheToolStripMenuItem
        '
        Me.SpracheToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeutschToolStripMenuItem, Me.EngischToolStripMenuItem, Me.FranzösichToolStripMenuItem, Me.SpanischToolStripMenuItem})
        Me.SpracheToolStripMenuItem.Name = "SpracheToolStripMenuItem"
        resources.ApplyResources(Me.SpracheToolStripMenuItem, "SpracheToolStripMenuItem")
        '
        'DeutschToolStripMenuItem
        '
        resources.ApplyResources(Me.DeutschToolStripMenuItem, "DeutschToolStripMenuItem")
        Me.DeutschToolStripMenuItem.Name = "DeutschToolStripMenuItem"
        '
        'EngischToolStripMenuItem
        '
        resources.ApplyResources(Me.EngischToolStripMenuItem, "EngischToolStripMenuItem")
        Me.EngischToolStripMenuItem.Name = "EngischToolStripMenuItem"
        '
        'FranzösichToolStripMenuItem
        '
        resources.ApplyResources(Me.FranzösichToolStripMenuItem, "FranzösichToolStripMenuItem")
        Me.FranzösichToolStripMenuItem.Name = "FranzösichToolStripMenuItem"
        '
        'SpanischToolStripMenuItem
        '
        resources.ApplyResources(Me.SpanischToolStripMenuItem, "SpanischToolStripMenuItem")
        Me.SpanischToolStripMenuItem.Name = "SpanischToolStripMenuItem"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HilfeToolStripMenuItem1, Me.InfoToolStripMenuItem})
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        resources.ApplyResources(Me.HilfeToolStripMenuItem, "HilfeToolStripMenuItem")
        '
        'HilfeToolStripMenuItem1
        '
        Me.HilfeToolStripMenuItem1.Name = "HilfeToolStripMenuItem1"
        resources.ApplyResources(Me.HilfeToolStripMenuItem1, "HilfeToolStripMenuItem1")
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        resources.ApplyResources(Me.InfoToolStripMenuItem, "InfoToolStripMenuItem")
        '
        'tab
        '
        Me.tab.AllowDrop = True
        resources.ApplyResources(Me.tab, "tab")
        Me.tab.Controls.Add(Me.TabPage8)
        Me.tab.Controls.Add(Me.TabPage1)
        Me.tab.Controls.Add(Me.TabPage3)
        Me.tab.Controls.Add(Me.TabPage4)
        Me.tab.Controls.Add(Me.TabPage5)
        Me.tab.Controls.Add(Me.TabPage7)
        Me.tab.Controls.Add(Me.TabPage2)
        Me.tab.Controls.Add(Me.TabPage9)
        Me.tab.Controls.Add(Me.TabPage6)
        Me.tab.Controls.Add(Me.TabPage10)
        Me.tab.Controls.Add(Me.TabPage21)
        Me.tab.Controls.Add(Me.TabPage37)
        Me.tab.Controls.Add(Me.TabPage43)
        Me.tab.Controls.Add(Me.TabPage44)
        Me.tab.Controls.Add(Me.TabPage50)
        Me.tab.Name = "tab"
        Me.tab.SelectedIndex = 0
        Me.tab.Tag = "2"
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TabPage8.Controls.Add(Me.Panel16)
        Me.TabPage8.Controls.Add(Me.Panel77)
        Me.TabPage8.Controls.Add(Me.Panel18)
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Gray
        Me.Panel16.Controls.Add(Me.GbVolSensorFrequenz)
        Me.Panel16.Controls.Add(Me.Kanal_Nummer_Volumen_Sensoren)
        Me.Panel16.Controls.Add(Me.Label121)
        Me.Panel16.Controls.Add(Me.entfernenV_sensor)
        Me.Panel16.Controls.Add(Me.Label76)
        Me.Panel16.Controls.Add(Me.okV_sensor)
        Me.Panel16.Controls.Add(Me.cb_Sensor_Nummer_Volumen_Sensoren)
        Me.Panel16.Controls.Add(Me.Label77)
        Me.Panel16.Controls.Add(Me.tb_Kommentar_Volumen_Sensoren)
        Me.Panel16.Controls.Add(Me.Label78)
        Me.Panel16.Controls.Add(Me.Label79)
        Me.Panel16.Controls.Add(Me.tb_Sensor_Name_Volumen_Sensoren)
        resources.ApplyResources(Me.Panel16, "Panel16")
        Me.Panel16.Name = "Panel16"
        '
        'GbVolSensorFrequenz
        '
        Me.GbVolSensorFrequenz.Controls.Add(Me.LabelVolSensorSpannung)
        Me.GbVolSensorFrequenz.Controls.Add(Me.RbVolSensorSpannung_2)
        Me.GbVolSensorFrequenz.Controls.Add(Me.RbVolSensorFrequenz_4)
        Me.GbVolSensorFrequenz.Controls.Add(Me.RbVolSensorSpannung_1)
        Me.GbVolSensorFrequenz.Controls.Add(Me.RbVolSensorFrequenz_3)
        Me.GbVolSensorFrequenz.Controls.Add(Me.RbVolSensorFrequenz_2)
        Me.GbVolSensorFrequenz.Controls.Add(Me.RbVolSensorFrequenz_1)
        resources.ApplyResources(Me.GbVolSensorFrequenz, "GbVolSensorFrequenz")
        Me.GbVolSensorFrequenz.Name = "GbVolSensorFrequenz"
        Me.GbVolSensorFrequenz.TabStop = False
        '
        'LabelVolSensorSpannung
        '
        resources.ApplyResources(Me.LabelVolSensorSpannung, "LabelVolSensorSpannung")
        Me.LabelVolSensorSpannung.Name = "LabelVolSensorSpannung"
        '
        'RbVolSensorSpannung_2
        '
        resources.ApplyResources(Me.RbVolSensorSpannung_2, "RbVolSensorSpannung_2")
        Me.RbVolSensorSpannung_2.Name = "RbVolSensorSpannung_2"
        Me.RbVolSensorSpannung_2.Tag = "6"
        Me.RbVolSensorSpannung_2.UseVisualStyleBackColor = True
        '
        'RbVolSensorFrequenz_4
        '
        resources.ApplyResources(Me.RbVolSensorFrequenz_4, "RbVolSensorFrequenz_4")
        Me.RbVolSensorFrequenz_4.Name = "RbVolSensorFrequenz_4"
        Me.RbVolSensorFrequenz_4.Tag = "4"
        Me.RbVolSensorFrequenz_4.UseVisualStyleBackColor = True
        '
        'RbVolSensorSpannung_1
        '
        resources.ApplyResources(Me.RbVolSensorSpannung_1, "RbVolSensorSpannung_1")
        Me.RbVolSensorSpannung_1.Name = "RbVolSensorSpannung_1"
        Me.RbVolSensorSpannung_1.Tag = "5"
        Me.RbVolSensorSpannung_1.UseVisualStyleBackColor = True
        '
        'RbVolSensorFrequenz_3
        '
        resources.ApplyResources(Me.RbVolSensorFrequenz_3, "RbVolSensorFrequenz_3")
        Me.RbVolSensorFrequenz_3.Name = "RbVolSensorFrequenz_3"
        Me.RbVolSensorFrequenz_3.Tag = "3"
        Me.RbVolSensorFrequenz_3.UseVisualStyleBackColor = True
        '
        'RbVolSensorFrequenz_2
        '
        resources.ApplyResources(Me.RbVolSensorFrequenz_2, "RbVolSensorFrequenz_2")
        Me.RbVolSensorFrequenz_2.Checked = True
        Me.RbVolSensorFrequenz_2.Name = "RbVolSensorFrequenz_2"
        Me.RbVolSensorFrequenz_2.TabStop = True
        Me.RbVolSensorFrequenz_2.Tag = "2"
        Me.RbVolSensorFrequenz_2.UseVisualStyleBackColor = True
        '
        'RbVolSensorFrequenz_1
        '
        resources.ApplyResources(Me.RbVolSensorFrequenz_1, "RbVolSensorFrequenz_1")
        Me.RbVolSensorFrequenz_1.Name = "RbVolSensorFrequenz_1"
        Me.RbVolSensorFrequenz_1.Tag = "1"
        Me.RbVolSensorFrequenz_1.UseVisualStyleBackColor = True
        '
        'Kanal_Nummer_Volumen_Sensoren
        '
        resources.ApplyResources(Me.Kanal_Nummer_Volumen_Sensoren, "Kanal_Nummer_Volumen_Sensoren")
        Me.Kanal_Nummer_Volumen_Sensoren.FormattingEnabled = True
        Me.Kanal_Nummer_Volumen_Sensoren.Name = "Kanal_Nummer_Volumen_Sensoren"
        '
        'Label121
        '
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label121.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label121.Name = "Label121"
        Me.Label121.Tag = "2"
        '
        'entfernenV_sensor
        '
        Me.entfernenV_sensor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.entfernenV_sensor, "entfernenV_sensor")
        Me.entfernenV_sensor.Name = "entfernenV_sensor"
        Me.entfernenV_sensor.Tag = "2"
        Me.entfernenV_sensor.UseVisualStyleBackColor = False
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.BackColor = System.Drawing.Color.Gray
        Me.Label76.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label76.Name = "Label76"
        Me.Label76.Tag = "2"
        '
        'okV_sensor
        '
        Me.okV_sensor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.okV_sensor, "okV_sensor")
        Me.okV_sensor.Name = "okV_sensor"
        Me.okV_sensor.Tag = "2"
        Me.okV_sensor.UseVisualStyleBackColor = False
        '
        'cb_Sensor_Nummer_Volumen_Sensoren
        '
        resources.ApplyResources(Me.cb_Sensor_Nummer_Volumen_Sensoren, "cb_Sensor_Nummer_Volumen_Sensoren")
        Me.cb_Sensor_Nummer_Volumen_Sensoren.FormattingEnabled = True
        Me.cb_Sensor_Nummer_Volumen_Sensoren.Name = "cb_Sensor_Nummer_Volumen_Sensoren"
        '
        'Label77
        '
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.BackColor = System.Drawing.Color.Gray
        Me.Label77.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label77.Name = "Label77"
        Me.Label77.Tag = "2"
        '
        'tb_Kommentar_Volumen_Sensoren
        '
        resources.ApplyResources(Me.tb_Kommentar_Volumen_Sensoren, "tb_Kommentar_Volumen_Sensoren")
        Me.tb_Kommentar_Volumen_Sensoren.Name = "tb_Kommentar_Volumen_Sensoren"
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.BackColor = System.Drawing.Color.Gray
        Me.Label78.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label78.Name = "Label78"
        Me.Label78.Tag = "2"
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.BackColor = System.Drawing.Color.Gray
        Me.Label79.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label79.Name = "Label79"
        Me.Label79.Tag = "2"
        '
        'tb_Sensor_Name_Volumen_Sensoren
        '
        resources.ApplyResources(Me.tb_Sensor_Name_Volumen_Sensoren, "tb_Sensor_Name_Volumen_Sensoren")
        Me.tb_Sensor_Name_Volumen_Sensoren.Name = "tb_Sensor_Name_Volumen_Sensoren"
        '
        'Panel77
        '
        Me.Panel77.Controls.Add(Me.Panel17)
        Me.Panel77.Controls.Add(Me.btnOK_SensorWW)
        Me.Panel77.Controls.Add(Me.btnEntfernen_SensorWW)
        Me.Panel77.Controls.Add(Me.Panel78)
        Me.Panel77.Controls.Add(Me.Panel79)
        Me.Panel77.Controls.Add(Me.Panel80)
        resources.ApplyResources(Me.Panel77, "Panel77")
        Me.Panel77.Name = "Panel77"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Silver
        Me.Panel17.Controls.Add(Me.gbTemperaturSensorKw)
        Me.Panel17.Controls.Add(Me.Label122)
        Me.Panel17.Controls.Add(Me.Label117)
        Me.Panel17.Controls.Add(Me.entfernenT_sensor)
        Me.Panel17.Controls.Add(Me.tb_Sensor_Nummer_Temperatur_Sensoren)
        Me.Panel17.Controls.Add(Me.okt_sensor)
        Me.Panel17.Controls.Add(Me.Label118)
        Me.Panel17.Controls.Add(Me.tb_Kommentar_Temperatur_Sensoren)
        Me.Panel17.Controls.Add(Me.cb_Kanal_Nummer_Temperatur_Sensoren)
        Me.Panel17.Controls.Add(Me.Label119)
        Me.Panel17.Controls.Add(Me.Sensor_Name_Temperatur_Sensoren)
        Me.Panel17.Controls.Add(Me.Label120)
        resources.ApplyResources(Me.Panel17, "Panel17")
        Me.Panel17.Name = "Panel17"
        '
        'gbTemperaturSensorKw
        '
        Me.gbTemperaturSensorKw.Controls.Add(Me.rbTempSensorKwStrang)
        Me.gbTemperaturSensorKw.Controls.Add(Me.rbTempSensorKwEingang)
        resources.ApplyResources(Me.gbTemperaturSensorKw, "gbTemperaturSensorKw")
        Me.gbTemperaturSensorKw.Name = "gbTemperaturSensorKw"
        Me.gbTemperaturSensorKw.TabStop = False
        '
        'rbTempSensorKwStrang
        '
        resources.ApplyResources(Me.rbTempSensorKwStrang, "rbTempSensorKwStrang")
        Me.rbTempSensorKwStrang.Name = "rbTempSensorKwStrang"
        Me.rbTempSensorKwStrang.TabStop = True
        Me.rbTempSensorKwStrang.Tag = "2"
        Me.rbTempSensorKwStrang.UseVisualStyleBackColor = True
        '
        'rbTempSensorKwEingang
        '
        resources.ApplyResources(Me.rbTempSensorKwEingang, "rbTempSensorKwEingang")
        Me.rbTempSensorKwEingang.Name = "rbTempSensorKwEingang"
        Me.rbTempSensorKwEingang.TabStop = True
        Me.rbTempSensorKwEingang.Tag = "2"
        Me.rbTempSensorKwEingang.UseVisualStyleBackColor = True
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label122.ForeColor = System.Drawing.Color.White
        Me.Label122.Name = "Label122"
        Me.Label122.Tag = "2"
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.BackColor = System.Drawing.Color.Silver
        Me.Label117.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label117.Name = "Label117"
        Me.Label117.Tag = "2"
        '
        'entfernenT_sensor
        '
        Me.entfernenT_sensor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.entfernenT_sensor, "entfernenT_sensor")
        Me.entfernenT_sensor.Name = "entfernenT_sensor"
        Me.entfernenT_sensor.Tag = "2"
        Me.entfernenT_sensor.UseVisualStyleBackColor = False
        '
        'tb_Sensor_Nummer_Temperatur_Sensoren
        '
        resources.ApplyResources(Me.tb_Sensor_Nummer_Temperatur_Sensoren, "tb_Sensor_Nummer_Temperatur_Sensoren")
        Me.tb_Sensor_Nummer_Temperatur_Sensoren.FormattingEnabled = True
        Me.tb_Sensor_Nummer_Temperatur_Sensoren.Name = "tb_Sensor_Nummer_Temperatur_Sensoren"
        '
        'okt_sensor
        '
        Me.okt_sensor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.okt_sensor, "okt_sensor")
        Me.okt_sensor.Name = "okt_sensor"
        Me.okt_sensor.Tag = "2"
        Me.okt_sensor.UseVisualStyleBackColor = False
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.BackColor = System.Drawing.Color.Silver
        Me.Label118.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label118.Name = "Label118"
        Me.Label118.Tag = "2"
        '
        'tb_Kommentar_Temperatur_Sensoren
        '
        resources.ApplyResources(Me.tb_Kommentar_Temperatur_Sensoren, "tb_Kommentar_Temperatur_Sensoren")
        Me.tb_Kommentar_Temperatur_Sensoren.Name = "tb_Kommentar_Temperatur_Sensoren"
        '
        'cb_Kanal_Nummer_Temperatur_Sensoren
        '
        resources.ApplyResources(Me.cb_Kanal_Nummer_Temperatur_Sensoren, "cb_Kanal_Nummer_Temperatur_Sensoren")
        Me.cb_Kanal_Nummer_Temperatur_Sensoren.FormattingEnabled = True
        Me.cb_Kanal_Nummer_Temperatur_Sensoren.Name = "cb_Kanal_Nummer_Temperatur_Sensoren"
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.BackColor = System.Drawing.Color.Silver
        Me.Label119.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label119.Name = "Label119"
        Me.Label119.Tag = "2"
        '
        'Sensor_Name_Temperatur_Sensoren
        '
        resources.ApplyResources(Me.Sensor_Name_Temperatur_Sensoren, "Sensor_Name_Temperatur_Sensoren")
        Me.Sensor_Name_Temperatur_Sensoren.Name = "Sensor_Name_Temperatur_Sensoren"
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.BackColor = System.Drawing.Color.Silver
        Me.Label120.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label120.Name = "Label120"
        Me.Label120.Tag = "2"
        '
        'btnOK_SensorWW
        '
        Me.btnOK_SensorWW.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btnOK_SensorWW, "btnOK_SensorWW")
        Me.btnOK_SensorWW.Name = "btnOK_SensorWW"
        Me.btnOK_SensorWW.Tag = "2"
        Me.btnOK_SensorWW.UseVisualStyleBackColor = False
        '
        'btnEntfernen_SensorWW
        '
        Me.btnEntfernen_SensorWW.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btnEntfernen_SensorWW, "btnEntfernen_SensorWW")
        Me.btnEntfernen_SensorWW.Name = "btnEntfernen_SensorWW"
        Me.btnEntfernen_SensorWW.Tag = "2"
        Me.btnEntfernen_SensorWW.UseVisualStyleBackColor = False
        '
        'Panel78
        '
        Me.Panel78.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel78.Controls.Add(Me.btEinfuegen_W_S)
        Me.Panel78.Controls.Add(Me.btEinfuegen_T_S)
        Me.Panel78.Controls.Add(Me.btKopieren_W_S)
        Me.Panel78.Controls.Add(Me.btKopieren_T_S)
        Me.Panel78.Controls.Add(Me.Label1144)
        Me.Panel78.Controls.Add(Me.TabControl4)
        Me.Panel78.Controls.Add(Me.btnEntfernen_Wochentag_SensorWW)
        Me.Panel78.Controls.Add(Me.btnOK_Wochentag_SensorWW)
        Me.Panel78.Controls.Add(Me.Label650)
        Me.Panel78.Controls.Add(Me.cb_SensorenWW_Wochentag)
        resources.ApplyResources(Me.Panel78, "Panel78")
        Me.Panel78.Name = "Panel78"
        '
        'btEinfuegen_W_S
        '
        Me.btEinfuegen_W_S.AutoEllipsis = True
        Me.btEinfuegen_W_S.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btEinfuegen_W_S, "btEinfuegen_W_S")
        Me.btEinfuegen_W_S.Name = "btEinfuegen_W_S"
        Me.btEinfuegen_W_S.Tag = "2"
        Me.btEinfuegen_W_S.UseVisualStyleBackColor = False
        '
        'btEinfuegen_T_S
        '
        Me.btEinfuegen_T_S.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btEinfuegen_T_S, "btEinfuegen_T_S")
        Me.btEinfuegen_T_S.Name = "btEinfuegen_T_S"
        Me.btEinfuegen_T_S.Tag = "2"
        Me.btEinfuegen_T_S.UseVisualStyleBackColor = False
        '
        'btKopieren_W_S
        '
        Me.btKopieren_W_S.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btKopieren_W_S, "btKopieren_W_S")
        Me.btKopieren_W_S.Name = "btKopieren_W_S"
        Me.btKopieren_W_S.Tag = "2"
        Me.btKopieren_W_S.UseVisualStyleBackColor = False
        '
        'btKopieren_T_S
        '
        Me.btKopieren_T_S.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btKopieren_T_S, "btKopieren_T_S")
        Me.btKopieren_T_S.Name = "btKopieren_T_S"
        Me.btKopieren_T_S.Tag = "2"
        Me.btKopieren_T_S.UseVisualStyleBackColor = False
        '
        'Label1144
        '
        resources.ApplyResources(Me.Label1144, "Label1144")
        Me.Label1144.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1144.ForeColor = System.Drawing.Color.Black
        Me.Label1144.Name = "Label1144"
        Me.Label1144.Tag = "2"
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage51)
        Me.TabControl4.Controls.Add(Me.TabPage52)
        Me.TabControl4.Controls.Add(Me.TabPage53)
        Me.TabControl4.Controls.Add(Me.TabPage54)
        Me.TabControl4.Controls.Add(Me.TabPage55)
        Me.TabControl4.Controls.Add(Me.TabPage56)
        resources.ApplyResources(Me.TabControl4, "TabControl4")
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        '
        'TabPage51
        '
        Me.TabPage51.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage51.Controls.Add(Me.Label631)
        Me.TabPage51.Controls.Add(Me.nud_Startzeit_1Intervall_Sekunden_SensorenWW)
        Me.TabPage51.Controls.Add(Me.Label632)
        Me.TabPage51.Controls.Add(Me.nud_Startzeit_1Intervall_Minuten_SensorenWW)
        Me.TabPage51.Controls.Add(Me.Label633)
        Me.TabPage51.Controls.Add(Me.nud_Startzeit_1Intervall_Stunden_SensorenWW)
        resources.ApplyResources(Me.TabPage51, "TabPage51")
        Me.TabPage51.Name = "TabPage51"
        '
        'Label631
        '
        resources.ApplyResources(Me.Label631, "Label631")
        Me.Label631.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label631.ForeColor = System.Drawing.Color.Black
        Me.Label631.Name = "Label631"
        '
        'nud_Startzeit_1Intervall_Sekunden_SensorenWW
        '
        resources.ApplyResources(Me.nud_Startzeit_1Intervall_Sekunden_SensorenWW, "nud_Startzeit_1Intervall_Sekunden_SensorenWW")
        Me.nud_Startzeit_1Intervall_Sekunden_SensorenWW.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_1Intervall_Sekunden_SensorenWW.Name = "nud_Startzeit_1Intervall_Sekunden_SensorenWW"
        '
        'Label632
        '
        resources.ApplyResources(Me.Label632, "Label632")
        Me.Label632.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label632.ForeColor = System.Drawing.Color.Black
        Me.Label632.Name = "Label632"
        Me.Label632.Tag = "2"
        '
        'nud_Startzeit_1Intervall_Minuten_SensorenWW
        '
        resources.ApplyResources(Me.nud_Startzeit_1Intervall_Minuten_SensorenWW, "nud_Startzeit_1Intervall_Minuten_SensorenWW")
        Me.nud_Startzeit_1Intervall_Minuten_SensorenWW.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_1Intervall_Minuten_SensorenWW.Name = "nud_Startzeit_1Intervall_Minuten_SensorenWW"
        '
        'Label633
        '
        resources.ApplyResources(Me.Label633, "Label633")
        Me.Label633.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label633.ForeColor = System.Drawing.Color.Black
        Me.Label633.Name = "Label633"
        '
        'nud_Startzeit_1Intervall_Stunden_SensorenWW
        '
        Me.nud_Startzeit_1Intervall_Stunden_SensorenWW.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_1Intervall_Stunden_SensorenWW, "nud_Startzeit_1Intervall_Stunden_SensorenWW")
        Me.nud_Startzeit_1Intervall_Stunden_SensorenWW.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_1Intervall_Stunden_SensorenWW.Name = "nud_Startzeit_1Intervall_Stunden_SensorenWW"
        '
        'TabPage52
        '
        Me.TabPage52.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage52.Controls.Add(Me.Label635)
        Me.TabPage52.Controls.Add(Me.nud_Startzeit_2Intervall_Sekunden_SensorenWW)
        Me.TabPage52.Controls.Add(Me.Label636)
        Me.TabPage52.Controls.Add(Me.nud_Startzeit_2Intervall_Minuten_SensorenWW)
        Me.TabPage52.Controls.Add(Me.Label637)
        Me.TabPage52.Controls.Add(Me.nud_Startzeit_2Intervall_Stunden_SensorenWW)
        resources.ApplyResources(Me.TabPage52, "TabPage52")
        Me.TabPage52.Name = "TabPage52"
        '
        'Label635
        '
        resources.ApplyResources(Me.Label635, "Label635")
        Me.Label635.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label635.ForeColor = System.Drawing.Color.Black
        Me.Label635.Name = "Label635"
        '
        'nud_Startzeit_2Intervall_Sekunden_SensorenWW
        '
        resources.ApplyResources(Me.nud_Startzeit_2Intervall_Sekunden_SensorenWW, "nud_Startzeit_2Intervall_Sekunden_SensorenWW")
        Me.nud_Startzeit_2Intervall_Sekunden_SensorenWW.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_2Intervall_Sekunden_SensorenWW.Name = "nud_Startzeit_2Intervall_Sekunden_SensorenWW"
        '
        'Label636
        '
        resources.ApplyResources(Me.Label636, "Label636")
        Me.Label636.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label636.ForeColor = System.Drawing.Color.Black
        Me.Label636.Name = "Label636"
        Me.Label636.Tag = "2"
        '
        'nud_Startzeit_2Intervall_Minuten_SensorenWW
        '
        resources.ApplyResources(Me.nud_Startzeit_2Intervall_Minuten_SensorenWW, "nud_Startzeit_2Intervall_Minuten_SensorenWW")
        Me.nud_Startzeit_2Intervall_Minuten_SensorenWW.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_2Intervall_Minuten_SensorenWW.Name = "nud_Startzeit_2Intervall_Minuten_SensorenWW"
        '
        'Label637
        '
        resources.ApplyResources(Me.Label637, "Label637")
        Me.Label637.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label637.ForeColor = System.Drawing.Color.Black
        Me.Label637.Name = "Label637"
        '
        'nud_Startzeit_2Intervall_Stunden_SensorenWW
        '
        Me.nud_Startzeit_2Intervall_Stunden_SensorenWW.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_2Intervall_Stunden_SensorenWW, "nud_Startzeit_2Intervall_Stunden_SensorenWW")
        Me.nud_Startzeit_2Intervall_Stunden_SensorenWW.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_2Intervall_Stunden_SensorenWW.Name = "nud_Startzeit_2Intervall_Stunden_SensorenWW"
        '
        'TabPage53
        '
        Me.TabPage53.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage53.Controls.Add(Me.Label639)
        Me.TabPage53.Controls.Add(Me.nud_Startzeit_3Intervall_Sekunden_SensorenWW)
        Me.TabPage53.Controls.Add(Me.Label640)
        Me.TabPage53.Controls.Add(Me.nud_Startzeit_3Intervall_Minuten_SensorenWW)
        Me.TabPage53.Controls.Add(Me.Label641)
        Me.TabPage53.Controls.Add(Me.nud_Startzeit_3Intervall_Stunden_SensorenWW)
        resources.ApplyResources(Me.TabPage53, "TabPage53")
        Me.TabPage53.Name = "TabPage53"
        '
        'Label639
        '
        resources.ApplyResources(Me.Label639, "Label639")
        Me.Label639.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label639.ForeColor = System.Drawing.Color.Black
        Me.Label639.Name = "Label639"
        '
        'nud_Startzeit_3Intervall_Sekunden_SensorenWW
        '
        resources.ApplyResources(Me.nud_Startzeit_3Intervall_Sekunden_SensorenWW, "nud_Startzeit_3Intervall_Sekunden_SensorenWW")
        Me.nud_Startzeit_3Intervall_Sekunden_SensorenWW.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_3Intervall_Sekunden_SensorenWW.Name = "nud_Startzeit_3Intervall_Sekunden_SensorenWW"
        '
        'Label640
        '
        resources.ApplyResources(Me.Label640, "Label640")
        Me.Label640.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label640.ForeColor = System.Drawing.Color.Black
        Me.Label640.Name = "Label640"
        Me.Label640.Tag = "2"
        '
        'nud_Startzeit_3Intervall_Minuten_SensorenWW
        '
        resources.ApplyResources(Me.nud_Startzeit_3Intervall_Minuten_SensorenWW, "nud_Startzeit_3Intervall_Minuten_SensorenWW")
        Me.nud_Startzeit_3Intervall_Minuten_SensorenWW.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_3Intervall_Minuten_SensorenWW.Name = "nud_Startzeit_3Intervall_Minuten_SensorenWW"
        '
        'Label641
        '
        resources.ApplyResources(Me.Label641, "Label641")
        Me.Label641.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label641.ForeColor = System.Drawing.Color.Black
        Me.Label641.Name = "Label641"
        '
        'nud_Startzeit_3Intervall_Stunden_SensorenWW
        '
        Me.nud_Startzeit_3Intervall_Stunden_SensorenWW.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_3Intervall_Stunden_SensorenWW, "nud_Startzeit_3Intervall_Stunden_SensorenWW")
        Me.nud_Startzeit_3Intervall_Stunden_SensorenWW.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_3Intervall_Stunden_SensorenWW.Name = "nud_Startzeit_3Intervall_Stunden_SensorenWW"
        '
        'TabPage54
        '
        Me.TabPage54.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage54.Controls.Add(Me.Label643)
        Me.TabPage54.Controls.Add(Me.nud_Startzeit_4Intervall_Sekunden_SensorenWW)
        Me.TabPage54.Controls.Add(Me.Label644)
        Me.TabPage54.Controls.Add(Me.nud_Startzeit_4Intervall_Minuten_SensorenWW)
        Me.TabPage54.Controls.Add(Me.Label645)
        Me.TabPage54.Controls.Add(Me.nud_Startzeit_4Intervall_Stunden_SensorenWW)
        resources.ApplyResources(Me.TabPage54, "TabPage54")
        Me.TabPage54.Name = "TabPage54"
        '
        'Label643
        '
        resources.ApplyResources(Me.Label643, "Label643")
        Me.Label643.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label643.ForeColor = System.Drawing.Color.Black
        Me.Label643.Name = "Label643"
        '
        'nud_Startzeit_4Intervall_Sekunden_SensorenWW
        '
        resources.ApplyResources(Me.nud_Startzeit_4Intervall_Sekunden_SensorenWW, "nud_Startzeit_4Intervall_Sekunden_SensorenWW")
        Me.nud_Startzeit_4Intervall_Sekunden_SensorenWW.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_4Intervall_Sekunden_SensorenWW.Name = "nud_Startzeit_4Intervall_Sekunden_SensorenWW"
        '
        'Label644
        '
        resources.ApplyResources(Me.Label644, "Label644")
        Me.Label644.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label644.ForeColor = System.Drawing.Color.Black
        Me.Label644.Name = "Label644"
        Me.Label644.Tag = "2"
        '
        'nud_Startzeit_4Intervall_Minuten_SensorenWW
        '
        resources.ApplyResources(Me.nud_Startzeit_4Intervall_Minuten_SensorenWW, "nud_Startzeit_4Intervall_Minuten_SensorenWW")
        Me.nud_Startzeit_4Intervall_Minuten_SensorenWW.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_4Intervall_Minuten_SensorenWW.Name = "nud_Startzeit_4Intervall_Minuten_SensorenWW"
        '
        'Label645
        '
        resources.ApplyResources(Me.Label645, "Label645")
        Me.Label645.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label645.ForeColor = System.Drawing.Color.Black
        Me.Label645.Name = "Label645"
        '
        'nud_Startzeit_4Intervall_Stunden_SensorenWW
        '
        Me.nud_Startzeit_4Intervall_Stunden_SensorenWW.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_4Intervall_Stunden_SensorenWW, "nud_Startzeit_4Intervall_Stunden_SensorenWW")
        Me.nud_Startzeit_4Intervall_Stunden_SensorenWW.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_4Intervall_Stunden_SensorenWW.Name = "nud_Startzeit_4Intervall_Stunden_SensorenWW"
        '
        'TabPage55
        '
        Me.TabPage55.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage55.Controls.Add(Me.Label647)
        Me.TabPage55.Controls.Add(Me.nud_Startzeit_5Intervall_Sekunden_SensorenWW)
        Me.TabPage55.Controls.Add(Me.Label648)
        Me.TabPage55.Controls.Add(Me.nud_Startzeit_5Intervall_Minuten_SensorenWW)
        Me.TabPage55.Controls.Add(Me.Label649)
        Me.TabPage55.Controls.Add(Me.nud_Startzeit_5Intervall_Stunden_SensorenWW)
        resources.ApplyResources(Me.TabPage55, "TabPage55")
        Me.TabPage55.Name = "TabPage55"
        '
        'Label647
        '
        resources.ApplyResources(Me.Label647, "Label647")
        Me.Label647.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label647.ForeColor = System.Drawing.Color.Black
        Me.Label647.Name = "Label647"
        '
        'nud_Startzeit_5Intervall_Sekunden_SensorenWW
        '
        resources.ApplyResources(Me.nud_Startzeit_5Intervall_Sekunden_SensorenWW, "nud_Startzeit_5Intervall_Sekunden_SensorenWW")
        Me.nud_Startzeit_5Intervall_Sekunden_SensorenWW.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_5Intervall_Sekunden_SensorenWW.Name = "nud_Startzeit_5Intervall_Sekunden_SensorenWW"
        '
        'Label648
        '
        resources.ApplyResources(Me.Label648, "Label648")
        Me.Label648.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label648.ForeColor = System.Drawing.Color.Black
        Me.Label648.Name = "Label648"
        Me.Label648.Tag = "2"
        '
        'nud_Startzeit_5Intervall_Minuten_SensorenWW
        '
        resources.ApplyResources(Me.nud_Startzeit_5Intervall_Minuten_SensorenWW, "nud_Startzeit_5Intervall_Minuten_SensorenWW")
        Me.nud_Startzeit_5Intervall_Minuten_SensorenWW.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_5Intervall_Minuten_SensorenWW.Name = "nud_Startzeit_5Intervall_Minuten_SensorenWW"
        '
        'Label649
        '
        resources.ApplyResources(Me.Label649, "Label649")
        Me.Label649.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label649.ForeColor = System.Drawing.Color.Black
        Me.Label649.Name = "Label649"
        '
        'nud_Startzeit_5Intervall_Stunden_SensorenWW
        '
        Me.nud_Startzeit_5Intervall_Stunden_SensorenWW.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_5Intervall_Stunden_SensorenWW, "nud_Startzeit_5Intervall_Stunden_SensorenWW")
        Me.nud_Startzeit_5Intervall_Stunden_SensorenWW.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_5Intervall_Stunden_SensorenWW.Name = "nud_Startzeit_5Intervall_Stunden_SensorenWW"
        '
        'TabPage56
        '
        Me.TabPage56.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage56.Controls.Add(Me.Label656)
        Me.TabPage56.Controls.Add(Me.nud_Startzeit_6Intervall_Sekunden_SensorenWW)
        Me.TabPage56.Controls.Add(Me.Label657)
        Me.TabPage56.Controls.Add(Me.nud_Startzeit_6Intervall_Minuten_SensorenWW)
        Me.TabPage56.Controls.Add(Me.Label658)
        Me.TabPage56.Controls.Add(Me.nud_Startzeit_6Intervall_Stunden_SensorenWW)
        resources.ApplyResources(Me.TabPage56, "TabPage56")
        Me.TabPage56.Name = "TabPage56"
        '
        'Label656
        '
        resources.ApplyResources(Me.Label656, "Label656")
        Me.Label656.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label656.ForeColor = System.Drawing.Color.Black
        Me.Label656.Name = "Label656"
        '
        'nud_Startzeit_6Intervall_Sekunden_SensorenWW
        '
        resources.ApplyResources(Me.nud_Startzeit_6Intervall_Sekunden_SensorenWW, "nud_Startzeit_6Intervall_Sekunden_SensorenWW")
        Me.nud_Startzeit_6Intervall_Sekunden_SensorenWW.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_6Intervall_Sekunden_SensorenWW.Name = "nud_Startzeit_6Intervall_Sekunden_SensorenWW"
        '
        'Label657
        '
        resources.ApplyResources(Me.Label657, "Label657")
        Me.Label657.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label657.ForeColor = System.Drawing.Color.Black
        Me.Label657.Name = "Label657"
        Me.Label657.Tag = "2"
        '
        'nud_Startzeit_6Intervall_Minuten_SensorenWW
        '
        resources.ApplyResources(Me.nud_Startzeit_6Intervall_Minuten_SensorenWW, "nud_Startzeit_6Intervall_Minuten_SensorenWW")
        Me.nud_Startzeit_6Intervall_Minuten_SensorenWW.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_6Intervall_Minuten_SensorenWW.Name = "nud_Startzeit_6Intervall_Minuten_SensorenWW"
        '
        'Label658
        '
        resources.ApplyResources(Me.Label658, "Label658")
        Me.Label658.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label658.ForeColor = System.Drawing.Color.Black
        Me.Label658.Name = "Label658"
        '
        'nud_Startzeit_6Intervall_Stunden_SensorenWW
        '
        Me.nud_Startzeit_6Intervall_Stunden_SensorenWW.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_6Intervall_Stunden_SensorenWW, "nud_Startzeit_6Intervall_Stunden_SensorenWW")
        Me.nud_Startzeit_6Intervall_Stunden_SensorenWW.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_6Intervall_Stunden_SensorenWW.Name = "nud_Startzeit_6Intervall_Stunden_SensorenWW"
        '
        'btnEntfernen_Wochentag_SensorWW
        '
        Me.btnEntfernen_Wochentag_SensorWW.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btnEntfernen_Wochentag_SensorWW, "btnEntfernen_Wochentag_SensorWW")
        Me.btnEntfernen_Wochentag_SensorWW.Name = "btnEntfernen_Wochentag_SensorWW"
        Me.btnEntfernen_Wochentag_SensorWW.Tag = "2"
        Me.btnEntfernen_Wochentag_SensorWW.UseVisualStyleBackColor = False
        '
        'btnOK_Wochentag_SensorWW
        '
        Me.btnOK_Wochentag_SensorWW.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btnOK_Wochentag_SensorWW, "btnOK_Wochentag_SensorWW")
        Me.btnOK_Wochentag_SensorWW.Name = "btnOK_Wochentag_SensorWW"
        Me.btnOK_Wochentag_SensorWW.Tag = "2"
        Me.btnOK_Wochentag_SensorWW.UseVisualStyleBackColor = False
        '
        'Label650
        '
        resources.ApplyResources(Me.Label650, "Label650")
        Me.Label650.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label650.ForeColor = System.Drawing.Color.Black
        Me.Label650.Name = "Label650"
        Me.Label650.Tag = "2"
        '
        'cb_SensorenWW_Wochentag
        '
        resources.ApplyResources(Me.cb_SensorenWW_Wochentag, "cb_SensorenWW_Wochentag")
        Me.cb_SensorenWW_Wochentag.FormattingEnabled = True
        Me.cb_SensorenWW_Wochentag.Name = "cb_SensorenWW_Wochentag"
        '
        'Panel79
        '
        Me.Panel79.BackColor = System.Drawing.Color.Gray
        Me.Panel79.Controls.Add(Me.Label663)
        Me.Panel79.Controls.Add(Me.Label664)
        Me.Panel79.Controls.Add(Me.Label665)
        Me.Panel79.Controls.Add(Me.Label651)
        Me.Panel79.Controls.Add(Me.cb_SensorenWW_Nummer)
        Me.Panel79.Controls.Add(Me.tb_Name_SensorWW)
        Me.Panel79.Controls.Add(Me.cb_SensorenWW_Kanal)
        Me.Panel79.Controls.Add(Me.tb_Kommentar_SensorWW)
        resources.ApplyResources(Me.Panel79, "Panel79")
        Me.Panel79.Name = "Panel79"
        '
        'Label663
        '
        resources.ApplyResources(Me.Label663, "Label663")
        Me.Label663.BackColor = System.Drawing.Color.Gray
        Me.Label663.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label663.Name = "Label663"
        Me.Label663.Tag = "2"
        '
        'Label664
        '
        resources.ApplyResources(Me.Label664, "Label664")
        Me.Label664.BackColor = System.Drawing.Color.Gray
        Me.Label664.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label664.Name = "Label664"
        Me.Label664.Tag = "2"
        '
        'Label665
        '
        resources.ApplyResources(Me.Label665, "Label665")
        Me.Label665.BackColor = System.Drawing.Color.Gray
        Me.Label665.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label665.Name = "Label665"
        Me.Label665.Tag = "2"
        '
        'Label651
        '
        resources.ApplyResources(Me.Label651, "Label651")
        Me.Label651.BackColor = System.Drawing.Color.Gray
        Me.Label651.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label651.Name = "Label651"
        Me.Label651.Tag = "2"
        '
        'cb_SensorenWW_Nummer
        '
        Me.cb_SensorenWW_Nummer.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cb_SensorenWW_Nummer, "cb_SensorenWW_Nummer")
        Me.cb_SensorenWW_Nummer.FormattingEnabled = True
        Me.cb_SensorenWW_Nummer.Name = "cb_SensorenWW_Nummer"
        '
        'tb_Name_SensorWW
        '
        resources.ApplyResources(Me.tb_Name_SensorWW, "tb_Name_SensorWW")
        Me.tb_Name_SensorWW.Name = "tb_Name_SensorWW"
        '
        'cb_SensorenWW_Kanal
        '
        resources.ApplyResources(Me.cb_SensorenWW_Kanal, "cb_SensorenWW_Kanal")
        Me.cb_SensorenWW_Kanal.FormattingEnabled = True
        Me.cb_SensorenWW_Kanal.Name = "cb_SensorenWW_Kanal"
        '
        'tb_Kommentar_SensorWW
        '
        resources.ApplyResources(Me.tb_Kommentar_SensorWW, "tb_Kommentar_SensorWW")
        Me.tb_Kommentar_SensorWW.Name = "tb_Kommentar_SensorWW"
        '
        'Panel80
        '
        Me.Panel80.BackColor = System.Drawing.Color.Silver
        Me.Panel80.Controls.Add(Me.GroupBox2)
        Me.Panel80.Controls.Add(Me.Label1353)
        Me.Panel80.Controls.Add(Me.Label1343)
        Me.Panel80.Controls.Add(Me.Label1333)
        Me.Panel80.Controls.Add(Me.Label1145)
        Me.Panel80.Controls.Add(Me.blau)
        Me.Panel80.Controls.Add(Me.gruen)
        Me.Panel80.Controls.Add(Me.gelb)
        Me.Panel80.Controls.Add(Me.Panel83)
        Me.Panel80.Controls.Add(Me.tb_Thermische_SensorWW)
        Me.Panel80.Controls.Add(Me.tb_Min_SensorWW)
        Me.Panel80.Controls.Add(Me.tb_Max_SensorWW)
        Me.Panel80.Controls.Add(Me.Label659)
        Me.Panel80.Controls.Add(Me.Label661)
        Me.Panel80.Controls.Add(Me.Label660)
        resources.ApplyResources(Me.Panel80, "Panel80")
        Me.Panel80.Name = "Panel80"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.Label134111)
        Me.GroupBox2.Controls.Add(Me.rbNi1000)
        Me.GroupBox2.Controls.Add(Me.rbNi120)
        Me.GroupBox2.Controls.Add(Me.rbNi100)
        Me.GroupBox2.Controls.Add(Me.rbPt1000)
        Me.GroupBox2.Controls.Add(Me.rbPt500)
        Me.GroupBox2.Controls.Add(Me.rbPt200)
        Me.GroupBox2.Controls.Add(Me.rbPt100)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label134111
        '
        resources.ApplyResources(Me.Label134111, "Label134111")
        Me.Label134111.BackColor = System.Drawing.Color.Silver
        Me.Label134111.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label134111.Name = "Label134111"
        Me.Label134111.Tag = "2"
        '
        'rbNi1000
        '
        resources.ApplyResources(Me.rbNi1000, "rbNi1000")
        Me.rbNi1000.Checked = True
        Me.rbNi1000.ForeColor = System.Drawing.Color.White
        Me.rbNi1000.Name = "rbNi1000"
        Me.rbNi1000.TabStop = True
        Me.rbNi1000.UseVisualStyleBackColor = True
        '
        'rbNi120
        '
        resources.ApplyResources(Me.rbNi120, "rbNi120")
        Me.rbNi120.Checked = True
        Me.rbNi120.ForeColor = System.Drawing.Color.White
        Me.rbNi120.Name = "rbNi120"
        Me.rbNi120.TabStop = True
        Me.rbNi120.UseVisualStyleBackColor = True
        '
        'rbNi100
        '
        resources.ApplyResources(Me.rbNi100, "rbNi100")
        Me.rbNi100.Checked = True
        Me.rbNi100.ForeColor = System.Drawing.Color.White
        Me.rbNi100.Name = "rbNi100"
        Me.rbNi100.TabStop = True
    End Sub

End Class
