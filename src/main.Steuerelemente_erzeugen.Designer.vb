Partial Class main
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Panel45 = New System.Windows.Forms.Panel
        Me.Label256 = New System.Windows.Forms.Label
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.Panel46 = New System.Windows.Forms.Panel
        Me.Label257 = New System.Windows.Forms.Label
        Me.Button32 = New System.Windows.Forms.Button
        Me.Label258 = New System.Windows.Forms.Label
        Me.Button33 = New System.Windows.Forms.Button
        Me.ComboBox43 = New System.Windows.Forms.ComboBox
        Me.Label259 = New System.Windows.Forms.Label
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.Label260 = New System.Windows.Forms.Label
        Me.Label261 = New System.Windows.Forms.Label
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.ComboBox44 = New System.Windows.Forms.ComboBox
        Me.Panel47 = New System.Windows.Forms.Panel
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.Label262 = New System.Windows.Forms.Label
        Me.Label263 = New System.Windows.Forms.Label
        Me.Button34 = New System.Windows.Forms.Button
        Me.ComboBox45 = New System.Windows.Forms.ComboBox
        Me.Button35 = New System.Windows.Forms.Button
        Me.Label264 = New System.Windows.Forms.Label
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.ComboBox46 = New System.Windows.Forms.ComboBox
        Me.Label265 = New System.Windows.Forms.Label
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.Label266 = New System.Windows.Forms.Label
        Me.Panel48 = New System.Windows.Forms.Panel
        Me.Label267 = New System.Windows.Forms.Label
        Me.TabPage16 = New System.Windows.Forms.TabPage
        Me.Panel49 = New System.Windows.Forms.Panel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Button36 = New System.Windows.Forms.Button
        Me.Button37 = New System.Windows.Forms.Button
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Panel50 = New System.Windows.Forms.Panel
        Me.Label268 = New System.Windows.Forms.Label
        Me.TabPage17 = New System.Windows.Forms.TabPage
        Me.Panel51 = New System.Windows.Forms.Panel
        Me.Label269 = New System.Windows.Forms.Label
        Me.Label270 = New System.Windows.Forms.Label
        Me.Panel52 = New System.Windows.Forms.Panel
        Me.Label271 = New System.Windows.Forms.Label
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.Label272 = New System.Windows.Forms.Label
        Me.Label273 = New System.Windows.Forms.Label
        Me.ComboBox47 = New System.Windows.Forms.ComboBox
        Me.Label274 = New System.Windows.Forms.Label
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.Button38 = New System.Windows.Forms.Button
        Me.TextBox37 = New System.Windows.Forms.TextBox
        Me.TextBox38 = New System.Windows.Forms.TextBox
        Me.Label275 = New System.Windows.Forms.Label
        Me.ComboBox48 = New System.Windows.Forms.ComboBox
        Me.Button39 = New System.Windows.Forms.Button
        Me.Panel53 = New System.Windows.Forms.Panel
        Me.Label276 = New System.Windows.Forms.Label
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.Button40 = New System.Windows.Forms.Button
        Me.Panel54 = New System.Windows.Forms.Panel
        Me.Label277 = New System.Windows.Forms.Label
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.TabPage19 = New System.Windows.Forms.TabPage
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.Button41 = New System.Windows.Forms.Button
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Button42 = New System.Windows.Forms.Button
        Me.Label278 = New System.Windows.Forms.Label
        Me.NumericUpDown48 = New System.Windows.Forms.NumericUpDown
        Me.Button43 = New System.Windows.Forms.Button
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.Label279 = New System.Windows.Forms.Label
        Me.Label280 = New System.Windows.Forms.Label
        Me.ComboBox49 = New System.Windows.Forms.ComboBox
        Me.Button44 = New System.Windows.Forms.Button
        Me.ComboBox50 = New System.Windows.Forms.ComboBox
        Me.Label281 = New System.Windows.Forms.Label
        Me.NumericUpDown49 = New System.Windows.Forms.NumericUpDown
        Me.Label282 = New System.Windows.Forms.Label
        Me.NumericUpDown50 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.Panel55 = New System.Windows.Forms.Panel
        Me.TabPage20 = New System.Windows.Forms.TabPage
        Me.Panel56 = New System.Windows.Forms.Panel
        Me.Label283 = New System.Windows.Forms.Label
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.Label176 = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.tbName = New System.Windows.Forms.TextBox
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label627 = New System.Windows.Forms.Label
        Me.Label626 = New System.Windows.Forms.Label
        Me.Label625 = New System.Windows.Forms.Label
        Me.Werkseinstellungen = New System.Windows.Forms.Button
        Me.tb_Standardgateway = New System.Windows.Forms.TextBox
        Me.Label140 = New System.Windows.Forms.Label
        Me.ip = New System.Windows.Forms.TextBox
        Me.tb_Subnetzmaske = New System.Windows.Forms.TextBox
        Me.tb_IP_Adresse = New System.Windows.Forms.TextBox
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Label84 = New System.Windows.Forms.Label
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.Button52 = New System.Windows.Forms.Button
        Me.ListView3 = New System.Windows.Forms.ListView
        Me.Button51 = New System.Windows.Forms.Button
        Me.Button50 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Label131 = New System.Windows.Forms.Label
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Aus = New System.Windows.Forms.CheckBox
        Me.Ein = New System.Windows.Forms.CheckBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.seba = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.sekunden = New System.Windows.Forms.NumericUpDown
        Me.loeschen = New System.Windows.Forms.Button
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Schaltauswahl = New System.Windows.Forms.ComboBox
        Me.OK = New System.Windows.Forms.Button
        Me.Programm = New System.Windows.Forms.ComboBox
        Me.Montag_uhr = New System.Windows.Forms.Label
        Me.minuten = New System.Windows.Forms.NumericUpDown
        Me.Montag_doppel = New System.Windows.Forms.Label
        Me.stunden = New System.Windows.Forms.NumericUpDown
        Me.CheckBox_Montag = New System.Windows.Forms.CheckBox
        Me.CheckBox_Mittwoch = New System.Windows.Forms.CheckBox
        Me.CheckBox_Donnerstag = New System.Windows.Forms.CheckBox
        Me.CheckBox_Freitag = New System.Windows.Forms.CheckBox
        Me.CheckBox_Samstag = New System.Windows.Forms.CheckBox
        Me.CheckBox_Sonntag = New System.Windows.Forms.CheckBox
        Me.CheckBox_Dienstag = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabPage21 = New System.Windows.Forms.TabPage
        Me.PbKwProtokollLaden = New System.Windows.Forms.ProgressBar
        Me.BtnKwProtSpeichernTxt = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Button48 = New System.Windows.Forms.Button
        Me.Button59 = New System.Windows.Forms.Button
        Me.Button58 = New System.Windows.Forms.Button
        Me.ListView4 = New System.Windows.Forms.ListView
        Me.Panel62 = New System.Windows.Forms.Panel
        Me.TextBox888 = New System.Windows.Forms.TextBox
        Me.Label481 = New System.Windows.Forms.Label
        Me.TabPage37 = New System.Windows.Forms.TabPage
        Me.Panel63 = New System.Windows.Forms.Panel
        Me.btEinfuegen_W_H = New System.Windows.Forms.Button
        Me.btEinfuegen_T_H = New System.Windows.Forms.Button
        Me.btKopieren_W_H = New System.Windows.Forms.Button
        Me.btKopieren_T_H = New System.Windows.Forms.Button
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage38 = New System.Windows.Forms.TabPage
        Me.Label491 = New System.Windows.Forms.Label
        Me.Label492 = New System.Windows.Forms.Label
        Me.nud_Startzeit_1Intervall_Sekunden_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.Label493 = New System.Windows.Forms.Label
        Me.nud_Startzeit_1Intervall_Minuten_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.Label494 = New System.Windows.Forms.Label
        Me.nud_Startzeit_1Intervall_Stunden_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.TabPage39 = New System.Windows.Forms.TabPage
        Me.Label503 = New System.Windows.Forms.Label
        Me.Label504 = New System.Windows.Forms.Label
        Me.nud_Startzeit_2Intervall_Sekunden_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.Label505 = New System.Windows.Forms.Label
        Me.nud_Startzeit_2Intervall_Minuten_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.Label506 = New System.Windows.Forms.Label
        Me.nud_Startzeit_2Intervall_Stunden_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.TabPage40 = New System.Windows.Forms.TabPage
        Me.Label515 = New System.Windows.Forms.Label
        Me.Label516 = New System.Windows.Forms.Label
        Me.nud_Startzeit_3Intervall_Sekunden_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.Label517 = New System.Windows.Forms.Label
        Me.nud_Startzeit_3Intervall_Minuten_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.Label518 = New System.Windows.Forms.Label
        Me.nud_Startzeit_3Intervall_Stunden_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.TabPage41 = New System.Windows.Forms.TabPage
        Me.Label527 = New System.Windows.Forms.Label
        Me.Label528 = New System.Windows.Forms.Label
        Me.nud_Startzeit_4Intervall_Sekunden_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.Label529 = New System.Windows.Forms.Label
        Me.nud_Startzeit_4Intervall_Minuten_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.Label530 = New System.Windows.Forms.Label
        Me.nud_Startzeit_4Intervall_Stunden_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.TabPage42 = New System.Windows.Forms.TabPage
        Me.Label539 = New System.Windows.Forms.Label
        Me.Label540 = New System.Windows.Forms.Label
        Me.nud_Startzeit_5Intervall_Sekunden_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.Label541 = New System.Windows.Forms.Label
        Me.nud_Startzeit_5Intervall_Minuten_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.Label542 = New System.Windows.Forms.Label
        Me.nud_Startzeit_5Intervall_Stunden_Entwaesserung = New System.Windows.Forms.NumericUpDown
        Me.Button61 = New System.Windows.Forms.Button
        Me.Button62 = New System.Windows.Forms.Button
        Me.Label556 = New System.Windows.Forms.Label
        Me.cb_Geberit_Wochentag_Entwaesserung = New System.Windows.Forms.ComboBox
        Me.Panel64 = New System.Windows.Forms.Panel
        Me.Label560 = New System.Windows.Forms.Label
        Me.Button63 = New System.Windows.Forms.Button
        Me.Panel65 = New System.Windows.Forms.Panel
        Me.Label559 = New System.Windows.Forms.Label
        Me.cb_Geberit_Nummer_Entwaesserung = New System.Windows.Forms.ComboBox
        Me.Label561 = New System.Windows.Forms.Label
        Me.tb_Geberit_Kommentar_Entwaesserung = New System.Windows.Forms.TextBox
        Me.Label562 = New System.Windows.Forms.Label
        Me.Label563 = New System.Windows.Forms.Label
        Me.tb_Geberit_Name_Entwaesserung = New System.Windows.Forms.TextBox
        Me.cb_Geberit_Kanal_Nummer_Entwaesserung = New System.Windows.Forms.ComboBox
        Me.Button64 = New System.Windows.Forms.Button
        Me.TabPage43 = New System.Windows.Forms.TabPage
        Me.Panel67 = New System.Windows.Forms.Panel
        Me.Label486 = New System.Windows.Forms.Label
        Me.txt = New System.Windows.Forms.TextBox
        Me.Button53 = New System.Windows.Forms.Button
        Me.Button65 = New System.Windows.Forms.Button
        Me.btnTest = New System.Windows.Forms.Button
        Me.btnInBuffer = New System.Windows.Forms.Button
        Me.Label495 = New System.Windows.Forms.Label
        Me.chkEvents = New System.Windows.Forms.CheckBox
        Me.txtBytes2Read = New System.Windows.Forms.TextBox
        Me.btnCheck = New System.Windows.Forms.Button
        Me.cboStatusLine = New System.Windows.Forms.ComboBox
        Me.lblInBuffer = New System.Windows.Forms.Label
        Me.chkAddCR = New System.Windows.Forms.CheckBox
        Me.lbHex = New System.Windows.Forms.ListBox
        Me.Button66 = New System.Windows.Forms.Button
        Me.chkDTR = New System.Windows.Forms.CheckBox
        Me.chkRTS = New System.Windows.Forms.CheckBox
        Me.chkAutorx = New System.Windows.Forms.CheckBox
        Me.Label490 = New System.Windows.Forms.Label
        Me.Label497 = New System.Windows.Forms.Label
        Me.btnTx = New System.Windows.Forms.Button
        Me.btnRx = New System.Windows.Forms.Button
        Me.txtRx = New System.Windows.Forms.TextBox
        Me.txtPortNum = New System.Windows.Forms.TextBox
        Me.btnOpenCom = New System.Windows.Forms.Button
        Me.txtTx = New System.Windows.Forms.TextBox
        Me.Label498 = New System.Windows.Forms.Label
        Me.btnCloseCom = New System.Windows.Forms.Button
        Me.Label499 = New System.Windows.Forms.Label
        Me.ch_Fehler1_SMS = New System.Windows.Forms.CheckBox
        Me.ch_Fehler8_SMS = New System.Windows.Forms.CheckBox
        Me.ch_Fehler7_SMS = New System.Windows.Forms.CheckBox
        Me.ch_Fehler6_SMS = New System.Windows.Forms.CheckBox
        Me.ch_Fehler5_SMS = New System.Windows.Forms.CheckBox
        Me.ch_Fehler4_SMS = New System.Windows.Forms.CheckBox
        Me.ch_Fehler3_SMS = New System.Windows.Forms.CheckBox
        Me.ch_Fehler2_SMS = New System.Windows.Forms.CheckBox
        Me.Label487 = New System.Windows.Forms.Label
        Me.tb_Absender_SMS = New System.Windows.Forms.TextBox
        Me.Label488 = New System.Windows.Forms.Label
        Me.tb_Empaenger_SMS = New System.Windows.Forms.TextBox
        Me.tb_Timeout_SMS = New System.Windows.Forms.TextBox
        Me.Label489 = New System.Windows.Forms.Label
        Me.tb_BaudRate_SMS = New System.Windows.Forms.TextBox
        Me.rb_Com_2_SMS = New System.Windows.Forms.RadioButton
        Me.rb_Com_1_SMS = New System.Windows.Forms.RadioButton
        Me.Label496 = New System.Windows.Forms.Label
        Me.Panel66 = New System.Windows.Forms.Panel
        Me.Label485 = New System.Windows.Forms.Label
        Me.TabPage44 = New System.Windows.Forms.TabPage
        Me.Panel68 = New System.Windows.Forms.Panel
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage45 = New System.Windows.Forms.TabPage
        Me.Label511 = New System.Windows.Forms.Label
        Me.NumericUpDown53 = New System.Windows.Forms.NumericUpDown
        Me.Label512 = New System.Windows.Forms.Label
        Me.Label513 = New System.Windows.Forms.Label
        Me.NumericUpDown54 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown55 = New System.Windows.Forms.NumericUpDown
        Me.Label514 = New System.Windows.Forms.Label
        Me.NumericUpDown56 = New System.Windows.Forms.NumericUpDown
        Me.Label519 = New System.Windows.Forms.Label
        Me.Label520 = New System.Windows.Forms.Label
        Me.Label521 = New System.Windows.Forms.Label
        Me.NumericUpDown57 = New System.Windows.Forms.NumericUpDown
        Me.Label522 = New System.Windows.Forms.Label
        Me.Label523 = New System.Windows.Forms.Label
        Me.Label524 = New System.Windows.Forms.Label
        Me.NumericUpDown58 = New System.Windows.Forms.NumericUpDown
        Me.Label525 = New System.Windows.Forms.Label
        Me.NumericUpDown59 = New System.Windows.Forms.NumericUpDown
        Me.Label526 = New System.Windows.Forms.Label
        Me.NumericUpDown60 = New System.Windows.Forms.NumericUpDown
        Me.TabPage46 = New System.Windows.Forms.TabPage
        Me.Label531 = New System.Windows.Forms.Label
        Me.NumericUpDown61 = New System.Windows.Forms.NumericUpDown
        Me.Label532 = New System.Windows.Forms.Label
        Me.Label533 = New System.Windows.Forms.Label
        Me.NumericUpDown62 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown63 = New System.Windows.Forms.NumericUpDown
        Me.Label534 = New System.Windows.Forms.Label
        Me.NumericUpDown64 = New System.Windows.Forms.NumericUpDown
        Me.Label535 = New System.Windows.Forms.Label
        Me.Label536 = New System.Windows.Forms.Label
        Me.Label537 = New System.Windows.Forms.Label
        Me.NumericUpDown65 = New System.Windows.Forms.NumericUpDown
        Me.Label538 = New System.Windows.Forms.Label
        Me.Label543 = New System.Windows.Forms.Label
        Me.Label544 = New System.Windows.Forms.Label
        Me.NumericUpDown66 = New System.Windows.Forms.NumericUpDown
        Me.Label545 = New System.Windows.Forms.Label
        Me.NumericUpDown67 = New System.Windows.Forms.NumericUpDown
        Me.Label546 = New System.Windows.Forms.Label
        Me.NumericUpDown68 = New System.Windows.Forms.NumericUpDown
        Me.TabPage47 = New System.Windows.Forms.TabPage
        Me.Label547 = New System.Windows.Forms.Label
        Me.NumericUpDown69 = New System.Windows.Forms.NumericUpDown
        Me.Label548 = New System.Windows.Forms.Label
        Me.Label549 = New System.Windows.Forms.Label
        Me.NumericUpDown70 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown71 = New System.Windows.Forms.NumericUpDown
        Me.Label550 = New System.Windows.Forms.Label
        Me.NumericUpDown72 = New System.Windows.Forms.NumericUpDown
        Me.Label551 = New System.Windows.Forms.Label
        Me.Label552 = New System.Windows.Forms.Label
        Me.Label554 = New System.Windows.Forms.Label
        Me.NumericUpDown73 = New System.Windows.Forms.NumericUpDown
        Me.Label555 = New System.Windows.Forms.Label
        Me.Label558 = New System.Windows.Forms.Label
        Me.Label564 = New System.Windows.Forms.Label
        Me.NumericUpDown74 = New System.Windows.Forms.NumericUpDown
        Me.Label565 = New System.Windows.Forms.Label
        Me.NumericUpDown75 = New System.Windows.Forms.NumericUpDown
        Me.Label566 = New System.Windows.Forms.Label
        Me.NumericUpDown76 = New System.Windows.Forms.NumericUpDown
        Me.TabPage48 = New System.Windows.Forms.TabPage
        Me.Label567 = New System.Windows.Forms.Label
        Me.NumericUpDown77 = New System.Windows.Forms.NumericUpDown
        Me.Label568 = New System.Windows.Forms.Label
        Me.Label569 = New System.Windows.Forms.Label
        Me.NumericUpDown78 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown79 = New System.Windows.Forms.NumericUpDown
        Me.Label570 = New System.Windows.Forms.Label
        Me.NumericUpDown80 = New System.Windows.Forms.NumericUpDown
        Me.Label571 = New System.Windows.Forms.Label
        Me.Label572 = New System.Windows.Forms.Label
        Me.Label573 = New System.Windows.Forms.Label
        Me.NumericUpDown81 = New System.Windows.Forms.NumericUpDown
        Me.Label574 = New System.Windows.Forms.Label
        Me.Label575 = New System.Windows.Forms.Label
        Me.Label576 = New System.Windows.Forms.Label
        Me.NumericUpDown82 = New System.Windows.Forms.NumericUpDown
        Me.Label577 = New System.Windows.Forms.Label
        Me.NumericUpDown83 = New System.Windows.Forms.NumericUpDown
        Me.Label578 = New System.Windows.Forms.Label
        Me.NumericUpDown84 = New System.Windows.Forms.NumericUpDown
        Me.TabPage49 = New System.Windows.Forms.TabPage
        Me.Label579 = New System.Windows.Forms.Label
        Me.NumericUpDown85 = New System.Windows.Forms.NumericUpDown
        Me.Label580 = New System.Windows.Forms.Label
        Me.Label581 = New System.Windows.Forms.Label
        Me.NumericUpDown86 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown87 = New System.Windows.Forms.NumericUpDown
        Me.Label582 = New System.Windows.Forms.Label
        Me.NumericUpDown88 = New System.Windows.Forms.NumericUpDown
        Me.Label583 = New System.Windows.Forms.Label
        Me.Label584 = New System.Windows.Forms.Label
        Me.Label585 = New System.Windows.Forms.Label
        Me.NumericUpDown89 = New System.Windows.Forms.NumericUpDown
        Me.Label586 = New System.Windows.Forms.Label
        Me.Label587 = New System.Windows.Forms.Label
        Me.Label588 = New System.Windows.Forms.Label
        Me.NumericUpDown90 = New System.Windows.Forms.NumericUpDown
        Me.Label589 = New System.Windows.Forms.Label
        Me.NumericUpDown91 = New System.Windows.Forms.NumericUpDown
        Me.Label590 = New System.Windows.Forms.Label
        Me.NumericUpDown92 = New System.Windows.Forms.NumericUpDown
        Me.Label598 = New System.Windows.Forms.Label
        Me.Label599 = New System.Windows.Forms.Label
        Me.NumericUpDown95 = New System.Windows.Forms.NumericUpDown
        Me.Label600 = New System.Windows.Forms.Label
        Me.NumericUpDown96 = New System.Windows.Forms.NumericUpDown
        Me.Label601 = New System.Windows.Forms.Label
        Me.NumericUpDown97 = New System.Windows.Forms.NumericUpDown
        Me.Label602 = New System.Windows.Forms.Label
        Me.Label603 = New System.Windows.Forms.Label
        Me.NumericUpDown98 = New System.Windows.Forms.NumericUpDown
        Me.Label604 = New System.Windows.Forms.Label
        Me.NumericUpDown100 = New System.Windows.Forms.NumericUpDown
        Me.Label605 = New System.Windows.Forms.Label
        Me.NumericUpDown101 = New System.Windows.Forms.NumericUpDown
        Me.Label606 = New System.Windows.Forms.Label
        Me.Button67 = New System.Windows.Forms.Button
        Me.Label607 = New System.Windows.Forms.Label
        Me.NumericUpDown102 = New System.Windows.Forms.NumericUpDown
        Me.Button68 = New System.Windows.Forms.Button
        Me.NumericUpDown103 = New System.Windows.Forms.NumericUpDown
        Me.Label592 = New System.Windows.Forms.Label
        Me.Label608 = New System.Windows.Forms.Label
        Me.Label593 = New System.Windows.Forms.Label
        Me.Label595 = New System.Windows.Forms.Label
        Me.ComboBox52 = New System.Windows.Forms.ComboBox
        Me.NumericUpDown93 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown94 = New System.Windows.Forms.NumericUpDown
        Me.Label594 = New System.Windows.Forms.Label
        Me.Label597 = New System.Windows.Forms.Label
        Me.Panel69 = New System.Windows.Forms.Panel
        Me.ComboBox53 = New System.Windows.Forms.ComboBox
        Me.Label610 = New System.Windows.Forms.Label
        Me.ComboBox54 = New System.Windows.Forms.ComboBox
        Me.Label611 = New System.Windows.Forms.Label
        Me.ComboBox55 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.NumericUpDown51 = New System.Windows.Forms.NumericUpDown
        Me.Label596 = New System.Windows.Forms.Label
        Me.Label500 = New System.Windows.Forms.Label
        Me.Label612 = New System.Windows.Forms.Label
        Me.Label501 = New System.Windows.Forms.Label
        Me.ComboBox56 = New System.Windows.Forms.ComboBox
        Me.Label613 = New System.Windows.Forms.Label
        Me.NumericUpDown52 = New System.Windows.Forms.NumericUpDown
        Me.Label502 = New System.Windows.Forms.Label
        Me.ComboBox51 = New System.Windows.Forms.ComboBox
        Me.Label507 = New System.Windows.Forms.Label
        Me.Label508 = New System.Windows.Forms.Label
        Me.Label509 = New System.Windows.Forms.Label
        Me.Label614 = New System.Windows.Forms.Label
        Me.NumericUpDown104 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown105 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown106 = New System.Windows.Forms.NumericUpDown
        Me.Label615 = New System.Windows.Forms.Label
        Me.Button69 = New System.Windows.Forms.Button
        Me.Button70 = New System.Windows.Forms.Button
        Me.Panel70 = New System.Windows.Forms.Panel
        Me.Label609 = New System.Windows.Forms.Label
        Me.ComboBox57 = New System.Windows.Forms.ComboBox
        Me.Label616 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label618 = New System.Windows.Forms.Label
        Me.Label619 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.ComboBox58 = New System.Windows.Forms.ComboBox
        Me.Panel71 = New System.Windows.Forms.Panel
        Me.Label617 = New System.Windows.Forms.Label
        Me.TabPage50 = New System.Windows.Forms.TabPage
        Me.PbWwProtokollLaden = New System.Windows.Forms.ProgressBar
        Me.btnWWProtSpeichernTxt = New System.Windows.Forms.Button
        Me.ProgressBar4 = New System.Windows.Forms.ProgressBar
        Me.Button76 = New System.Windows.Forms.Button
        Me.Button77 = New System.Windows.Forms.Button
        Me.ListView7 = New System.Windows.Forms.ListView
        Me.Panel75 = New System.Windows.Forms.Panel
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.Label557 = New System.Windows.Forms.Label
        Me.Button78 = New System.Windows.Forms.Button
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.DataSet1 = New System.Data.DataSet
        Me.Stoermeldungen = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        Me.Label130 = New System.Windows.Forms.Label
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label17 = New System.Windows.Forms.Label
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.TWK_Uebersicht = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.Button11 = New System.Windows.Forms.Button
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Label96 = New System.Windows.Forms.Label
        Me.Button12 = New System.Windows.Forms.Button
        Me.Label104 = New System.Windows.Forms.Label
        Me.Button13 = New System.Windows.Forms.Button
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.Button14 = New System.Windows.Forms.Button
        Me.Label110 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Label112 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.Button15 = New System.Windows.Forms.Button
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Label124 = New System.Windows.Forms.Label
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label125 = New System.Windows.Forms.Label
        Me.Button17 = New System.Windows.Forms.Button
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.Button18 = New System.Windows.Forms.Button
        Me.Label146 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label147 = New System.Windows.Forms.Label
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Label148 = New System.Windows.Forms.Label
        Me.Button19 = New System.Windows.Forms.Button
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.ComboBox15 = New System.Windows.Forms.ComboBox
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Label150 = New System.Windows.Forms.Label
        Me.ComboBox16 = New System.Windows.Forms.ComboBox
        Me.Label151 = New System.Windows.Forms.Label
        Me.ComboBox17 = New System.Windows.Forms.ComboBox
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Label152 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.ComboBox18 = New System.Windows.Forms.ComboBox
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.ComboBox19 = New System.Windows.Forms.ComboBox
        Me.Label157 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label158 = New System.Windows.Forms.Label
        Me.ComboBox20 = New System.Windows.Forms.ComboBox
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.Label163 = New System.Windows.Forms.Label
        Me.Panel59 = New System.Windows.Forms.Panel
        Me.tb_HandbetriebAktiv = New System.Windows.Forms.TextBox
        Me.Label484 = New System.Windows.Forms.Label
        Me.Label483 = New System.Windows.Forms.Label
        Me.Zeit = New System.Windows.Forms.TextBox
        Me.Datum = New System.Windows.Forms.TextBox
        Me.Label482 = New System.Windows.Forms.Label
        Me.Panel61 = New System.Windows.Forms.Panel
        Me.Panel81 = New System.Windows.Forms.Panel
        Me.Label634 = New System.Windows.Forms.Label
        Me.SaveFileDialog3 = New System.Windows.Forms.SaveFileDialog
        Me.ftpThread = New System.Windows.Forms.Timer(Me.components)
        Me.sms = New System.Windows.Forms.Timer(Me.components)
        Me.Process1 = New System.Diagnostics.Process
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.ProgressBar_TWK = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.Button60 = New System.Windows.Forms.Button
        Me.Button71 = New System.Windows.Forms.Button
        Me.Button72 = New System.Windows.Forms.Button
        Me.ListView5 = New System.Windows.Forms.ListView
        Me.Panel73 = New System.Windows.Forms.Panel
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label510 = New System.Windows.Forms.Label
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar
        Me.Button73 = New System.Windows.Forms.Button
        Me.Button74 = New System.Windows.Forms.Button
        Me.Button75 = New System.Windows.Forms.Button
        Me.ListView6 = New System.Windows.Forms.ListView
        Me.Panel74 = New System.Windows.Forms.Panel
        Me.TextBox40 = New System.Windows.Forms.TextBox
        Me.Label553 = New System.Windows.Forms.Label
        Me.ProgressBar_TWW = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label1349 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.Button1000 = New System.Windows.Forms.Button
        Me.Label623 = New System.Windows.Forms.Label
        Me.Label1341 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.Button79 = New System.Windows.Forms.Button
        Me.Label624 = New System.Windows.Forms.Label
        Me.TWW_Uebersicht = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog2 = New System.Windows.Forms.PageSetupDialog
        Me.TreeView2 = New System.Windows.Forms.TreeView
        Me.Blinken = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.tUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.PC_Datum = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.tab.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.GbVolSensorFrequenz.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.gbTemperaturSensorKw.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage51.SuspendLayout()
        CType(Me.nud_Startzeit_1Intervall_Sekunden_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_1Intervall_Minuten_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_1Intervall_Stunden_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage52.SuspendLayout()
        CType(Me.nud_Startzeit_2Intervall_Sekunden_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_2Intervall_Minuten_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_2Intervall_Stunden_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage53.SuspendLayout()
        CType(Me.nud_Startzeit_3Intervall_Sekunden_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_3Intervall_Minuten_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_3Intervall_Stunden_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage54.SuspendLayout()
        CType(Me.nud_Startzeit_4Intervall_Sekunden_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_4Intervall_Minuten_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_4Intervall_Stunden_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage55.SuspendLayout()
        CType(Me.nud_Startzeit_5Intervall_Sekunden_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_5Intervall_Minuten_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_5Intervall_Stunden_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage56.SuspendLayout()
        CType(Me.nud_Startzeit_6Intervall_Sekunden_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_6Intervall_Minuten_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_6Intervall_Stunden_SensorenWW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel79.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.tb_Thermische_SensorWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Min_SensorWW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Max_SensorWW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel18.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nud_Sperrzeit_Start_Sekunden_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Sperrzeit_Start_MInuten_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Sperrzeit_Start_Stunden_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Sperrzeit_End_Sekunden_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Sperrzeit_End_Minuten_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Sperrzeit_End_Stunden_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Temperatur_Stopp_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Temperatur_Start_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Zeiten_A_Ventile.SuspendLayout()
        Me.TabPage36.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Sekunden_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Stunden_1Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage22.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Sekunden_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Stunden_2Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage23.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Startzeit_sekunden_a_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Stunden_3Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage24.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_4Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_4Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_4Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_4Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_4Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Startzeit_sekunden_a_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_4Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Startzeit_stunden_a_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage25.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_5Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_5Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_5Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_5Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_5Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Startzeit_sekunden_a_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_5Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Stunden_5Intervall_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.nud_Routine_Dauer_Sekunden_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Routine_Dauer_Minuten_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Routine_Startzeit_Minuten_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Routine_Startzeit_Stunden_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Routine_Startzeit_Sekunden_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.zeiten_b.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_1Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_1Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_1Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Sekunden_1Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_1Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Stunden_1Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage27.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_2Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_2Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_2Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Sekunden_2Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_2Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Stunden_2Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage28.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_3Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_3Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_3Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Sekunden_3Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_3Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Stunden_3Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage29.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_4Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_4Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_4Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Sekunden_4Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_4Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Stunden_4Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage30.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_5Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_5Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_5Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Sekunden_5Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_5Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Stunden_5Intervall_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.Routine_Dauer_sekunden_b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Routine_Dauer_minuten_b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Routine_Startzeit_minuten_b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Routine_Startzeit_stunden_b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Routine_Startzeit_sekunden_b, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.nud_Sperrzeit_Start_Sekunden_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Sperrzeit_Start_Minuten_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Sperrzeit_Start_Stunden_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Sperrzeit_End_Sekunden_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Sperrzeit_End_Minuten_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Sperrzeit_End_Stunden_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Temperatur_Stopp_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Temperatur_Start_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Zeiten_c.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_1Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_1Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_1Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_1Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_1Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Sekunden_1Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_1Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Stunden_1Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage32.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_2Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_2Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_2Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_2Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_2Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Sekunden_2Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_2Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Startzeit_stunden_c_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage33.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_3Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_3Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_3Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_3Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_3Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Sekunden_3Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_3Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Startzeit_stunden_c_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage34.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_4Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_4Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_4Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_4Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_4Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Sekunden_4Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_4Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Startzeit_stunden_c_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage35.SuspendLayout()
        CType(Me.nud_Dauer_Sekunden_5Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Sekunden_5Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_maxSpuelzeit_Minuten_5Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Spuelmenge_5Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Dauer_Minuten_5Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Sekunden_5Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Startzeit_Minuten_5Intervall_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Startzeit_stunden_c_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.nud_Routine_Dauer_Sekunden_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Routine_Dauer_Minuten_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Routine_Startzeit_Minuten_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Routine_Startzeit_Stunden_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Routine_Startzeit_Sekunden_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.email.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel60.SuspendLayout()
        CType(Me.nud_Oeffnungzeit_B_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel30.SuspendLayout()
        CType(Me.nud_Oeffnungzeit_C_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        CType(Me.nud_Oeffnungzeit_A_Ventile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel31.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel33.SuspendLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
    End Sub

End Class
