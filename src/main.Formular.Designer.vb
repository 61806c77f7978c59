Partial Class main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        '
        'Label500
        '
        Me.Label500.BackColor = System.Drawing.Color.Silver
        Me.Label500.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label500.Name = "Label500"
        '
        'Label612
        '
        resources.ApplyResources(Me.Label612, "Label612")
        Me.Label612.BackColor = System.Drawing.Color.Silver
        Me.Label612.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label612.Name = "Label612"
        '
        'Label501
        '
        resources.ApplyResources(Me.Label501, "Label501")
        Me.Label501.BackColor = System.Drawing.Color.Silver
        Me.Label501.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label501.Name = "Label501"
        '
        'ComboBox56
        '
        resources.ApplyResources(Me.ComboBox56, "ComboBox56")
        Me.ComboBox56.FormattingEnabled = True
        Me.ComboBox56.Items.AddRange(New Object() {resources.GetString("ComboBox56.Items"), resources.GetString("ComboBox56.Items1"), resources.GetString("ComboBox56.Items2"), resources.GetString("ComboBox56.Items3"), resources.GetString("ComboBox56.Items4"), resources.GetString("ComboBox56.Items5"), resources.GetString("ComboBox56.Items6"), resources.GetString("ComboBox56.Items7"), resources.GetString("ComboBox56.Items8"), resources.GetString("ComboBox56.Items9")})
        Me.ComboBox56.Name = "ComboBox56"
        '
        'Label613
        '
        resources.ApplyResources(Me.Label613, "Label613")
        Me.Label613.BackColor = System.Drawing.Color.Silver
        Me.Label613.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label613.Name = "Label613"
        '
        'NumericUpDown52
        '
        resources.ApplyResources(Me.NumericUpDown52, "NumericUpDown52")
        Me.NumericUpDown52.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown52.Name = "NumericUpDown52"
        '
        'Label502
        '
        resources.ApplyResources(Me.Label502, "Label502")
        Me.Label502.BackColor = System.Drawing.Color.Silver
        Me.Label502.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label502.Name = "Label502"
        '
        'ComboBox51
        '
        resources.ApplyResources(Me.ComboBox51, "ComboBox51")
        Me.ComboBox51.FormattingEnabled = True
        Me.ComboBox51.Items.AddRange(New Object() {resources.GetString("ComboBox51.Items"), resources.GetString("ComboBox51.Items1"), resources.GetString("ComboBox51.Items2"), resources.GetString("ComboBox51.Items3")})
        Me.ComboBox51.Name = "ComboBox51"
        '
        'Label507
        '
        resources.ApplyResources(Me.Label507, "Label507")
        Me.Label507.BackColor = System.Drawing.Color.Silver
        Me.Label507.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label507.Name = "Label507"
        '
        'Label508
        '
        resources.ApplyResources(Me.Label508, "Label508")
        Me.Label508.BackColor = System.Drawing.Color.Silver
        Me.Label508.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label508.Name = "Label508"
        '
        'Label509
        '
        resources.ApplyResources(Me.Label509, "Label509")
        Me.Label509.BackColor = System.Drawing.Color.Silver
        Me.Label509.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label509.Name = "Label509"
        '
        'Label614
        '
        resources.ApplyResources(Me.Label614, "Label614")
        Me.Label614.BackColor = System.Drawing.Color.Silver
        Me.Label614.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label614.Name = "Label614"
        '
        'NumericUpDown104
        '
        resources.ApplyResources(Me.NumericUpDown104, "NumericUpDown104")
        Me.NumericUpDown104.Name = "NumericUpDown104"
        '
        'NumericUpDown105
        '
        Me.NumericUpDown105.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.NumericUpDown105, "NumericUpDown105")
        Me.NumericUpDown105.InterceptArrowKeys = False
        Me.NumericUpDown105.Name = "NumericUpDown105"
        '
        'NumericUpDown106
        '
        resources.ApplyResources(Me.NumericUpDown106, "NumericUpDown106")
        Me.NumericUpDown106.Name = "NumericUpDown106"
        '
        'Label615
        '
        resources.ApplyResources(Me.Label615, "Label615")
        Me.Label615.BackColor = System.Drawing.Color.Silver
        Me.Label615.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label615.Name = "Label615"
        '
        'Button69
        '
        resources.ApplyResources(Me.Button69, "Button69")
        Me.Button69.Name = "Button69"
        Me.Button69.UseVisualStyleBackColor = True
        '
        'Button70
        '
        resources.ApplyResources(Me.Button70, "Button70")
        Me.Button70.Name = "Button70"
        Me.Button70.UseVisualStyleBackColor = True
        '
        'Panel70
        '
        Me.Panel70.BackColor = System.Drawing.Color.Gray
        Me.Panel70.Controls.Add(Me.Label609)
        Me.Panel70.Controls.Add(Me.ComboBox57)
        Me.Panel70.Controls.Add(Me.Label616)
        Me.Panel70.Controls.Add(Me.TextBox9)
        Me.Panel70.Controls.Add(Me.Label618)
        Me.Panel70.Controls.Add(Me.Label619)
        Me.Panel70.Controls.Add(Me.TextBox3)
        Me.Panel70.Controls.Add(Me.ComboBox58)
        resources.ApplyResources(Me.Panel70, "Panel70")
        Me.Panel70.Name = "Panel70"
        '
        'Label609
        '
        resources.ApplyResources(Me.Label609, "Label609")
        Me.Label609.BackColor = System.Drawing.Color.Gray
        Me.Label609.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label609.Name = "Label609"
        '
        'ComboBox57
        '
        Me.ComboBox57.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ComboBox57, "ComboBox57")
        Me.ComboBox57.FormattingEnabled = True
        Me.ComboBox57.Name = "ComboBox57"
        '
        'Label616
        '
        resources.ApplyResources(Me.Label616, "Label616")
        Me.Label616.BackColor = System.Drawing.Color.Gray
        Me.Label616.ForeColor = System.Drawing.SystemColors.Window
        Me.Label616.Name = "Label616"
        '
        'TextBox9
        '
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.Name = "TextBox9"
        '
        'Label618
        '
        resources.ApplyResources(Me.Label618, "Label618")
        Me.Label618.BackColor = System.Drawing.Color.Gray
        Me.Label618.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label618.Name = "Label618"
        '
        'Label619
        '
        resources.ApplyResources(Me.Label619, "Label619")
        Me.Label619.BackColor = System.Drawing.Color.Gray
        Me.Label619.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label619.Name = "Label619"
        '
        'TextBox3
        '
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        '
        'ComboBox58
        '
        resources.ApplyResources(Me.ComboBox58, "ComboBox58")
        Me.ComboBox58.FormattingEnabled = True
        Me.ComboBox58.Name = "ComboBox58"
        '
        'Panel71
        '
        Me.Panel71.BackColor = System.Drawing.Color.Yellow
        Me.Panel71.Controls.Add(Me.Label617)
        resources.ApplyResources(Me.Panel71, "Panel71")
        Me.Panel71.Name = "Panel71"
        '
        'Label617
        '
        resources.ApplyResources(Me.Label617, "Label617")
        Me.Label617.BackColor = System.Drawing.Color.Yellow
        Me.Label617.Name = "Label617"
        '
        'TabPage50
        '
        Me.TabPage50.BackColor = System.Drawing.Color.Red
        Me.TabPage50.Controls.Add(Me.PbWwProtokollLaden)
        Me.TabPage50.Controls.Add(Me.btnWWProtSpeichernTxt)
        Me.TabPage50.Controls.Add(Me.ProgressBar4)
        Me.TabPage50.Controls.Add(Me.Button76)
        Me.TabPage50.Controls.Add(Me.Button77)
        Me.TabPage50.Controls.Add(Me.ListView7)
        Me.TabPage50.Controls.Add(Me.Panel75)
        Me.TabPage50.Controls.Add(Me.Button78)
        resources.ApplyResources(Me.TabPage50, "TabPage50")
        Me.TabPage50.Name = "TabPage50"
        Me.TabPage50.UseVisualStyleBackColor = True
        '
        'PbWwProtokollLaden
        '
        Me.PbWwProtokollLaden.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.PbWwProtokollLaden, "PbWwProtokollLaden")
        Me.PbWwProtokollLaden.Name = "PbWwProtokollLaden"
        '
        'btnWWProtSpeichernTxt
        '
        Me.btnWWProtSpeichernTxt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.btnWWProtSpeichernTxt, "btnWWProtSpeichernTxt")
        Me.btnWWProtSpeichernTxt.Name = "btnWWProtSpeichernTxt"
        Me.btnWWProtSpeichernTxt.Tag = "2"
        Me.btnWWProtSpeichernTxt.UseVisualStyleBackColor = False
        '
        'ProgressBar4
        '
        Me.ProgressBar4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ProgressBar4, "ProgressBar4")
        Me.ProgressBar4.Name = "ProgressBar4"
        '
        'Button76
        '
        Me.Button76.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button76, "Button76")
        Me.Button76.Name = "Button76"
        Me.Button76.Tag = "2"
        Me.Button76.UseVisualStyleBackColor = False
        '
        'Button77
        '
        Me.Button77.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button77, "Button77")
        Me.Button77.Name = "Button77"
        Me.Button77.Tag = "2"
        Me.Button77.UseVisualStyleBackColor = False
        '
        'ListView7
        '
        Me.ListView7.GridLines = True
        resources.ApplyResources(Me.ListView7, "ListView7")
        Me.ListView7.Name = "ListView7"
        Me.ListView7.UseCompatibleStateImageBehavior = False
        Me.ListView7.View = System.Windows.Forms.View.Details
        '
        'Panel75
        '
        Me.Panel75.BackColor = System.Drawing.Color.Yellow
        Me.Panel75.Controls.Add(Me.TextBox41)
        Me.Panel75.Controls.Add(Me.Label557)
        resources.ApplyResources(Me.Panel75, "Panel75")
        Me.Panel75.Name = "Panel75"
        '
        'TextBox41
        '
        Me.TextBox41.AcceptsReturn = True
        resources.ApplyResources(Me.TextBox41, "TextBox41")
        Me.TextBox41.Name = "TextBox41"
        '
        'Label557
        '
        resources.ApplyResources(Me.Label557, "Label557")
        Me.Label557.BackColor = System.Drawing.Color.Yellow
        Me.Label557.Name = "Label557"
        Me.Label557.Tag = "2"
        '
        'Button78
        '
        Me.Button78.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Me.Button78, "Button78")
        Me.Button78.Name = "Button78"
        Me.Button78.Tag = "2"
        Me.Button78.UseVisualStyleBackColor = False
        '
        'ToolStrip2
        '
        resources.ApplyResources(Me.ToolStrip2, "ToolStrip2")
        Me.ToolStrip2.BackColor = System.Drawing.Color.LemonChiffon
        Me.ToolStrip2.CanOverflow = False
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton10, Me.ToolStripButton13, Me.ToolStripButton14, Me.ToolStripButton12, Me.ToolStripButton16, Me.ToolStripButton18, Me.ToolStripButton15, Me.ToolStripButton6, Me.ToolStripButton11})
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'ToolStripButton10
        '
        resources.ApplyResources(Me.ToolStripButton10, "ToolStripButton10")
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Tag = ""
        '
        'ToolStripButton13
        '
        resources.ApplyResources(Me.ToolStripButton13, "ToolStripButton13")
        Me.ToolStripButton13.Name = "ToolStripButton13"
        '
        'ToolStripButton14
        '
        resources.ApplyResources(Me.ToolStripButton14, "ToolStripButton14")
        Me.ToolStripButton14.Name = "ToolStripButton14"
        '
        'ToolStripButton12
        '
        resources.ApplyResources(Me.ToolStripButton12, "ToolStripButton12")
        Me.ToolStripButton12.Name = "ToolStripButton12"
        '
        'ToolStripButton16
        '
        resources.ApplyResources(Me.ToolStripButton16, "ToolStripButton16")
        Me.ToolStripButton16.Name = "ToolStripButton16"
        '
        'ToolStripButton18
        '
        resources.ApplyResources(Me.ToolStripButton18, "ToolStripButton18")
        Me.ToolStripButton18.Name = "ToolStripButton18"
        '
        'ToolStripButton15
        '
        resources.ApplyResources(Me.ToolStripButton15, "ToolStripButton15")
        Me.ToolStripButton15.Name = "ToolStripButton15"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton6, "ToolStripButton6")
        Me.ToolStripButton6.Name = "ToolStripButton6"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton11, "ToolStripButton11")
        Me.ToolStripButton11.Name = "ToolStripButton11"
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.BackColor = System.Drawing.Color.LemonChiffon
        Me.ToolStrip1.CanOverflow = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton1, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton7, Me.ToolStripButton5, Me.ToolStripButton8, Me.ToolStripButton9})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'ToolStripButton2
        '
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Tag = ""
        '
        'ToolStripButton1
        '
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Tag = "label82"
        '
        'ToolStripButton3
        '
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'ToolStripButton4
        '
        resources.ApplyResources(Me.ToolStripButton4, "ToolStripButton4")
        Me.ToolStripButton4.Name = "ToolStripButton4"
        '
        'ToolStripButton7
        '
        resources.ApplyResources(Me.ToolStripButton7, "ToolStripButton7")
        Me.ToolStripButton7.Name = "ToolStripButton7"
        '
        'ToolStripButton5
        '
        resources.ApplyResources(Me.ToolStripButton5, "ToolStripButton5")
        Me.ToolStripButton5.Name = "ToolStripButton5"
        '
        'ToolStripButton8
        '
        resources.ApplyResources(Me.ToolStripButton8, "ToolStripButton8")
        Me.ToolStripButton8.Name = "ToolStripButton8"
        '
        'ToolStripButton9
        '
        resources.ApplyResources(Me.ToolStripButton9, "ToolStripButton9")
        Me.ToolStripButton9.Name = "ToolStripButton9"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        '
        'Stoermeldungen
        '
        Me.Stoermeldungen.Enabled = True
        Me.Stoermeldungen.Interval = 10000
        '
        'OpenFileDialog1
        '
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'SaveFileDialog1
        '
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.Color.Yellow
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TreeView1, "TreeView1")
        Me.TreeView1.ItemHeight = 14
        Me.TreeView1.Name = "TreeView1"
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3"), resources.GetString("ComboBox1.Items4")})
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.BackColor = System.Drawing.Color.White
        Me.Label50.Name = "Label50"
        '
        'TextBox5
        '
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.BackColor = System.Drawing.Color.GhostWhite
        Me.Label51.Name = "Label51"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.BackColor = System.Drawing.Color.White
        Me.Label52.Name = "Label52"
        '
        'TextBox7
        '
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.Name = "ComboBox3"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.BackColor = System.Drawing.Color.Yellow
        Me.Label53.Name = "Label53"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.BackColor = System.Drawing.Color.Yellow
        Me.Label72.Name = "Label72"
        '
        'SaveFileDialog2
        '
        resources.ApplyResources(Me.SaveFileDialog2, "SaveFileDialog2")
        '
        'Label130
        '
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.BackColor = System.Drawing.Color.Yellow
        Me.Label130.Name = "Label130"
        '
        'NotifyIcon1
        '
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "5.bmp")
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BackColor = System.Drawing.Color.Yellow
        Me.Label17.Name = "Label17"
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Violet
        Me.ImageList3.Images.SetKeyName(0, "v1.bmp")
        Me.ImageList3.Images.SetKeyName(1, "v2.bmp")
        Me.ImageList3.Images.SetKeyName(2, "v3.bmp")
        Me.ImageList3.Images.SetKeyName(3, "t1.bmp")
        Me.ImageList3.Images.SetKeyName(4, "t2.bmp")
        Me.ImageList3.Images.SetKeyName(5, "vo1.bmp")
        Me.ImageList3.Images.SetKeyName(6, "vo2.bmp")
        Me.ImageList3.Images.SetKeyName(7, "v5.bmp")
        '
        'TWK_Uebersicht
        '
        Me.TWK_Uebersicht.Enabled = True
        Me.TWK_Uebersicht.Interval = 5000
        '
        'TextBox10
        '
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        Me.TextBox10.Name = "TextBox10"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.Name = "ComboBox5"
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.BackColor = System.Drawing.Color.Silver
        Me.Label82.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label82.Name = "Label82"
        '
        'Button11
        '
        resources.ApplyResources(Me.Button11, "Button11")
        Me.Button11.Name = "Button11"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.Gray
        Me.Panel23.Controls.Add(Me.Label96)
        Me.Panel23.Controls.Add(Me.Button12)
        Me.Panel23.Controls.Add(Me.Label104)
        Me.Panel23.Controls.Add(Me.Button13)
        Me.Panel23.Controls.Add(Me.ComboBox6)
        Me.Panel23.Controls.Add(Me.Label105)
        Me.Panel23.Controls.Add(Me.TextBox11)
        Me.Panel23.Controls.Add(Me.Label106)
        Me.Panel23.Controls.Add(Me.Label107)
        Me.Panel23.Controls.Add(Me.TextBox12)
        Me.Panel23.Controls.Add(Me.ComboBox7)
        resources.ApplyResources(Me.Panel23, "Panel23")
        Me.Panel23.Name = "Panel23"
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.BackColor = System.Drawing.Color.Blue
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label96.Name = "Label96"
        '
        'Button12
        '
        resources.ApplyResources(Me.Button12, "Button12")
        Me.Button12.Name = "Button12"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label104
        '
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.BackColor = System.Drawing.Color.Gray
        Me.Label104.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label104.Name = "Label104"
        '
        'Button13
        '
        resources.ApplyResources(Me.Button13, "Button13")
        Me.Button13.Name = "Button13"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.Name = "ComboBox6"
        '
        'Label105
        '
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.BackColor = System.Drawing.Color.Gray
        Me.Label105.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label105.Name = "Label105"
        '
        'TextBox11
        '
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        Me.TextBox11.Name = "TextBox11"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.BackColor = System.Drawing.Color.Gray
        Me.Label106.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label106.Name = "Label106"
        '
        'Label107
        '
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.BackColor = System.Drawing.Color.Gray
        Me.Label107.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label107.Name = "Label107"
        '
        'TextBox12
        '
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        Me.TextBox12.Name = "TextBox12"
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox7, "ComboBox7")
        Me.ComboBox7.Name = "ComboBox7"
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.Silver
        Me.Panel24.Controls.Add(Me.CheckBox2)
        Me.Panel24.Controls.Add(Me.CheckBox3)
        Me.Panel24.Controls.Add(Me.Label108)
        Me.Panel24.Controls.Add(Me.Label109)
        Me.Panel24.Controls.Add(Me.Button11)
        Me.Panel24.Controls.Add(Me.ComboBox8)
        Me.Panel24.Controls.Add(Me.Button14)
        Me.Panel24.Controls.Add(Me.Label110)
        Me.Panel24.Controls.Add(Me.TextBox10)
        Me.Panel24.Controls.Add(Me.ComboBox5)
        Me.Panel24.Controls.Add(Me.Label82)
        Me.Panel24.Controls.Add(Me.TextBox13)
        Me.Panel24.Controls.Add(Me.Label111)
        resources.ApplyResources(Me.Panel24, "Panel24")
        Me.Panel24.Name = "Panel24"
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label108
        '
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.BackColor = System.Drawing.Color.Blue
        Me.Label108.ForeColor = System.Drawing.Color.White
        Me.Label108.Name = "Label108"
        '
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.BackColor = System.Drawing.Color.Silver
        Me.Label109.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label109.Name = "Label109"
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox8, "ComboBox8")
        Me.ComboBox8.Name = "ComboBox8"
        '
        'Button14
        '
        resources.ApplyResources(Me.Button14, "Button14")
        Me.Button14.Name = "Button14"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.BackColor = System.Drawing.Color.Silver
        Me.Label110.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label110.Name = "Label110"
        '
        'TextBox13
        '
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.Name = "TextBox13"
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.BackColor = System.Drawing.Color.Silver
        Me.Label111.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label111.Name = "Label111"
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Yellow
        Me.Panel25.Controls.Add(Me.Label112)
        resources.ApplyResources(Me.Panel25, "Panel25")
        Me.Panel25.Name = "Panel25"
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.BackColor = System.Drawing.Color.Yellow
        Me.Label112.Name = "Label112"
        '
        'TextBox14
        '
        resources.ApplyResources(Me.TextBox14, "TextBox14")
        Me.TextBox14.Name = "TextBox14"
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox9, "ComboBox9")
        Me.ComboBox9.Name = "ComboBox9"
        '
        'Label123
        '
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.BackColor = System.Drawing.Color.Silver
        Me.Label123.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label123.Name = "Label123"
        '
        'Button15
        '
        resources.ApplyResources(Me.Button15, "Button15")
        Me.Button15.Name = "Button15"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.Gray
        Me.Panel26.Controls.Add(Me.Label124)
        Me.Panel26.Controls.Add(Me.Button16)
        Me.Panel26.Controls.Add(Me.Label125)
        Me.Panel26.Controls.Add(Me.Button17)
        Me.Panel26.Controls.Add(Me.ComboBox10)
        Me.Panel26.Controls.Add(Me.Label126)
        Me.Panel26.Controls.Add(Me.TextBox15)
        Me.Panel26.Controls.Add(Me.Label127)
        Me.Panel26.Controls.Add(Me.Label143)
        Me.Panel26.Controls.Add(Me.TextBox16)
        Me.Panel26.Controls.Add(Me.ComboBox11)
        resources.ApplyResources(Me.Panel26, "Panel26")
        Me.Panel26.Name = "Panel26"
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.BackColor = System.Drawing.Color.Blue
        Me.Label124.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label124.Name = "Label124"
        '
        'Button16
        '
        resources.ApplyResources(Me.Button16, "Button16")
        Me.Button16.Name = "Button16"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.BackColor = System.Drawing.Color.Gray
        Me.Label125.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label125.Name = "Label125"
        '
        'Button17
        '
        resources.ApplyResources(Me.Button17, "Button17")
        Me.Button17.Name = "Button17"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox10, "ComboBox10")
        Me.ComboBox10.Name = "ComboBox10"
        '
        'Label126
        '
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.BackColor = System.Drawing.Color.Gray
        Me.Label126.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label126.Name = "Label126"
        '
        'TextBox15
        '
        resources.ApplyResources(Me.TextBox15, "TextBox15")
        Me.TextBox15.Name = "TextBox15"
        '
        'Label127
        '
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.BackColor = System.Drawing.Color.Gray
        Me.Label127.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label127.Name = "Label127"
        '
        'Label143
        '
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.BackColor = System.Drawing.Color.Gray
        Me.Label143.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label143.Name = "Label143"
        '
        'TextBox16
        '
        resources.ApplyResources(Me.TextBox16, "TextBox16")
        Me.TextBox16.Name = "TextBox16"
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox11, "ComboBox11")
        Me.ComboBox11.Name = "ComboBox11"
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.Silver
        Me.Panel27.Controls.Add(Me.CheckBox4)
        Me.Panel27.Controls.Add(Me.CheckBox5)
        Me.Panel27.Controls.Add(Me.Label144)
        Me.Panel27.Controls.Add(Me.Label145)
        Me.Panel27.Controls.Add(Me.Button15)
        Me.Panel27.Controls.Add(Me.ComboBox12)
        Me.Panel27.Controls.Add(Me.Button18)
        Me.Panel27.Controls.Add(Me.Label146)
        Me.Panel27.Controls.Add(Me.TextBox14)
        Me.Panel27.Controls.Add(Me.ComboBox9)
        Me.Panel27.Controls.Add(Me.Label123)
        Me.Panel27.Controls.Add(Me.TextBox17)
        Me.Panel27.Controls.Add(Me.Label147)
        resources.ApplyResources(Me.Panel27, "Panel27")
        Me.Panel27.Name = "Panel27"
        '
        'CheckBox4
        '
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label144
        '
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.BackColor = System.Drawing.Color.Blue
        Me.Label144.ForeColor = System.Drawing.Color.White
        Me.Label144.Name = "Label144"
        '
        'Label145
        '
        resources.ApplyResources(Me.Label145, "Label145")
        Me.Label145.BackColor = System.Drawing.Color.Silver
        Me.Label145.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label145.Name = "Label145"
        '
        'ComboBox12
        '
        Me.ComboBox12.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox12, "ComboBox12")
        Me.ComboBox12.Name = "ComboBox12"
        '
        'Button18
        '
        resources.ApplyResources(Me.Button18, "Button18")
        Me.Button18.Name = "Button18"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Label146
        '
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.BackColor = System.Drawing.Color.Silver
        Me.Label146.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label146.Name = "Label146"
        '
        'TextBox17
        '
        resources.ApplyResources(Me.TextBox17, "TextBox17")
        Me.TextBox17.Name = "TextBox17"
        '
        'Label147
        '
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.BackColor = System.Drawing.Color.Silver
        Me.Label147.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label147.Name = "Label147"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.Yellow
        Me.Panel28.Controls.Add(Me.Label148)
        resources.ApplyResources(Me.Panel28, "Panel28")
        Me.Panel28.Name = "Panel28"
        '
        'Label148
        '
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.BackColor = System.Drawing.Color.Yellow
        Me.Label148.Name = "Label148"
        '
        'Button19
        '
        resources.ApplyResources(Me.Button19, "Button19")
        Me.Button19.Name = "Button19"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'ComboBox13
        '
        Me.ComboBox13.BackColor = System.Drawing.Color.White
        Me.ComboBox13.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox13, "ComboBox13")
        Me.ComboBox13.Name = "ComboBox13"
        '
        'Label128
        '
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.BackColor = System.Drawing.Color.Gray
        Me.Label128.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label128.Name = "Label128"
        '
        'Label115
        '
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.BackColor = System.Drawing.Color.Gray
        Me.Label115.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label115.Name = "Label115"
        '
        'ComboBox14
        '
        Me.ComboBox14.BackColor = System.Drawing.Color.White
        Me.ComboBox14.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox14, "ComboBox14")
        Me.ComboBox14.Name = "ComboBox14"
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.BackColor = System.Drawing.Color.Gray
        Me.Label116.ForeColor = System.Drawing.SystemColors.Window
        Me.Label116.Name = "Label116"
        '
        'TextBox18
        '
        resources.ApplyResources(Me.TextBox18, "TextBox18")
        Me.TextBox18.Name = "TextBox18"
        '
        'Label129
        '
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.BackColor = System.Drawing.Color.Gray
        Me.Label129.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label129.Name = "Label129"
        '
        'Label149
        '
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.BackColor = System.Drawing.Color.Gray
        Me.Label149.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label149.Name = "Label149"
        '
        'TextBox19
        '
        resources.ApplyResources(Me.TextBox19, "TextBox19")
        Me.TextBox19.Name = "TextBox19"
        '
        'ComboBox15
        '
        Me.ComboBox15.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox15, "ComboBox15")
        Me.ComboBox15.Name = "ComboBox15"
        '
        'NumericUpDown1
        '
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'Label150
        '
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.BackColor = System.Drawing.Color.Silver
        Me.Label150.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label150.Name = "Label150"
        '
        'ComboBox16
        '
        Me.ComboBox16.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox16, "ComboBox16")
        Me.ComboBox16.Name = "ComboBox16"
        '
        'Label151
        '
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.BackColor = System.Drawing.Color.MediumBlue
        Me.Label151.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label151.Name = "Label151"
        '
        'ComboBox17
        '
        Me.ComboBox17.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox17, "ComboBox17")
        Me.ComboBox17.Name = "ComboBox17"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.Name = "NumericUpDown2"
        '
        'Label152
        '
        resources.ApplyResources(Me.Label152, "Label152")
        Me.Label152.BackColor = System.Drawing.Color.Silver
        Me.Label152.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label152.Name = "Label152"
        '
        'Label153
        '
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.BackColor = System.Drawing.Color.Silver
        Me.Label153.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label153.Name = "Label153"
        '
        'ComboBox18
        '
        Me.ComboBox18.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.Name = "ComboBox18"
        '
        'Label154
        '
        resources.ApplyResources(Me.Label154, "Label154")
        Me.Label154.BackColor = System.Drawing.Color.Silver
        Me.Label154.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label154.Name = "Label154"
        '
        'Label155
        '
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.BackColor = System.Drawing.Color.Silver
        Me.Label155.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label155.Name = "Label155"
        '
        'Label156
        '
        resources.ApplyResources(Me.Label156, "Label156")
        Me.Label156.BackColor = System.Drawing.Color.Silver
        Me.Label156.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label156.Name = "Label156"
        '
        'ComboBox19
        '
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {resources.GetString("ComboBox19.Items"), resources.GetString("ComboBox19.Items1"), resources.GetString("ComboBox19.Items2"), resources.GetString("ComboBox19.Items3"), resources.GetString("ComboBox19.Items4"), resources.GetString("ComboBox19.Items5"), resources.GetString("ComboBox19.Items6"), resources.GetString("ComboBox19.Items7"), resources.GetString("ComboBox19.Items8"), resources.GetString("ComboBox19.Items9")})
        resources.ApplyResources(Me.ComboBox19, "ComboBox19")
        Me.ComboBox19.Name = "ComboBox19"
        '
        'Label157
        '
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.BackColor = System.Drawing.Color.Silver
        Me.Label157.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label157.Name = "Label157"
        '
        'NumericUpDown3
        '
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.Name = "NumericUpDown3"
        '
        'Label158
        '
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.BackColor = System.Drawing.Color.Silver
        Me.Label158.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label158.Name = "Label158"
        '
        'ComboBox20
        '
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {resources.GetString("ComboBox20.Items"), resources.GetString("ComboBox20.Items1"), resources.GetString("ComboBox20.Items2"), resources.GetString("ComboBox20.Items3")})
        resources.ApplyResources(Me.ComboBox20, "ComboBox20")
        Me.ComboBox20.Name = "ComboBox20"
        '
        'Label159
        '
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.BackColor = System.Drawing.Color.Silver
        Me.Label159.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label159.Name = "Label159"
        '
        'Label160
        '
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.BackColor = System.Drawing.Color.Silver
        Me.Label160.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label160.Name = "Label160"
        '
        'Label161
        '
        resources.ApplyResources(Me.Label161, "Label161")
        Me.Label161.BackColor = System.Drawing.Color.Silver
        Me.Label161.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label161.Name = "Label161"
        '
        'Label162
        '
        resources.ApplyResources(Me.Label162, "Label162")
        Me.Label162.BackColor = System.Drawing.Color.Silver
        Me.Label162.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label162.Name = "Label162"
        '
        'NumericUpDown4
        '
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.Name = "NumericUpDown4"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.InterceptArrowKeys = False
        Me.NumericUpDown5.Name = "NumericUpDown5"
        '
        'NumericUpDown6
        '
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.Name = "NumericUpDown6"
        '
        'Label163
        '
        resources.ApplyResources(Me.Label163, "Label163")
        Me.Label163.BackColor = System.Drawing.Color.Silver
        Me.Label163.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label163.Name = "Label163"
        '
        'Panel59
        '
        Me.Panel59.BackColor = System.Drawing.Color.Yellow
        Me.Panel59.Controls.Add(Me.tb_HandbetriebAktiv)
        Me.Panel59.Controls.Add(Me.Label484)
        Me.Panel59.Controls.Add(Me.Label483)
        Me.Panel59.Controls.Add(Me.Zeit)
        Me.Panel59.Controls.Add(Me.Datum)
        Me.Panel59.Controls.Add(Me.Label482)
        resources.ApplyResources(Me.Panel59, "Panel59")
        Me.Panel59.Name = "Panel59"
        '
        'tb_HandbetriebAktiv
        '
        Me.tb_HandbetriebAktiv.BackColor = System.Drawing.Color.Yellow
        Me.tb_HandbetriebAktiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.tb_HandbetriebAktiv, "tb_HandbetriebAktiv")
        Me.tb_HandbetriebAktiv.ForeColor = System.Drawing.Color.Red
        Me.tb_HandbetriebAktiv.Name = "tb_HandbetriebAktiv"
        Me.tb_HandbetriebAktiv.Tag = "2"
        '
        'Label484
        '
        resources.ApplyResources(Me.Label484, "Label484")
        Me.Label484.Name = "Label484"
        Me.Label484.Tag = "2"
        '
        'Label483
        '
        resources.ApplyResources(Me.Label483, "Label483")
        Me.Label483.Name = "Label483"
        Me.Label483.Tag = "2"
        '
        'Zeit
        '
        Me.Zeit.BackColor = System.Drawing.Color.Yellow
        resources.ApplyResources(Me.Zeit, "Zeit")
        Me.Zeit.Name = "Zeit"
        '
        'Datum
        '
        Me.Datum.BackColor = System.Drawing.Color.Yellow
        resources.ApplyResources(Me.Datum, "Datum")
        Me.Datum.Name = "Datum"
        '
        'Label482
        '
        resources.ApplyResources(Me.Label482, "Label482")
        Me.Label482.Name = "Label482"
        Me.Label482.Tag = "2"
        '
        'Panel61
        '
        Me.Panel61.BackColor = System.Drawing.Color.Yellow
        Me.Panel61.Controls.Add(Me.Panel81)
        resources.ApplyResources(Me.Panel61, "Panel61")
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Tag = "2"
        '
        'Panel81
        '
        Me.Panel81.BackColor = System.Drawing.Color.Yellow
        Me.Panel81.Controls.Add(Me.Label634)
        resources.ApplyResources(Me.Panel81, "Panel81")
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Tag = "2"
        '
        'Label634
        '
        resources.ApplyResources(Me.Label634, "Label634")
        Me.Label634.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label634.Name = "Label634"
        Me.Label634.Tag = "2"
        '
        'SaveFileDialog3
        '
        resources.ApplyResources(Me.SaveFileDialog3, "SaveFileDialog3")
        '
        'ftpThread
        '
        Me.ftpThread.Enabled = True
        Me.ftpThread.Interval = 40000
        '
        'sms
        '
        Me.sms.Enabled = True
        Me.sms.Interval = 12000
        '
        'Process1
        '
        Me.Process1.StartInfo.Domain = ""
        Me.Process1.StartInfo.LoadUserProfile = False
        Me.Process1.StartInfo.Password = Nothing
        Me.Process1.StartInfo.StandardErrorEncoding = Nothing
        Me.Process1.StartInfo.StandardOutputEncoding = Nothing
        Me.Process1.StartInfo.UserName = ""
        Me.Process1.SynchronizingObject = Me
        '
        'ProgressBar_TWK
        '
        Me.ProgressBar_TWK.Interval = 800
        '
        'ProgressBar2
        '
        resources.ApplyResources(Me.ProgressBar2, "ProgressBar2")
        Me.ProgressBar2.Name = "ProgressBar2"
        '
        'Button60
        '
        resources.ApplyResources(Me.Button60, "Button60")
        Me.Button60.Name = "Button60"
        Me.Button60.UseVisualStyleBackColor = True
        '
        'Button71
        '
        resources.ApplyResources(Me.Button71, "Button71")
        Me.Button71.Name = "Button71"
        Me.Button71.UseVisualStyleBackColor = True
        '
        'Button72
        '
        resources.ApplyResources(Me.Button72, "Button72")
        Me.Button72.Name = "Button72"
        Me.Button72.Tag = "        Dim ff As clsFTP"
        Me.Button72.UseVisualStyleBackColor = True
        '
        'ListView5
        '
        resources.ApplyResources(Me.ListView5, "ListView5")
        Me.ListView5.Name = "ListView5"
        Me.ListView5.UseCompatibleStateImageBehavior = False
        Me.ListView5.View = System.Windows.Forms.View.Details
        '
        'Panel73
        '
        Me.Panel73.BackColor = System.Drawing.Color.Yellow
        Me.Panel73.Controls.Add(Me.TextBox8)
        Me.Panel73.Controls.Add(Me.Label510)
        resources.ApplyResources(Me.Panel73, "Panel73")
        Me.Panel73.Name = "Panel73"
        '
        'TextBox8
        '
        Me.TextBox8.AcceptsReturn = True
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.Name = "TextBox8"
        '
        'Label510
        '
        resources.ApplyResources(Me.Label510, "Label510")
        Me.Label510.BackColor = System.Drawing.Color.Yellow
        Me.Label510.Name = "Label510"
        '
        'ProgressBar3
        '
        resources.ApplyResources(Me.ProgressBar3, "ProgressBar3")
        Me.ProgressBar3.Name = "ProgressBar3"
        '
        'Button73
        '
        resources.ApplyResources(Me.Button73, "Button73")
        Me.Button73.Name = "Button73"
        Me.Button73.UseVisualStyleBackColor = True
        '
        'Button74
        '
        resources.ApplyResources(Me.Button74, "Button74")
        Me.Button74.Name = "Button74"
        Me.Button74.UseVisualStyleBackColor = True
        '
        'Button75
        '
        resources.ApplyResources(Me.Button75, "Button75")
        Me.Button75.Name = "Button75"
        Me.Button75.Tag = "        Dim ff As clsFTP"
        Me.Button75.UseVisualStyleBackColor = True
        '
        'ListView6
        '
        resources.ApplyResources(Me.ListView6, "ListView6")
        Me.ListView6.Name = "ListView6"
        Me.ListView6.UseCompatibleStateImageBehavior = False
        Me.ListView6.View = System.Windows.Forms.View.Details
        '
        'Panel74
        '
        Me.Panel74.BackColor = System.Drawing.Color.Yellow
        Me.Panel74.Controls.Add(Me.TextBox40)
        Me.Panel74.Controls.Add(Me.Label553)
        resources.ApplyResources(Me.Panel74, "Panel74")
        Me.Panel74.Name = "Panel74"
        '
        'TextBox40
        '
        Me.TextBox40.AcceptsReturn = True
        resources.ApplyResources(Me.TextBox40, "TextBox40")
        Me.TextBox40.Name = "TextBox40"
        '
        'Label553
        '
        resources.ApplyResources(Me.Label553, "Label553")
        Me.Label553.BackColor = System.Drawing.Color.Yellow
        Me.Label553.Name = "Label553"
        '
        'ProgressBar_TWW
        '
        Me.ProgressBar_TWW.Interval = 800
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.Yellow
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1349)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label114)
        Me.SplitContainer1.Panel1.Controls.Add(Me.PictureBox11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1000)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label623)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.Yellow
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1341)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label133)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PictureBox12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button79)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label624)
        '
        'Label1349
        '
        resources.ApplyResources(Me.Label1349, "Label1349")
        Me.Label1349.Name = "Label1349"
        Me.Label1349.Tag = "2"
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.Name = "Label114"
        Me.Label114.Tag = "2"
        '
        'PictureBox11
        '
        resources.ApplyResources(Me.PictureBox11, "PictureBox11")
        Me.PictureBox11.InitialImage = Nothing
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabStop = False
        '
        'Button1000
        '
        Me.Button1000.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Button1000, "Button1000")
        Me.Button1000.ForeColor = System.Drawing.Color.Yellow
        Me.Button1000.Name = "Button1000"
        Me.Button1000.Tag = "2"
        Me.Button1000.UseVisualStyleBackColor = False
        '
        'Label623
        '
        resources.ApplyResources(Me.Label623, "Label623")
        Me.Label623.Name = "Label623"
        Me.Label623.Tag = "2"
        '
        'Label1341
        '
        resources.ApplyResources(Me.Label1341, "Label1341")
        Me.Label1341.Name = "Label1341"
        Me.Label1341.Tag = "2"
        '
        'Label133
        '
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.Name = "Label133"
        Me.Label133.Tag = "2"
        '
        'PictureBox12
        '
        resources.ApplyResources(Me.PictureBox12, "PictureBox12")
        Me.PictureBox12.InitialImage = Nothing
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.TabStop = False
        '
        'Button79
        '
        Me.Button79.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Button79, "Button79")
        Me.Button79.ForeColor = System.Drawing.Color.Yellow
        Me.Button79.Name = "Button79"
        Me.Button79.Tag = "2"
        Me.Button79.UseVisualStyleBackColor = False
        '
        'Label624
        '
        resources.ApplyResources(Me.Label624, "Label624")
        Me.Label624.Name = "Label624"
        Me.Label624.Tag = "2"
        '
        'TWW_Uebersicht
        '
        Me.TWW_Uebersicht.Enabled = True
        Me.TWW_Uebersicht.Interval = 2000
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        resources.ApplyResources(Me.PrintPreviewDialog1, "PrintPreviewDialog1")
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'TreeView2
        '
        Me.TreeView2.BackColor = System.Drawing.Color.Yellow
        Me.TreeView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TreeView2, "TreeView2")
        Me.TreeView2.ItemHeight = 14
        Me.TreeView2.Name = "TreeView2"
        '
        'Blinken
        '
        Me.Blinken.Enabled = True
        Me.Blinken.Interval = 800
        '
        'PictureBox10
        '
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.InitialImage = Nothing
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        '
        'tUpdate
        '
        Me.tUpdate.Enabled = True
        Me.tUpdate.Interval = 500
        '
        'RadioButton1
        '
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        resources.ApplyResources(Me.RadioButton5, "RadioButton5")
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'PC_Datum
        '
        Me.PC_Datum.Enabled = True
        '
        'main
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Yellow
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel61)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.Panel59)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.tab)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.TreeView2)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "main"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tab.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.GbVolSensorFrequenz.ResumeLayout(False)
        Me.GbVolSensorFrequenz.PerformLayout()
        Me.Panel77.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.gbTemperaturSensorKw.ResumeLayout(False)
        Me.gbTemperaturSensorKw.PerformLayout()
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage51.ResumeLayout(False)
        Me.TabPage51.PerformLayout()
        CType(Me.nud_Startzeit_1Intervall_Sekunden_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_1Intervall_Minuten_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_1Intervall_Stunden_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage52.ResumeLayout(False)
        Me.TabPage52.PerformLayout()
        CType(Me.nud_Startzeit_2Intervall_Sekunden_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_2Intervall_Minuten_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_2Intervall_Stunden_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage53.ResumeLayout(False)
        Me.TabPage53.PerformLayout()
        CType(Me.nud_Startzeit_3Intervall_Sekunden_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_3Intervall_Minuten_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_3Intervall_Stunden_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage54.ResumeLayout(False)
        Me.TabPage54.PerformLayout()
        CType(Me.nud_Startzeit_4Intervall_Sekunden_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_4Intervall_Minuten_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_4Intervall_Stunden_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage55.ResumeLayout(False)
        Me.TabPage55.PerformLayout()
        CType(Me.nud_Startzeit_5Intervall_Sekunden_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_5Intervall_Minuten_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_5Intervall_Stunden_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage56.ResumeLayout(False)
        Me.TabPage56.PerformLayout()
        CType(Me.nud_Startzeit_6Intervall_Sekunden_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_6Intervall_Minuten_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_6Intervall_Stunden_SensorenWW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.Panel80.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.tb_Thermische_SensorWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Min_SensorWW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Max_SensorWW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.nud_Sperrzeit_Start_Sekunden_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Sperrzeit_Start_MInuten_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Sperrzeit_Start_Stunden_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Sperrzeit_End_Sekunden_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Sperrzeit_End_Minuten_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Sperrzeit_End_Stunden_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_maxSpuelzeit_Minuten_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Temperatur_Stopp_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Temperatur_Start_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Zeiten_A_Ventile.ResumeLayout(False)
        Me.TabPage36.ResumeLayout(False)
        Me.TabPage36.PerformLayout()
        CType(Me.nud_Dauer_Sekunden_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Spuelmenge_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Dauer_Minuten_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_Sekunden_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_Minuten_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_Stunden_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        CType(Me.nud_Dauer_Sekunden_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Spuelmenge_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Dauer_Minuten_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_Sekunden_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_Minuten_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_Stunden_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage23.PerformLayout()
        CType(Me.nud_Dauer_Sekunden_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Spuelmenge_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Dauer_Minuten_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Startzeit_sekunden_a_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_Minuten_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_Stunden_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        CType(Me.nud_Dauer_Sekunden_4Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Spuelmenge_4Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Dauer_Minuten_4Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Startzeit_sekunden_a_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Startzeit_Minuten_4Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Startzeit_stunden_a_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage25.ResumeLayout(False)
        Me.TabPage25.PerformLayout()
        CType(Me.nud_Dauer_Sekunden_5Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
