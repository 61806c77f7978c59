Partial Class main
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        resources.ApplyResources(Me.nud_Oeffnungzeit_A_Ventile, "nud_Oeffnungzeit_A_Ventile")
        Me.nud_Oeffnungzeit_A_Ventile.Name = "nud_Oeffnungzeit_A_Ventile"
        Me.nud_Oeffnungzeit_A_Ventile.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.Tag = "2"
        Me.Button6.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6.Name = "Label6"
        Me.Label6.Tag = "2"
        Me.cb_A_Ventil_Hand.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cb_A_Ventil_Hand, "cb_A_Ventil_Hand")
        Me.cb_A_Ventil_Hand.FormattingEnabled = True
        Me.cb_A_Ventil_Hand.Name = "cb_A_Ventil_Hand"
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Tag = "2"
        Me.CheckBox1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label284, "Label284")
        Me.Label284.BackColor = System.Drawing.Color.Silver
        Me.Label284.ForeColor = System.Drawing.Color.White
        Me.Label284.Name = "Label284"
        Me.Label284.Tag = "2"
        Me.Panel31.BackColor = System.Drawing.Color.Silver
        Me.Panel31.Controls.Add(Me.TabControl1)
        Me.Panel31.Controls.Add(Me.Label176)
        Me.Panel31.Controls.Add(Me.Label177)
        resources.ApplyResources(Me.Panel31, "Panel31")
        Me.Panel31.Name = "Panel31"
        Me.TabControl1.AllowDrop = True
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Controls.Add(Me.TabPage14)
        Me.TabControl1.Controls.Add(Me.TabPage15)
        Me.TabControl1.Controls.Add(Me.TabPage16)
        Me.TabControl1.Controls.Add(Me.TabPage17)
        Me.TabControl1.Controls.Add(Me.TabPage18)
        Me.TabControl1.Controls.Add(Me.TabPage19)
        Me.TabControl1.Controls.Add(Me.TabPage20)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabPage11.BackColor = System.Drawing.Color.LemonChiffon
        Me.TabPage11.Controls.Add(Me.Button23)
        Me.TabPage11.Controls.Add(Me.Label165)
        Me.TabPage11.Controls.Add(Me.Label166)
        Me.TabPage11.Controls.Add(Me.Label167)
        Me.TabPage11.Controls.Add(Me.TextBox20)
        Me.TabPage11.Controls.Add(Me.TextBox21)
        Me.TabPage11.Controls.Add(Me.TextBox22)
        Me.TabPage11.Controls.Add(Me.TextBox23)
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Button23, "Button23")
        Me.Button23.Name = "Button23"
        Me.Button23.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label165, "Label165")
        Me.Label165.Name = "Label165"
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.Name = "Label166"
        resources.ApplyResources(Me.Label167, "Label167")
        Me.Label167.Name = "Label167"
        resources.ApplyResources(Me.TextBox20, "TextBox20")
        Me.TextBox20.Name = "TextBox20"
        resources.ApplyResources(Me.TextBox21, "TextBox21")
        Me.TextBox21.Name = "TextBox21"
        resources.ApplyResources(Me.TextBox22, "TextBox22")
        Me.TextBox22.Name = "TextBox22"
        resources.ApplyResources(Me.TextBox23, "TextBox23")
        Me.TextBox23.Name = "TextBox23"
        Me.TabPage12.BackColor = System.Drawing.Color.LemonChiffon
        Me.TabPage12.Controls.Add(Me.Button24)
        Me.TabPage12.Controls.Add(Me.Panel32)
        Me.TabPage12.Controls.Add(Me.CheckBox6)
        Me.TabPage12.Controls.Add(Me.Panel33)
        Me.TabPage12.Controls.Add(Me.Panel34)
        Me.TabPage12.Controls.Add(Me.Panel35)
        Me.TabPage12.Controls.Add(Me.Panel36)
        Me.TabPage12.Controls.Add(Me.Button25)
        Me.TabPage12.Controls.Add(Me.Button26)
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Button24, "Button24")
        Me.Button24.Name = "Button24"
        Me.Button24.UseVisualStyleBackColor = True
        Me.Panel32.BackColor = System.Drawing.Color.Black
        Me.Panel32.Controls.Add(Me.Button22)
        Me.Panel32.Controls.Add(Me.Button5)
        Me.Panel32.Controls.Add(Me.Label164)
        Me.Panel32.Controls.Add(Me.ComboBox21)
        resources.ApplyResources(Me.Panel32, "Panel32")
        Me.Panel32.Name = "Panel32"
        resources.ApplyResources(Me.Button22, "Button22")
        Me.Button22.Name = "Button22"
        Me.Button22.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label164, "Label164")
        Me.Label164.BackColor = System.Drawing.Color.Gray
        Me.Label164.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label164.Name = "Label164"
        Me.ComboBox21.BackColor = System.Drawing.Color.White
        Me.ComboBox21.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox21, "ComboBox21")
        Me.ComboBox21.Name = "ComboBox21"
        resources.ApplyResources(Me.CheckBox6, "CheckBox6")
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        Me.Panel33.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel33.Controls.Add(Me.Label168)
        Me.Panel33.Controls.Add(Me.ComboBox22)
        Me.Panel33.Controls.Add(Me.NumericUpDown7)
        Me.Panel33.Controls.Add(Me.NumericUpDown8)
        Me.Panel33.Controls.Add(Me.NumericUpDown9)
        Me.Panel33.Controls.Add(Me.Label169)
        Me.Panel33.Controls.Add(Me.Label170)
        Me.Panel33.Controls.Add(Me.Label171)
        Me.Panel33.Controls.Add(Me.Label172)
        Me.Panel33.Controls.Add(Me.NumericUpDown10)
        Me.Panel33.Controls.Add(Me.NumericUpDown11)
        Me.Panel33.Controls.Add(Me.Label173)
        Me.Panel33.Controls.Add(Me.NumericUpDown12)
        Me.Panel33.Controls.Add(Me.Label174)
        Me.Panel33.Controls.Add(Me.Label175)
        Me.Panel33.Controls.Add(Me.Label178)
        Me.Panel33.Controls.Add(Me.NumericUpDown13)
        Me.Panel33.Controls.Add(Me.Label179)
        Me.Panel33.Controls.Add(Me.Label180)
        Me.Panel33.Controls.Add(Me.Label181)
        Me.Panel33.Controls.Add(Me.NumericUpDown14)
        Me.Panel33.Controls.Add(Me.Label182)
        Me.Panel33.Controls.Add(Me.NumericUpDown15)
        Me.Panel33.Controls.Add(Me.Label183)
        Me.Panel33.Controls.Add(Me.NumericUpDown16)
        resources.ApplyResources(Me.Panel33, "Panel33")
        Me.Panel33.Name = "Panel33"
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label168.ForeColor = System.Drawing.Color.Black
        Me.Label168.Name = "Label168"
        Me.ComboBox22.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox22, "ComboBox22")
        Me.ComboBox22.Name = "ComboBox22"
        resources.ApplyResources(Me.NumericUpDown7, "NumericUpDown7")
        Me.NumericUpDown7.Name = "NumericUpDown7"
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.Name = "NumericUpDown8"
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.Name = "NumericUpDown9"
        resources.ApplyResources(Me.Label169, "Label169")
        Me.Label169.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label169.ForeColor = System.Drawing.Color.Black
        Me.Label169.Name = "Label169"
        resources.ApplyResources(Me.Label170, "Label170")
        Me.Label170.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label170.ForeColor = System.Drawing.Color.Black
        Me.Label170.Name = "Label170"
        resources.ApplyResources(Me.Label171, "Label171")
        Me.Label171.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label171.ForeColor = System.Drawing.Color.Black
        Me.Label171.Name = "Label171"
        resources.ApplyResources(Me.Label172, "Label172")
        Me.Label172.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label172.ForeColor = System.Drawing.Color.Black
        Me.Label172.Name = "Label172"
        resources.ApplyResources(Me.NumericUpDown10, "NumericUpDown10")
        Me.NumericUpDown10.Name = "NumericUpDown10"
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.Name = "NumericUpDown11"
        resources.ApplyResources(Me.Label173, "Label173")
        Me.Label173.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label173.ForeColor = System.Drawing.Color.Black
        Me.Label173.Name = "Label173"
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.Name = "NumericUpDown12"
        resources.ApplyResources(Me.Label174, "Label174")
        Me.Label174.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label174.ForeColor = System.Drawing.Color.Black
        Me.Label174.Name = "Label174"
        resources.ApplyResources(Me.Label175, "Label175")
        Me.Label175.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label175.ForeColor = System.Drawing.Color.Black
        Me.Label175.Name = "Label175"
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label178.ForeColor = System.Drawing.Color.Black
        Me.Label178.Name = "Label178"
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        Me.NumericUpDown13.Name = "NumericUpDown13"
        resources.ApplyResources(Me.Label179, "Label179")
        Me.Label179.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label179.ForeColor = System.Drawing.Color.Black
        Me.Label179.Name = "Label179"
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label180.ForeColor = System.Drawing.Color.Black
        Me.Label180.Name = "Label180"
        resources.ApplyResources(Me.Label181, "Label181")
        Me.Label181.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label181.ForeColor = System.Drawing.Color.Black
        Me.Label181.Name = "Label181"
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        Me.NumericUpDown14.Name = "NumericUpDown14"
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label182.ForeColor = System.Drawing.Color.Black
        Me.Label182.Name = "Label182"
        resources.ApplyResources(Me.NumericUpDown15, "NumericUpDown15")
        Me.NumericUpDown15.Name = "NumericUpDown15"
        resources.ApplyResources(Me.Label183, "Label183")
        Me.Label183.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label183.ForeColor = System.Drawing.Color.Black
        Me.Label183.Name = "Label183"
        Me.NumericUpDown16.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.NumericUpDown16, "NumericUpDown16")
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.Panel34.BackColor = System.Drawing.Color.Silver
        Me.Panel34.Controls.Add(Me.NumericUpDown17)
        Me.Panel34.Controls.Add(Me.Label184)
        Me.Panel34.Controls.Add(Me.ComboBox23)
        Me.Panel34.Controls.Add(Me.Label185)
        Me.Panel34.Controls.Add(Me.ComboBox24)
        Me.Panel34.Controls.Add(Me.NumericUpDown18)
        Me.Panel34.Controls.Add(Me.Label186)
        Me.Panel34.Controls.Add(Me.Label187)
        Me.Panel34.Controls.Add(Me.ComboBox25)
        Me.Panel34.Controls.Add(Me.Label188)
        Me.Panel34.Controls.Add(Me.Label189)
        Me.Panel34.Controls.Add(Me.Label190)
        Me.Panel34.Controls.Add(Me.ComboBox26)
        Me.Panel34.Controls.Add(Me.Label191)
        Me.Panel34.Controls.Add(Me.NumericUpDown19)
        Me.Panel34.Controls.Add(Me.Label192)
        Me.Panel34.Controls.Add(Me.ComboBox27)
        Me.Panel34.Controls.Add(Me.Label193)
        Me.Panel34.Controls.Add(Me.Label194)
        Me.Panel34.Controls.Add(Me.Label195)
        Me.Panel34.Controls.Add(Me.Label196)
        Me.Panel34.Controls.Add(Me.NumericUpDown20)
        Me.Panel34.Controls.Add(Me.NumericUpDown21)
        Me.Panel34.Controls.Add(Me.NumericUpDown22)
        Me.Panel34.Controls.Add(Me.Label197)
        resources.ApplyResources(Me.Panel34, "Panel34")
        Me.Panel34.Name = "Panel34"
        resources.ApplyResources(Me.NumericUpDown17, "NumericUpDown17")
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Value = New Decimal(New Integer() {90, 0, 0, 0})
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.BackColor = System.Drawing.Color.Silver
        Me.Label184.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label184.Name = "Label184"
        Me.ComboBox23.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox23, "ComboBox23")
        Me.ComboBox23.Name = "ComboBox23"
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.BackColor = System.Drawing.Color.MediumBlue
        Me.Label185.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label185.Name = "Label185"
        Me.ComboBox24.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox24, "ComboBox24")
        Me.ComboBox24.Name = "ComboBox24"
        Me.NumericUpDown18.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        resources.ApplyResources(Me.NumericUpDown18, "NumericUpDown18")
        Me.NumericUpDown18.Name = "NumericUpDown18"
        resources.ApplyResources(Me.Label186, "Label186")
        Me.Label186.BackColor = System.Drawing.Color.Silver
        Me.Label186.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label186.Name = "Label186"
        resources.ApplyResources(Me.Label187, "Label187")
        Me.Label187.BackColor = System.Drawing.Color.Silver
        Me.Label187.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label187.Name = "Label187"
        Me.ComboBox25.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox25, "ComboBox25")
        Me.ComboBox25.Name = "ComboBox25"
        resources.ApplyResources(Me.Label188, "Label188")
        Me.Label188.BackColor = System.Drawing.Color.Silver
        Me.Label188.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label188.Name = "Label188"
        resources.ApplyResources(Me.Label189, "Label189")
        Me.Label189.BackColor = System.Drawing.Color.Silver
        Me.Label189.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label189.Name = "Label189"
        resources.ApplyResources(Me.Label190, "Label190")
        Me.Label190.BackColor = System.Drawing.Color.Silver
        Me.Label190.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label190.Name = "Label190"
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Items.AddRange(New Object() {resources.GetString("ComboBox26.Items"), resources.GetString("ComboBox26.Items1"), resources.GetString("ComboBox26.Items2"), resources.GetString("ComboBox26.Items3"), resources.GetString("ComboBox26.Items4"), resources.GetString("ComboBox26.Items5"), resources.GetString("ComboBox26.Items6"), resources.GetString("ComboBox26.Items7"), resources.GetString("ComboBox26.Items8"), resources.GetString("ComboBox26.Items9")})
        resources.ApplyResources(Me.ComboBox26, "ComboBox26")
        Me.ComboBox26.Name = "ComboBox26"
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.BackColor = System.Drawing.Color.Silver
        Me.Label191.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label191.Name = "Label191"
        resources.ApplyResources(Me.NumericUpDown19, "NumericUpDown19")
        Me.NumericUpDown19.Name = "NumericUpDown19"
        resources.ApplyResources(Me.Label192, "Label192")
        Me.Label192.BackColor = System.Drawing.Color.Silver
        Me.Label192.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label192.Name = "Label192"
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Items.AddRange(New Object() {resources.GetString("ComboBox27.Items"), resources.GetString("ComboBox27.Items1"), resources.GetString("ComboBox27.Items2"), resources.GetString("ComboBox27.Items3")})
        resources.ApplyResources(Me.ComboBox27, "ComboBox27")
        Me.ComboBox27.Name = "ComboBox27"
        resources.ApplyResources(Me.Label193, "Label193")
        Me.Label193.BackColor = System.Drawing.Color.Silver
        Me.Label193.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label193.Name = "Label193"
        resources.ApplyResources(Me.Label194, "Label194")
        Me.Label194.BackColor = System.Drawing.Color.Silver
        Me.Label194.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label194.Name = "Label194"
        resources.ApplyResources(Me.Label195, "Label195")
        Me.Label195.BackColor = System.Drawing.Color.Silver
        Me.Label195.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label195.Name = "Label195"
        resources.ApplyResources(Me.Label196, "Label196")
        Me.Label196.BackColor = System.Drawing.Color.Silver
        Me.Label196.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label196.Name = "Label196"
        resources.ApplyResources(Me.NumericUpDown20, "NumericUpDown20")
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown21.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.NumericUpDown21, "NumericUpDown21")
        Me.NumericUpDown21.InterceptArrowKeys = False
        Me.NumericUpDown21.Name = "NumericUpDown21"
        resources.ApplyResources(Me.NumericUpDown22, "NumericUpDown22")
        Me.NumericUpDown22.Name = "NumericUpDown22"
        resources.ApplyResources(Me.Label197, "Label197")
        Me.Label197.BackColor = System.Drawing.Color.Silver
        Me.Label197.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label197.Name = "Label197"
        Me.Panel35.BackColor = System.Drawing.Color.Gray
        Me.Panel35.Controls.Add(Me.Label198)
        Me.Panel35.Controls.Add(Me.ComboBox28)
        Me.Panel35.Controls.Add(Me.Label199)
        Me.Panel35.Controls.Add(Me.TextBox24)
        Me.Panel35.Controls.Add(Me.Label200)
        Me.Panel35.Controls.Add(Me.Label201)
        Me.Panel35.Controls.Add(Me.TextBox25)
        Me.Panel35.Controls.Add(Me.ComboBox29)
        resources.ApplyResources(Me.Panel35, "Panel35")
        Me.Panel35.Name = "Panel35"
        resources.ApplyResources(Me.Label198, "Label198")
        Me.Label198.BackColor = System.Drawing.Color.Gray
        Me.Label198.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label198.Name = "Label198"
        Me.ComboBox28.BackColor = System.Drawing.Color.White
        Me.ComboBox28.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox28, "ComboBox28")
        Me.ComboBox28.Name = "ComboBox28"
        resources.ApplyResources(Me.Label199, "Label199")
        Me.Label199.BackColor = System.Drawing.Color.Gray
        Me.Label199.ForeColor = System.Drawing.SystemColors.Window
        Me.Label199.Name = "Label199"
        resources.ApplyResources(Me.TextBox24, "TextBox24")
        Me.TextBox24.Name = "TextBox24"
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.BackColor = System.Drawing.Color.Gray
        Me.Label200.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label200.Name = "Label200"
        resources.ApplyResources(Me.Label201, "Label201")
        Me.Label201.BackColor = System.Drawing.Color.Gray
        Me.Label201.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label201.Name = "Label201"
        resources.ApplyResources(Me.TextBox25, "TextBox25")
        Me.TextBox25.Name = "TextBox25"
        Me.ComboBox29.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox29, "ComboBox29")
        Me.ComboBox29.Name = "ComboBox29"
        Me.Panel36.BackColor = System.Drawing.Color.Yellow
        Me.Panel36.Controls.Add(Me.Label202)
        resources.ApplyResources(Me.Panel36, "Panel36")
        Me.Panel36.Name = "Panel36"
        resources.ApplyResources(Me.Label202, "Label202")
        Me.Label202.BackColor = System.Drawing.Color.Yellow
        Me.Label202.Name = "Label202"
        resources.ApplyResources(Me.Button25, "Button25")
        Me.Button25.Name = "Button25"
        Me.Button25.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Button26, "Button26")
        Me.Button26.Name = "Button26"
        Me.Button26.UseVisualStyleBackColor = True
        Me.TabPage13.BackColor = System.Drawing.Color.LemonChiffon
        Me.TabPage13.Controls.Add(Me.Panel37)
        Me.TabPage13.Controls.Add(Me.Panel38)
        Me.TabPage13.Controls.Add(Me.Panel39)
        Me.TabPage13.Controls.Add(Me.Panel40)
        Me.TabPage13.Controls.Add(Me.Button27)
        Me.TabPage13.Controls.Add(Me.Button28)
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.UseVisualStyleBackColor = True
        Me.Panel37.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel37.Controls.Add(Me.Label203)
        Me.Panel37.Controls.Add(Me.ComboBox30)
        Me.Panel37.Controls.Add(Me.NumericUpDown23)
        Me.Panel37.Controls.Add(Me.Label204)
        Me.Panel37.Controls.Add(Me.Label205)
        Me.Panel37.Controls.Add(Me.NumericUpDown24)
        Me.Panel37.Controls.Add(Me.NumericUpDown25)
        Me.Panel37.Controls.Add(Me.Label206)
        Me.Panel37.Controls.Add(Me.NumericUpDown26)
        Me.Panel37.Controls.Add(Me.Label207)
        Me.Panel37.Controls.Add(Me.Label208)
        Me.Panel37.Controls.Add(Me.Label209)
        Me.Panel37.Controls.Add(Me.NumericUpDown27)
        Me.Panel37.Controls.Add(Me.Label210)
        Me.Panel37.Controls.Add(Me.Label211)
        Me.Panel37.Controls.Add(Me.Label212)
        Me.Panel37.Controls.Add(Me.NumericUpDown28)
        Me.Panel37.Controls.Add(Me.Label213)
        Me.Panel37.Controls.Add(Me.NumericUpDown29)
        Me.Panel37.Controls.Add(Me.Label214)
        Me.Panel37.Controls.Add(Me.NumericUpDown30)
        resources.ApplyResources(Me.Panel37, "Panel37")
        Me.Panel37.Name = "Panel37"
        resources.ApplyResources(Me.Label203, "Label203")
        Me.Label203.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label203.Name = "Label203"
        Me.ComboBox30.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox30, "ComboBox30")
        Me.ComboBox30.Name = "ComboBox30"
        resources.ApplyResources(Me.NumericUpDown23, "NumericUpDown23")
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown23.Name = "NumericUpDown23"
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label204.Name = "Label204"
        resources.ApplyResources(Me.Label205, "Label205")
        Me.Label205.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label205.Name = "Label205"
        resources.ApplyResources(Me.NumericUpDown24, "NumericUpDown24")
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        resources.ApplyResources(Me.NumericUpDown25, "NumericUpDown25")
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown25.Name = "NumericUpDown25"
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label206.Name = "Label206"
        resources.ApplyResources(Me.NumericUpDown26, "NumericUpDown26")
        Me.NumericUpDown26.Name = "NumericUpDown26"
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label207.Name = "Label207"
        resources.ApplyResources(Me.Label208, "Label208")
        Me.Label208.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label208.Name = "Label208"
        resources.ApplyResources(Me.Label209, "Label209")
        Me.Label209.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label209.Name = "Label209"
        resources.ApplyResources(Me.NumericUpDown27, "NumericUpDown27")
        Me.NumericUpDown27.Name = "NumericUpDown27"
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label210.Name = "Label210"
        resources.ApplyResources(Me.Label211, "Label211")
        Me.Label211.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label211.Name = "Label211"
        resources.ApplyResources(Me.Label212, "Label212")
        Me.Label212.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label212.Name = "Label212"
        resources.ApplyResources(Me.NumericUpDown28, "NumericUpDown28")
        Me.NumericUpDown28.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        resources.ApplyResources(Me.Label213, "Label213")
        Me.Label213.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label213.Name = "Label213"
        resources.ApplyResources(Me.NumericUpDown29, "NumericUpDown29")
        Me.NumericUpDown29.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown29.Name = "NumericUpDown29"
        resources.ApplyResources(Me.Label214, "Label214")
        Me.Label214.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label214.Name = "Label214"
        resources.ApplyResources(Me.NumericUpDown30, "NumericUpDown30")
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.Panel38.BackColor = System.Drawing.Color.Silver
        Me.Panel38.Controls.Add(Me.NumericUpDown31)
        Me.Panel38.Controls.Add(Me.Label215)
        Me.Panel38.Controls.Add(Me.Label216)
        Me.Panel38.Controls.Add(Me.Label217)
        Me.Panel38.Controls.Add(Me.ComboBox31)
        Me.Panel38.Controls.Add(Me.NumericUpDown32)
        Me.Panel38.Controls.Add(Me.Label218)
        Me.Panel38.Controls.Add(Me.Label219)
        Me.Panel38.Controls.Add(Me.NumericUpDown33)
        Me.Panel38.Controls.Add(Me.Label220)
        Me.Panel38.Controls.Add(Me.Label221)
        Me.Panel38.Controls.Add(Me.Label222)
        Me.Panel38.Controls.Add(Me.Label223)
        Me.Panel38.Controls.Add(Me.NumericUpDown34)
        Me.Panel38.Controls.Add(Me.NumericUpDown35)
        Me.Panel38.Controls.Add(Me.NumericUpDown36)
        Me.Panel38.Controls.Add(Me.Label224)
        Me.Panel38.Controls.Add(Me.ComboBox32)
        Me.Panel38.Controls.Add(Me.Label225)
        Me.Panel38.Controls.Add(Me.Label226)
        Me.Panel38.Controls.Add(Me.Label227)
        Me.Panel38.Controls.Add(Me.ComboBox33)
        resources.ApplyResources(Me.Panel38, "Panel38")
        Me.Panel38.Name = "Panel38"
        resources.ApplyResources(Me.NumericUpDown31, "NumericUpDown31")
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Value = New Decimal(New Integer() {90, 0, 0, 0})
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.BackColor = System.Drawing.Color.Silver
        Me.Label215.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label215.Name = "Label215"
        resources.ApplyResources(Me.Label216, "Label216")
        Me.Label216.BackColor = System.Drawing.Color.Silver
        Me.Label216.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label216.Name = "Label216"
        resources.ApplyResources(Me.Label217, "Label217")
        Me.Label217.BackColor = System.Drawing.Color.MediumBlue
        Me.Label217.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label217.Name = "Label217"
        Me.ComboBox31.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox31, "ComboBox31")
        Me.ComboBox31.Name = "ComboBox31"
        resources.ApplyResources(Me.NumericUpDown32, "NumericUpDown32")
        Me.NumericUpDown32.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown32.Name = "NumericUpDown32"
        resources.ApplyResources(Me.Label218, "Label218")
        Me.Label218.BackColor = System.Drawing.Color.Silver
        Me.Label218.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label218.Name = "Label218"
        resources.ApplyResources(Me.Label219, "Label219")
        Me.Label219.BackColor = System.Drawing.Color.Silver
        Me.Label219.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label219.Name = "Label219"
        resources.ApplyResources(Me.NumericUpDown33, "NumericUpDown33")
        Me.NumericUpDown33.Name = "NumericUpDown33"
        resources.ApplyResources(Me.Label220, "Label220")
        Me.Label220.BackColor = System.Drawing.Color.Silver
        Me.Label220.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label220.Name = "Label220"
        resources.ApplyResources(Me.Label221, "Label221")
        Me.Label221.BackColor = System.Drawing.Color.Silver
        Me.Label221.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label221.Name = "Label221"
        resources.ApplyResources(Me.Label222, "Label222")
        Me.Label222.BackColor = System.Drawing.Color.Silver
        Me.Label222.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label222.Name = "Label222"
        resources.ApplyResources(Me.Label223, "Label223")
        Me.Label223.BackColor = System.Drawing.Color.Silver
        Me.Label223.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label223.Name = "Label223"
        resources.ApplyResources(Me.NumericUpDown34, "NumericUpDown34")
        Me.NumericUpDown34.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown34.Name = "NumericUpDown34"
        Me.NumericUpDown35.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.NumericUpDown35, "NumericUpDown35")
        Me.NumericUpDown35.Name = "NumericUpDown35"
        resources.ApplyResources(Me.NumericUpDown36, "NumericUpDown36")
        Me.NumericUpDown36.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown36.Name = "NumericUpDown36"
        resources.ApplyResources(Me.Label224, "Label224")
        Me.Label224.BackColor = System.Drawing.Color.Silver
        Me.Label224.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label224.Name = "Label224"
        Me.ComboBox32.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox32, "ComboBox32")
        Me.ComboBox32.Name = "ComboBox32"
        resources.ApplyResources(Me.Label225, "Label225")
        Me.Label225.BackColor = System.Drawing.Color.Silver
        Me.Label225.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label225.Name = "Label225"
        resources.ApplyResources(Me.Label226, "Label226")
        Me.Label226.BackColor = System.Drawing.Color.Silver
        Me.Label226.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label226.Name = "Label226"
        resources.ApplyResources(Me.Label227, "Label227")
        Me.Label227.BackColor = System.Drawing.Color.Silver
        Me.Label227.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label227.Name = "Label227"
        Me.ComboBox33.FormattingEnabled = True
        Me.ComboBox33.Items.AddRange(New Object() {resources.GetString("ComboBox33.Items"), resources.GetString("ComboBox33.Items1"), resources.GetString("ComboBox33.Items2")})
        resources.ApplyResources(Me.ComboBox33, "ComboBox33")
        Me.ComboBox33.Name = "ComboBox33"
        Me.Panel39.BackColor = System.Drawing.Color.Gray
        Me.Panel39.Controls.Add(Me.Label228)
        Me.Panel39.Controls.Add(Me.ComboBox34)
        Me.Panel39.Controls.Add(Me.Label229)
        Me.Panel39.Controls.Add(Me.TextBox26)
        Me.Panel39.Controls.Add(Me.Label230)
        Me.Panel39.Controls.Add(Me.Label231)
        Me.Panel39.Controls.Add(Me.TextBox27)
        Me.Panel39.Controls.Add(Me.ComboBox35)
        resources.ApplyResources(Me.Panel39, "Panel39")
        Me.Panel39.Name = "Panel39"
        resources.ApplyResources(Me.Label228, "Label228")
        Me.Label228.BackColor = System.Drawing.Color.Gray
        Me.Label228.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label228.Name = "Label228"
        Me.ComboBox34.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox34, "ComboBox34")
        Me.ComboBox34.Name = "ComboBox34"
        resources.ApplyResources(Me.Label229, "Label229")
        Me.Label229.BackColor = System.Drawing.Color.Gray
        Me.Label229.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label229.Name = "Label229"
        '
        'TextBox26
        '
        resources.ApplyResources(Me.TextBox26, "TextBox26")
        Me.TextBox26.Name = "TextBox26"
        resources.ApplyResources(Me.Label230, "Label230")
        Me.Label230.BackColor = System.Drawing.Color.Gray
        Me.Label230.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label230.Name = "Label230"
        resources.ApplyResources(Me.Label231, "Label231")
        Me.Label231.BackColor = System.Drawing.Color.Gray
        Me.Label231.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label231.Name = "Label231"
        '
        'TextBox27
        '
        resources.ApplyResources(Me.TextBox27, "TextBox27")
        Me.TextBox27.Name = "TextBox27"
        Me.ComboBox35.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox35, "ComboBox35")
        Me.ComboBox35.Name = "ComboBox35"
        Me.Panel40.BackColor = System.Drawing.Color.Yellow
        Me.Panel40.Controls.Add(Me.Label232)
        resources.ApplyResources(Me.Panel40, "Panel40")
        Me.Panel40.Name = "Panel40"
        resources.ApplyResources(Me.Label232, "Label232")
        Me.Label232.BackColor = System.Drawing.Color.Yellow
        Me.Label232.Name = "Label232"
        resources.ApplyResources(Me.Button27, "Button27")
        Me.Button27.Name = "Button27"
        Me.Button27.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Button28, "Button28")
        Me.Button28.Name = "Button28"
        Me.Button28.UseVisualStyleBackColor = True
        Me.TabPage14.BackColor = System.Drawing.Color.LemonChiffon
        Me.TabPage14.Controls.Add(Me.CheckBox8)
        Me.TabPage14.Controls.Add(Me.Panel41)
        Me.TabPage14.Controls.Add(Me.Panel42)
        Me.TabPage14.Controls.Add(Me.Panel43)
        Me.TabPage14.Controls.Add(Me.Button30)
        Me.TabPage14.Controls.Add(Me.Button31)
        Me.TabPage14.Controls.Add(Me.Panel44)
        Me.TabPage14.Controls.Add(Me.Panel45)
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox8, "CheckBox8")
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        Me.Panel41.BackColor = System.Drawing.Color.Black
        Me.Panel41.Controls.Add(Me.Button29)
        Me.Panel41.Controls.Add(Me.Label233)
        Me.Panel41.Controls.Add(Me.ComboBox36)
        resources.ApplyResources(Me.Panel41, "Panel41")
        Me.Panel41.Name = "Panel41"
        resources.ApplyResources(Me.Button29, "Button29")
        Me.Button29.Name = "Button29"
        Me.Button29.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label233, "Label233")
        Me.Label233.BackColor = System.Drawing.Color.Gray
        Me.Label233.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label233.Name = "Label233"
        Me.ComboBox36.BackColor = System.Drawing.Color.White
        Me.ComboBox36.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox36, "ComboBox36")
        Me.ComboBox36.Name = "ComboBox36"
        Me.Panel42.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel42.Controls.Add(Me.Label234)
        Me.Panel42.Controls.Add(Me.ComboBox37)
        Me.Panel42.Controls.Add(Me.NumericUpDown37)
        Me.Panel42.Controls.Add(Me.NumericUpDown38)
        Me.Panel42.Controls.Add(Me.NumericUpDown39)
        Me.Panel42.Controls.Add(Me.Label235)
        Me.Panel42.Controls.Add(Me.Label236)
        Me.Panel42.Controls.Add(Me.Label237)
        Me.Panel42.Controls.Add(Me.Label238)
        Me.Panel42.Controls.Add(Me.NumericUpDown40)
        Me.Panel42.Controls.Add(Me.NumericUpDown41)
        Me.Panel42.Controls.Add(Me.Label239)
        Me.Panel42.Controls.Add(Me.NumericUpDown42)
        Me.Panel42.Controls.Add(Me.Label240)
        Me.Panel42.Controls.Add(Me.Label241)
        Me.Panel42.Controls.Add(Me.Label242)
        Me.Panel42.Controls.Add(Me.NumericUpDown43)
        Me.Panel42.Controls.Add(Me.Label243)
        Me.Panel42.Controls.Add(Me.Label244)
        Me.Panel42.Controls.Add(Me.Label245)
        Me.Panel42.Controls.Add(Me.NumericUpDown44)
        Me.Panel42.Controls.Add(Me.Label246)
        Me.Panel42.Controls.Add(Me.NumericUpDown45)
        Me.Panel42.Controls.Add(Me.Label247)
        Me.Panel42.Controls.Add(Me.NumericUpDown46)
        resources.ApplyResources(Me.Panel42, "Panel42")
        Me.Panel42.Name = "Panel42"
        resources.ApplyResources(Me.Label234, "Label234")
        Me.Label234.BackColor = System.Drawing.Color.Gainsboro
        Me.Label234.Name = "Label234"
        Me.ComboBox37.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox37, "ComboBox37")
        Me.ComboBox37.Name = "ComboBox37"
        resources.ApplyResources(Me.NumericUpDown37, "NumericUpDown37")
        Me.NumericUpDown37.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown37.Name = "NumericUpDown37"
        resources.ApplyResources(Me.NumericUpDown38, "NumericUpDown38")
        Me.NumericUpDown38.Name = "NumericUpDown38"
        resources.ApplyResources(Me.NumericUpDown39, "NumericUpDown39")
        Me.NumericUpDown39.Name = "NumericUpDown39"
        resources.ApplyResources(Me.Label235, "Label235")
        Me.Label235.BackColor = System.Drawing.Color.Gainsboro
        Me.Label235.Name = "Label235"
        resources.ApplyResources(Me.Label236, "Label236")
        Me.Label236.BackColor = System.Drawing.Color.Gainsboro
        Me.Label236.Name = "Label236"
        resources.ApplyResources(Me.Label237, "Label237")
        Me.Label237.BackColor = System.Drawing.Color.Gainsboro
        Me.Label237.Name = "Label237"
        resources.ApplyResources(Me.Label238, "Label238")
        Me.Label238.BackColor = System.Drawing.Color.Gainsboro
        Me.Label238.Name = "Label238"
        resources.ApplyResources(Me.NumericUpDown40, "NumericUpDown40")
        Me.NumericUpDown40.Name = "NumericUpDown40"
        resources.ApplyResources(Me.NumericUpDown41, "NumericUpDown41")
        Me.NumericUpDown41.Name = "NumericUpDown41"
        resources.ApplyResources(Me.Label239, "Label239")
        Me.Label239.BackColor = System.Drawing.Color.Gainsboro
        Me.Label239.Name = "Label239"
        resources.ApplyResources(Me.NumericUpDown42, "NumericUpDown42")
        Me.NumericUpDown42.Name = "NumericUpDown42"
        resources.ApplyResources(Me.Label240, "Label240")
        Me.Label240.BackColor = System.Drawing.Color.Gainsboro
        Me.Label240.Name = "Label240"
        resources.ApplyResources(Me.Label241, "Label241")
        Me.Label241.BackColor = System.Drawing.Color.Gainsboro
        Me.Label241.Name = "Label241"
        resources.ApplyResources(Me.Label242, "Label242")
        Me.Label242.BackColor = System.Drawing.Color.Gainsboro
        Me.Label242.Name = "Label242"
        resources.ApplyResources(Me.NumericUpDown43, "NumericUpDown43")
        Me.NumericUpDown43.Name = "NumericUpDown43"
        resources.ApplyResources(Me.Label243, "Label243")
        Me.Label243.BackColor = System.Drawing.Color.Gainsboro
        Me.Label243.Name = "Label243"
        resources.ApplyResources(Me.Label244, "Label244")
        Me.Label244.BackColor = System.Drawing.Color.Gainsboro
        Me.Label244.Name = "Label244"
        resources.ApplyResources(Me.Label245, "Label245")
        Me.Label245.BackColor = System.Drawing.Color.Gainsboro
        Me.Label245.Name = "Label245"
        resources.ApplyResources(Me.NumericUpDown44, "NumericUpDown44")
        Me.NumericUpDown44.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown44.Name = "NumericUpDown44"
        resources.ApplyResources(Me.Label246, "Label246")
        Me.Label246.BackColor = System.Drawing.Color.Gainsboro
        Me.Label246.Name = "Label246"
        Me.NumericUpDown45.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        resources.ApplyResources(Me.NumericUpDown45, "NumericUpDown45")
        Me.NumericUpDown45.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown45.Name = "NumericUpDown45"
        resources.ApplyResources(Me.Label247, "Label247")
        Me.Label247.BackColor = System.Drawing.Color.Gainsboro
        Me.Label247.Name = "Label247"
        Me.NumericUpDown46.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.NumericUpDown46, "NumericUpDown46")
        Me.NumericUpDown46.Name = "NumericUpDown46"
        Me.Panel43.BackColor = System.Drawing.Color.Gray
        Me.Panel43.Controls.Add(Me.Label248)
        Me.Panel43.Controls.Add(Me.ComboBox38)
        Me.Panel43.Controls.Add(Me.Label249)
        Me.Panel43.Controls.Add(Me.TextBox28)
        Me.Panel43.Controls.Add(Me.Label250)
        Me.Panel43.Controls.Add(Me.Label251)
        Me.Panel43.Controls.Add(Me.TextBox29)
        Me.Panel43.Controls.Add(Me.ComboBox39)
        resources.ApplyResources(Me.Panel43, "Panel43")
        Me.Panel43.Name = "Panel43"
        resources.ApplyResources(Me.Label248, "Label248")
        Me.Label248.BackColor = System.Drawing.Color.Gray
        Me.Label248.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label248.Name = "Label248"
        Me.ComboBox38.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox38, "ComboBox38")
        Me.ComboBox38.Name = "ComboBox38"
        resources.ApplyResources(Me.Label249, "Label249")
        Me.Label249.BackColor = System.Drawing.Color.Gray
        Me.Label249.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label249.Name = "Label249"
        '
        'TextBox28
        '
        resources.ApplyResources(Me.TextBox28, "TextBox28")
        Me.TextBox28.Name = "TextBox28"
        resources.ApplyResources(Me.Label250, "Label250")
        Me.Label250.BackColor = System.Drawing.Color.Gray
        Me.Label250.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label250.Name = "Label250"
        resources.ApplyResources(Me.Label251, "Label251")
        Me.Label251.BackColor = System.Drawing.Color.Gray
        Me.Label251.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label251.Name = "Label251"
        '
        'TextBox29
        '
        resources.ApplyResources(Me.TextBox29, "TextBox29")
        Me.TextBox29.Name = "TextBox29"
        Me.ComboBox39.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox39, "ComboBox39")
        Me.ComboBox39.Name = "ComboBox39"
        resources.ApplyResources(Me.Button30, "Button30")
        Me.Button30.Name = "Button30"
        Me.Button30.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Button31, "Button31")
        Me.Button31.Name = "Button31"
        Me.Button31.UseVisualStyleBackColor = True
        Me.Panel44.BackColor = System.Drawing.Color.Silver
        Me.Panel44.Controls.Add(Me.NumericUpDown47)
        Me.Panel44.Controls.Add(Me.ComboBox40)
        Me.Panel44.Controls.Add(Me.ComboBox41)
        Me.Panel44.Controls.Add(Me.Label252)
        Me.Panel44.Controls.Add(Me.Label253)
        Me.Panel44.Controls.Add(Me.Label254)
        Me.Panel44.Controls.Add(Me.Label255)
        Me.Panel44.Controls.Add(Me.ComboBox42)
        resources.ApplyResources(Me.Panel44, "Panel44")
        Me.Panel44.Name = "Panel44"
        resources.ApplyResources(Me.NumericUpDown47, "NumericUpDown47")
        Me.NumericUpDown47.Name = "NumericUpDown47"
        Me.NumericUpDown47.Value = New Decimal(New Integer() {90, 0, 0, 0})
        Me.ComboBox40.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox40, "ComboBox40")
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox41.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox41, "ComboBox41")
        Me.ComboBox41.Name = "ComboBox41"
        resources.ApplyResources(Me.Label252, "Label252")
        Me.Label252.BackColor = System.Drawing.Color.Silver
        Me.Label252.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label252.Name = "Label252"
        resources.ApplyResources(Me.Label253, "Label253")
        Me.Label253.BackColor = System.Drawing.Color.Silver
        Me.Label253.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label253.Name = "Label253"
        resources.ApplyResources(Me.Label254, "Label254")
        Me.Label254.BackColor = System.Drawing.Color.Silver
        Me.Label254.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label254.Name = "Label254"
        resources.ApplyResources(Me.Label255, "Label255")
        Me.Label255.BackColor = System.Drawing.Color.Silver
        Me.Label255.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label255.Name = "Label255"
        Me.ComboBox42.FormattingEnabled = True
        Me.ComboBox42.Items.AddRange(New Object() {resources.GetString("ComboBox42.Items"), resources.GetString("ComboBox42.Items1"), resources.GetString("ComboBox42.Items2"), resources.GetString("ComboBox42.Items3")})
        resources.ApplyResources(Me.ComboBox42, "ComboBox42")
        Me.ComboBox42.Name = "ComboBox42"
        Me.Panel45.BackColor = System.Drawing.Color.Yellow
        Me.Panel45.Controls.Add(Me.Label256)
        resources.ApplyResources(Me.Panel45, "Panel45")
        Me.Panel45.Name = "Panel45"
        resources.ApplyResources(Me.Label256, "Label256")
        Me.Label256.BackColor = System.Drawing.Color.Yellow
        Me.Label256.Name = "Label256"
        Me.TabPage15.BackColor = System.Drawing.Color.LemonChiffon
        Me.TabPage15.Controls.Add(Me.Panel46)
        Me.TabPage15.Controls.Add(Me.Panel47)
        Me.TabPage15.Controls.Add(Me.Panel48)
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        Me.Panel46.BackColor = System.Drawing.Color.Gray
        Me.Panel46.Controls.Add(Me.Label257)
        Me.Panel46.Controls.Add(Me.Button32)
        Me.Panel46.Controls.Add(Me.Label258)
        Me.Panel46.Controls.Add(Me.Button33)
        Me.Panel46.Controls.Add(Me.ComboBox43)
        Me.Panel46.Controls.Add(Me.Label259)
        Me.Panel46.Controls.Add(Me.TextBox30)
        Me.Panel46.Controls.Add(Me.Label260)
        Me.Panel46.Controls.Add(Me.Label261)
        Me.Panel46.Controls.Add(Me.TextBox31)
        Me.Panel46.Controls.Add(Me.ComboBox44)
        resources.ApplyResources(Me.Panel46, "Panel46")
        Me.Panel46.Name = "Panel46"
        resources.ApplyResources(Me.Label257, "Label257")
        Me.Label257.BackColor = System.Drawing.Color.Blue
        Me.Label257.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label257.Name = "Label257"
        resources.ApplyResources(Me.Button32, "Button32")
        Me.Button32.Name = "Button32"
        Me.Button32.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label258, "Label258")
        Me.Label258.BackColor = System.Drawing.Color.Gray
        Me.Label258.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label258.Name = "Label258"
        resources.ApplyResources(Me.Button33, "Button33")
        Me.Button33.Name = "Button33"
        Me.Button33.UseVisualStyleBackColor = True
        Me.ComboBox43.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox43, "ComboBox43")
        Me.ComboBox43.Name = "ComboBox43"
        resources.ApplyResources(Me.Label259, "Label259")
        Me.Label259.BackColor = System.Drawing.Color.Gray
        Me.Label259.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label259.Name = "Label259"
        resources.ApplyResources(Me.TextBox30, "TextBox30")
        Me.TextBox30.Name = "TextBox30"
        resources.ApplyResources(Me.Label260, "Label260")
        Me.Label260.BackColor = System.Drawing.Color.Gray
        Me.Label260.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label260.Name = "Label260"
        resources.ApplyResources(Me.Label261, "Label261")
        Me.Label261.BackColor = System.Drawing.Color.Gray
        Me.Label261.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label261.Name = "Label261"
        resources.ApplyResources(Me.TextBox31, "TextBox31")
        Me.TextBox31.Name = "TextBox31"
        Me.ComboBox44.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox44, "ComboBox44")
        Me.ComboBox44.Name = "ComboBox44"
        Me.Panel47.BackColor = System.Drawing.Color.Silver
        Me.Panel47.Controls.Add(Me.CheckBox9)
        Me.Panel47.Controls.Add(Me.CheckBox10)
        Me.Panel47.Controls.Add(Me.Label262)
        Me.Panel47.Controls.Add(Me.Label263)
        Me.Panel47.Controls.Add(Me.Button34)
        Me.Panel47.Controls.Add(Me.ComboBox45)
        Me.Panel47.Controls.Add(Me.Button35)
        Me.Panel47.Controls.Add(Me.Label264)
        Me.Panel47.Controls.Add(Me.TextBox32)
        Me.Panel47.Controls.Add(Me.ComboBox46)
        Me.Panel47.Controls.Add(Me.Label265)
        Me.Panel47.Controls.Add(Me.TextBox33)
        Me.Panel47.Controls.Add(Me.Label266)
        resources.ApplyResources(Me.Panel47, "Panel47")
        Me.Panel47.Name = "Panel47"
        '
        'CheckBox9
        '
        resources.ApplyResources(Me.CheckBox9, "CheckBox9")
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox10, "CheckBox10")
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label262, "Label262")
        Me.Label262.BackColor = System.Drawing.Color.Blue
        Me.Label262.ForeColor = System.Drawing.Color.White
        Me.Label262.Name = "Label262"
        resources.ApplyResources(Me.Label263, "Label263")
        Me.Label263.BackColor = System.Drawing.Color.Silver
        Me.Label263.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label263.Name = "Label263"
        resources.ApplyResources(Me.Button34, "Button34")
        Me.Button34.Name = "Button34"
        Me.Button34.UseVisualStyleBackColor = True
        Me.ComboBox45.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox45, "ComboBox45")
        Me.ComboBox45.Name = "ComboBox45"
        resources.ApplyResources(Me.Button35, "Button35")
        Me.Button35.Name = "Button35"
        Me.Button35.UseVisualStyleBackColor = True
    End Sub
End Class
