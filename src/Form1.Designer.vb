Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboNormal = New System.Windows.Forms.ComboBox()
        Me.btnNormal = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtIEf = New System.Windows.Forms.TextBox()
        Me.txtIEm = New System.Windows.Forms.TextBox()
        Me.txtIEa = New System.Windows.Forms.TextBox()
        Me.txtIEs = New System.Windows.Forms.TextBox()
        Me.cboKFf = New System.Windows.Forms.ComboBox()
        Me.cboKFm = New System.Windows.Forms.ComboBox()
        Me.cboKFa = New System.Windows.Forms.ComboBox()
        Me.cboKFs = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboZielMin = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboZielMax = New System.Windows.Forms.ComboBox()
        Me.cboEinheit = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelferleinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BOTDosissteigerungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsulinDosisrechnerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtInsF = New System.Windows.Forms.TextBox()
        Me.txtInsM = New System.Windows.Forms.TextBox()
        Me.txtInsA = New System.Windows.Forms.TextBox()
        Me.txtInsS = New System.Windows.Forms.TextBox()
        Me.btnfN = New System.Windows.Forms.Button()
        Me.btnmN = New System.Windows.Forms.Button()
        Me.btnaN = New System.Windows.Forms.Button()
        Me.btnsN = New System.Windows.Forms.Button()
        Me.btnBasal = New System.Windows.Forms.Button()
        Me.cboBasal = New System.Windows.Forms.ComboBox()
        Me.btnsB = New System.Windows.Forms.Button()
        Me.lblEinheit = New System.Windows.Forms.Label()
        Me.lblBZ3 = New System.Windows.Forms.Label()
        Me.lblBZ4 = New System.Windows.Forms.Label()
        Me.lblBZ5 = New System.Windows.Forms.Label()
        Me.lblBZ6 = New System.Windows.Forms.Label()
        Me.lblBZ7 = New System.Windows.Forms.Label()
        Me.lblBZ8 = New System.Windows.Forms.Label()
        Me.lblBZ9 = New System.Windows.Forms.Label()
        Me.lblBZ10 = New System.Windows.Forms.Label()
        Me.lblBZ11 = New System.Windows.Forms.Label()
        Me.lblBZ12 = New System.Windows.Forms.Label()
        Me.lblBZ13 = New System.Windows.Forms.Label()
        Me.lblBZ14 = New System.Windows.Forms.Label()
        Me.lblBZ15 = New System.Windows.Forms.Label()
        Me.lblBZ16 = New System.Windows.Forms.Label()
        Me.lblBZ17 = New System.Windows.Forms.Label()
        Me.lblBZ18 = New System.Windows.Forms.Label()
        Me.lblBZ19 = New System.Windows.Forms.Label()
        Me.lblBZ20 = New System.Windows.Forms.Label()
        Me.txtf3 = New System.Windows.Forms.TextBox()
        Me.txtf4 = New System.Windows.Forms.TextBox()
        Me.txtf5 = New System.Windows.Forms.TextBox()
        Me.txtf6 = New System.Windows.Forms.TextBox()
        Me.txtf7 = New System.Windows.Forms.TextBox()
        Me.txtf8 = New System.Windows.Forms.TextBox()
        Me.txtf9 = New System.Windows.Forms.TextBox()
        Me.txtf10 = New System.Windows.Forms.TextBox()
        Me.txtf11 = New System.Windows.Forms.TextBox()
        Me.txtf12 = New System.Windows.Forms.TextBox()
        Me.txtf13 = New System.Windows.Forms.TextBox()
        Me.txtf14 = New System.Windows.Forms.TextBox()
        Me.txtf15 = New System.Windows.Forms.TextBox()
        Me.txtf16 = New System.Windows.Forms.TextBox()
        Me.txtf17 = New System.Windows.Forms.TextBox()
        Me.txtf18 = New System.Windows.Forms.TextBox()
        Me.txtf19 = New System.Windows.Forms.TextBox()
        Me.txtm19 = New System.Windows.Forms.TextBox()
        Me.txtm18 = New System.Windows.Forms.TextBox()
        Me.txtm17 = New System.Windows.Forms.TextBox()
        Me.txtm16 = New System.Windows.Forms.TextBox()
        Me.txtm15 = New System.Windows.Forms.TextBox()
        Me.txtm14 = New System.Windows.Forms.TextBox()
        Me.txtm13 = New System.Windows.Forms.TextBox()
        Me.txtm12 = New System.Windows.Forms.TextBox()
        Me.txtm11 = New System.Windows.Forms.TextBox()
        Me.txtm10 = New System.Windows.Forms.TextBox()
        Me.txtm9 = New System.Windows.Forms.TextBox()
        Me.txtm8 = New System.Windows.Forms.TextBox()
        Me.txtm7 = New System.Windows.Forms.TextBox()
        Me.txtm6 = New System.Windows.Forms.TextBox()
        Me.txtm5 = New System.Windows.Forms.TextBox()
        Me.txtm4 = New System.Windows.Forms.TextBox()
        Me.txtm3 = New System.Windows.Forms.TextBox()
        Me.txta19 = New System.Windows.Forms.TextBox()
        Me.txta18 = New System.Windows.Forms.TextBox()
        Me.txta17 = New System.Windows.Forms.TextBox()
        Me.txta16 = New System.Windows.Forms.TextBox()
        Me.txta15 = New System.Windows.Forms.TextBox()
        Me.txta14 = New System.Windows.Forms.TextBox()
        Me.txta13 = New System.Windows.Forms.TextBox()
        Me.txta12 = New System.Windows.Forms.TextBox()
        Me.txta11 = New System.Windows.Forms.TextBox()
        Me.txta10 = New System.Windows.Forms.TextBox()
        Me.txta9 = New System.Windows.Forms.TextBox()
        Me.txta8 = New System.Windows.Forms.TextBox()
        Me.txta7 = New System.Windows.Forms.TextBox()
        Me.txta6 = New System.Windows.Forms.TextBox()
        Me.txta5 = New System.Windows.Forms.TextBox()
        Me.txta4 = New System.Windows.Forms.TextBox()
        Me.txta3 = New System.Windows.Forms.TextBox()
        Me.txts19 = New System.Windows.Forms.TextBox()
        Me.txts18 = New System.Windows.Forms.TextBox()
        Me.txts17 = New System.Windows.Forms.TextBox()
        Me.txts16 = New System.Windows.Forms.TextBox()
        Me.txts15 = New System.Windows.Forms.TextBox()
        Me.txts14 = New System.Windows.Forms.TextBox()
        Me.txts13 = New System.Windows.Forms.TextBox()
        Me.txts12 = New System.Windows.Forms.TextBox()
        Me.txts11 = New System.Windows.Forms.TextBox()
        Me.txts10 = New System.Windows.Forms.TextBox()
        Me.txts9 = New System.Windows.Forms.TextBox()
        Me.txts8 = New System.Windows.Forms.TextBox()
        Me.txts7 = New System.Windows.Forms.TextBox()
        Me.txts6 = New System.Windows.Forms.TextBox()
        Me.txts5 = New System.Windows.Forms.TextBox()
        Me.txts4 = New System.Windows.Forms.TextBox()
        Me.txts3 = New System.Windows.Forms.TextBox()
        Me.txts20 = New System.Windows.Forms.TextBox()
        Me.txta20 = New System.Windows.Forms.TextBox()
        Me.txtm20 = New System.Windows.Forms.TextBox()
        Me.txtf20 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnBerechnen = New System.Windows.Forms.Button()
        Me.btnErstellen = New System.Windows.Forms.Button()
        Me.btnPlusf = New System.Windows.Forms.Button()
        Me.btnMinusf = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtNormal = New System.Windows.Forms.TextBox()
        Me.btnCancelNormal = New System.Windows.Forms.Button()
        Me.btnSaveNormal = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtBasal = New System.Windows.Forms.TextBox()
        Me.btnCancelBasal = New System.Windows.Forms.Button()
        Me.btnSaveBasal = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.InsulinBeiCortisonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 191)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "prandiales Insulin:"
        '
        'cboNormal
        '
        Me.cboNormal.FormattingEnabled = True
        Me.cboNormal.Location = New System.Drawing.Point(12, 211)
        Me.cboNormal.Name = "cboNormal"
        Me.cboNormal.Size = New System.Drawing.Size(122, 24)
        Me.cboNormal.TabIndex = 1
        '
        'btnNormal
        '
        Me.btnNormal.Location = New System.Drawing.Point(140, 212)
        Me.btnNormal.Name = "btnNormal"
        Me.btnNormal.Size = New System.Drawing.Size(44, 23)
        Me.btnNormal.TabIndex = 11
        Me.btnNormal.Text = "edit"
        Me.btnNormal.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(229, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 17)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Früh"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(365, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 17)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Mittag"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(502, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 17)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Abend"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(638, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 17)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Spät"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(196, 17)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Insulindosis bei normalem BZ:"
        '
        'txtIEf
        '
        Me.txtIEf.Location = New System.Drawing.Point(232, 107)
        Me.txtIEf.Name = "txtIEf"
        Me.txtIEf.Size = New System.Drawing.Size(58, 22)
        Me.txtIEf.TabIndex = 17
        '
        'txtIEm
        '
        Me.txtIEm.Location = New System.Drawing.Point(368, 107)
        Me.txtIEm.Name = "txtIEm"
        Me.txtIEm.Size = New System.Drawing.Size(58, 22)
        Me.txtIEm.TabIndex = 18
        '
        'txtIEa
        '
        Me.txtIEa.Location = New System.Drawing.Point(505, 106)
        Me.txtIEa.Name = "txtIEa"
        Me.txtIEa.Size = New System.Drawing.Size(58, 22)
        Me.txtIEa.TabIndex = 19
        '
        'txtIEs
        '
        Me.txtIEs.Location = New System.Drawing.Point(641, 107)
        Me.txtIEs.Name = "txtIEs"
        Me.txtIEs.Size = New System.Drawing.Size(58, 22)
        Me.txtIEs.TabIndex = 20
        '
        'cboKFf
        '
        Me.cboKFf.FormattingEnabled = True
        Me.cboKFf.Items.AddRange(New Object() {"0,3", "0,5", "0,7", "1", "1,5", "2", "2,5", "3", "3,5", "4", "4,5", "5"})
        Me.cboKFf.Location = New System.Drawing.Point(232, 144)
        Me.cboKFf.Name = "cboKFf"
        Me.cboKFf.Size = New System.Drawing.Size(58, 24)
        Me.cboKFf.TabIndex = 21
        Me.cboKFf.Text = "1"
        '
        'cboKFm
        '
        Me.cboKFm.FormattingEnabled = True
        Me.cboKFm.Items.AddRange(New Object() {"0,3", "0,5", "0,7", "1", "1,5", "2", "2,5", "3", "3,5", "4", "4,5", "5"})
        Me.cboKFm.Location = New System.Drawing.Point(368, 144)
        Me.cboKFm.Name = "cboKFm"
        Me.cboKFm.Size = New System.Drawing.Size(58, 24)
        Me.cboKFm.TabIndex = 22
        Me.cboKFm.Text = "1"
        '
        'cboKFa
        '
        Me.cboKFa.FormattingEnabled = True
        Me.cboKFa.Items.AddRange(New Object() {"0,3", "0,5", "0,7", "1", "1,5", "2", "2,5", "3", "3,5", "4", "4,5", "5"})
        Me.cboKFa.Location = New System.Drawing.Point(505, 143)
        Me.cboKFa.Name = "cboKFa"
        Me.cboKFa.Size = New System.Drawing.Size(58, 24)
        Me.cboKFa.TabIndex = 23
        Me.cboKFa.Text = "1"
        '
        'cboKFs
        '
        Me.cboKFs.FormattingEnabled = True
        Me.cboKFs.Items.AddRange(New Object() {"0", "0,3", "0,5", "0,7", "1", "1,5", "2", "2,5", "3", "3,5", "4", "4,5", "5"})
        Me.cboKFs.Location = New System.Drawing.Point(641, 143)
        Me.cboKFs.Name = "cboKFs"
        Me.cboKFs.Size = New System.Drawing.Size(58, 24)
        Me.cboKFs.TabIndex = 24
        Me.cboKFs.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 147)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(192, 17)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Korrektur-Faktor (1 IE senkt):"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(704, 146)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 17)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "mmol/l"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(704, 109)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 17)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "IE"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(230, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 17)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Ziel-BZ:"
        '
        'cboZielMin
        '
        Me.cboZielMin.FormattingEnabled = True
        Me.cboZielMin.Items.AddRange(New Object() {"4", "5", "6", "7", "8", "9", "10"})
        Me.cboZielMin.Location = New System.Drawing.Point(231, 53)
        Me.cboZielMin.Name = "cboZielMin"
        Me.cboZielMin.Size = New System.Drawing.Size(55, 24)
        Me.cboZielMin.TabIndex = 29
        Me.cboZielMin.Text = "5"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(292, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 17)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "bis"
        '
        'cboZielMax
        '
        Me.cboZielMax.FormattingEnabled = True
        Me.cboZielMax.Items.AddRange(New Object() {"4", "5", "6", "7", "8", "9", "10"})
        Me.cboZielMax.Location = New System.Drawing.Point(324, 53)
        Me.cboZielMax.Name = "cboZielMax"
        Me.cboZielMax.Size = New System.Drawing.Size(55, 24)
        Me.cboZielMax.TabIndex = 31
        Me.cboZielMax.Text = "7"
        '
        'cboEinheit
        '
        Me.cboEinheit.FormattingEnabled = True
        Me.cboEinheit.Items.AddRange(New Object() {"mmol/l", "mg/dl"})
        Me.cboEinheit.Location = New System.Drawing.Point(385, 53)
        Me.cboEinheit.Name = "cboEinheit"
        Me.cboEinheit.Size = New System.Drawing.Size(74, 24)
        Me.cboEinheit.TabIndex = 32
        Me.cboEinheit.Text = "mmol/l"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.HelferleinToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(995, 28)
        Me.MenuStrip1.TabIndex = 33
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(57, 24)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(142, 26)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(142, 26)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'HelferleinToolStripMenuItem
        '
        Me.HelferleinToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BOTDosissteigerungToolStripMenuItem, Me.InsulinDosisrechnerToolStripMenuItem, Me.InsulinBeiCortisonToolStripMenuItem})
        Me.HelferleinToolStripMenuItem.Name = "HelferleinToolStripMenuItem"
        Me.HelferleinToolStripMenuItem.Size = New System.Drawing.Size(86, 24)
        Me.HelferleinToolStripMenuItem.Text = "Helferlein"
        '
        'BOTDosissteigerungToolStripMenuItem
        '
        Me.BOTDosissteigerungToolStripMenuItem.Name = "BOTDosissteigerungToolStripMenuItem"
        Me.BOTDosissteigerungToolStripMenuItem.Size = New System.Drawing.Size(223, 26)
        Me.BOTDosissteigerungToolStripMenuItem.Text = "BOT-Dosissteigerung"
        '
        'InsulinDosisrechnerToolStripMenuItem
        '
        Me.InsulinDosisrechnerToolStripMenuItem.Name = "InsulinDosisrechnerToolStripMenuItem"
        Me.InsulinDosisrechnerToolStripMenuItem.Size = New System.Drawing.Size(223, 26)
        Me.InsulinDosisrechnerToolStripMenuItem.Text = "Insulin-Dosisrechner"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(775, 191)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 17)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Basal-Insulin:"
        '
        'txtInsF
        '
        Me.txtInsF.Location = New System.Drawing.Point(231, 213)
        Me.txtInsF.Name = "txtInsF"
        Me.txtInsF.Size = New System.Drawing.Size(94, 22)
        Me.txtInsF.TabIndex = 35
        '
        'txtInsM
        '
        Me.txtInsM.Location = New System.Drawing.Point(368, 213)
        Me.txtInsM.Name = "txtInsM"
        Me.txtInsM.Size = New System.Drawing.Size(94, 22)
        Me.txtInsM.TabIndex = 36
        '
        'txtInsA
        '
        Me.txtInsA.Location = New System.Drawing.Point(505, 213)
        Me.txtInsA.Name = "txtInsA"
        Me.txtInsA.Size = New System.Drawing.Size(94, 22)
        Me.txtInsA.TabIndex = 37
        '
        'txtInsS
        '
        Me.txtInsS.Location = New System.Drawing.Point(641, 213)
        Me.txtInsS.Name = "txtInsS"
        Me.txtInsS.Size = New System.Drawing.Size(94, 22)
        Me.txtInsS.TabIndex = 38
        '
        'btnfN
        '
        Me.btnfN.Location = New System.Drawing.Point(194, 213)
        Me.btnfN.Name = "btnfN"
        Me.btnfN.Size = New System.Drawing.Size(31, 22)
        Me.btnfN.TabIndex = 39
        Me.btnfN.Text = ">"
        Me.btnfN.UseVisualStyleBackColor = True
        '
        'btnmN
        '
        Me.btnmN.Location = New System.Drawing.Point(331, 213)
        Me.btnmN.Name = "btnmN"
        Me.btnmN.Size = New System.Drawing.Size(31, 22)
        Me.btnmN.TabIndex = 40
        Me.btnmN.Text = ">"
        Me.btnmN.UseVisualStyleBackColor = True
        '
        'btnaN
        '
        Me.btnaN.Location = New System.Drawing.Point(468, 213)
        Me.btnaN.Name = "btnaN"
        Me.btnaN.Size = New System.Drawing.Size(31, 22)
        Me.btnaN.TabIndex = 41
        Me.btnaN.Text = ">"
        Me.btnaN.UseVisualStyleBackColor = True
        '
        'btnsN
        '
        Me.btnsN.Location = New System.Drawing.Point(605, 213)
        Me.btnsN.Name = "btnsN"
        Me.btnsN.Size = New System.Drawing.Size(31, 22)
        Me.btnsN.TabIndex = 42
        Me.btnsN.Text = ">"
        Me.btnsN.UseVisualStyleBackColor = True
        '
        'btnBasal
        '
        Me.btnBasal.Location = New System.Drawing.Point(906, 212)
        Me.btnBasal.Name = "btnBasal"
        Me.btnBasal.Size = New System.Drawing.Size(44, 23)
        Me.btnBasal.TabIndex = 44
        Me.btnBasal.Text = "edit"
        Me.btnBasal.UseVisualStyleBackColor = True
        '
        'cboBasal
        '
        Me.cboBasal.FormattingEnabled = True
        Me.cboBasal.Location = New System.Drawing.Point(778, 211)
        Me.cboBasal.Name = "cboBasal"
        Me.cboBasal.Size = New System.Drawing.Size(122, 24)
        Me.cboBasal.TabIndex = 43
        '
        'btnsB
        '
        Me.btnsB.Location = New System.Drawing.Point(741, 213)
        Me.btnsB.Name = "btnsB"
        Me.btnsB.Size = New System.Drawing.Size(31, 22)
        Me.btnsB.TabIndex = 45
        Me.btnsB.Text = "<"
        Me.btnsB.UseVisualStyleBackColor = True
        '
        'lblEinheit
        '
        Me.lblEinheit.AutoSize = True
        Me.lblEinheit.Location = New System.Drawing.Point(49, 246)
        Me.lblEinheit.Name = "lblEinheit"
        Me.lblEinheit.Size = New System.Drawing.Size(85, 17)
        Me.lblEinheit.TabIndex = 46
        Me.lblEinheit.Text = "BZ in mmol/l"
        Me.lblEinheit.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBZ3
        '
        Me.lblBZ3.AutoSize = True
        Me.lblBZ3.Location = New System.Drawing.Point(137, 246)
        Me.lblBZ3.Name = "lblBZ3"
        Me.lblBZ3.Size = New System.Drawing.Size(53, 17)
        Me.lblBZ3.TabIndex = 47
        Me.lblBZ3.Text = "unter 4"
        Me.lblBZ3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ4
        '
        Me.lblBZ4.AutoSize = True
        Me.lblBZ4.Location = New System.Drawing.Point(132, 274)
        Me.lblBZ4.Name = "lblBZ4"
        Me.lblBZ4.Size = New System.Drawing.Size(62, 17)
        Me.lblBZ4.TabIndex = 48
        Me.lblBZ4.Text = "4 bis 4,9"
        Me.lblBZ4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ5
        '
        Me.lblBZ5.AutoSize = True
        Me.lblBZ5.Location = New System.Drawing.Point(132, 302)
        Me.lblBZ5.Name = "lblBZ5"
        Me.lblBZ5.Size = New System.Drawing.Size(62, 17)
        Me.lblBZ5.TabIndex = 49
        Me.lblBZ5.Text = "5 bis 5,9"
        Me.lblBZ5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ6
        '
        Me.lblBZ6.AutoSize = True
        Me.lblBZ6.Location = New System.Drawing.Point(132, 330)
        Me.lblBZ6.Name = "lblBZ6"
        Me.lblBZ6.Size = New System.Drawing.Size(62, 17)
        Me.lblBZ6.TabIndex = 50
        Me.lblBZ6.Text = "6 bis 6,9"
        Me.lblBZ6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ7
        '
        Me.lblBZ7.AutoSize = True
        Me.lblBZ7.Location = New System.Drawing.Point(132, 358)
        Me.lblBZ7.Name = "lblBZ7"
        Me.lblBZ7.Size = New System.Drawing.Size(62, 17)
        Me.lblBZ7.TabIndex = 51
        Me.lblBZ7.Text = "7 bis 7,9"
        Me.lblBZ7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ8
        '
        Me.lblBZ8.AutoSize = True
        Me.lblBZ8.Location = New System.Drawing.Point(132, 386)
        Me.lblBZ8.Name = "lblBZ8"
        Me.lblBZ8.Size = New System.Drawing.Size(62, 17)
        Me.lblBZ8.TabIndex = 52
        Me.lblBZ8.Text = "8 bis 8,9"
        Me.lblBZ8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ9
        '
        Me.lblBZ9.AutoSize = True
        Me.lblBZ9.Location = New System.Drawing.Point(132, 414)
        Me.lblBZ9.Name = "lblBZ9"
        Me.lblBZ9.Size = New System.Drawing.Size(62, 17)
        Me.lblBZ9.TabIndex = 53
        Me.lblBZ9.Text = "9 bis 9,9"
        Me.lblBZ9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ10
        '
        Me.lblBZ10.AutoSize = True
        Me.lblBZ10.Location = New System.Drawing.Point(132, 442)
        Me.lblBZ10.Name = "lblBZ10"
        Me.lblBZ10.Size = New System.Drawing.Size(78, 17)
        Me.lblBZ10.TabIndex = 54
        Me.lblBZ10.Text = "10 bis 10,9"
        Me.lblBZ10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ11
        '
        Me.lblBZ11.AutoSize = True
        Me.lblBZ11.Location = New System.Drawing.Point(132, 470)
        Me.lblBZ11.Name = "lblBZ11"
        Me.lblBZ11.Size = New System.Drawing.Size(78, 17)
        Me.lblBZ11.TabIndex = 55
        Me.lblBZ11.Text = "11 bis 11,9"
        Me.lblBZ11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ12
        '
        Me.lblBZ12.AutoSize = True
        Me.lblBZ12.Location = New System.Drawing.Point(132, 498)
        Me.lblBZ12.Name = "lblBZ12"
        Me.lblBZ12.Size = New System.Drawing.Size(78, 17)
        Me.lblBZ12.TabIndex = 56
        Me.lblBZ12.Text = "12 bis 12,9"
        Me.lblBZ12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ13
        '
        Me.lblBZ13.AutoSize = True
        Me.lblBZ13.Location = New System.Drawing.Point(132, 526)
        Me.lblBZ13.Name = "lblBZ13"
        Me.lblBZ13.Size = New System.Drawing.Size(78, 17)
        Me.lblBZ13.TabIndex = 57
        Me.lblBZ13.Text = "13 bis 13,9"
        Me.lblBZ13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ14
        '
        Me.lblBZ14.AutoSize = True
        Me.lblBZ14.Location = New System.Drawing.Point(132, 554)
        Me.lblBZ14.Name = "lblBZ14"
        Me.lblBZ14.Size = New System.Drawing.Size(78, 17)
        Me.lblBZ14.TabIndex = 58
        Me.lblBZ14.Text = "14 bis 14,9"
        Me.lblBZ14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ15
        '
        Me.lblBZ15.AutoSize = True
        Me.lblBZ15.Location = New System.Drawing.Point(132, 582)
        Me.lblBZ15.Name = "lblBZ15"
        Me.lblBZ15.Size = New System.Drawing.Size(78, 17)
        Me.lblBZ15.TabIndex = 59
        Me.lblBZ15.Text = "15 bis 15,9"
        Me.lblBZ15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ16
        '
        Me.lblBZ16.AutoSize = True
        Me.lblBZ16.Location = New System.Drawing.Point(132, 610)
        Me.lblBZ16.Name = "lblBZ16"
        Me.lblBZ16.Size = New System.Drawing.Size(78, 17)
        Me.lblBZ16.TabIndex = 60
        Me.lblBZ16.Text = "16 bis 16,9"
        Me.lblBZ16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ17
        '
        Me.lblBZ17.AutoSize = True
        Me.lblBZ17.Location = New System.Drawing.Point(132, 638)
        Me.lblBZ17.Name = "lblBZ17"
        Me.lblBZ17.Size = New System.Drawing.Size(78, 17)
        Me.lblBZ17.TabIndex = 61
        Me.lblBZ17.Text = "17 bis 17,9"
        Me.lblBZ17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ18
        '
        Me.lblBZ18.AutoSize = True
        Me.lblBZ18.Location = New System.Drawing.Point(132, 666)
        Me.lblBZ18.Name = "lblBZ18"
        Me.lblBZ18.Size = New System.Drawing.Size(78, 17)
        Me.lblBZ18.TabIndex = 62
        Me.lblBZ18.Text = "18 bis 18,9"
        Me.lblBZ18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ19
        '
        Me.lblBZ19.AutoSize = True
        Me.lblBZ19.Location = New System.Drawing.Point(132, 694)
        Me.lblBZ19.Name = "lblBZ19"
        Me.lblBZ19.Size = New System.Drawing.Size(78, 17)
        Me.lblBZ19.TabIndex = 63
        Me.lblBZ19.Text = "19 bis 19,9"
        Me.lblBZ19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBZ20
        '
        Me.lblBZ20.AutoSize = True
        Me.lblBZ20.Location = New System.Drawing.Point(166, 722)
        Me.lblBZ20.Name = "lblBZ20"
        Me.lblBZ20.Size = New System.Drawing.Size(44, 17)
        Me.lblBZ20.TabIndex = 64
        Me.lblBZ20.Text = "ab 20"
        Me.lblBZ20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtf3
        '
        Me.txtf3.Location = New System.Drawing.Point(231, 243)
        Me.txtf3.Name = "txtf3"
        Me.txtf3.Size = New System.Drawing.Size(58, 22)
        Me.txtf3.TabIndex = 65
        '
        'txtf4
        '
        Me.txtf4.Location = New System.Drawing.Point(231, 271)
        Me.txtf4.Name = "txtf4"
        Me.txtf4.Size = New System.Drawing.Size(58, 22)
        Me.txtf4.TabIndex = 66
        '
        'txtf5
        '
        Me.txtf5.Location = New System.Drawing.Point(231, 299)
        Me.txtf5.Name = "txtf5"
        Me.txtf5.Size = New System.Drawing.Size(58, 22)
        Me.txtf5.TabIndex = 67
        '
        'txtf6
        '
        Me.txtf6.Location = New System.Drawing.Point(231, 327)
        Me.txtf6.Name = "txtf6"
        Me.txtf6.Size = New System.Drawing.Size(58, 22)
        Me.txtf6.TabIndex = 68
        '
        'txtf7
        '
        Me.txtf7.Location = New System.Drawing.Point(231, 355)
        Me.txtf7.Name = "txtf7"
        Me.txtf7.Size = New System.Drawing.Size(58, 22)
        Me.txtf7.TabIndex = 69
        '
        'txtf8
        '
        Me.txtf8.Location = New System.Drawing.Point(231, 383)
        Me.txtf8.Name = "txtf8"
        Me.txtf8.Size = New System.Drawing.Size(58, 22)
        Me.txtf8.TabIndex = 70
        '
        'txtf9
        '
        Me.txtf9.Location = New System.Drawing.Point(231, 411)
        Me.txtf9.Name = "txtf9"
        Me.txtf9.Size = New System.Drawing.Size(58, 22)
        Me.txtf9.TabIndex = 71
        '
        'txtf10
        '
        Me.txtf10.Location = New System.Drawing.Point(231, 439)
        Me.txtf10.Name = "txtf10"
        Me.txtf10.Size = New System.Drawing.Size(58, 22)
        Me.txtf10.TabIndex = 72
        '
        'txtf11
        '
        Me.txtf11.Location = New System.Drawing.Point(231, 467)
        Me.txtf11.Name = "txtf11"
        Me.txtf11.Size = New System.Drawing.Size(58, 22)
        Me.txtf11.TabIndex = 73
        '
        'txtf12
        '
        Me.txtf12.Location = New System.Drawing.Point(231, 495)
        Me.txtf12.Name = "txtf12"
        Me.txtf12.Size = New System.Drawing.Size(58, 22)
        Me.txtf12.TabIndex = 74
        '
        'txtf13
        '
        Me.txtf13.Location = New System.Drawing.Point(231, 523)
        Me.txtf13.Name = "txtf13"
        Me.txtf13.Size = New System.Drawing.Size(58, 22)
        Me.txtf13.TabIndex = 75
        '
        'txtf14
        '
        Me.txtf14.Location = New System.Drawing.Point(231, 551)
        Me.txtf14.Name = "txtf14"
        Me.txtf14.Size = New System.Drawing.Size(58, 22)
        Me.txtf14.TabIndex = 76
        '
        'txtf15
        '
        Me.txtf15.Location = New System.Drawing.Point(231, 579)
        Me.txtf15.Name = "txtf15"
        Me.txtf15.Size = New System.Drawing.Size(58, 22)
        Me.txtf15.TabIndex = 77
        '
        'txtf16
        '
        Me.txtf16.Location = New System.Drawing.Point(231, 607)
        Me.txtf16.Name = "txtf16"
        Me.txtf16.Size = New System.Drawing.Size(58, 22)
        Me.txtf16.TabIndex = 78
        '
        'txtf17
        '
        Me.txtf17.Location = New System.Drawing.Point(231, 635)
        Me.txtf17.Name = "txtf17"
        Me.txtf17.Size = New System.Drawing.Size(58, 22)
        Me.txtf17.TabIndex = 79
        '
        'txtf18
        '
        Me.txtf18.Location = New System.Drawing.Point(231, 663)
        Me.txtf18.Name = "txtf18"
        Me.txtf18.Size = New System.Drawing.Size(58, 22)
        Me.txtf18.TabIndex = 80
        '
        'txtf19
        '
        Me.txtf19.Location = New System.Drawing.Point(231, 691)
        Me.txtf19.Name = "txtf19"
        Me.txtf19.Size = New System.Drawing.Size(58, 22)
        Me.txtf19.TabIndex = 81
        '
        'txtm19
        '
        Me.txtm19.Location = New System.Drawing.Point(368, 691)
        Me.txtm19.Name = "txtm19"
        Me.txtm19.Size = New System.Drawing.Size(58, 22)
        Me.txtm19.TabIndex = 98
        '
        'txtm18
        '
        Me.txtm18.Location = New System.Drawing.Point(368, 663)
        Me.txtm18.Name = "txtm18"
        Me.txtm18.Size = New System.Drawing.Size(58, 22)
        Me.txtm18.TabIndex = 97
        '
        'txtm17
        '
        Me.txtm17.Location = New System.Drawing.Point(368, 635)
        Me.txtm17.Name = "txtm17"
        Me.txtm17.Size = New System.Drawing.Size(58, 22)
        Me.txtm17.TabIndex = 96
        '
        'txtm16
        '
        Me.txtm16.Location = New System.Drawing.Point(368, 607)
        Me.txtm16.Name = "txtm16"
        Me.txtm16.Size = New System.Drawing.Size(58, 22)
        Me.txtm16.TabIndex = 95
        '
        'txtm15
        '
        Me.txtm15.Location = New System.Drawing.Point(368, 579)
        Me.txtm15.Name = "txtm15"
        Me.txtm15.Size = New System.Drawing.Size(58, 22)
        Me.txtm15.TabIndex = 94
        '
        'txtm14
        '
        Me.txtm14.Location = New System.Drawing.Point(368, 551)
        Me.txtm14.Name = "txtm14"
        Me.txtm14.Size = New System.Drawing.Size(58, 22)
        Me.txtm14.TabIndex = 93
        '
        'txtm13
        '
        Me.txtm13.Location = New System.Drawing.Point(368, 523)
        Me.txtm13.Name = "txtm13"
        Me.txtm13.Size = New System.Drawing.Size(58, 22)
        Me.txtm13.TabIndex = 92
        '
        'txtm12
        '
        Me.txtm12.Location = New System.Drawing.Point(368, 495)
        Me.txtm12.Name = "txtm12"
        Me.txtm12.Size = New System.Drawing.Size(58, 22)
        Me.txtm12.TabIndex = 91
        '
        'txtm11
        '
        Me.txtm11.Location = New System.Drawing.Point(368, 467)
        Me.txtm11.Name = "txtm11"
        Me.txtm11.Size = New System.Drawing.Size(58, 22)
        Me.txtm11.TabIndex = 90
        '
        'txtm10
        '
        Me.txtm10.Location = New System.Drawing.Point(368, 439)
        Me.txtm10.Name = "txtm10"
        Me.txtm10.Size = New System.Drawing.Size(58, 22)
        Me.txtm10.TabIndex = 89
        '
        'txtm9
        '
        Me.txtm9.Location = New System.Drawing.Point(368, 411)
        Me.txtm9.Name = "txtm9"
        Me.txtm9.Size = New System.Drawing.Size(58, 22)
        Me.txtm9.TabIndex = 88
        '
        'txtm8
        '
        Me.txtm8.Location = New System.Drawing.Point(368, 383)
        Me.txtm8.Name = "txtm8"
        Me.txtm8.Size = New System.Drawing.Size(58, 22)
        Me.txtm8.TabIndex = 87
        '
        'txtm7
        '
        Me.txtm7.Location = New System.Drawing.Point(368, 355)
        Me.txtm7.Name = "txtm7"
        Me.txtm7.Size = New System.Drawing.Size(58, 22)
        Me.txtm7.TabIndex = 86
        '
        'txtm6
        '
        Me.txtm6.Location = New System.Drawing.Point(368, 327)
        Me.txtm6.Name = "txtm6"
        Me.txtm6.Size = New System.Drawing.Size(58, 22)
        Me.txtm6.TabIndex = 85
        '
        'txtm5
        '
        Me.txtm5.Location = New System.Drawing.Point(368, 299)
        Me.txtm5.Name = "txtm5"
        Me.txtm5.Size = New System.Drawing.Size(58, 22)
        Me.txtm5.TabIndex = 84
        '
        'txtm4
        '
        Me.txtm4.Location = New System.Drawing.Point(368, 271)
        Me.txtm4.Name = "txtm4"
        Me.txtm4.Size = New System.Drawing.Size(58, 22)
        Me.txtm4.TabIndex = 83
        '
        'txtm3
        '
        Me.txtm3.Location = New System.Drawing.Point(368, 243)
        Me.txtm3.Name = "txtm3"
        Me.txtm3.Size = New System.Drawing.Size(58, 22)
        Me.txtm3.TabIndex = 82
        '
        'txta19
        '
        Me.txta19.Location = New System.Drawing.Point(505, 691)
        Me.txta19.Name = "txta19"
        Me.txta19.Size = New System.Drawing.Size(58, 22)
        Me.txta19.TabIndex = 115
        '
        'txta18
        '
        Me.txta18.Location = New System.Drawing.Point(505, 663)
        Me.txta18.Name = "txta18"
        Me.txta18.Size = New System.Drawing.Size(58, 22)
        Me.txta18.TabIndex = 114
        '
        'txta17
        '
        Me.txta17.Location = New System.Drawing.Point(505, 635)
        Me.txta17.Name = "txta17"
        Me.txta17.Size = New System.Drawing.Size(58, 22)
        Me.txta17.TabIndex = 113
        '
        'txta16
        '
        Me.txta16.Location = New System.Drawing.Point(505, 607)
        Me.txta16.Name = "txta16"
        Me.txta16.Size = New System.Drawing.Size(58, 22)
        Me.txta16.TabIndex = 112
        '
        'txta15
        '
        Me.txta15.Location = New System.Drawing.Point(505, 579)
        Me.txta15.Name = "txta15"
        Me.txta15.Size = New System.Drawing.Size(58, 22)
        Me.txta15.TabIndex = 111
        '
        'txta14
        '
        Me.txta14.Location = New System.Drawing.Point(505, 551)
        Me.txta14.Name = "txta14"
        Me.txta14.Size = New System.Drawing.Size(58, 22)
        Me.txta14.TabIndex = 110
        '
        'txta13
        '
        Me.txta13.Location = New System.Drawing.Point(505, 523)
        Me.txta13.Name = "txta13"
        Me.txta13.Size = New System.Drawing.Size(58, 22)
        Me.txta13.TabIndex = 109
        '
        'txta12
        '
        Me.txta12.Location = New System.Drawing.Point(505, 495)
        Me.txta12.Name = "txta12"
        Me.txta12.Size = New System.Drawing.Size(58, 22)
        Me.txta12.TabIndex = 108
        '
        'txta11
        '
        Me.txta11.Location = New System.Drawing.Point(505, 467)
        Me.txta11.Name = "txta11"
        Me.txta11.Size = New System.Drawing.Size(58, 22)
        Me.txta11.TabIndex = 107
        '
        'txta10
        '
        Me.txta10.Location = New System.Drawing.Point(505, 439)
        Me.txta10.Name = "txta10"
        Me.txta10.Size = New System.Drawing.Size(58, 22)
        Me.txta10.TabIndex = 106
        '
        'txta9
        '
        Me.txta9.Location = New System.Drawing.Point(505, 411)
        Me.txta9.Name = "txta9"
        Me.txta9.Size = New System.Drawing.Size(58, 22)
        Me.txta9.TabIndex = 105
        '
        'txta8
        '
        Me.txta8.Location = New System.Drawing.Point(505, 383)
        Me.txta8.Name = "txta8"
        Me.txta8.Size = New System.Drawing.Size(58, 22)
        Me.txta8.TabIndex = 104
        '
        'txta7
        '
        Me.txta7.Location = New System.Drawing.Point(505, 355)
        Me.txta7.Name = "txta7"
        Me.txta7.Size = New System.Drawing.Size(58, 22)
        Me.txta7.TabIndex = 103
        '
        'txta6
        '
        Me.txta6.Location = New System.Drawing.Point(505, 327)
        Me.txta6.Name = "txta6"
        Me.txta6.Size = New System.Drawing.Size(58, 22)
        Me.txta6.TabIndex = 102
        '
        'txta5
        '
        Me.txta5.Location = New System.Drawing.Point(505, 299)
        Me.txta5.Name = "txta5"
        Me.txta5.Size = New System.Drawing.Size(58, 22)
        Me.txta5.TabIndex = 101
        '
        'txta4
        '
        Me.txta4.Location = New System.Drawing.Point(505, 271)
        Me.txta4.Name = "txta4"
        Me.txta4.Size = New System.Drawing.Size(58, 22)
        Me.txta4.TabIndex = 100
        '
        'txta3
        '
        Me.txta3.Location = New System.Drawing.Point(505, 243)
        Me.txta3.Name = "txta3"
        Me.txta3.Size = New System.Drawing.Size(58, 22)
        Me.txta3.TabIndex = 99
        '
        'txts19
        '
        Me.txts19.Location = New System.Drawing.Point(641, 691)
        Me.txts19.Name = "txts19"
        Me.txts19.Size = New System.Drawing.Size(58, 22)
        Me.txts19.TabIndex = 132
        '
        'txts18
        '
        Me.txts18.Location = New System.Drawing.Point(641, 663)
        Me.txts18.Name = "txts18"
        Me.txts18.Size = New System.Drawing.Size(58, 22)
        Me.txts18.TabIndex = 131
        '
        'txts17
        '
        Me.txts17.Location = New System.Drawing.Point(641, 635)
        Me.txts17.Name = "txts17"
        Me.txts17.Size = New System.Drawing.Size(58, 22)
        Me.txts17.TabIndex = 130
        '
        'txts16
        '
        Me.txts16.Location = New System.Drawing.Point(641, 607)
        Me.txts16.Name = "txts16"
        Me.txts16.Size = New System.Drawing.Size(58, 22)
        Me.txts16.TabIndex = 129
        '
        'txts15
        '
        Me.txts15.Location = New System.Drawing.Point(641, 579)
        Me.txts15.Name = "txts15"
        Me.txts15.Size = New System.Drawing.Size(58, 22)
        Me.txts15.TabIndex = 128
        '
        'txts14
        '
        Me.txts14.Location = New System.Drawing.Point(641, 551)
        Me.txts14.Name = "txts14"
        Me.txts14.Size = New System.Drawing.Size(58, 22)
        Me.txts14.TabIndex = 127
        '
        'txts13
        '
        Me.txts13.Location = New System.Drawing.Point(641, 523)
        Me.txts13.Name = "txts13"
        Me.txts13.Size = New System.Drawing.Size(58, 22)
        Me.txts13.TabIndex = 126
        '
        'txts12
        '
        Me.txts12.Location = New System.Drawing.Point(641, 495)
        Me.txts12.Name = "txts12"
        Me.txts12.Size = New System.Drawing.Size(58, 22)
        Me.txts12.TabIndex = 125
        '
        'txts11
        '
        Me.txts11.Location = New System.Drawing.Point(641, 467)
        Me.txts11.Name = "txts11"
        Me.txts11.Size = New System.Drawing.Size(58, 22)
        Me.txts11.TabIndex = 124
        '
        'txts10
        '
        Me.txts10.Location = New System.Drawing.Point(641, 439)
        Me.txts10.Name = "txts10"
        Me.txts10.Size = New System.Drawing.Size(58, 22)
        Me.txts10.TabIndex = 123
        '
        'txts9
        '
        Me.txts9.Location = New System.Drawing.Point(641, 411)
        Me.txts9.Name = "txts9"
        Me.txts9.Size = New System.Drawing.Size(58, 22)
        Me.txts9.TabIndex = 122
        '
        'txts8
        '
        Me.txts8.Location = New System.Drawing.Point(641, 383)
        Me.txts8.Name = "txts8"
        Me.txts8.Size = New System.Drawing.Size(58, 22)
        Me.txts8.TabIndex = 121
        '
        'txts7
        '
        Me.txts7.Location = New System.Drawing.Point(641, 355)
        Me.txts7.Name = "txts7"
        Me.txts7.Size = New System.Drawing.Size(58, 22)
        Me.txts7.TabIndex = 120
        '
        'txts6
        '
        Me.txts6.Location = New System.Drawing.Point(641, 327)
        Me.txts6.Name = "txts6"
        Me.txts6.Size = New System.Drawing.Size(58, 22)
        Me.txts6.TabIndex = 119
        '
        'txts5
        '
        Me.txts5.Location = New System.Drawing.Point(641, 299)
        Me.txts5.Name = "txts5"
        Me.txts5.Size = New System.Drawing.Size(58, 22)
        Me.txts5.TabIndex = 118
        '
        'txts4
        '
        Me.txts4.Location = New System.Drawing.Point(641, 271)
        Me.txts4.Name = "txts4"
        Me.txts4.Size = New System.Drawing.Size(58, 22)
        Me.txts4.TabIndex = 117
        '
        'txts3
        '
        Me.txts3.Location = New System.Drawing.Point(641, 244)
        Me.txts3.Name = "txts3"
        Me.txts3.Size = New System.Drawing.Size(58, 22)
        Me.txts3.TabIndex = 116
        '
        'txts20
        '
        Me.txts20.Location = New System.Drawing.Point(641, 719)
        Me.txts20.Name = "txts20"
        Me.txts20.Size = New System.Drawing.Size(58, 22)
        Me.txts20.TabIndex = 136
        '
        'txta20
        '
        Me.txta20.Location = New System.Drawing.Point(505, 719)
        Me.txta20.Name = "txta20"
        Me.txta20.Size = New System.Drawing.Size(58, 22)
        Me.txta20.TabIndex = 135
        '
        'txtm20
        '
        Me.txtm20.Location = New System.Drawing.Point(368, 719)
        Me.txtm20.Name = "txtm20"
        Me.txtm20.Size = New System.Drawing.Size(58, 22)
        Me.txtm20.TabIndex = 134
        '
        'txtf20
        '
        Me.txtf20.Location = New System.Drawing.Point(231, 719)
        Me.txtf20.Name = "txtf20"
        Me.txtf20.Size = New System.Drawing.Size(58, 22)
        Me.txtf20.TabIndex = 133
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(296, 110)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(20, 17)
        Me.Label32.TabIndex = 137
        Me.Label32.Text = "IE"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(432, 111)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(20, 17)
        Me.Label33.TabIndex = 138
        Me.Label33.Text = "IE"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(569, 110)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(20, 17)
        Me.Label34.TabIndex = 139
        Me.Label34.Text = "IE"
        '
        'btnBerechnen
        '
        Me.btnBerechnen.Location = New System.Drawing.Point(778, 567)
        Me.btnBerechnen.Name = "btnBerechnen"
        Me.btnBerechnen.Size = New System.Drawing.Size(190, 54)
        Me.btnBerechnen.TabIndex = 140
        Me.btnBerechnen.Text = "berechnen"
        Me.btnBerechnen.UseVisualStyleBackColor = True
        '
        'btnErstellen
        '
        Me.btnErstellen.Location = New System.Drawing.Point(827, 627)
        Me.btnErstellen.Name = "btnErstellen"
        Me.btnErstellen.Size = New System.Drawing.Size(141, 54)
        Me.btnErstellen.TabIndex = 141
        Me.btnErstellen.Text = "Plan in die Zwischenablage"
        Me.btnErstellen.UseVisualStyleBackColor = True
        '
        'btnPlusf
        '
        Me.btnPlusf.Location = New System.Drawing.Point(299, 243)
        Me.btnPlusf.Name = "btnPlusf"
        Me.btnPlusf.Size = New System.Drawing.Size(44, 22)
        Me.btnPlusf.TabIndex = 142
        Me.btnPlusf.Text = "-"
        Me.btnPlusf.UseVisualStyleBackColor = True
        '
        'btnMinusf
        '
        Me.btnMinusf.Location = New System.Drawing.Point(298, 271)
        Me.btnMinusf.Name = "btnMinusf"
        Me.btnMinusf.Size = New System.Drawing.Size(44, 22)
        Me.btnMinusf.TabIndex = 143
        Me.btnMinusf.Text = "+"
        Me.btnMinusf.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox1.Controls.Add(Me.txtNormal)
        Me.GroupBox1.Controls.Add(Me.btnCancelNormal)
        Me.GroupBox1.Controls.Add(Me.btnSaveNormal)
        Me.GroupBox1.Location = New System.Drawing.Point(968, 346)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(454, 477)
        Me.GroupBox1.TabIndex = 150
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "prandiales Insulin editieren"
        Me.GroupBox1.Visible = False
        '
        'txtNormal
        '
        Me.txtNormal.Location = New System.Drawing.Point(17, 31)
        Me.txtNormal.Multiline = True
        Me.txtNormal.Name = "txtNormal"
        Me.txtNormal.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNormal.Size = New System.Drawing.Size(421, 376)
        Me.txtNormal.TabIndex = 2
        '
        'btnCancelNormal
        '
        Me.btnCancelNormal.Location = New System.Drawing.Point(17, 413)
        Me.btnCancelNormal.Name = "btnCancelNormal"
        Me.btnCancelNormal.Size = New System.Drawing.Size(181, 58)
        Me.btnCancelNormal.TabIndex = 0
        Me.btnCancelNormal.Text = "ohne speichern abbrechen"
        Me.btnCancelNormal.UseVisualStyleBackColor = True
        '
        'btnSaveNormal
        '
        Me.btnSaveNormal.Location = New System.Drawing.Point(257, 413)
        Me.btnSaveNormal.Name = "btnSaveNormal"
        Me.btnSaveNormal.Size = New System.Drawing.Size(181, 58)
        Me.btnSaveNormal.TabIndex = 1
        Me.btnSaveNormal.Text = "speichern und schließen"
        Me.btnSaveNormal.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox2.Controls.Add(Me.txtBasal)
        Me.GroupBox2.Controls.Add(Me.btnCancelBasal)
        Me.GroupBox2.Controls.Add(Me.btnSaveBasal)
        Me.GroupBox2.Location = New System.Drawing.Point(974, 204)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(454, 477)
        Me.GroupBox2.TabIndex = 151
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "basales Insulin editieren"
        Me.GroupBox2.Visible = False
        '
        'txtBasal
        '
        Me.txtBasal.Location = New System.Drawing.Point(17, 31)
        Me.txtBasal.Multiline = True
        Me.txtBasal.Name = "txtBasal"
        Me.txtBasal.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBasal.Size = New System.Drawing.Size(421, 376)
        Me.txtBasal.TabIndex = 2
        '
        'btnCancelBasal
        '
        Me.btnCancelBasal.Location = New System.Drawing.Point(17, 413)
        Me.btnCancelBasal.Name = "btnCancelBasal"
        Me.btnCancelBasal.Size = New System.Drawing.Size(181, 58)
        Me.btnCancelBasal.TabIndex = 0
        Me.btnCancelBasal.Text = "ohne speichern abbrechen"
        Me.btnCancelBasal.UseVisualStyleBackColor = True
        '
        'btnSaveBasal
        '
        Me.btnSaveBasal.Location = New System.Drawing.Point(257, 413)
        Me.btnSaveBasal.Name = "btnSaveBasal"
        Me.btnSaveBasal.Size = New System.Drawing.Size(181, 58)
        Me.btnSaveBasal.TabIndex = 1
        Me.btnSaveBasal.Text = "speichern und schließen"
        Me.btnSaveBasal.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(778, 687)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(190, 54)
        Me.Button1.TabIndex = 152
        Me.Button1.Text = "Plan erstellen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'InsulinBeiCortisonToolStripMenuItem
        '
        Me.InsulinBeiCortisonToolStripMenuItem.Name = "InsulinBeiCortisonToolStripMenuItem"
        Me.InsulinBeiCortisonToolStripMenuItem.Size = New System.Drawing.Size(223, 26)
        Me.InsulinBeiCortisonToolStripMenuItem.Text = "Insulin bei Cortison"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(995, 791)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnMinusf)
        Me.Controls.Add(Me.btnPlusf)
        Me.Controls.Add(Me.btnErstellen)
        Me.Controls.Add(Me.btnBerechnen)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.txts20)
        Me.Controls.Add(Me.txta20)
        Me.Controls.Add(Me.txtm20)
        Me.Controls.Add(Me.txtf20)
        Me.Controls.Add(Me.txts19)
        Me.Controls.Add(Me.txts18)
        Me.Controls.Add(Me.txts17)
        Me.Controls.Add(Me.txts16)
        Me.Controls.Add(Me.txts15)
        Me.Controls.Add(Me.txts14)
        Me.Controls.Add(Me.txts13)
        Me.Controls.Add(Me.txts12)
        Me.Controls.Add(Me.txts11)
        Me.Controls.Add(Me.txts10)
        Me.Controls.Add(Me.txts9)
        Me.Controls.Add(Me.txts8)
        Me.Controls.Add(Me.txts7)
        Me.Controls.Add(Me.txts6)
        Me.Controls.Add(Me.txts5)
        Me.Controls.Add(Me.txts4)
        Me.Controls.Add(Me.txts3)
        Me.Controls.Add(Me.txta19)
        Me.Controls.Add(Me.txta18)
        Me.Controls.Add(Me.txta17)
        Me.Controls.Add(Me.txta16)
        Me.Controls.Add(Me.txta15)
        Me.Controls.Add(Me.txta14)
        Me.Controls.Add(Me.txta13)
        Me.Controls.Add(Me.txta12)
        Me.Controls.Add(Me.txta11)
        Me.Controls.Add(Me.txta10)
        Me.Controls.Add(Me.txta9)
        Me.Controls.Add(Me.txta8)
        Me.Controls.Add(Me.txta7)
        Me.Controls.Add(Me.txta6)
        Me.Controls.Add(Me.txta5)
        Me.Controls.Add(Me.txta4)
        Me.Controls.Add(Me.txta3)
        Me.Controls.Add(Me.txtm19)
        Me.Controls.Add(Me.txtm18)
        Me.Controls.Add(Me.txtm17)
        Me.Controls.Add(Me.txtm16)
        Me.Controls.Add(Me.txtm15)
        Me.Controls.Add(Me.txtm14)
        Me.Controls.Add(Me.txtm13)
        Me.Controls.Add(Me.txtm12)
        Me.Controls.Add(Me.txtm11)
        Me.Controls.Add(Me.txtm10)
        Me.Controls.Add(Me.txtm9)
        Me.Controls.Add(Me.txtm8)
        Me.Controls.Add(Me.txtm7)
        Me.Controls.Add(Me.txtm6)
        Me.Controls.Add(Me.txtm5)
        Me.Controls.Add(Me.txtm4)
        Me.Controls.Add(Me.txtm3)
        Me.Controls.Add(Me.txtf19)
        Me.Controls.Add(Me.txtf18)
        Me.Controls.Add(Me.txtf17)
        Me.Controls.Add(Me.txtf16)
        Me.Controls.Add(Me.txtf15)
        Me.Controls.Add(Me.txtf14)
        Me.Controls.Add(Me.txtf13)
        Me.Controls.Add(Me.txtf12)
        Me.Controls.Add(Me.txtf11)
        Me.Controls.Add(Me.txtf10)
        Me.Controls.Add(Me.txtf9)
        Me.Controls.Add(Me.txtf8)
        Me.Controls.Add(Me.txtf7)
        Me.Controls.Add(Me.txtf6)
        Me.Controls.Add(Me.txtf5)
        Me.Controls.Add(Me.txtf4)
        Me.Controls.Add(Me.txtf3)
        Me.Controls.Add(Me.lblBZ20)
        Me.Controls.Add(Me.lblBZ19)
        Me.Controls.Add(Me.lblBZ18)
        Me.Controls.Add(Me.lblBZ17)
        Me.Controls.Add(Me.lblBZ16)
        Me.Controls.Add(Me.lblBZ15)
        Me.Controls.Add(Me.lblBZ14)
        Me.Controls.Add(Me.lblBZ13)
        Me.Controls.Add(Me.lblBZ12)
        Me.Controls.Add(Me.lblBZ11)
        Me.Controls.Add(Me.lblBZ10)
        Me.Controls.Add(Me.lblBZ9)
        Me.Controls.Add(Me.lblBZ8)
        Me.Controls.Add(Me.lblBZ7)
        Me.Controls.Add(Me.lblBZ6)
        Me.Controls.Add(Me.lblBZ5)
        Me.Controls.Add(Me.lblBZ4)
        Me.Controls.Add(Me.lblBZ3)
        Me.Controls.Add(Me.lblEinheit)
        Me.Controls.Add(Me.btnsB)
        Me.Controls.Add(Me.btnBasal)
        Me.Controls.Add(Me.cboBasal)
        Me.Controls.Add(Me.btnsN)
        Me.Controls.Add(Me.btnaN)
        Me.Controls.Add(Me.btnmN)
        Me.Controls.Add(Me.btnfN)
        Me.Controls.Add(Me.txtInsS)
        Me.Controls.Add(Me.txtInsA)
        Me.Controls.Add(Me.txtInsM)
        Me.Controls.Add(Me.txtInsF)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cboEinheit)
        Me.Controls.Add(Me.cboZielMax)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cboZielMin)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cboKFs)
        Me.Controls.Add(Me.cboKFa)
        Me.Controls.Add(Me.cboKFm)
        Me.Controls.Add(Me.cboKFf)
        Me.Controls.Add(Me.txtIEs)
        Me.Controls.Add(Me.txtIEa)
        Me.Controls.Add(Me.txtIEm)
        Me.Controls.Add(Me.txtIEf)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnNormal)
        Me.Controls.Add(Me.cboNormal)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Insulinplan-Genertor (C) Dr.Sommer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
