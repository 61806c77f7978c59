Partial Class main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        resources.ApplyResources(Me.Label264, "Label264")
        Me.Label264.BackColor = System.Drawing.Color.Silver
        Me.Label264.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label264.Name = "Label264"
        resources.ApplyResources(Me.TextBox32, "TextBox32")
        Me.TextBox32.Name = "TextBox32"
        Me.ComboBox46.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox46, "ComboBox46")
        Me.ComboBox46.Name = "ComboBox46"
        resources.ApplyResources(Me.Label265, "Label265")
        Me.Label265.BackColor = System.Drawing.Color.Silver
        Me.Label265.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label265.Name = "Label265"
        resources.ApplyResources(Me.TextBox33, "TextBox33")
        Me.TextBox33.Name = "TextBox33"
        resources.ApplyResources(Me.Label266, "Label266")
        Me.Label266.BackColor = System.Drawing.Color.Silver
        Me.Label266.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label266.Name = "Label266"
        Me.Panel48.BackColor = System.Drawing.Color.Yellow
        Me.Panel48.Controls.Add(Me.Label267)
        resources.ApplyResources(Me.Panel48, "Panel48")
        Me.Panel48.Name = "Panel48"
        resources.ApplyResources(Me.Label267, "Label267")
        Me.Label267.BackColor = System.Drawing.Color.Yellow
        Me.Label267.Name = "Label267"
        Me.TabPage16.BackColor = System.Drawing.Color.LemonChiffon
        Me.TabPage16.Controls.Add(Me.Panel49)
        Me.TabPage16.Controls.Add(Me.Panel50)
        resources.ApplyResources(Me.TabPage16, "TabPage16")
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Panel49, "Panel49")
        Me.Panel49.Controls.Add(Me.PictureBox4)
        Me.Panel49.Controls.Add(Me.Button36)
        Me.Panel49.Controls.Add(Me.Button37)
        Me.Panel49.Controls.Add(Me.PictureBox5)
        Me.Panel49.Name = "Panel49"
        Me.PictureBox4.AccessibleRole = System.Windows.Forms.AccessibleRole.ScrollBar
        Me.PictureBox4.BackColor = System.Drawing.Color.Gainsboro
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        resources.ApplyResources(Me.Button36, "Button36")
        Me.Button36.Name = "Button36"
        Me.Button36.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Button37, "Button37")
        Me.Button37.Name = "Button37"
        Me.Button37.UseVisualStyleBackColor = True
        Me.PictureBox5.AccessibleRole = System.Windows.Forms.AccessibleRole.ScrollBar
        Me.PictureBox5.BackColor = System.Drawing.Color.Gainsboro
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        Me.Panel50.BackColor = System.Drawing.Color.Yellow
        Me.Panel50.Controls.Add(Me.Label268)
        resources.ApplyResources(Me.Panel50, "Panel50")
        Me.Panel50.Name = "Panel50"
        resources.ApplyResources(Me.Label268, "Label268")
        Me.Label268.BackColor = System.Drawing.Color.Yellow
        Me.Label268.Name = "Label268"
        Me.TabPage17.BackColor = System.Drawing.Color.LemonChiffon
        Me.TabPage17.Controls.Add(Me.Panel51)
        Me.TabPage17.Controls.Add(Me.Panel52)
        Me.TabPage17.Controls.Add(Me.Label272)
        Me.TabPage17.Controls.Add(Me.Label273)
        Me.TabPage17.Controls.Add(Me.ComboBox47)
        Me.TabPage17.Controls.Add(Me.Label274)
        Me.TabPage17.Controls.Add(Me.TextBox35)
        Me.TabPage17.Controls.Add(Me.TextBox36)
        Me.TabPage17.Controls.Add(Me.Button38)
        Me.TabPage17.Controls.Add(Me.TextBox37)
        Me.TabPage17.Controls.Add(Me.TextBox38)
        Me.TabPage17.Controls.Add(Me.Label275)
        Me.TabPage17.Controls.Add(Me.ComboBox48)
        Me.TabPage17.Controls.Add(Me.Button39)
        Me.TabPage17.Controls.Add(Me.Panel53)
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        Me.Panel51.BackColor = System.Drawing.Color.Silver
        Me.Panel51.Controls.Add(Me.Label269)
        Me.Panel51.Controls.Add(Me.Label270)
        resources.ApplyResources(Me.Panel51, "Panel51")
        Me.Panel51.Name = "Panel51"
        resources.ApplyResources(Me.Label269, "Label269")
        Me.Label269.BackColor = System.Drawing.Color.Silver
        Me.Label269.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label269.Name = "Label269"
        resources.ApplyResources(Me.Label270, "Label270")
        Me.Label270.BackColor = System.Drawing.Color.Silver
        Me.Label270.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label270.Name = "Label270"
        Me.Panel52.BackColor = System.Drawing.Color.Gray
        Me.Panel52.Controls.Add(Me.Label271)
        Me.Panel52.Controls.Add(Me.TextBox34)
        resources.ApplyResources(Me.Panel52, "Panel52")
        Me.Panel52.Name = "Panel52"
        resources.ApplyResources(Me.Label271, "Label271")
        Me.Label271.BackColor = System.Drawing.Color.White
        Me.Label271.Name = "Label271"
        resources.ApplyResources(Me.TextBox34, "TextBox34")
        Me.TextBox34.Name = "TextBox34"
        resources.ApplyResources(Me.Label272, "Label272")
        Me.Label272.BackColor = System.Drawing.Color.White
        Me.Label272.Name = "Label272"
        resources.ApplyResources(Me.Label273, "Label273")
        Me.Label273.BackColor = System.Drawing.Color.White
        Me.Label273.Name = "Label273"
        Me.ComboBox47.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox47, "ComboBox47")
        Me.ComboBox47.Name = "ComboBox47"
        resources.ApplyResources(Me.Label274, "Label274")
        Me.Label274.BackColor = System.Drawing.Color.White
        Me.Label274.Name = "Label274"
        resources.ApplyResources(Me.TextBox35, "TextBox35")
        Me.TextBox35.Name = "TextBox35"
        resources.ApplyResources(Me.TextBox36, "TextBox36")
        Me.TextBox36.Name = "TextBox36"
        resources.ApplyResources(Me.Button38, "Button38")
        Me.Button38.Name = "Button38"
        Me.Button38.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TextBox37, "TextBox37")
        Me.TextBox37.Name = "TextBox37"
        resources.ApplyResources(Me.TextBox38, "TextBox38")
        Me.TextBox38.Name = "TextBox38"
        resources.ApplyResources(Me.Label275, "Label275")
        Me.Label275.BackColor = System.Drawing.Color.White
        Me.Label275.Name = "Label275"
        Me.ComboBox48.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox48, "ComboBox48")
        Me.ComboBox48.Name = "ComboBox48"
        resources.ApplyResources(Me.Button39, "Button39")
        Me.Button39.Name = "Button39"
        Me.Button39.UseVisualStyleBackColor = True
        Me.Panel53.BackColor = System.Drawing.Color.Yellow
        Me.Panel53.Controls.Add(Me.Label276)
        resources.ApplyResources(Me.Panel53, "Panel53")
        Me.Panel53.Name = "Panel53"
        resources.ApplyResources(Me.Label276, "Label276")
        Me.Label276.BackColor = System.Drawing.Color.Yellow
        Me.Label276.Name = "Label276"
        Me.TabPage18.BackColor = System.Drawing.Color.LemonChiffon
        Me.TabPage18.Controls.Add(Me.Button40)
        Me.TabPage18.Controls.Add(Me.Panel54)
        Me.TabPage18.Controls.Add(Me.ListView2)
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Button40, "Button40")
        Me.Button40.Name = "Button40"
        Me.Button40.UseVisualStyleBackColor = True
        Me.Panel54.BackColor = System.Drawing.Color.Yellow
        Me.Panel54.Controls.Add(Me.Label277)
        resources.ApplyResources(Me.Panel54, "Panel54")
        Me.Panel54.Name = "Panel54"
        resources.ApplyResources(Me.Label277, "Label277")
        Me.Label277.BackColor = System.Drawing.Color.Yellow
        Me.Label277.Name = "Label277"
        resources.ApplyResources(Me.ListView2, "ListView2")
        Me.ListView2.Name = "ListView2"
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.TabPage19.BackColor = System.Drawing.Color.LemonChiffon
        Me.TabPage19.Controls.Add(Me.TextBox39)
        Me.TabPage19.Controls.Add(Me.Button41)
        Me.TabPage19.Controls.Add(Me.CheckBox11)
        Me.TabPage19.Controls.Add(Me.CheckBox12)
        Me.TabPage19.Controls.Add(Me.PictureBox6)
        Me.TabPage19.Controls.Add(Me.Button42)
        Me.TabPage19.Controls.Add(Me.Label278)
        Me.TabPage19.Controls.Add(Me.NumericUpDown48)
        Me.TabPage19.Controls.Add(Me.Button43)
        Me.TabPage19.Controls.Add(Me.RichTextBox2)
        Me.TabPage19.Controls.Add(Me.Label279)
        Me.TabPage19.Controls.Add(Me.Label280)
        Me.TabPage19.Controls.Add(Me.ComboBox49)
        Me.TabPage19.Controls.Add(Me.Button44)
        Me.TabPage19.Controls.Add(Me.ComboBox50)
        Me.TabPage19.Controls.Add(Me.Label281)
        Me.TabPage19.Controls.Add(Me.NumericUpDown49)
        Me.TabPage19.Controls.Add(Me.Label282)
        Me.TabPage19.Controls.Add(Me.NumericUpDown50)
        Me.TabPage19.Controls.Add(Me.CheckBox13)
        Me.TabPage19.Controls.Add(Me.CheckBox14)
        Me.TabPage19.Controls.Add(Me.CheckBox15)
        Me.TabPage19.Controls.Add(Me.CheckBox16)
        Me.TabPage19.Controls.Add(Me.CheckBox17)
        Me.TabPage19.Controls.Add(Me.CheckBox18)
        Me.TabPage19.Controls.Add(Me.CheckBox19)
        Me.TabPage19.Controls.Add(Me.Panel55)
        resources.ApplyResources(Me.TabPage19, "TabPage19")
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TextBox39, "TextBox39")
        Me.TextBox39.Name = "TextBox39"
        resources.ApplyResources(Me.Button41, "Button41")
        Me.Button41.Name = "Button41"
        Me.Button41.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox11, "CheckBox11")
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox12, "CheckBox12")
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        resources.ApplyResources(Me.Button42, "Button42")
        Me.Button42.Name = "Button42"
        Me.Button42.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label278, "Label278")
        Me.Label278.Name = "Label278"
        resources.ApplyResources(Me.NumericUpDown48, "NumericUpDown48")
        Me.NumericUpDown48.Name = "NumericUpDown48"
        resources.ApplyResources(Me.Button43, "Button43")
        Me.Button43.Name = "Button43"
        Me.Button43.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.RichTextBox2, "RichTextBox2")
        Me.RichTextBox2.Name = "RichTextBox2"
        resources.ApplyResources(Me.Label279, "Label279")
        Me.Label279.Name = "Label279"
        resources.ApplyResources(Me.Label280, "Label280")
        Me.Label280.Name = "Label280"
        Me.ComboBox49.FormattingEnabled = True
        Me.ComboBox49.Items.AddRange(New Object() {resources.GetString("ComboBox49.Items"), resources.GetString("ComboBox49.Items1"), resources.GetString("ComboBox49.Items2"), resources.GetString("ComboBox49.Items3"), resources.GetString("ComboBox49.Items4"), resources.GetString("ComboBox49.Items5"), resources.GetString("ComboBox49.Items6"), resources.GetString("ComboBox49.Items7"), resources.GetString("ComboBox49.Items8"), resources.GetString("ComboBox49.Items9")})
        resources.ApplyResources(Me.ComboBox49, "ComboBox49")
        Me.ComboBox49.Name = "ComboBox49"
        resources.ApplyResources(Me.Button44, "Button44")
        Me.Button44.Name = "Button44"
        Me.Button44.UseVisualStyleBackColor = True
        Me.ComboBox50.FormattingEnabled = True
        Me.ComboBox50.Items.AddRange(New Object() {resources.GetString("ComboBox50.Items"), resources.GetString("ComboBox50.Items1"), resources.GetString("ComboBox50.Items2"), resources.GetString("ComboBox50.Items3"), resources.GetString("ComboBox50.Items4"), resources.GetString("ComboBox50.Items5"), resources.GetString("ComboBox50.Items6"), resources.GetString("ComboBox50.Items7"), resources.GetString("ComboBox50.Items8"), resources.GetString("ComboBox50.Items9")})
        resources.ApplyResources(Me.ComboBox50, "ComboBox50")
        Me.ComboBox50.Name = "ComboBox50"
        resources.ApplyResources(Me.Label281, "Label281")
        Me.Label281.Name = "Label281"
        resources.ApplyResources(Me.NumericUpDown49, "NumericUpDown49")
        Me.NumericUpDown49.Name = "NumericUpDown49"
        resources.ApplyResources(Me.Label282, "Label282")
        Me.Label282.Name = "Label282"
        resources.ApplyResources(Me.NumericUpDown50, "NumericUpDown50")
        Me.NumericUpDown50.Name = "NumericUpDown50"
        resources.ApplyResources(Me.CheckBox13, "CheckBox13")
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox14, "CheckBox14")
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox15, "CheckBox15")
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox16, "CheckBox16")
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox17, "CheckBox17")
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox18, "CheckBox18")
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox19, "CheckBox19")
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Panel55, "Panel55")
        Me.Panel55.Name = "Panel55"
        Me.TabPage20.Controls.Add(Me.Panel56)
        Me.TabPage20.Controls.Add(Me.PictureBox9)
        resources.ApplyResources(Me.TabPage20, "TabPage20")
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        Me.Panel56.BackColor = System.Drawing.Color.Yellow
        Me.Panel56.Controls.Add(Me.Label283)
        resources.ApplyResources(Me.Panel56, "Panel56")
        Me.Panel56.Name = "Panel56"
        resources.ApplyResources(Me.Label283, "Label283")
        Me.Label283.BackColor = System.Drawing.Color.Yellow
        Me.Label283.Name = "Label283"
        Me.PictureBox9.AccessibleRole = System.Windows.Forms.AccessibleRole.ScrollBar
        Me.PictureBox9.BackColor = System.Drawing.Color.Gainsboro
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        resources.ApplyResources(Me.Label176, "Label176")
        Me.Label176.BackColor = System.Drawing.Color.Silver
        Me.Label176.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label176.Name = "Label176"
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.BackColor = System.Drawing.Color.Silver
        Me.Label177.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label177.Name = "Label177"
        Me.Panel29.BackColor = System.Drawing.Color.Gray
        Me.Panel29.Controls.Add(Me.tbName)
        Me.Panel29.Controls.Add(Me.Label134)
        Me.Panel29.Controls.Add(Me.Label627)
        Me.Panel29.Controls.Add(Me.Label626)
        Me.Panel29.Controls.Add(Me.Label625)
        Me.Panel29.Controls.Add(Me.Werkseinstellungen)
        Me.Panel29.Controls.Add(Me.tb_Standardgateway)
        Me.Panel29.Controls.Add(Me.Label140)
        Me.Panel29.Controls.Add(Me.ip)
        Me.Panel29.Controls.Add(Me.tb_Subnetzmaske)
        Me.Panel29.Controls.Add(Me.tb_IP_Adresse)
        resources.ApplyResources(Me.Panel29, "Panel29")
        Me.Panel29.Name = "Panel29"
        Me.tbName.BackColor = System.Drawing.Color.Gray
        Me.tbName.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.tbName, "tbName")
        Me.tbName.ForeColor = System.Drawing.SystemColors.Window
        Me.tbName.Name = "tbName"
        Me.tbName.ReadOnly = True
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.BackColor = System.Drawing.Color.Gray
        Me.Label134.ForeColor = System.Drawing.Color.White
        Me.Label134.Name = "Label134"
        Me.Label134.Tag = "2"
        resources.ApplyResources(Me.Label627, "Label627")
        Me.Label627.BackColor = System.Drawing.Color.Gray
        Me.Label627.ForeColor = System.Drawing.Color.White
        Me.Label627.Name = "Label627"
        Me.Label627.Tag = "2"
        resources.ApplyResources(Me.Label626, "Label626")
        Me.Label626.BackColor = System.Drawing.Color.Gray
        Me.Label626.ForeColor = System.Drawing.Color.White
        Me.Label626.Name = "Label626"
        Me.Label626.Tag = "2"
        resources.ApplyResources(Me.Label625, "Label625")
        Me.Label625.BackColor = System.Drawing.Color.Gray
        Me.Label625.ForeColor = System.Drawing.Color.White
        Me.Label625.Name = "Label625"
        Me.Label625.Tag = "2"
        Me.Werkseinstellungen.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Werkseinstellungen, "Werkseinstellungen")
        Me.Werkseinstellungen.Name = "Werkseinstellungen"
        Me.Werkseinstellungen.Tag = "2"
        Me.Werkseinstellungen.UseVisualStyleBackColor = False
        Me.tb_Standardgateway.BackColor = System.Drawing.Color.Gray
        Me.tb_Standardgateway.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.tb_Standardgateway, "tb_Standardgateway")
        Me.tb_Standardgateway.ForeColor = System.Drawing.SystemColors.Window
        Me.tb_Standardgateway.Name = "tb_Standardgateway"
        Me.tb_Standardgateway.ReadOnly = True
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.BackColor = System.Drawing.Color.Gray
        Me.Label140.ForeColor = System.Drawing.Color.White
        Me.Label140.Name = "Label140"
        Me.Label140.Tag = "2"
        Me.ip.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ip, "ip")
        Me.ip.ForeColor = System.Drawing.Color.Black
        Me.ip.Name = "ip"
        Me.tb_Subnetzmaske.BackColor = System.Drawing.Color.Gray
        Me.tb_Subnetzmaske.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.tb_Subnetzmaske, "tb_Subnetzmaske")
        Me.tb_Subnetzmaske.ForeColor = System.Drawing.SystemColors.Window
        Me.tb_Subnetzmaske.Name = "tb_Subnetzmaske"
        Me.tb_Subnetzmaske.ReadOnly = True
        Me.tb_IP_Adresse.BackColor = System.Drawing.Color.Gray
        Me.tb_IP_Adresse.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.tb_IP_Adresse, "tb_IP_Adresse")
        Me.tb_IP_Adresse.ForeColor = System.Drawing.SystemColors.Window
        Me.tb_IP_Adresse.Name = "tb_IP_Adresse"
        Me.tb_IP_Adresse.ReadOnly = True
        Me.Panel19.BackColor = System.Drawing.Color.Yellow
        Me.Panel19.Controls.Add(Me.Label84)
        resources.ApplyResources(Me.Panel19, "Panel19")
        Me.Panel19.Name = "Panel19"
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.BackColor = System.Drawing.Color.Yellow
        Me.Label84.Name = "Label84"
        Me.Label84.Tag = "2"
        Me.TabPage9.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TabPage9.Controls.Add(Me.Button52)
        Me.TabPage9.Controls.Add(Me.ListView3)
        Me.TabPage9.Controls.Add(Me.Button51)
        Me.TabPage9.Controls.Add(Me.Button50)
        Me.TabPage9.Controls.Add(Me.Button7)
        Me.TabPage9.Controls.Add(Me.Panel21)
        Me.TabPage9.Controls.Add(Me.ListView1)
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.Button52.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button52, "Button52")
        Me.Button52.Name = "Button52"
        Me.Button52.Tag = "2"
        Me.Button52.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.ListView3, "ListView3")
        Me.ListView3.AutoArrange = False
        Me.ListView3.Name = "ListView3"
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        Me.Button51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button51, "Button51")
        Me.Button51.Name = "Button51"
        Me.Button51.Tag = "2"
        Me.Button51.UseVisualStyleBackColor = False
        Me.Button50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button50, "Button50")
        Me.Button50.Name = "Button50"
        Me.Button50.Tag = "2"
        Me.Button50.UseVisualStyleBackColor = False
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.Name = "Button7"
        Me.Button7.Tag = "2"
        Me.Button7.UseVisualStyleBackColor = False
        Me.Panel21.BackColor = System.Drawing.Color.Yellow
        Me.Panel21.Controls.Add(Me.Label131)
        resources.ApplyResources(Me.Panel21, "Panel21")
        Me.Panel21.Name = "Panel21"
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.BackColor = System.Drawing.Color.Yellow
        Me.Label131.Name = "Label131"
        Me.Label131.Tag = "2"
        resources.ApplyResources(Me.ListView1, "ListView1")
        Me.ListView1.Name = "ListView1"
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.TabPage6.BackColor = System.Drawing.Color.LemonChiffon
        Me.TabPage6.Controls.Add(Me.TextBox6)
        Me.TabPage6.Controls.Add(Me.Button2)
        Me.TabPage6.Controls.Add(Me.Aus)
        Me.TabPage6.Controls.Add(Me.Ein)
        Me.TabPage6.Controls.Add(Me.PictureBox7)
        Me.TabPage6.Controls.Add(Me.seba)
        Me.TabPage6.Controls.Add(Me.Label13)
        Me.TabPage6.Controls.Add(Me.sekunden)
        Me.TabPage6.Controls.Add(Me.loeschen)
        Me.TabPage6.Controls.Add(Me.RichTextBox1)
        Me.TabPage6.Controls.Add(Me.Label16)
        Me.TabPage6.Controls.Add(Me.Label15)
        Me.TabPage6.Controls.Add(Me.Schaltauswahl)
        Me.TabPage6.Controls.Add(Me.OK)
        Me.TabPage6.Controls.Add(Me.Programm)
        Me.TabPage6.Controls.Add(Me.Montag_uhr)
        Me.TabPage6.Controls.Add(Me.minuten)
        Me.TabPage6.Controls.Add(Me.Montag_doppel)
        Me.TabPage6.Controls.Add(Me.stunden)
        Me.TabPage6.Controls.Add(Me.CheckBox_Montag)
        Me.TabPage6.Controls.Add(Me.CheckBox_Mittwoch)
        Me.TabPage6.Controls.Add(Me.CheckBox_Donnerstag)
        Me.TabPage6.Controls.Add(Me.CheckBox_Freitag)
        Me.TabPage6.Controls.Add(Me.CheckBox_Samstag)
        Me.TabPage6.Controls.Add(Me.CheckBox_Sonntag)
        Me.TabPage6.Controls.Add(Me.CheckBox_Dienstag)
        Me.TabPage6.Controls.Add(Me.Panel4)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.Name = "TextBox6"
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Aus, "Aus")
        Me.Aus.Name = "Aus"
        Me.Aus.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Ein, "Ein")
        Me.Ein.Name = "Ein"
        Me.Ein.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        resources.ApplyResources(Me.seba, "seba")
        Me.seba.Name = "seba"
        Me.seba.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        resources.ApplyResources(Me.sekunden, "sekunden")
        Me.sekunden.Name = "sekunden"
        resources.ApplyResources(Me.loeschen, "loeschen")
        Me.loeschen.Name = "loeschen"
        Me.loeschen.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.RichTextBox1, "RichTextBox1")
        Me.RichTextBox1.Name = "RichTextBox1"
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        Me.Schaltauswahl.FormattingEnabled = True
        Me.Schaltauswahl.Items.AddRange(New Object() {resources.GetString("Schaltauswahl.Items"), resources.GetString("Schaltauswahl.Items1"), resources.GetString("Schaltauswahl.Items2"), resources.GetString("Schaltauswahl.Items3"), resources.GetString("Schaltauswahl.Items4"), resources.GetString("Schaltauswahl.Items5"), resources.GetString("Schaltauswahl.Items6"), resources.GetString("Schaltauswahl.Items7"), resources.GetString("Schaltauswahl.Items8"), resources.GetString("Schaltauswahl.Items9")})
        resources.ApplyResources(Me.Schaltauswahl, "Schaltauswahl")
        Me.Schaltauswahl.Name = "Schaltauswahl"
        resources.ApplyResources(Me.OK, "OK")
        Me.OK.Name = "OK"
        Me.OK.UseVisualStyleBackColor = True
        Me.Programm.FormattingEnabled = True
        Me.Programm.Items.AddRange(New Object() {resources.GetString("Programm.Items"), resources.GetString("Programm.Items1"), resources.GetString("Programm.Items2"), resources.GetString("Programm.Items3"), resources.GetString("Programm.Items4"), resources.GetString("Programm.Items5"), resources.GetString("Programm.Items6"), resources.GetString("Programm.Items7"), resources.GetString("Programm.Items8"), resources.GetString("Programm.Items9")})
        resources.ApplyResources(Me.Programm, "Programm")
        Me.Programm.Name = "Programm"
        resources.ApplyResources(Me.Montag_uhr, "Montag_uhr")
        Me.Montag_uhr.Name = "Montag_uhr"
        resources.ApplyResources(Me.minuten, "minuten")
        Me.minuten.Name = "minuten"
        resources.ApplyResources(Me.Montag_doppel, "Montag_doppel")
        Me.Montag_doppel.Name = "Montag_doppel"
        resources.ApplyResources(Me.stunden, "stunden")
        Me.stunden.Name = "stunden"
        resources.ApplyResources(Me.CheckBox_Montag, "CheckBox_Montag")
        Me.CheckBox_Montag.Name = "CheckBox_Montag"
        Me.CheckBox_Montag.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox_Mittwoch, "CheckBox_Mittwoch")
        Me.CheckBox_Mittwoch.Name = "CheckBox_Mittwoch"
        Me.CheckBox_Mittwoch.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox_Donnerstag, "CheckBox_Donnerstag")
        Me.CheckBox_Donnerstag.Name = "CheckBox_Donnerstag"
        Me.CheckBox_Donnerstag.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox_Freitag, "CheckBox_Freitag")
        Me.CheckBox_Freitag.Name = "CheckBox_Freitag"
        Me.CheckBox_Freitag.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox_Samstag, "CheckBox_Samstag")
        Me.CheckBox_Samstag.Name = "CheckBox_Samstag"
        Me.CheckBox_Samstag.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox_Sonntag, "CheckBox_Sonntag")
        Me.CheckBox_Sonntag.Name = "CheckBox_Sonntag"
        Me.CheckBox_Sonntag.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox_Dienstag, "CheckBox_Dienstag")
        Me.CheckBox_Dienstag.Name = "CheckBox_Dienstag"
        Me.CheckBox_Dienstag.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        Me.TabPage10.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TabPage10.Controls.Add(Me.PictureBox1)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        Me.PictureBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.ScrollBar
        Me.PictureBox1.BackColor = System.Drawing.Color.Gainsboro
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.TabPage21.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TabPage21.Controls.Add(Me.PbKwProtokollLaden)
        Me.TabPage21.Controls.Add(Me.BtnKwProtSpeichernTxt)
        Me.TabPage21.Controls.Add(Me.ProgressBar1)
        Me.TabPage21.Controls.Add(Me.Button48)
        Me.TabPage21.Controls.Add(Me.Button59)
        Me.TabPage21.Controls.Add(Me.Button58)
        Me.TabPage21.Controls.Add(Me.ListView4)
        Me.TabPage21.Controls.Add(Me.Panel62)
        resources.ApplyResources(Me.TabPage21, "TabPage21")
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.UseVisualStyleBackColor = True
        Me.PbKwProtokollLaden.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.PbKwProtokollLaden, "PbKwProtokollLaden")
        Me.PbKwProtokollLaden.Name = "PbKwProtokollLaden"
        Me.BtnKwProtSpeichernTxt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.BtnKwProtSpeichernTxt, "BtnKwProtSpeichernTxt")
        Me.BtnKwProtSpeichernTxt.Name = "BtnKwProtSpeichernTxt"
        Me.BtnKwProtSpeichernTxt.Tag = "2"
        Me.BtnKwProtSpeichernTxt.UseVisualStyleBackColor = False
        Me.ProgressBar1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.Button48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button48, "Button48")
        Me.Button48.Name = "Button48"
        Me.Button48.Tag = "2"
        Me.Button48.UseVisualStyleBackColor = False
        Me.Button59.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button59, "Button59")
        Me.Button59.Name = "Button59"
        Me.Button59.Tag = "2"
        Me.Button59.UseVisualStyleBackColor = False
        Me.Button58.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button58, "Button58")
        Me.Button58.Name = "Button58"
        Me.Button58.Tag = "2"
        Me.Button58.UseVisualStyleBackColor = False
        Me.ListView4.GridLines = True
        resources.ApplyResources(Me.ListView4, "ListView4")
        Me.ListView4.Name = "ListView4"
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        Me.Panel62.BackColor = System.Drawing.Color.Yellow
        Me.Panel62.Controls.Add(Me.TextBox888)
        Me.Panel62.Controls.Add(Me.Label481)
        resources.ApplyResources(Me.Panel62, "Panel62")
        Me.Panel62.Name = "Panel62"
        Me.TextBox888.AcceptsReturn = True
        resources.ApplyResources(Me.TextBox888, "TextBox888")
        Me.TextBox888.Name = "TextBox888"
        resources.ApplyResources(Me.Label481, "Label481")
        Me.Label481.BackColor = System.Drawing.Color.Yellow
        Me.Label481.Name = "Label481"
        Me.Label481.Tag = "2"
        Me.TabPage37.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TabPage37.Controls.Add(Me.Panel63)
        Me.TabPage37.Controls.Add(Me.Panel64)
        Me.TabPage37.Controls.Add(Me.Button63)
        Me.TabPage37.Controls.Add(Me.Panel65)
        Me.TabPage37.Controls.Add(Me.Button64)
        resources.ApplyResources(Me.TabPage37, "TabPage37")
        Me.TabPage37.Name = "TabPage37"
        Me.TabPage37.UseVisualStyleBackColor = True
        Me.Panel63.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel63.Controls.Add(Me.btEinfuegen_W_H)
        Me.Panel63.Controls.Add(Me.btEinfuegen_T_H)
        Me.Panel63.Controls.Add(Me.btKopieren_W_H)
        Me.Panel63.Controls.Add(Me.btKopieren_T_H)
        Me.Panel63.Controls.Add(Me.TabControl2)
        Me.Panel63.Controls.Add(Me.Button61)
        Me.Panel63.Controls.Add(Me.Button62)
        Me.Panel63.Controls.Add(Me.Label556)
        Me.Panel63.Controls.Add(Me.cb_Geberit_Wochentag_Entwaesserung)
        resources.ApplyResources(Me.Panel63, "Panel63")
        Me.Panel63.Name = "Panel63"
        Me.btEinfuegen_W_H.AutoEllipsis = True
        Me.btEinfuegen_W_H.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btEinfuegen_W_H, "btEinfuegen_W_H")
        Me.btEinfuegen_W_H.Name = "btEinfuegen_W_H"
        Me.btEinfuegen_W_H.Tag = "2"
        Me.btEinfuegen_W_H.UseVisualStyleBackColor = False
        Me.btEinfuegen_T_H.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btEinfuegen_T_H, "btEinfuegen_T_H")
        Me.btEinfuegen_T_H.Name = "btEinfuegen_T_H"
        Me.btEinfuegen_T_H.Tag = "2"
        Me.btEinfuegen_T_H.UseVisualStyleBackColor = False
        Me.btKopieren_W_H.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btKopieren_W_H, "btKopieren_W_H")
        Me.btKopieren_W_H.Name = "btKopieren_W_H"
        Me.btKopieren_W_H.Tag = "2"
        Me.btKopieren_W_H.UseVisualStyleBackColor = False
        Me.btKopieren_T_H.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btKopieren_T_H, "btKopieren_T_H")
        Me.btKopieren_T_H.Name = "btKopieren_T_H"
        Me.btKopieren_T_H.Tag = "2"
        Me.btKopieren_T_H.UseVisualStyleBackColor = False
        Me.TabControl2.Controls.Add(Me.TabPage38)
        Me.TabControl2.Controls.Add(Me.TabPage39)
        Me.TabControl2.Controls.Add(Me.TabPage40)
        Me.TabControl2.Controls.Add(Me.TabPage41)
        Me.TabControl2.Controls.Add(Me.TabPage42)
        resources.ApplyResources(Me.TabControl2, "TabControl2")
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabPage38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage38.Controls.Add(Me.Label491)
        Me.TabPage38.Controls.Add(Me.Label492)
        Me.TabPage38.Controls.Add(Me.nud_Startzeit_1Intervall_Sekunden_Entwaesserung)
        Me.TabPage38.Controls.Add(Me.Label493)
        Me.TabPage38.Controls.Add(Me.nud_Startzeit_1Intervall_Minuten_Entwaesserung)
        Me.TabPage38.Controls.Add(Me.Label494)
        Me.TabPage38.Controls.Add(Me.nud_Startzeit_1Intervall_Stunden_Entwaesserung)
        resources.ApplyResources(Me.TabPage38, "TabPage38")
        Me.TabPage38.Name = "TabPage38"
        resources.ApplyResources(Me.Label491, "Label491")
        Me.Label491.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label491.ForeColor = System.Drawing.Color.Black
        Me.Label491.Name = "Label491"
        Me.Label491.Tag = "2"
        resources.ApplyResources(Me.Label492, "Label492")
        Me.Label492.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label492.ForeColor = System.Drawing.Color.Black
        Me.Label492.Name = "Label492"
        resources.ApplyResources(Me.nud_Startzeit_1Intervall_Sekunden_Entwaesserung, "nud_Startzeit_1Intervall_Sekunden_Entwaesserung")
        Me.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_1Intervall_Sekunden_Entwaesserung.Name = "nud_Startzeit_1Intervall_Sekunden_Entwaesserung"
        resources.ApplyResources(Me.Label493, "Label493")
        Me.Label493.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label493.ForeColor = System.Drawing.Color.Black
        Me.Label493.Name = "Label493"
        Me.Label493.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_1Intervall_Minuten_Entwaesserung, "nud_Startzeit_1Intervall_Minuten_Entwaesserung")
        Me.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_1Intervall_Minuten_Entwaesserung.Name = "nud_Startzeit_1Intervall_Minuten_Entwaesserung"
        resources.ApplyResources(Me.Label494, "Label494")
        Me.Label494.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label494.ForeColor = System.Drawing.Color.Black
        Me.Label494.Name = "Label494"
        Me.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_1Intervall_Stunden_Entwaesserung, "nud_Startzeit_1Intervall_Stunden_Entwaesserung")
        Me.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_1Intervall_Stunden_Entwaesserung.Name = "nud_Startzeit_1Intervall_Stunden_Entwaesserung"
        Me.TabPage39.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage39.Controls.Add(Me.Label503)
        Me.TabPage39.Controls.Add(Me.Label504)
        Me.TabPage39.Controls.Add(Me.nud_Startzeit_2Intervall_Sekunden_Entwaesserung)
        Me.TabPage39.Controls.Add(Me.Label505)
        Me.TabPage39.Controls.Add(Me.nud_Startzeit_2Intervall_Minuten_Entwaesserung)
        Me.TabPage39.Controls.Add(Me.Label506)
        Me.TabPage39.Controls.Add(Me.nud_Startzeit_2Intervall_Stunden_Entwaesserung)
        resources.ApplyResources(Me.TabPage39, "TabPage39")
        Me.TabPage39.Name = "TabPage39"
        resources.ApplyResources(Me.Label503, "Label503")
        Me.Label503.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label503.ForeColor = System.Drawing.Color.Black
        Me.Label503.Name = "Label503"
        Me.Label503.Tag = "2"
        resources.ApplyResources(Me.Label504, "Label504")
        Me.Label504.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label504.ForeColor = System.Drawing.Color.Black
        Me.Label504.Name = "Label504"
        resources.ApplyResources(Me.nud_Startzeit_2Intervall_Sekunden_Entwaesserung, "nud_Startzeit_2Intervall_Sekunden_Entwaesserung")
        Me.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_2Intervall_Sekunden_Entwaesserung.Name = "nud_Startzeit_2Intervall_Sekunden_Entwaesserung"
        resources.ApplyResources(Me.Label505, "Label505")
        Me.Label505.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label505.ForeColor = System.Drawing.Color.Black
        Me.Label505.Name = "Label505"
        Me.Label505.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_2Intervall_Minuten_Entwaesserung, "nud_Startzeit_2Intervall_Minuten_Entwaesserung")
        Me.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_2Intervall_Minuten_Entwaesserung.Name = "nud_Startzeit_2Intervall_Minuten_Entwaesserung"
        resources.ApplyResources(Me.Label506, "Label506")
        Me.Label506.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label506.ForeColor = System.Drawing.Color.Black
        Me.Label506.Name = "Label506"
        Me.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_2Intervall_Stunden_Entwaesserung, "nud_Startzeit_2Intervall_Stunden_Entwaesserung")
        Me.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_2Intervall_Stunden_Entwaesserung.Name = "nud_Startzeit_2Intervall_Stunden_Entwaesserung"
        Me.TabPage40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage40.Controls.Add(Me.Label515)
        Me.TabPage40.Controls.Add(Me.Label516)
        Me.TabPage40.Controls.Add(Me.nud_Startzeit_3Intervall_Sekunden_Entwaesserung)
        Me.TabPage40.Controls.Add(Me.Label517)
        Me.TabPage40.Controls.Add(Me.nud_Startzeit_3Intervall_Minuten_Entwaesserung)
        Me.TabPage40.Controls.Add(Me.Label518)
        Me.TabPage40.Controls.Add(Me.nud_Startzeit_3Intervall_Stunden_Entwaesserung)
        resources.ApplyResources(Me.TabPage40, "TabPage40")
        Me.TabPage40.Name = "TabPage40"
        resources.ApplyResources(Me.Label515, "Label515")
        Me.Label515.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label515.ForeColor = System.Drawing.Color.Black
        Me.Label515.Name = "Label515"
        Me.Label515.Tag = "2"
        resources.ApplyResources(Me.Label516, "Label516")
        Me.Label516.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label516.ForeColor = System.Drawing.Color.Black
        Me.Label516.Name = "Label516"
        resources.ApplyResources(Me.nud_Startzeit_3Intervall_Sekunden_Entwaesserung, "nud_Startzeit_3Intervall_Sekunden_Entwaesserung")
        Me.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_3Intervall_Sekunden_Entwaesserung.Name = "nud_Startzeit_3Intervall_Sekunden_Entwaesserung"
        resources.ApplyResources(Me.Label517, "Label517")
        Me.Label517.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label517.ForeColor = System.Drawing.Color.Black
        Me.Label517.Name = "Label517"
        Me.Label517.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_3Intervall_Minuten_Entwaesserung, "nud_Startzeit_3Intervall_Minuten_Entwaesserung")
        Me.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_3Intervall_Minuten_Entwaesserung.Name = "nud_Startzeit_3Intervall_Minuten_Entwaesserung"
        resources.ApplyResources(Me.Label518, "Label518")
        Me.Label518.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label518.ForeColor = System.Drawing.Color.Black
        Me.Label518.Name = "Label518"
        Me.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_3Intervall_Stunden_Entwaesserung, "nud_Startzeit_3Intervall_Stunden_Entwaesserung")
        Me.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_3Intervall_Stunden_Entwaesserung.Name = "nud_Startzeit_3Intervall_Stunden_Entwaesserung"
        Me.TabPage41.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage41.Controls.Add(Me.Label527)
        Me.TabPage41.Controls.Add(Me.Label528)
        Me.TabPage41.Controls.Add(Me.nud_Startzeit_4Intervall_Sekunden_Entwaesserung)
        Me.TabPage41.Controls.Add(Me.Label529)
        Me.TabPage41.Controls.Add(Me.nud_Startzeit_4Intervall_Minuten_Entwaesserung)
        Me.TabPage41.Controls.Add(Me.Label530)
        Me.TabPage41.Controls.Add(Me.nud_Startzeit_4Intervall_Stunden_Entwaesserung)
        resources.ApplyResources(Me.TabPage41, "TabPage41")
        Me.TabPage41.Name = "TabPage41"
        resources.ApplyResources(Me.Label527, "Label527")
        Me.Label527.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label527.ForeColor = System.Drawing.Color.Black
        Me.Label527.Name = "Label527"
        Me.Label527.Tag = "2"
        resources.ApplyResources(Me.Label528, "Label528")
        Me.Label528.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label528.ForeColor = System.Drawing.Color.Black
        Me.Label528.Name = "Label528"
        resources.ApplyResources(Me.nud_Startzeit_4Intervall_Sekunden_Entwaesserung, "nud_Startzeit_4Intervall_Sekunden_Entwaesserung")
        Me.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_4Intervall_Sekunden_Entwaesserung.Name = "nud_Startzeit_4Intervall_Sekunden_Entwaesserung"
        resources.ApplyResources(Me.Label529, "Label529")
        Me.Label529.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label529.ForeColor = System.Drawing.Color.Black
        Me.Label529.Name = "Label529"
        Me.Label529.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_4Intervall_Minuten_Entwaesserung, "nud_Startzeit_4Intervall_Minuten_Entwaesserung")
        Me.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_4Intervall_Minuten_Entwaesserung.Name = "nud_Startzeit_4Intervall_Minuten_Entwaesserung"
        resources.ApplyResources(Me.Label530, "Label530")
        Me.Label530.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label530.ForeColor = System.Drawing.Color.Black
        Me.Label530.Name = "Label530"
        Me.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_4Intervall_Stunden_Entwaesserung, "nud_Startzeit_4Intervall_Stunden_Entwaesserung")
        Me.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_4Intervall_Stunden_Entwaesserung.Name = "nud_Startzeit_4Intervall_Stunden_Entwaesserung"
        Me.TabPage42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage42.Controls.Add(Me.Label539)
        Me.TabPage42.Controls.Add(Me.Label540)
        Me.TabPage42.Controls.Add(Me.nud_Startzeit_5Intervall_Sekunden_Entwaesserung)
        Me.TabPage42.Controls.Add(Me.Label541)
        Me.TabPage42.Controls.Add(Me.nud_Startzeit_5Intervall_Minuten_Entwaesserung)
        Me.TabPage42.Controls.Add(Me.Label542)
        Me.TabPage42.Controls.Add(Me.nud_Startzeit_5Intervall_Stunden_Entwaesserung)
        resources.ApplyResources(Me.TabPage42, "TabPage42")
        Me.TabPage42.Name = "TabPage42"
        resources.ApplyResources(Me.Label539, "Label539")
        Me.Label539.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label539.ForeColor = System.Drawing.Color.Black
        Me.Label539.Name = "Label539"
        Me.Label539.Tag = "2"
        resources.ApplyResources(Me.Label540, "Label540")
        Me.Label540.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label540.ForeColor = System.Drawing.Color.Black
        Me.Label540.Name = "Label540"
        resources.ApplyResources(Me.nud_Startzeit_5Intervall_Sekunden_Entwaesserung, "nud_Startzeit_5Intervall_Sekunden_Entwaesserung")
        Me.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_5Intervall_Sekunden_Entwaesserung.Name = "nud_Startzeit_5Intervall_Sekunden_Entwaesserung"
        resources.ApplyResources(Me.Label541, "Label541")
        Me.Label541.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label541.ForeColor = System.Drawing.Color.Black
        Me.Label541.Name = "Label541"
        Me.Label541.Tag = "2"
        resources.ApplyResources(Me.nud_Startzeit_5Intervall_Minuten_Entwaesserung, "nud_Startzeit_5Intervall_Minuten_Entwaesserung")
        Me.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Startzeit_5Intervall_Minuten_Entwaesserung.Name = "nud_Startzeit_5Intervall_Minuten_Entwaesserung"
        resources.ApplyResources(Me.Label542, "Label542")
        Me.Label542.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label542.ForeColor = System.Drawing.Color.Black
        Me.Label542.Name = "Label542"
        Me.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.nud_Startzeit_5Intervall_Stunden_Entwaesserung, "nud_Startzeit_5Intervall_Stunden_Entwaesserung")
        Me.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Startzeit_5Intervall_Stunden_Entwaesserung.Name = "nud_Startzeit_5Intervall_Stunden_Entwaesserung"
        Me.Button61.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button61, "Button61")
        Me.Button61.Name = "Button61"
        Me.Button61.Tag = "2"
        Me.Button61.UseVisualStyleBackColor = False
        Me.Button62.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button62, "Button62")
        Me.Button62.Name = "Button62"
        Me.Button62.Tag = "2"
        Me.Button62.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label556, "Label556")
        Me.Label556.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label556.ForeColor = System.Drawing.Color.Black
        Me.Label556.Name = "Label556"
        Me.Label556.Tag = "2"
        resources.ApplyResources(Me.cb_Geberit_Wochentag_Entwaesserung, "cb_Geberit_Wochentag_Entwaesserung")
        Me.cb_Geberit_Wochentag_Entwaesserung.FormattingEnabled = True
        Me.cb_Geberit_Wochentag_Entwaesserung.Name = "cb_Geberit_Wochentag_Entwaesserung"
        Me.Panel64.BackColor = System.Drawing.Color.Yellow
        Me.Panel64.Controls.Add(Me.Label560)
        resources.ApplyResources(Me.Panel64, "Panel64")
        Me.Panel64.Name = "Panel64"
        resources.ApplyResources(Me.Label560, "Label560")
        Me.Label560.BackColor = System.Drawing.Color.Yellow
        Me.Label560.Name = "Label560"
        Me.Label560.Tag = "2"
        Me.Button63.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button63, "Button63")
        Me.Button63.Name = "Button63"
        Me.Button63.Tag = "2"
        Me.Button63.UseVisualStyleBackColor = False
        Me.Panel65.BackColor = System.Drawing.Color.Gray
        Me.Panel65.Controls.Add(Me.Label559)
        Me.Panel65.Controls.Add(Me.cb_Geberit_Nummer_Entwaesserung)
        Me.Panel65.Controls.Add(Me.Label561)
        Me.Panel65.Controls.Add(Me.tb_Geberit_Kommentar_Entwaesserung)
        Me.Panel65.Controls.Add(Me.Label562)
        Me.Panel65.Controls.Add(Me.Label563)
        Me.Panel65.Controls.Add(Me.tb_Geberit_Name_Entwaesserung)
        Me.Panel65.Controls.Add(Me.cb_Geberit_Kanal_Nummer_Entwaesserung)
        resources.ApplyResources(Me.Panel65, "Panel65")
        Me.Panel65.Name = "Panel65"
        resources.ApplyResources(Me.Label559, "Label559")
        Me.Label559.BackColor = System.Drawing.Color.Gray
        Me.Label559.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label559.Name = "Label559"
        Me.Label559.Tag = "2"
        Me.cb_Geberit_Nummer_Entwaesserung.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cb_Geberit_Nummer_Entwaesserung, "cb_Geberit_Nummer_Entwaesserung")
        Me.cb_Geberit_Nummer_Entwaesserung.FormattingEnabled = True
        Me.cb_Geberit_Nummer_Entwaesserung.Name = "cb_Geberit_Nummer_Entwaesserung"
        resources.ApplyResources(Me.Label561, "Label561")
        Me.Label561.BackColor = System.Drawing.Color.Gray
        Me.Label561.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label561.Name = "Label561"
        Me.Label561.Tag = "2"
        resources.ApplyResources(Me.tb_Geberit_Kommentar_Entwaesserung, "tb_Geberit_Kommentar_Entwaesserung")
        Me.tb_Geberit_Kommentar_Entwaesserung.Name = "tb_Geberit_Kommentar_Entwaesserung"
        resources.ApplyResources(Me.Label562, "Label562")
        Me.Label562.BackColor = System.Drawing.Color.Gray
        Me.Label562.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label562.Name = "Label562"
        Me.Label562.Tag = "2"
        resources.ApplyResources(Me.Label563, "Label563")
        Me.Label563.BackColor = System.Drawing.Color.Gray
        Me.Label563.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label563.Name = "Label563"
        Me.Label563.Tag = "2"
        resources.ApplyResources(Me.tb_Geberit_Name_Entwaesserung, "tb_Geberit_Name_Entwaesserung")
        Me.tb_Geberit_Name_Entwaesserung.Name = "tb_Geberit_Name_Entwaesserung"
        resources.ApplyResources(Me.cb_Geberit_Kanal_Nummer_Entwaesserung, "cb_Geberit_Kanal_Nummer_Entwaesserung")
        Me.cb_Geberit_Kanal_Nummer_Entwaesserung.FormattingEnabled = True
        Me.cb_Geberit_Kanal_Nummer_Entwaesserung.Name = "cb_Geberit_Kanal_Nummer_Entwaesserung"
        Me.Button64.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button64, "Button64")
        Me.Button64.Name = "Button64"
        Me.Button64.Tag = "2"
        Me.Button64.UseVisualStyleBackColor = False
        Me.TabPage43.Controls.Add(Me.Panel67)
    End Sub

End Class
