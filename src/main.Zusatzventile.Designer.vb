Partial Class main
    Inherits System.Windows.Forms.Form


    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.TabPage43.Controls.Add(Me.Label499)
        Me.TabPage43.Controls.Add(Me.ch_Fehler1_SMS)
        Me.TabPage43.Controls.Add(Me.ch_Fehler8_SMS)
        Me.TabPage43.Controls.Add(Me.ch_Fehler7_SMS)
        Me.TabPage43.Controls.Add(Me.ch_Fehler6_SMS)
        Me.TabPage43.Controls.Add(Me.ch_Fehler5_SMS)
        Me.TabPage43.Controls.Add(Me.ch_Fehler4_SMS)
        Me.TabPage43.Controls.Add(Me.ch_Fehler3_SMS)
        Me.TabPage43.Controls.Add(Me.ch_Fehler2_SMS)
        Me.TabPage43.Controls.Add(Me.Label487)
        Me.TabPage43.Controls.Add(Me.tb_Absender_SMS)
        Me.TabPage43.Controls.Add(Me.Label488)
        Me.TabPage43.Controls.Add(Me.tb_Empaenger_SMS)
        Me.TabPage43.Controls.Add(Me.tb_Timeout_SMS)
        Me.TabPage43.Controls.Add(Me.Label489)
        Me.TabPage43.Controls.Add(Me.tb_BaudRate_SMS)
        Me.TabPage43.Controls.Add(Me.rb_Com_2_SMS)
        Me.TabPage43.Controls.Add(Me.rb_Com_1_SMS)
        Me.TabPage43.Controls.Add(Me.Label496)
        Me.TabPage43.Controls.Add(Me.Panel66)
        resources.ApplyResources(Me.TabPage43, "TabPage43")
        Me.TabPage43.Name = "TabPage43"
        Me.TabPage43.UseVisualStyleBackColor = True
        Me.Panel67.Controls.Add(Me.Label486)
        Me.Panel67.Controls.Add(Me.txt)
        Me.Panel67.Controls.Add(Me.Button53)
        Me.Panel67.Controls.Add(Me.Button65)
        Me.Panel67.Controls.Add(Me.btnTest)
        Me.Panel67.Controls.Add(Me.btnInBuffer)
        Me.Panel67.Controls.Add(Me.Label495)
        Me.Panel67.Controls.Add(Me.chkEvents)
        Me.Panel67.Controls.Add(Me.txtBytes2Read)
        Me.Panel67.Controls.Add(Me.btnCheck)
        Me.Panel67.Controls.Add(Me.cboStatusLine)
        Me.Panel67.Controls.Add(Me.lblInBuffer)
        Me.Panel67.Controls.Add(Me.chkAddCR)
        Me.Panel67.Controls.Add(Me.lbHex)
        Me.Panel67.Controls.Add(Me.Button66)
        Me.Panel67.Controls.Add(Me.chkDTR)
        Me.Panel67.Controls.Add(Me.chkRTS)
        Me.Panel67.Controls.Add(Me.chkAutorx)
        Me.Panel67.Controls.Add(Me.Label490)
        Me.Panel67.Controls.Add(Me.Label497)
        Me.Panel67.Controls.Add(Me.btnTx)
        Me.Panel67.Controls.Add(Me.btnRx)
        Me.Panel67.Controls.Add(Me.txtRx)
        Me.Panel67.Controls.Add(Me.txtPortNum)
        Me.Panel67.Controls.Add(Me.btnOpenCom)
        Me.Panel67.Controls.Add(Me.txtTx)
        Me.Panel67.Controls.Add(Me.Label498)
        Me.Panel67.Controls.Add(Me.btnCloseCom)
        resources.ApplyResources(Me.Panel67, "Panel67")
        Me.Panel67.Name = "Panel67"
        resources.ApplyResources(Me.Label486, "Label486")
        Me.Label486.Name = "Label486"
        Me.txt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txt, "txt")
        Me.txt.Name = "txt"
        resources.ApplyResources(Me.Button53, "Button53")
        Me.Button53.Name = "Button53"
        Me.Button53.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Button65, "Button65")
        Me.Button65.Name = "Button65"
        Me.Button65.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.btnTest, "btnTest")
        Me.btnTest.Name = "btnTest"
        resources.ApplyResources(Me.btnInBuffer, "btnInBuffer")
        Me.btnInBuffer.Name = "btnInBuffer"
        resources.ApplyResources(Me.Label495, "Label495")
        Me.Label495.Name = "Label495"
        resources.ApplyResources(Me.chkEvents, "chkEvents")
        Me.chkEvents.Name = "chkEvents"
        Me.txtBytes2Read.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtBytes2Read, "txtBytes2Read")
        Me.txtBytes2Read.Name = "txtBytes2Read"
        resources.ApplyResources(Me.btnCheck, "btnCheck")
        Me.btnCheck.Name = "btnCheck"
        Me.cboStatusLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboStatusLine, "cboStatusLine")
        Me.cboStatusLine.Name = "cboStatusLine"
        Me.cboStatusLine.Sorted = True
        Me.lblInBuffer.BackColor = System.Drawing.Color.Khaki
        Me.lblInBuffer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblInBuffer, "lblInBuffer")
        Me.lblInBuffer.Name = "lblInBuffer"
        Me.chkAddCR.Checked = True
        Me.chkAddCR.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkAddCR, "chkAddCR")
        Me.chkAddCR.Name = "chkAddCR"
        Me.lbHex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lbHex, "lbHex")
        Me.lbHex.Name = "lbHex"
        resources.ApplyResources(Me.Button66, "Button66")
        Me.Button66.Name = "Button66"
        Me.Button66.UseVisualStyleBackColor = True
        Me.chkDTR.Checked = True
        Me.chkDTR.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkDTR, "chkDTR")
        Me.chkDTR.Name = "chkDTR"
        Me.chkRTS.Checked = True
        Me.chkRTS.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkRTS, "chkRTS")
        Me.chkRTS.Name = "chkRTS"
        resources.ApplyResources(Me.chkAutorx, "chkAutorx")
        Me.chkAutorx.Name = "chkAutorx"
        resources.ApplyResources(Me.Label490, "Label490")
        Me.Label490.Name = "Label490"
        resources.ApplyResources(Me.Label497, "Label497")
        Me.Label497.Name = "Label497"
        resources.ApplyResources(Me.btnTx, "btnTx")
        Me.btnTx.Name = "btnTx"
        resources.ApplyResources(Me.btnRx, "btnRx")
        Me.btnRx.Name = "btnRx"
        Me.txtRx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtRx, "txtRx")
        Me.txtRx.Name = "txtRx"
        Me.txtPortNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtPortNum, "txtPortNum")
        Me.txtPortNum.Name = "txtPortNum"
        resources.ApplyResources(Me.btnOpenCom, "btnOpenCom")
        Me.btnOpenCom.Name = "btnOpenCom"
        Me.txtTx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtTx, "txtTx")
        Me.txtTx.Name = "txtTx"
        resources.ApplyResources(Me.Label498, "Label498")
        Me.Label498.Name = "Label498"
        resources.ApplyResources(Me.btnCloseCom, "btnCloseCom")
        Me.btnCloseCom.Name = "btnCloseCom"
        resources.ApplyResources(Me.Label499, "Label499")
        Me.Label499.Name = "Label499"
        Me.Label499.Tag = "2"
        resources.ApplyResources(Me.ch_Fehler1_SMS, "ch_Fehler1_SMS")
        Me.ch_Fehler1_SMS.Name = "ch_Fehler1_SMS"
        resources.ApplyResources(Me.ch_Fehler8_SMS, "ch_Fehler8_SMS")
        Me.ch_Fehler8_SMS.Name = "ch_Fehler8_SMS"
        resources.ApplyResources(Me.ch_Fehler7_SMS, "ch_Fehler7_SMS")
        Me.ch_Fehler7_SMS.Name = "ch_Fehler7_SMS"
        resources.ApplyResources(Me.ch_Fehler6_SMS, "ch_Fehler6_SMS")
        Me.ch_Fehler6_SMS.Name = "ch_Fehler6_SMS"
        resources.ApplyResources(Me.ch_Fehler5_SMS, "ch_Fehler5_SMS")
        Me.ch_Fehler5_SMS.Name = "ch_Fehler5_SMS"
        resources.ApplyResources(Me.ch_Fehler4_SMS, "ch_Fehler4_SMS")
        Me.ch_Fehler4_SMS.Name = "ch_Fehler4_SMS"
        resources.ApplyResources(Me.ch_Fehler3_SMS, "ch_Fehler3_SMS")
        Me.ch_Fehler3_SMS.Name = "ch_Fehler3_SMS"
        resources.ApplyResources(Me.ch_Fehler2_SMS, "ch_Fehler2_SMS")
        Me.ch_Fehler2_SMS.Name = "ch_Fehler2_SMS"
        resources.ApplyResources(Me.Label487, "Label487")
        Me.Label487.Name = "Label487"
        Me.Label487.Tag = "2"
        Me.tb_Absender_SMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tb_Absender_SMS, "tb_Absender_SMS")
        Me.tb_Absender_SMS.Name = "tb_Absender_SMS"
        resources.ApplyResources(Me.Label488, "Label488")
        Me.Label488.Name = "Label488"
        Me.Label488.Tag = "2"
        Me.tb_Empaenger_SMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tb_Empaenger_SMS, "tb_Empaenger_SMS")
        Me.tb_Empaenger_SMS.Name = "tb_Empaenger_SMS"
        Me.tb_Timeout_SMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tb_Timeout_SMS, "tb_Timeout_SMS")
        Me.tb_Timeout_SMS.Name = "tb_Timeout_SMS"
        resources.ApplyResources(Me.Label489, "Label489")
        Me.Label489.Name = "Label489"
        Me.tb_BaudRate_SMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tb_BaudRate_SMS, "tb_BaudRate_SMS")
        Me.tb_BaudRate_SMS.Name = "tb_BaudRate_SMS"
        resources.ApplyResources(Me.rb_Com_2_SMS, "rb_Com_2_SMS")
        Me.rb_Com_2_SMS.Name = "rb_Com_2_SMS"
        Me.rb_Com_1_SMS.Checked = True
        resources.ApplyResources(Me.rb_Com_1_SMS, "rb_Com_1_SMS")
        Me.rb_Com_1_SMS.Name = "rb_Com_1_SMS"
        Me.rb_Com_1_SMS.TabStop = True
        resources.ApplyResources(Me.Label496, "Label496")
        Me.Label496.Name = "Label496"
        Me.Panel66.BackColor = System.Drawing.Color.Yellow
        Me.Panel66.Controls.Add(Me.Label485)
        resources.ApplyResources(Me.Panel66, "Panel66")
        Me.Panel66.Name = "Panel66"
        resources.ApplyResources(Me.Label485, "Label485")
        Me.Label485.BackColor = System.Drawing.Color.Yellow
        Me.Label485.Name = "Label485"
        Me.TabPage44.Controls.Add(Me.Panel68)
        Me.TabPage44.Controls.Add(Me.Panel69)
        Me.TabPage44.Controls.Add(Me.Button69)
        Me.TabPage44.Controls.Add(Me.Button70)
        Me.TabPage44.Controls.Add(Me.Panel70)
        Me.TabPage44.Controls.Add(Me.Panel71)
        resources.ApplyResources(Me.TabPage44, "TabPage44")
        Me.TabPage44.Name = "TabPage44"
        Me.TabPage44.UseVisualStyleBackColor = True
        Me.Panel68.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel68.Controls.Add(Me.TabControl3)
        Me.Panel68.Controls.Add(Me.Label598)
        Me.Panel68.Controls.Add(Me.Label599)
        Me.Panel68.Controls.Add(Me.NumericUpDown95)
        Me.Panel68.Controls.Add(Me.Label600)
        Me.Panel68.Controls.Add(Me.NumericUpDown96)
        Me.Panel68.Controls.Add(Me.Label601)
        Me.Panel68.Controls.Add(Me.NumericUpDown97)
        Me.Panel68.Controls.Add(Me.Label602)
        Me.Panel68.Controls.Add(Me.Label603)
        Me.Panel68.Controls.Add(Me.NumericUpDown98)
        Me.Panel68.Controls.Add(Me.Label604)
        Me.Panel68.Controls.Add(Me.NumericUpDown100)
        Me.Panel68.Controls.Add(Me.Label605)
        Me.Panel68.Controls.Add(Me.NumericUpDown101)
        Me.Panel68.Controls.Add(Me.Label606)
        Me.Panel68.Controls.Add(Me.Button67)
        Me.Panel68.Controls.Add(Me.Label607)
        Me.Panel68.Controls.Add(Me.NumericUpDown102)
        Me.Panel68.Controls.Add(Me.Button68)
        Me.Panel68.Controls.Add(Me.NumericUpDown103)
        Me.Panel68.Controls.Add(Me.Label592)
        Me.Panel68.Controls.Add(Me.Label608)
        Me.Panel68.Controls.Add(Me.Label593)
        Me.Panel68.Controls.Add(Me.Label595)
        Me.Panel68.Controls.Add(Me.ComboBox52)
        Me.Panel68.Controls.Add(Me.NumericUpDown93)
        Me.Panel68.Controls.Add(Me.NumericUpDown94)
        Me.Panel68.Controls.Add(Me.Label594)
        Me.Panel68.Controls.Add(Me.Label597)
        resources.ApplyResources(Me.Panel68, "Panel68")
        Me.Panel68.Name = "Panel68"
        Me.TabControl3.Controls.Add(Me.TabPage45)
        Me.TabControl3.Controls.Add(Me.TabPage46)
        Me.TabControl3.Controls.Add(Me.TabPage47)
        Me.TabControl3.Controls.Add(Me.TabPage48)
        Me.TabControl3.Controls.Add(Me.TabPage49)
        resources.ApplyResources(Me.TabControl3, "TabControl3")
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabPage45.Controls.Add(Me.Label511)
        Me.TabPage45.Controls.Add(Me.NumericUpDown53)
        Me.TabPage45.Controls.Add(Me.Label512)
        Me.TabPage45.Controls.Add(Me.Label513)
        Me.TabPage45.Controls.Add(Me.NumericUpDown54)
        Me.TabPage45.Controls.Add(Me.NumericUpDown55)
        Me.TabPage45.Controls.Add(Me.Label514)
        Me.TabPage45.Controls.Add(Me.NumericUpDown56)
        Me.TabPage45.Controls.Add(Me.Label519)
        Me.TabPage45.Controls.Add(Me.Label520)
        Me.TabPage45.Controls.Add(Me.Label521)
        Me.TabPage45.Controls.Add(Me.NumericUpDown57)
        Me.TabPage45.Controls.Add(Me.Label522)
        Me.TabPage45.Controls.Add(Me.Label523)
        Me.TabPage45.Controls.Add(Me.Label524)
        Me.TabPage45.Controls.Add(Me.NumericUpDown58)
        Me.TabPage45.Controls.Add(Me.Label525)
        Me.TabPage45.Controls.Add(Me.NumericUpDown59)
        Me.TabPage45.Controls.Add(Me.Label526)
        Me.TabPage45.Controls.Add(Me.NumericUpDown60)
        resources.ApplyResources(Me.TabPage45, "TabPage45")
        Me.TabPage45.Name = "TabPage45"
        Me.TabPage45.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label511, "Label511")
        Me.Label511.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label511.ForeColor = System.Drawing.Color.Black
        Me.Label511.Name = "Label511"
        resources.ApplyResources(Me.NumericUpDown53, "NumericUpDown53")
        Me.NumericUpDown53.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown53.Name = "NumericUpDown53"
        resources.ApplyResources(Me.Label512, "Label512")
        Me.Label512.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label512.ForeColor = System.Drawing.Color.Black
        Me.Label512.Name = "Label512"
        resources.ApplyResources(Me.Label513, "Label513")
        Me.Label513.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label513.ForeColor = System.Drawing.Color.Black
        Me.Label513.Name = "Label513"
        resources.ApplyResources(Me.NumericUpDown54, "NumericUpDown54")
        Me.NumericUpDown54.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown54.Name = "NumericUpDown54"
        resources.ApplyResources(Me.NumericUpDown55, "NumericUpDown55")
        Me.NumericUpDown55.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown55.Name = "NumericUpDown55"
        resources.ApplyResources(Me.Label514, "Label514")
        Me.Label514.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label514.ForeColor = System.Drawing.Color.Black
        Me.Label514.Name = "Label514"
        resources.ApplyResources(Me.NumericUpDown56, "NumericUpDown56")
        Me.NumericUpDown56.Name = "NumericUpDown56"
        resources.ApplyResources(Me.Label519, "Label519")
        Me.Label519.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label519.ForeColor = System.Drawing.Color.Black
        Me.Label519.Name = "Label519"
        resources.ApplyResources(Me.Label520, "Label520")
        Me.Label520.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label520.ForeColor = System.Drawing.Color.Black
        Me.Label520.Name = "Label520"
        resources.ApplyResources(Me.Label521, "Label521")
        Me.Label521.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label521.ForeColor = System.Drawing.Color.Black
        Me.Label521.Name = "Label521"
        resources.ApplyResources(Me.NumericUpDown57, "NumericUpDown57")
        Me.NumericUpDown57.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown57.Name = "NumericUpDown57"
        resources.ApplyResources(Me.Label522, "Label522")
        Me.Label522.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label522.ForeColor = System.Drawing.Color.Black
        Me.Label522.Name = "Label522"
        resources.ApplyResources(Me.Label523, "Label523")
        Me.Label523.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label523.ForeColor = System.Drawing.Color.Black
        Me.Label523.Name = "Label523"
        resources.ApplyResources(Me.Label524, "Label524")
        Me.Label524.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label524.ForeColor = System.Drawing.Color.Black
        Me.Label524.Name = "Label524"
        resources.ApplyResources(Me.NumericUpDown58, "NumericUpDown58")
        Me.NumericUpDown58.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown58.Name = "NumericUpDown58"
        resources.ApplyResources(Me.Label525, "Label525")
        Me.Label525.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label525.ForeColor = System.Drawing.Color.Black
        Me.Label525.Name = "Label525"
        resources.ApplyResources(Me.NumericUpDown59, "NumericUpDown59")
        Me.NumericUpDown59.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown59.Name = "NumericUpDown59"
        resources.ApplyResources(Me.Label526, "Label526")
        Me.Label526.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label526.ForeColor = System.Drawing.Color.Black
        Me.Label526.Name = "Label526"
        Me.NumericUpDown60.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.NumericUpDown60, "NumericUpDown60")
        Me.NumericUpDown60.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDown60.Name = "NumericUpDown60"
        Me.TabPage46.Controls.Add(Me.Label531)
        Me.TabPage46.Controls.Add(Me.NumericUpDown61)
        Me.TabPage46.Controls.Add(Me.Label532)
        Me.TabPage46.Controls.Add(Me.Label533)
        Me.TabPage46.Controls.Add(Me.NumericUpDown62)
        Me.TabPage46.Controls.Add(Me.NumericUpDown63)
        Me.TabPage46.Controls.Add(Me.Label534)
        Me.TabPage46.Controls.Add(Me.NumericUpDown64)
        Me.TabPage46.Controls.Add(Me.Label535)
        Me.TabPage46.Controls.Add(Me.Label536)
        Me.TabPage46.Controls.Add(Me.Label537)
        Me.TabPage46.Controls.Add(Me.NumericUpDown65)
        Me.TabPage46.Controls.Add(Me.Label538)
        Me.TabPage46.Controls.Add(Me.Label543)
        Me.TabPage46.Controls.Add(Me.Label544)
        Me.TabPage46.Controls.Add(Me.NumericUpDown66)
        Me.TabPage46.Controls.Add(Me.Label545)
        Me.TabPage46.Controls.Add(Me.NumericUpDown67)
        Me.TabPage46.Controls.Add(Me.Label546)
        Me.TabPage46.Controls.Add(Me.NumericUpDown68)
        resources.ApplyResources(Me.TabPage46, "TabPage46")
        Me.TabPage46.Name = "TabPage46"
        Me.TabPage46.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label531, "Label531")
        Me.Label531.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label531.ForeColor = System.Drawing.Color.Black
        Me.Label531.Name = "Label531"
        resources.ApplyResources(Me.NumericUpDown61, "NumericUpDown61")
        Me.NumericUpDown61.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown61.Name = "NumericUpDown61"
        resources.ApplyResources(Me.Label532, "Label532")
        Me.Label532.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label532.ForeColor = System.Drawing.Color.Black
        Me.Label532.Name = "Label532"
        resources.ApplyResources(Me.Label533, "Label533")
        Me.Label533.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label533.ForeColor = System.Drawing.Color.Black
        Me.Label533.Name = "Label533"
        resources.ApplyResources(Me.NumericUpDown62, "NumericUpDown62")
        Me.NumericUpDown62.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown62.Name = "NumericUpDown62"
        resources.ApplyResources(Me.NumericUpDown63, "NumericUpDown63")
        Me.NumericUpDown63.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown63.Name = "NumericUpDown63"
        resources.ApplyResources(Me.Label534, "Label534")
        Me.Label534.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label534.ForeColor = System.Drawing.Color.Black
        Me.Label534.Name = "Label534"
        resources.ApplyResources(Me.NumericUpDown64, "NumericUpDown64")
        Me.NumericUpDown64.Name = "NumericUpDown64"
        resources.ApplyResources(Me.Label535, "Label535")
        Me.Label535.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label535.ForeColor = System.Drawing.Color.Black
        Me.Label535.Name = "Label535"
        resources.ApplyResources(Me.Label536, "Label536")
        Me.Label536.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label536.ForeColor = System.Drawing.Color.Black
        Me.Label536.Name = "Label536"
        resources.ApplyResources(Me.Label537, "Label537")
        Me.Label537.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label537.ForeColor = System.Drawing.Color.Black
        Me.Label537.Name = "Label537"
        resources.ApplyResources(Me.NumericUpDown65, "NumericUpDown65")
        Me.NumericUpDown65.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown65.Name = "NumericUpDown65"
        resources.ApplyResources(Me.Label538, "Label538")
        Me.Label538.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label538.ForeColor = System.Drawing.Color.Black
        Me.Label538.Name = "Label538"
        resources.ApplyResources(Me.Label543, "Label543")
        Me.Label543.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label543.ForeColor = System.Drawing.Color.Black
        Me.Label543.Name = "Label543"
        resources.ApplyResources(Me.Label544, "Label544")
        Me.Label544.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label544.ForeColor = System.Drawing.Color.Black
        Me.Label544.Name = "Label544"
        resources.ApplyResources(Me.NumericUpDown66, "NumericUpDown66")
        Me.NumericUpDown66.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown66.Name = "NumericUpDown66"
        resources.ApplyResources(Me.Label545, "Label545")
        Me.Label545.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label545.ForeColor = System.Drawing.Color.Black
        Me.Label545.Name = "Label545"
        resources.ApplyResources(Me.NumericUpDown67, "NumericUpDown67")
        Me.NumericUpDown67.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown67.Name = "NumericUpDown67"
        resources.ApplyResources(Me.Label546, "Label546")
        Me.Label546.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label546.ForeColor = System.Drawing.Color.Black
        Me.Label546.Name = "Label546"
        Me.NumericUpDown68.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.NumericUpDown68, "NumericUpDown68")
        Me.NumericUpDown68.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDown68.Name = "NumericUpDown68"
        Me.TabPage47.Controls.Add(Me.Label547)
        Me.TabPage47.Controls.Add(Me.NumericUpDown69)
        Me.TabPage47.Controls.Add(Me.Label548)
        Me.TabPage47.Controls.Add(Me.Label549)
        Me.TabPage47.Controls.Add(Me.NumericUpDown70)
        Me.TabPage47.Controls.Add(Me.NumericUpDown71)
        Me.TabPage47.Controls.Add(Me.Label550)
        Me.TabPage47.Controls.Add(Me.NumericUpDown72)
        Me.TabPage47.Controls.Add(Me.Label551)
        Me.TabPage47.Controls.Add(Me.Label552)
        Me.TabPage47.Controls.Add(Me.Label554)
        Me.TabPage47.Controls.Add(Me.NumericUpDown73)
        Me.TabPage47.Controls.Add(Me.Label555)
        Me.TabPage47.Controls.Add(Me.Label558)
        Me.TabPage47.Controls.Add(Me.Label564)
        Me.TabPage47.Controls.Add(Me.NumericUpDown74)
        Me.TabPage47.Controls.Add(Me.Label565)
        Me.TabPage47.Controls.Add(Me.NumericUpDown75)
        Me.TabPage47.Controls.Add(Me.Label566)
        Me.TabPage47.Controls.Add(Me.NumericUpDown76)
        resources.ApplyResources(Me.TabPage47, "TabPage47")
        Me.TabPage47.Name = "TabPage47"
        Me.TabPage47.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label547, "Label547")
        Me.Label547.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label547.ForeColor = System.Drawing.Color.Black
        Me.Label547.Name = "Label547"
        resources.ApplyResources(Me.NumericUpDown69, "NumericUpDown69")
        Me.NumericUpDown69.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown69.Name = "NumericUpDown69"
        resources.ApplyResources(Me.Label548, "Label548")
        Me.Label548.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label548.ForeColor = System.Drawing.Color.Black
        Me.Label548.Name = "Label548"
        resources.ApplyResources(Me.Label549, "Label549")
        Me.Label549.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label549.ForeColor = System.Drawing.Color.Black
        Me.Label549.Name = "Label549"
        resources.ApplyResources(Me.NumericUpDown70, "NumericUpDown70")
        Me.NumericUpDown70.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown70.Name = "NumericUpDown70"
        resources.ApplyResources(Me.NumericUpDown71, "NumericUpDown71")
        Me.NumericUpDown71.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown71.Name = "NumericUpDown71"
        resources.ApplyResources(Me.Label550, "Label550")
        Me.Label550.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label550.ForeColor = System.Drawing.Color.Black
        Me.Label550.Name = "Label550"
        resources.ApplyResources(Me.NumericUpDown72, "NumericUpDown72")
        Me.NumericUpDown72.Name = "NumericUpDown72"
        resources.ApplyResources(Me.Label551, "Label551")
        Me.Label551.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label551.ForeColor = System.Drawing.Color.Black
        Me.Label551.Name = "Label551"
        resources.ApplyResources(Me.Label552, "Label552")
        Me.Label552.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label552.ForeColor = System.Drawing.Color.Black
        Me.Label552.Name = "Label552"
        resources.ApplyResources(Me.Label554, "Label554")
        Me.Label554.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label554.ForeColor = System.Drawing.Color.Black
        Me.Label554.Name = "Label554"
        resources.ApplyResources(Me.NumericUpDown73, "NumericUpDown73")
        Me.NumericUpDown73.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown73.Name = "NumericUpDown73"
        resources.ApplyResources(Me.Label555, "Label555")
        Me.Label555.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label555.ForeColor = System.Drawing.Color.Black
        Me.Label555.Name = "Label555"
        resources.ApplyResources(Me.Label558, "Label558")
        Me.Label558.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label558.ForeColor = System.Drawing.Color.Black
        Me.Label558.Name = "Label558"
        resources.ApplyResources(Me.Label564, "Label564")
        Me.Label564.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label564.ForeColor = System.Drawing.Color.Black
        Me.Label564.Name = "Label564"
        resources.ApplyResources(Me.NumericUpDown74, "NumericUpDown74")
        Me.NumericUpDown74.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown74.Name = "NumericUpDown74"
        resources.ApplyResources(Me.Label565, "Label565")
        Me.Label565.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label565.ForeColor = System.Drawing.Color.Black
        Me.Label565.Name = "Label565"
        resources.ApplyResources(Me.NumericUpDown75, "NumericUpDown75")
        Me.NumericUpDown75.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown75.Name = "NumericUpDown75"
        resources.ApplyResources(Me.Label566, "Label566")
        Me.Label566.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label566.ForeColor = System.Drawing.Color.Black
        Me.Label566.Name = "Label566"
        Me.NumericUpDown76.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.NumericUpDown76, "NumericUpDown76")
        Me.NumericUpDown76.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDown76.Name = "NumericUpDown76"
        Me.TabPage48.Controls.Add(Me.Label567)
        Me.TabPage48.Controls.Add(Me.NumericUpDown77)
        Me.TabPage48.Controls.Add(Me.Label568)
        Me.TabPage48.Controls.Add(Me.Label569)
        Me.TabPage48.Controls.Add(Me.NumericUpDown78)
        Me.TabPage48.Controls.Add(Me.NumericUpDown79)
        Me.TabPage48.Controls.Add(Me.Label570)
        Me.TabPage48.Controls.Add(Me.NumericUpDown80)
        Me.TabPage48.Controls.Add(Me.Label571)
        Me.TabPage48.Controls.Add(Me.Label572)
        Me.TabPage48.Controls.Add(Me.Label573)
        Me.TabPage48.Controls.Add(Me.NumericUpDown81)
        Me.TabPage48.Controls.Add(Me.Label574)
        Me.TabPage48.Controls.Add(Me.Label575)
        Me.TabPage48.Controls.Add(Me.Label576)
        Me.TabPage48.Controls.Add(Me.NumericUpDown82)
        Me.TabPage48.Controls.Add(Me.Label577)
        Me.TabPage48.Controls.Add(Me.NumericUpDown83)
        Me.TabPage48.Controls.Add(Me.Label578)
        Me.TabPage48.Controls.Add(Me.NumericUpDown84)
        resources.ApplyResources(Me.TabPage48, "TabPage48")
        Me.TabPage48.Name = "TabPage48"
        Me.TabPage48.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label567, "Label567")
        Me.Label567.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label567.ForeColor = System.Drawing.Color.Black
        Me.Label567.Name = "Label567"
        resources.ApplyResources(Me.NumericUpDown77, "NumericUpDown77")
        Me.NumericUpDown77.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown77.Name = "NumericUpDown77"
        resources.ApplyResources(Me.Label568, "Label568")
        Me.Label568.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label568.ForeColor = System.Drawing.Color.Black
        Me.Label568.Name = "Label568"
        resources.ApplyResources(Me.Label569, "Label569")
        Me.Label569.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label569.ForeColor = System.Drawing.Color.Black
        Me.Label569.Name = "Label569"
        resources.ApplyResources(Me.NumericUpDown78, "NumericUpDown78")
        Me.NumericUpDown78.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown78.Name = "NumericUpDown78"
        resources.ApplyResources(Me.NumericUpDown79, "NumericUpDown79")
        Me.NumericUpDown79.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown79.Name = "NumericUpDown79"
        resources.ApplyResources(Me.Label570, "Label570")
        Me.Label570.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label570.ForeColor = System.Drawing.Color.Black
        Me.Label570.Name = "Label570"
        resources.ApplyResources(Me.NumericUpDown80, "NumericUpDown80")
        Me.NumericUpDown80.Name = "NumericUpDown80"
        resources.ApplyResources(Me.Label571, "Label571")
        Me.Label571.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label571.ForeColor = System.Drawing.Color.Black
        Me.Label571.Name = "Label571"
        resources.ApplyResources(Me.Label572, "Label572")
        Me.Label572.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label572.ForeColor = System.Drawing.Color.Black
        Me.Label572.Name = "Label572"
        resources.ApplyResources(Me.Label573, "Label573")
        Me.Label573.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label573.ForeColor = System.Drawing.Color.Black
        Me.Label573.Name = "Label573"
        resources.ApplyResources(Me.NumericUpDown81, "NumericUpDown81")
        Me.NumericUpDown81.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown81.Name = "NumericUpDown81"
        resources.ApplyResources(Me.Label574, "Label574")
        Me.Label574.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label574.ForeColor = System.Drawing.Color.Black
        Me.Label574.Name = "Label574"
        resources.ApplyResources(Me.Label575, "Label575")
        Me.Label575.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label575.ForeColor = System.Drawing.Color.Black
        Me.Label575.Name = "Label575"
        resources.ApplyResources(Me.Label576, "Label576")
        Me.Label576.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label576.ForeColor = System.Drawing.Color.Black
        Me.Label576.Name = "Label576"
        resources.ApplyResources(Me.NumericUpDown82, "NumericUpDown82")
        Me.NumericUpDown82.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown82.Name = "NumericUpDown82"
        resources.ApplyResources(Me.Label577, "Label577")
        Me.Label577.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label577.ForeColor = System.Drawing.Color.Black
        Me.Label577.Name = "Label577"
        resources.ApplyResources(Me.NumericUpDown83, "NumericUpDown83")
        Me.NumericUpDown83.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown83.Name = "NumericUpDown83"
        resources.ApplyResources(Me.Label578, "Label578")
        Me.Label578.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label578.ForeColor = System.Drawing.Color.Black
        Me.Label578.Name = "Label578"
        Me.NumericUpDown84.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.NumericUpDown84, "NumericUpDown84")
        Me.NumericUpDown84.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDown84.Name = "NumericUpDown84"
        Me.TabPage49.Controls.Add(Me.Label579)
        Me.TabPage49.Controls.Add(Me.NumericUpDown85)
        Me.TabPage49.Controls.Add(Me.Label580)
        Me.TabPage49.Controls.Add(Me.Label581)
        Me.TabPage49.Controls.Add(Me.NumericUpDown86)
        Me.TabPage49.Controls.Add(Me.NumericUpDown87)
        Me.TabPage49.Controls.Add(Me.Label582)
        Me.TabPage49.Controls.Add(Me.NumericUpDown88)
        Me.TabPage49.Controls.Add(Me.Label583)
        Me.TabPage49.Controls.Add(Me.Label584)
        Me.TabPage49.Controls.Add(Me.Label585)
        Me.TabPage49.Controls.Add(Me.NumericUpDown89)
        Me.TabPage49.Controls.Add(Me.Label586)
        Me.TabPage49.Controls.Add(Me.Label587)
        Me.TabPage49.Controls.Add(Me.Label588)
        Me.TabPage49.Controls.Add(Me.NumericUpDown90)
        Me.TabPage49.Controls.Add(Me.Label589)
        Me.TabPage49.Controls.Add(Me.NumericUpDown91)
        Me.TabPage49.Controls.Add(Me.Label590)
        Me.TabPage49.Controls.Add(Me.NumericUpDown92)
        resources.ApplyResources(Me.TabPage49, "TabPage49")
        Me.TabPage49.Name = "TabPage49"
        Me.TabPage49.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label579, "Label579")
        Me.Label579.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label579.ForeColor = System.Drawing.Color.Black
        Me.Label579.Name = "Label579"
        resources.ApplyResources(Me.NumericUpDown85, "NumericUpDown85")
        Me.NumericUpDown85.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown85.Name = "NumericUpDown85"
        resources.ApplyResources(Me.Label580, "Label580")
        Me.Label580.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label580.ForeColor = System.Drawing.Color.Black
        Me.Label580.Name = "Label580"
        resources.ApplyResources(Me.Label581, "Label581")
        Me.Label581.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label581.ForeColor = System.Drawing.Color.Black
        Me.Label581.Name = "Label581"
        resources.ApplyResources(Me.NumericUpDown86, "NumericUpDown86")
        Me.NumericUpDown86.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown86.Name = "NumericUpDown86"
        resources.ApplyResources(Me.NumericUpDown87, "NumericUpDown87")
        Me.NumericUpDown87.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown87.Name = "NumericUpDown87"
        resources.ApplyResources(Me.Label582, "Label582")
        Me.Label582.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label582.ForeColor = System.Drawing.Color.Black
        Me.Label582.Name = "Label582"
        resources.ApplyResources(Me.NumericUpDown88, "NumericUpDown88")
        Me.NumericUpDown88.Name = "NumericUpDown88"
        resources.ApplyResources(Me.Label583, "Label583")
        Me.Label583.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label583.ForeColor = System.Drawing.Color.Black
        Me.Label583.Name = "Label583"
        resources.ApplyResources(Me.Label584, "Label584")
        Me.Label584.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label584.ForeColor = System.Drawing.Color.Black
        Me.Label584.Name = "Label584"
        resources.ApplyResources(Me.Label585, "Label585")
        Me.Label585.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label585.ForeColor = System.Drawing.Color.Black
        Me.Label585.Name = "Label585"
        resources.ApplyResources(Me.NumericUpDown89, "NumericUpDown89")
        Me.NumericUpDown89.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown89.Name = "NumericUpDown89"
        resources.ApplyResources(Me.Label586, "Label586")
        Me.Label586.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label586.ForeColor = System.Drawing.Color.Black
        Me.Label586.Name = "Label586"
        resources.ApplyResources(Me.Label587, "Label587")
        Me.Label587.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label587.ForeColor = System.Drawing.Color.Black
        Me.Label587.Name = "Label587"
        resources.ApplyResources(Me.Label588, "Label588")
        Me.Label588.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label588.ForeColor = System.Drawing.Color.Black
        Me.Label588.Name = "Label588"
        resources.ApplyResources(Me.NumericUpDown90, "NumericUpDown90")
        Me.NumericUpDown90.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown90.Name = "NumericUpDown90"
        resources.ApplyResources(Me.Label589, "Label589")
        Me.Label589.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label589.ForeColor = System.Drawing.Color.Black
        Me.Label589.Name = "Label589"
        resources.ApplyResources(Me.NumericUpDown91, "NumericUpDown91")
        Me.NumericUpDown91.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown91.Name = "NumericUpDown91"
        resources.ApplyResources(Me.Label590, "Label590")
        Me.Label590.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label590.ForeColor = System.Drawing.Color.Black
        Me.Label590.Name = "Label590"
        Me.NumericUpDown92.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.NumericUpDown92, "NumericUpDown92")
        Me.NumericUpDown92.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDown92.Name = "NumericUpDown92"
        resources.ApplyResources(Me.Label598, "Label598")
        Me.Label598.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label598.ForeColor = System.Drawing.Color.Black
        Me.Label598.Name = "Label598"
        resources.ApplyResources(Me.Label599, "Label599")
        Me.Label599.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label599.ForeColor = System.Drawing.Color.Black
        Me.Label599.Name = "Label599"
        resources.ApplyResources(Me.NumericUpDown95, "NumericUpDown95")
        Me.NumericUpDown95.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown95.Name = "NumericUpDown95"
        resources.ApplyResources(Me.Label600, "Label600")
        Me.Label600.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label600.ForeColor = System.Drawing.Color.Black
        Me.Label600.Name = "Label600"
        resources.ApplyResources(Me.NumericUpDown96, "NumericUpDown96")
        Me.NumericUpDown96.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown96.Name = "NumericUpDown96"
        resources.ApplyResources(Me.Label601, "Label601")
        Me.Label601.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label601.ForeColor = System.Drawing.Color.Black
        Me.Label601.Name = "Label601"
        Me.NumericUpDown97.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.NumericUpDown97, "NumericUpDown97")
        Me.NumericUpDown97.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDown97.Name = "NumericUpDown97"
        resources.ApplyResources(Me.Label602, "Label602")
        Me.Label602.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label602.ForeColor = System.Drawing.Color.Black
        Me.Label602.Name = "Label602"
        resources.ApplyResources(Me.Label603, "Label603")
        Me.Label603.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label603.ForeColor = System.Drawing.Color.Black
        Me.Label603.Name = "Label603"
        resources.ApplyResources(Me.NumericUpDown98, "NumericUpDown98")
        Me.NumericUpDown98.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown98.Name = "NumericUpDown98"
        resources.ApplyResources(Me.Label604, "Label604")
        Me.Label604.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label604.ForeColor = System.Drawing.Color.Black
        Me.Label604.Name = "Label604"
        resources.ApplyResources(Me.NumericUpDown100, "NumericUpDown100")
        Me.NumericUpDown100.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown100.Name = "NumericUpDown100"
        resources.ApplyResources(Me.Label605, "Label605")
        Me.Label605.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label605.ForeColor = System.Drawing.Color.Black
        Me.Label605.Name = "Label605"
        Me.NumericUpDown101.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.NumericUpDown101, "NumericUpDown101")
        Me.NumericUpDown101.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumericUpDown101.Name = "NumericUpDown101"
        resources.ApplyResources(Me.Label606, "Label606")
        Me.Label606.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label606.ForeColor = System.Drawing.Color.Black
        Me.Label606.Name = "Label606"
        resources.ApplyResources(Me.Button67, "Button67")
        Me.Button67.Name = "Button67"
        Me.Button67.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label607, "Label607")
        Me.Label607.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label607.ForeColor = System.Drawing.Color.Black
        Me.Label607.Name = "Label607"
        resources.ApplyResources(Me.NumericUpDown102, "NumericUpDown102")
        Me.NumericUpDown102.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown102.Name = "NumericUpDown102"
        resources.ApplyResources(Me.Button68, "Button68")
        Me.Button68.Name = "Button68"
        Me.Button68.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.NumericUpDown103, "NumericUpDown103")
        Me.NumericUpDown103.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown103.Name = "NumericUpDown103"
        resources.ApplyResources(Me.Label592, "Label592")
        Me.Label592.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label592.ForeColor = System.Drawing.Color.Black
        Me.Label592.Name = "Label592"
        resources.ApplyResources(Me.Label608, "Label608")
        Me.Label608.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label608.ForeColor = System.Drawing.Color.Black
        Me.Label608.Name = "Label608"
        resources.ApplyResources(Me.Label593, "Label593")
        Me.Label593.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label593.ForeColor = System.Drawing.Color.Black
        Me.Label593.Name = "Label593"
        resources.ApplyResources(Me.Label595, "Label595")
        Me.Label595.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label595.ForeColor = System.Drawing.Color.Black
        Me.Label595.Name = "Label595"
        resources.ApplyResources(Me.ComboBox52, "ComboBox52")
        Me.ComboBox52.FormattingEnabled = True
        Me.ComboBox52.Name = "ComboBox52"
        resources.ApplyResources(Me.NumericUpDown93, "NumericUpDown93")
        Me.NumericUpDown93.Name = "NumericUpDown93"
        resources.ApplyResources(Me.NumericUpDown94, "NumericUpDown94")
        Me.NumericUpDown94.Name = "NumericUpDown94"
        resources.ApplyResources(Me.Label594, "Label594")
        Me.Label594.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label594.ForeColor = System.Drawing.Color.Black
        Me.Label594.Name = "Label594"
        resources.ApplyResources(Me.Label597, "Label597")
        Me.Label597.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label597.ForeColor = System.Drawing.Color.Black
        Me.Label597.Name = "Label597"
        Me.Panel69.BackColor = System.Drawing.Color.Silver
        Me.Panel69.Controls.Add(Me.ComboBox53)
        Me.Panel69.Controls.Add(Me.Label610)
        Me.Panel69.Controls.Add(Me.ComboBox54)
        Me.Panel69.Controls.Add(Me.Label611)
        Me.Panel69.Controls.Add(Me.ComboBox55)
        Me.Panel69.Controls.Add(Me.ComboBox4)
        Me.Panel69.Controls.Add(Me.NumericUpDown51)
        Me.Panel69.Controls.Add(Me.Label596)
        Me.Panel69.Controls.Add(Me.Label500)
        Me.Panel69.Controls.Add(Me.Label612)
        Me.Panel69.Controls.Add(Me.Label501)
        Me.Panel69.Controls.Add(Me.ComboBox56)
        Me.Panel69.Controls.Add(Me.Label613)
        Me.Panel69.Controls.Add(Me.NumericUpDown52)
        Me.Panel69.Controls.Add(Me.Label502)
        Me.Panel69.Controls.Add(Me.ComboBox51)
        Me.Panel69.Controls.Add(Me.Label507)
        Me.Panel69.Controls.Add(Me.Label508)
        Me.Panel69.Controls.Add(Me.Label509)
        Me.Panel69.Controls.Add(Me.Label614)
        Me.Panel69.Controls.Add(Me.NumericUpDown104)
        Me.Panel69.Controls.Add(Me.NumericUpDown105)
        Me.Panel69.Controls.Add(Me.NumericUpDown106)
        Me.Panel69.Controls.Add(Me.Label615)
        resources.ApplyResources(Me.Panel69, "Panel69")
        Me.Panel69.Name = "Panel69"
        resources.ApplyResources(Me.ComboBox53, "ComboBox53")
        Me.ComboBox53.FormattingEnabled = True
        Me.ComboBox53.Name = "ComboBox53"
        resources.ApplyResources(Me.Label610, "Label610")
        Me.Label610.BackColor = System.Drawing.Color.Silver
        Me.Label610.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label610.Name = "Label610"
        resources.ApplyResources(Me.ComboBox54, "ComboBox54")
        Me.ComboBox54.FormattingEnabled = True
        Me.ComboBox54.Name = "ComboBox54"
        resources.ApplyResources(Me.Label611, "Label611")
        Me.Label611.BackColor = System.Drawing.Color.Silver
        Me.Label611.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label611.Name = "Label611"
        resources.ApplyResources(Me.ComboBox55, "ComboBox55")
        Me.ComboBox55.FormattingEnabled = True
        Me.ComboBox55.Name = "ComboBox55"
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Name = "ComboBox4"
        Me.NumericUpDown51.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        resources.ApplyResources(Me.NumericUpDown51, "NumericUpDown51")
        Me.NumericUpDown51.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown51.Name = "NumericUpDown51"
        resources.ApplyResources(Me.Label596, "Label596")
        Me.Label596.BackColor = System.Drawing.Color.Silver
        Me.Label596.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label596.Name = "Label596"
        resources.ApplyResources(Me.Label500, "Label500")
    End Sub

End Class
