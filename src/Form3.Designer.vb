<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ZurückToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.txtInsS = New System.Windows.Forms.TextBox()
        Me.txtInsA = New System.Windows.Forms.TextBox()
        Me.txtInsM = New System.Windows.Forms.TextBox()
        Me.txtInsF = New System.Windows.Forms.TextBox()
        Me.txtEinheit = New System.Windows.Forms.TextBox()
        Me.txtS3 = New System.Windows.Forms.TextBox()
        Me.txtA3 = New System.Windows.Forms.TextBox()
        Me.txtM3 = New System.Windows.Forms.TextBox()
        Me.txtF3 = New System.Windows.Forms.TextBox()
        Me.txtBZ3 = New System.Windows.Forms.TextBox()
        Me.txtS4 = New System.Windows.Forms.TextBox()
        Me.txtA4 = New System.Windows.Forms.TextBox()
        Me.txtM4 = New System.Windows.Forms.TextBox()
        Me.txtF4 = New System.Windows.Forms.TextBox()
        Me.txtBZ4 = New System.Windows.Forms.TextBox()
        Me.txtS8 = New System.Windows.Forms.TextBox()
        Me.txtA8 = New System.Windows.Forms.TextBox()
        Me.txtM8 = New System.Windows.Forms.TextBox()
        Me.txtF8 = New System.Windows.Forms.TextBox()
        Me.txtBZ8 = New System.Windows.Forms.TextBox()
        Me.txtS7 = New System.Windows.Forms.TextBox()
        Me.txtA7 = New System.Windows.Forms.TextBox()
        Me.txtM7 = New System.Windows.Forms.TextBox()
        Me.txtF7 = New System.Windows.Forms.TextBox()
        Me.txtBZ7 = New System.Windows.Forms.TextBox()
        Me.txtS6 = New System.Windows.Forms.TextBox()
        Me.txtA6 = New System.Windows.Forms.TextBox()
        Me.txtM6 = New System.Windows.Forms.TextBox()
        Me.txtF6 = New System.Windows.Forms.TextBox()
        Me.txtBZ6 = New System.Windows.Forms.TextBox()
        Me.txtS5 = New System.Windows.Forms.TextBox()
        Me.txtA5 = New System.Windows.Forms.TextBox()
        Me.txtM5 = New System.Windows.Forms.TextBox()
        Me.txtF5 = New System.Windows.Forms.TextBox()
        Me.txtBZ5 = New System.Windows.Forms.TextBox()
        Me.txtS12 = New System.Windows.Forms.TextBox()
        Me.txtA12 = New System.Windows.Forms.TextBox()
        Me.txtM12 = New System.Windows.Forms.TextBox()
        Me.txtF12 = New System.Windows.Forms.TextBox()
        Me.txtBZ12 = New System.Windows.Forms.TextBox()
        Me.txtS11 = New System.Windows.Forms.TextBox()
        Me.txtA11 = New System.Windows.Forms.TextBox()
        Me.txtM11 = New System.Windows.Forms.TextBox()
        Me.txtF11 = New System.Windows.Forms.TextBox()
        Me.txtBZ11 = New System.Windows.Forms.TextBox()
        Me.txtS10 = New System.Windows.Forms.TextBox()
        Me.txtA10 = New System.Windows.Forms.TextBox()
        Me.txtM10 = New System.Windows.Forms.TextBox()
        Me.txtF10 = New System.Windows.Forms.TextBox()
        Me.txtBZ10 = New System.Windows.Forms.TextBox()
        Me.txtS9 = New System.Windows.Forms.TextBox()
        Me.txtA9 = New System.Windows.Forms.TextBox()
        Me.txtM9 = New System.Windows.Forms.TextBox()
        Me.txtF9 = New System.Windows.Forms.TextBox()
        Me.txtBZ9 = New System.Windows.Forms.TextBox()
        Me.txtS16 = New System.Windows.Forms.TextBox()
        Me.txtA16 = New System.Windows.Forms.TextBox()
        Me.txtM16 = New System.Windows.Forms.TextBox()
        Me.txtF16 = New System.Windows.Forms.TextBox()
        Me.txtBZ16 = New System.Windows.Forms.TextBox()
        Me.txtS15 = New System.Windows.Forms.TextBox()
        Me.txtA15 = New System.Windows.Forms.TextBox()
        Me.txtM15 = New System.Windows.Forms.TextBox()
        Me.txtF15 = New System.Windows.Forms.TextBox()
        Me.txtBZ15 = New System.Windows.Forms.TextBox()
        Me.txtS14 = New System.Windows.Forms.TextBox()
        Me.txtA14 = New System.Windows.Forms.TextBox()
        Me.txtM14 = New System.Windows.Forms.TextBox()
        Me.txtF14 = New System.Windows.Forms.TextBox()
        Me.txtBZ14 = New System.Windows.Forms.TextBox()
        Me.txtS13 = New System.Windows.Forms.TextBox()
        Me.txtA13 = New System.Windows.Forms.TextBox()
        Me.txtM13 = New System.Windows.Forms.TextBox()
        Me.txtF13 = New System.Windows.Forms.TextBox()
        Me.txtBZ13 = New System.Windows.Forms.TextBox()
        Me.txtS20 = New System.Windows.Forms.TextBox()
        Me.txtA20 = New System.Windows.Forms.TextBox()
        Me.txtM20 = New System.Windows.Forms.TextBox()
        Me.txtF20 = New System.Windows.Forms.TextBox()
        Me.txtBZ20 = New System.Windows.Forms.TextBox()
        Me.txtS19 = New System.Windows.Forms.TextBox()
        Me.txtA19 = New System.Windows.Forms.TextBox()
        Me.txtM19 = New System.Windows.Forms.TextBox()
        Me.txtF19 = New System.Windows.Forms.TextBox()
        Me.txtBZ19 = New System.Windows.Forms.TextBox()
        Me.txtS18 = New System.Windows.Forms.TextBox()
        Me.txtA18 = New System.Windows.Forms.TextBox()
        Me.txtM18 = New System.Windows.Forms.TextBox()
        Me.txtF18 = New System.Windows.Forms.TextBox()
        Me.txtBZ18 = New System.Windows.Forms.TextBox()
        Me.txtS17 = New System.Windows.Forms.TextBox()
        Me.txtA17 = New System.Windows.Forms.TextBox()
        Me.txtM17 = New System.Windows.Forms.TextBox()
        Me.txtF17 = New System.Windows.Forms.TextBox()
        Me.txtBZ17 = New System.Windows.Forms.TextBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZurückToolStripMenuItem, Me.DruckenToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1023, 28)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ZurückToolStripMenuItem
        '
        Me.ZurückToolStripMenuItem.Name = "ZurückToolStripMenuItem"
        Me.ZurückToolStripMenuItem.Size = New System.Drawing.Size(65, 24)
        Me.ZurückToolStripMenuItem.Text = "Zurück"
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Size = New System.Drawing.Size(75, 24)
        Me.DruckenToolStripMenuItem.Text = "Drucken"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(79, 24)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(12, 73)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(150, 30)
        Me.TextBox1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 25)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Insulinplan vom"
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatum.Location = New System.Drawing.Point(168, 36)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(17, 25)
        Me.lblDatum.TabIndex = 7
        Me.lblDatum.Text = "."
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(168, 73)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(150, 30)
        Me.TextBox2.TabIndex = 8
        Me.TextBox2.Text = "Früh"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(324, 73)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(150, 30)
        Me.TextBox3.TabIndex = 9
        Me.TextBox3.Text = "Mittag"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(480, 73)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(150, 30)
        Me.TextBox4.TabIndex = 10
        Me.TextBox4.Text = "Abend"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(636, 73)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(150, 30)
        Me.TextBox5.TabIndex = 11
        Me.TextBox5.Text = "Spät"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInsS
        '
        Me.txtInsS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsS.Location = New System.Drawing.Point(636, 109)
        Me.txtInsS.Name = "txtInsS"
        Me.txtInsS.Size = New System.Drawing.Size(150, 30)
        Me.txtInsS.TabIndex = 16
        Me.txtInsS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInsA
        '
        Me.txtInsA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsA.Location = New System.Drawing.Point(480, 109)
        Me.txtInsA.Name = "txtInsA"
        Me.txtInsA.Size = New System.Drawing.Size(150, 30)
        Me.txtInsA.TabIndex = 15
        Me.txtInsA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInsM
        '
        Me.txtInsM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsM.Location = New System.Drawing.Point(324, 109)
        Me.txtInsM.Name = "txtInsM"
        Me.txtInsM.Size = New System.Drawing.Size(150, 30)
        Me.txtInsM.TabIndex = 14
        Me.txtInsM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInsF
        '
        Me.txtInsF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsF.Location = New System.Drawing.Point(168, 109)
        Me.txtInsF.Name = "txtInsF"
        Me.txtInsF.Size = New System.Drawing.Size(150, 30)
        Me.txtInsF.TabIndex = 13
        Me.txtInsF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEinheit
        '
        Me.txtEinheit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEinheit.Location = New System.Drawing.Point(12, 109)
        Me.txtEinheit.Name = "txtEinheit"
        Me.txtEinheit.Size = New System.Drawing.Size(150, 30)
        Me.txtEinheit.TabIndex = 12
        '
        'txtS3
        '
        Me.txtS3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtS3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS3.Location = New System.Drawing.Point(636, 145)
        Me.txtS3.Name = "txtS3"
        Me.txtS3.Size = New System.Drawing.Size(150, 30)
        Me.txtS3.TabIndex = 21
        Me.txtS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA3
        '
        Me.txtA3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA3.Location = New System.Drawing.Point(480, 145)
        Me.txtA3.Name = "txtA3"
        Me.txtA3.Size = New System.Drawing.Size(150, 30)
        Me.txtA3.TabIndex = 20
        Me.txtA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM3
        '
        Me.txtM3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtM3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM3.Location = New System.Drawing.Point(324, 145)
        Me.txtM3.Name = "txtM3"
        Me.txtM3.Size = New System.Drawing.Size(150, 30)
        Me.txtM3.TabIndex = 19
        Me.txtM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF3
        '
        Me.txtF3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtF3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF3.Location = New System.Drawing.Point(168, 145)
        Me.txtF3.Name = "txtF3"
        Me.txtF3.Size = New System.Drawing.Size(150, 30)
        Me.txtF3.TabIndex = 18
        Me.txtF3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ3
        '
        Me.txtBZ3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBZ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ3.Location = New System.Drawing.Point(12, 145)
        Me.txtBZ3.Name = "txtBZ3"
        Me.txtBZ3.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ3.TabIndex = 17
        '
        'txtS4
        '
        Me.txtS4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS4.Location = New System.Drawing.Point(636, 181)
        Me.txtS4.Name = "txtS4"
        Me.txtS4.Size = New System.Drawing.Size(150, 30)
        Me.txtS4.TabIndex = 26
        Me.txtS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA4
        '
        Me.txtA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA4.Location = New System.Drawing.Point(480, 181)
        Me.txtA4.Name = "txtA4"
        Me.txtA4.Size = New System.Drawing.Size(150, 30)
        Me.txtA4.TabIndex = 25
        Me.txtA4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM4
        '
        Me.txtM4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM4.Location = New System.Drawing.Point(324, 181)
        Me.txtM4.Name = "txtM4"
        Me.txtM4.Size = New System.Drawing.Size(150, 30)
        Me.txtM4.TabIndex = 24
        Me.txtM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF4
        '
        Me.txtF4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF4.Location = New System.Drawing.Point(168, 181)
        Me.txtF4.Name = "txtF4"
        Me.txtF4.Size = New System.Drawing.Size(150, 30)
        Me.txtF4.TabIndex = 23
        Me.txtF4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ4
        '
        Me.txtBZ4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ4.Location = New System.Drawing.Point(12, 181)
        Me.txtBZ4.Name = "txtBZ4"
        Me.txtBZ4.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ4.TabIndex = 22
        '
        'txtS8
        '
        Me.txtS8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS8.Location = New System.Drawing.Point(636, 325)
        Me.txtS8.Name = "txtS8"
        Me.txtS8.Size = New System.Drawing.Size(150, 30)
        Me.txtS8.TabIndex = 46
        Me.txtS8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA8
        '
        Me.txtA8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA8.Location = New System.Drawing.Point(480, 325)
        Me.txtA8.Name = "txtA8"
        Me.txtA8.Size = New System.Drawing.Size(150, 30)
        Me.txtA8.TabIndex = 45
        Me.txtA8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM8
        '
        Me.txtM8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM8.Location = New System.Drawing.Point(324, 325)
        Me.txtM8.Name = "txtM8"
        Me.txtM8.Size = New System.Drawing.Size(150, 30)
        Me.txtM8.TabIndex = 44
        Me.txtM8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF8
        '
        Me.txtF8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF8.Location = New System.Drawing.Point(168, 325)
        Me.txtF8.Name = "txtF8"
        Me.txtF8.Size = New System.Drawing.Size(150, 30)
        Me.txtF8.TabIndex = 43
        Me.txtF8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ8
        '
        Me.txtBZ8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ8.Location = New System.Drawing.Point(12, 325)
        Me.txtBZ8.Name = "txtBZ8"
        Me.txtBZ8.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ8.TabIndex = 42
        '
        'txtS7
        '
        Me.txtS7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtS7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS7.Location = New System.Drawing.Point(636, 289)
        Me.txtS7.Name = "txtS7"
        Me.txtS7.Size = New System.Drawing.Size(150, 30)
        Me.txtS7.TabIndex = 41
        Me.txtS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA7
        '
        Me.txtA7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtA7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA7.Location = New System.Drawing.Point(480, 289)
        Me.txtA7.Name = "txtA7"
        Me.txtA7.Size = New System.Drawing.Size(150, 30)
        Me.txtA7.TabIndex = 40
        Me.txtA7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM7
        '
        Me.txtM7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtM7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM7.Location = New System.Drawing.Point(324, 289)
        Me.txtM7.Name = "txtM7"
        Me.txtM7.Size = New System.Drawing.Size(150, 30)
        Me.txtM7.TabIndex = 39
        Me.txtM7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF7
        '
        Me.txtF7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtF7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF7.Location = New System.Drawing.Point(168, 289)
        Me.txtF7.Name = "txtF7"
        Me.txtF7.Size = New System.Drawing.Size(150, 30)
        Me.txtF7.TabIndex = 38
        Me.txtF7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ7
        '
        Me.txtBZ7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBZ7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ7.Location = New System.Drawing.Point(12, 289)
        Me.txtBZ7.Name = "txtBZ7"
        Me.txtBZ7.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ7.TabIndex = 37
        '
        'txtS6
        '
        Me.txtS6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS6.Location = New System.Drawing.Point(636, 253)
        Me.txtS6.Name = "txtS6"
        Me.txtS6.Size = New System.Drawing.Size(150, 30)
        Me.txtS6.TabIndex = 36
        Me.txtS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA6
        '
        Me.txtA6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA6.Location = New System.Drawing.Point(480, 253)
        Me.txtA6.Name = "txtA6"
        Me.txtA6.Size = New System.Drawing.Size(150, 30)
        Me.txtA6.TabIndex = 35
        Me.txtA6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM6
        '
        Me.txtM6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM6.Location = New System.Drawing.Point(324, 253)
        Me.txtM6.Name = "txtM6"
        Me.txtM6.Size = New System.Drawing.Size(150, 30)
        Me.txtM6.TabIndex = 34
        Me.txtM6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF6
        '
        Me.txtF6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF6.Location = New System.Drawing.Point(168, 253)
        Me.txtF6.Name = "txtF6"
        Me.txtF6.Size = New System.Drawing.Size(150, 30)
        Me.txtF6.TabIndex = 33
        Me.txtF6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ6
        '
        Me.txtBZ6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ6.Location = New System.Drawing.Point(12, 253)
        Me.txtBZ6.Name = "txtBZ6"
        Me.txtBZ6.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ6.TabIndex = 32
        '
        'txtS5
        '
        Me.txtS5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtS5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS5.Location = New System.Drawing.Point(636, 217)
        Me.txtS5.Name = "txtS5"
        Me.txtS5.Size = New System.Drawing.Size(150, 30)
        Me.txtS5.TabIndex = 31
        Me.txtS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA5
        '
        Me.txtA5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtA5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA5.Location = New System.Drawing.Point(480, 217)
        Me.txtA5.Name = "txtA5"
        Me.txtA5.Size = New System.Drawing.Size(150, 30)
        Me.txtA5.TabIndex = 30
        Me.txtA5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM5
        '
        Me.txtM5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtM5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM5.Location = New System.Drawing.Point(324, 217)
        Me.txtM5.Name = "txtM5"
        Me.txtM5.Size = New System.Drawing.Size(150, 30)
        Me.txtM5.TabIndex = 29
        Me.txtM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF5
        '
        Me.txtF5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtF5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF5.Location = New System.Drawing.Point(168, 217)
        Me.txtF5.Name = "txtF5"
        Me.txtF5.Size = New System.Drawing.Size(150, 30)
        Me.txtF5.TabIndex = 28
        Me.txtF5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ5
        '
        Me.txtBZ5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBZ5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ5.Location = New System.Drawing.Point(12, 217)
        Me.txtBZ5.Name = "txtBZ5"
        Me.txtBZ5.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ5.TabIndex = 27
        '
        'txtS12
        '
        Me.txtS12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS12.Location = New System.Drawing.Point(636, 469)
        Me.txtS12.Name = "txtS12"
        Me.txtS12.Size = New System.Drawing.Size(150, 30)
        Me.txtS12.TabIndex = 66
        Me.txtS12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA12
        '
        Me.txtA12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA12.Location = New System.Drawing.Point(480, 469)
        Me.txtA12.Name = "txtA12"
        Me.txtA12.Size = New System.Drawing.Size(150, 30)
        Me.txtA12.TabIndex = 65
        Me.txtA12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM12
        '
        Me.txtM12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM12.Location = New System.Drawing.Point(324, 469)
        Me.txtM12.Name = "txtM12"
        Me.txtM12.Size = New System.Drawing.Size(150, 30)
        Me.txtM12.TabIndex = 64
        Me.txtM12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF12
        '
        Me.txtF12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF12.Location = New System.Drawing.Point(168, 469)
        Me.txtF12.Name = "txtF12"
        Me.txtF12.Size = New System.Drawing.Size(150, 30)
        Me.txtF12.TabIndex = 63
        Me.txtF12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ12
        '
        Me.txtBZ12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ12.Location = New System.Drawing.Point(12, 469)
        Me.txtBZ12.Name = "txtBZ12"
        Me.txtBZ12.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ12.TabIndex = 62
        '
        'txtS11
        '
        Me.txtS11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtS11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS11.Location = New System.Drawing.Point(636, 433)
        Me.txtS11.Name = "txtS11"
        Me.txtS11.Size = New System.Drawing.Size(150, 30)
        Me.txtS11.TabIndex = 61
        Me.txtS11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA11
        '
        Me.txtA11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtA11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA11.Location = New System.Drawing.Point(480, 433)
        Me.txtA11.Name = "txtA11"
        Me.txtA11.Size = New System.Drawing.Size(150, 30)
        Me.txtA11.TabIndex = 60
        Me.txtA11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM11
        '
        Me.txtM11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtM11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM11.Location = New System.Drawing.Point(324, 433)
        Me.txtM11.Name = "txtM11"
        Me.txtM11.Size = New System.Drawing.Size(150, 30)
        Me.txtM11.TabIndex = 59
        Me.txtM11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF11
        '
        Me.txtF11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtF11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF11.Location = New System.Drawing.Point(168, 433)
        Me.txtF11.Name = "txtF11"
        Me.txtF11.Size = New System.Drawing.Size(150, 30)
        Me.txtF11.TabIndex = 58
        Me.txtF11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ11
        '
        Me.txtBZ11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBZ11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ11.Location = New System.Drawing.Point(12, 433)
        Me.txtBZ11.Name = "txtBZ11"
        Me.txtBZ11.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ11.TabIndex = 57
        '
        'txtS10
        '
        Me.txtS10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS10.Location = New System.Drawing.Point(636, 397)
        Me.txtS10.Name = "txtS10"
        Me.txtS10.Size = New System.Drawing.Size(150, 30)
        Me.txtS10.TabIndex = 56
        Me.txtS10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA10
        '
        Me.txtA10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA10.Location = New System.Drawing.Point(480, 397)
        Me.txtA10.Name = "txtA10"
        Me.txtA10.Size = New System.Drawing.Size(150, 30)
        Me.txtA10.TabIndex = 55
        Me.txtA10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM10
        '
        Me.txtM10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM10.Location = New System.Drawing.Point(324, 397)
        Me.txtM10.Name = "txtM10"
        Me.txtM10.Size = New System.Drawing.Size(150, 30)
        Me.txtM10.TabIndex = 54
        Me.txtM10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF10
        '
        Me.txtF10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF10.Location = New System.Drawing.Point(168, 397)
        Me.txtF10.Name = "txtF10"
        Me.txtF10.Size = New System.Drawing.Size(150, 30)
        Me.txtF10.TabIndex = 53
        Me.txtF10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ10
        '
        Me.txtBZ10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ10.Location = New System.Drawing.Point(12, 397)
        Me.txtBZ10.Name = "txtBZ10"
        Me.txtBZ10.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ10.TabIndex = 52
        '
        'txtS9
        '
        Me.txtS9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtS9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS9.Location = New System.Drawing.Point(636, 361)
        Me.txtS9.Name = "txtS9"
        Me.txtS9.Size = New System.Drawing.Size(150, 30)
        Me.txtS9.TabIndex = 51
        Me.txtS9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA9
        '
        Me.txtA9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtA9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA9.Location = New System.Drawing.Point(480, 361)
        Me.txtA9.Name = "txtA9"
        Me.txtA9.Size = New System.Drawing.Size(150, 30)
        Me.txtA9.TabIndex = 50
        Me.txtA9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM9
        '
        Me.txtM9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtM9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM9.Location = New System.Drawing.Point(324, 361)
        Me.txtM9.Name = "txtM9"
        Me.txtM9.Size = New System.Drawing.Size(150, 30)
        Me.txtM9.TabIndex = 49
        Me.txtM9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF9
        '
        Me.txtF9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtF9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF9.Location = New System.Drawing.Point(168, 361)
        Me.txtF9.Name = "txtF9"
        Me.txtF9.Size = New System.Drawing.Size(150, 30)
        Me.txtF9.TabIndex = 48
        Me.txtF9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ9
        '
        Me.txtBZ9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBZ9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ9.Location = New System.Drawing.Point(12, 361)
        Me.txtBZ9.Name = "txtBZ9"
        Me.txtBZ9.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ9.TabIndex = 47
        '
        'txtS16
        '
        Me.txtS16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS16.Location = New System.Drawing.Point(636, 613)
        Me.txtS16.Name = "txtS16"
        Me.txtS16.Size = New System.Drawing.Size(150, 30)
        Me.txtS16.TabIndex = 86
        Me.txtS16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA16
        '
        Me.txtA16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA16.Location = New System.Drawing.Point(480, 613)
        Me.txtA16.Name = "txtA16"
        Me.txtA16.Size = New System.Drawing.Size(150, 30)
        Me.txtA16.TabIndex = 85
        Me.txtA16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM16
        '
        Me.txtM16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM16.Location = New System.Drawing.Point(324, 613)
        Me.txtM16.Name = "txtM16"
        Me.txtM16.Size = New System.Drawing.Size(150, 30)
        Me.txtM16.TabIndex = 84
        Me.txtM16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF16
        '
        Me.txtF16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF16.Location = New System.Drawing.Point(168, 613)
        Me.txtF16.Name = "txtF16"
        Me.txtF16.Size = New System.Drawing.Size(150, 30)
        Me.txtF16.TabIndex = 83
        Me.txtF16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ16
        '
        Me.txtBZ16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ16.Location = New System.Drawing.Point(12, 613)
        Me.txtBZ16.Name = "txtBZ16"
        Me.txtBZ16.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ16.TabIndex = 82
        '
        'txtS15
        '
        Me.txtS15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtS15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS15.Location = New System.Drawing.Point(636, 577)
        Me.txtS15.Name = "txtS15"
        Me.txtS15.Size = New System.Drawing.Size(150, 30)
        Me.txtS15.TabIndex = 81
        Me.txtS15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA15
        '
        Me.txtA15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtA15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA15.Location = New System.Drawing.Point(480, 577)
        Me.txtA15.Name = "txtA15"
        Me.txtA15.Size = New System.Drawing.Size(150, 30)
        Me.txtA15.TabIndex = 80
        Me.txtA15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM15
        '
        Me.txtM15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtM15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM15.Location = New System.Drawing.Point(324, 577)
        Me.txtM15.Name = "txtM15"
        Me.txtM15.Size = New System.Drawing.Size(150, 30)
        Me.txtM15.TabIndex = 79
        Me.txtM15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF15
        '
        Me.txtF15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtF15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF15.Location = New System.Drawing.Point(168, 577)
        Me.txtF15.Name = "txtF15"
        Me.txtF15.Size = New System.Drawing.Size(150, 30)
        Me.txtF15.TabIndex = 78
        Me.txtF15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ15
        '
        Me.txtBZ15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBZ15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ15.Location = New System.Drawing.Point(12, 577)
        Me.txtBZ15.Name = "txtBZ15"
        Me.txtBZ15.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ15.TabIndex = 77
        '
        'txtS14
        '
        Me.txtS14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS14.Location = New System.Drawing.Point(636, 541)
        Me.txtS14.Name = "txtS14"
        Me.txtS14.Size = New System.Drawing.Size(150, 30)
        Me.txtS14.TabIndex = 76
        Me.txtS14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA14
        '
        Me.txtA14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA14.Location = New System.Drawing.Point(480, 541)
        Me.txtA14.Name = "txtA14"
        Me.txtA14.Size = New System.Drawing.Size(150, 30)
        Me.txtA14.TabIndex = 75
        Me.txtA14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM14
        '
        Me.txtM14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM14.Location = New System.Drawing.Point(324, 541)
        Me.txtM14.Name = "txtM14"
        Me.txtM14.Size = New System.Drawing.Size(150, 30)
        Me.txtM14.TabIndex = 74
        Me.txtM14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF14
        '
        Me.txtF14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF14.Location = New System.Drawing.Point(168, 541)
        Me.txtF14.Name = "txtF14"
        Me.txtF14.Size = New System.Drawing.Size(150, 30)
        Me.txtF14.TabIndex = 73
        Me.txtF14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ14
        '
        Me.txtBZ14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ14.Location = New System.Drawing.Point(12, 541)
        Me.txtBZ14.Name = "txtBZ14"
        Me.txtBZ14.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ14.TabIndex = 72
        '
        'txtS13
        '
        Me.txtS13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtS13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS13.Location = New System.Drawing.Point(636, 505)
        Me.txtS13.Name = "txtS13"
        Me.txtS13.Size = New System.Drawing.Size(150, 30)
        Me.txtS13.TabIndex = 71
        Me.txtS13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA13
        '
        Me.txtA13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtA13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA13.Location = New System.Drawing.Point(480, 505)
        Me.txtA13.Name = "txtA13"
        Me.txtA13.Size = New System.Drawing.Size(150, 30)
        Me.txtA13.TabIndex = 70
        Me.txtA13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM13
        '
        Me.txtM13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtM13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM13.Location = New System.Drawing.Point(324, 505)
        Me.txtM13.Name = "txtM13"
        Me.txtM13.Size = New System.Drawing.Size(150, 30)
        Me.txtM13.TabIndex = 69
        Me.txtM13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF13
        '
        Me.txtF13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtF13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF13.Location = New System.Drawing.Point(168, 505)
        Me.txtF13.Name = "txtF13"
        Me.txtF13.Size = New System.Drawing.Size(150, 30)
        Me.txtF13.TabIndex = 68
        Me.txtF13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ13
        '
        Me.txtBZ13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBZ13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ13.Location = New System.Drawing.Point(12, 505)
        Me.txtBZ13.Name = "txtBZ13"
        Me.txtBZ13.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ13.TabIndex = 67
        '
        'txtS20
        '
        Me.txtS20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS20.Location = New System.Drawing.Point(636, 757)
        Me.txtS20.Name = "txtS20"
        Me.txtS20.Size = New System.Drawing.Size(150, 30)
        Me.txtS20.TabIndex = 106
        Me.txtS20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA20
        '
        Me.txtA20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA20.Location = New System.Drawing.Point(480, 757)
        Me.txtA20.Name = "txtA20"
        Me.txtA20.Size = New System.Drawing.Size(150, 30)
        Me.txtA20.TabIndex = 105
        Me.txtA20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM20
        '
        Me.txtM20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM20.Location = New System.Drawing.Point(324, 757)
        Me.txtM20.Name = "txtM20"
        Me.txtM20.Size = New System.Drawing.Size(150, 30)
        Me.txtM20.TabIndex = 104
        Me.txtM20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF20
        '
        Me.txtF20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF20.Location = New System.Drawing.Point(168, 757)
        Me.txtF20.Name = "txtF20"
        Me.txtF20.Size = New System.Drawing.Size(150, 30)
        Me.txtF20.TabIndex = 103
        Me.txtF20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ20
        '
        Me.txtBZ20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ20.Location = New System.Drawing.Point(12, 757)
        Me.txtBZ20.Name = "txtBZ20"
        Me.txtBZ20.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ20.TabIndex = 102
        '
        'txtS19
        '
        Me.txtS19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtS19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS19.Location = New System.Drawing.Point(636, 721)
        Me.txtS19.Name = "txtS19"
        Me.txtS19.Size = New System.Drawing.Size(150, 30)
        Me.txtS19.TabIndex = 101
        Me.txtS19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA19
        '
        Me.txtA19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtA19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA19.Location = New System.Drawing.Point(480, 721)
        Me.txtA19.Name = "txtA19"
        Me.txtA19.Size = New System.Drawing.Size(150, 30)
        Me.txtA19.TabIndex = 100
        Me.txtA19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM19
        '
        Me.txtM19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtM19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM19.Location = New System.Drawing.Point(324, 721)
        Me.txtM19.Name = "txtM19"
        Me.txtM19.Size = New System.Drawing.Size(150, 30)
        Me.txtM19.TabIndex = 99
        Me.txtM19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF19
        '
        Me.txtF19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtF19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF19.Location = New System.Drawing.Point(168, 721)
        Me.txtF19.Name = "txtF19"
        Me.txtF19.Size = New System.Drawing.Size(150, 30)
        Me.txtF19.TabIndex = 98
        Me.txtF19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ19
        '
        Me.txtBZ19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBZ19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ19.Location = New System.Drawing.Point(12, 721)
        Me.txtBZ19.Name = "txtBZ19"
        Me.txtBZ19.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ19.TabIndex = 97
        '
        'txtS18
        '
        Me.txtS18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS18.Location = New System.Drawing.Point(636, 685)
        Me.txtS18.Name = "txtS18"
        Me.txtS18.Size = New System.Drawing.Size(150, 30)
        Me.txtS18.TabIndex = 96
        Me.txtS18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA18
        '
        Me.txtA18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA18.Location = New System.Drawing.Point(480, 685)
        Me.txtA18.Name = "txtA18"
        Me.txtA18.Size = New System.Drawing.Size(150, 30)
        Me.txtA18.TabIndex = 95
        Me.txtA18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM18
        '
        Me.txtM18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM18.Location = New System.Drawing.Point(324, 685)
        Me.txtM18.Name = "txtM18"
        Me.txtM18.Size = New System.Drawing.Size(150, 30)
        Me.txtM18.TabIndex = 94
        Me.txtM18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF18
        '
        Me.txtF18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF18.Location = New System.Drawing.Point(168, 685)
        Me.txtF18.Name = "txtF18"
        Me.txtF18.Size = New System.Drawing.Size(150, 30)
        Me.txtF18.TabIndex = 93
        Me.txtF18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ18
        '
        Me.txtBZ18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ18.Location = New System.Drawing.Point(12, 685)
        Me.txtBZ18.Name = "txtBZ18"
        Me.txtBZ18.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ18.TabIndex = 92
        '
        'txtS17
        '
        Me.txtS17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtS17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS17.Location = New System.Drawing.Point(636, 649)
        Me.txtS17.Name = "txtS17"
        Me.txtS17.Size = New System.Drawing.Size(150, 30)
        Me.txtS17.TabIndex = 91
        Me.txtS17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtA17
        '
        Me.txtA17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtA17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA17.Location = New System.Drawing.Point(480, 649)
        Me.txtA17.Name = "txtA17"
        Me.txtA17.Size = New System.Drawing.Size(150, 30)
        Me.txtA17.TabIndex = 90
        Me.txtA17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtM17
        '
        Me.txtM17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtM17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtM17.Location = New System.Drawing.Point(324, 649)
        Me.txtM17.Name = "txtM17"
        Me.txtM17.Size = New System.Drawing.Size(150, 30)
        Me.txtM17.TabIndex = 89
        Me.txtM17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtF17
        '
        Me.txtF17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtF17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtF17.Location = New System.Drawing.Point(168, 649)
        Me.txtF17.Name = "txtF17"
        Me.txtF17.Size = New System.Drawing.Size(150, 30)
        Me.txtF17.TabIndex = 88
        Me.txtF17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBZ17
        '
        Me.txtBZ17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBZ17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBZ17.Location = New System.Drawing.Point(12, 649)
        Me.txtBZ17.Name = "txtBZ17"
        Me.txtBZ17.Size = New System.Drawing.Size(150, 30)
        Me.txtBZ17.TabIndex = 87
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1023, 826)
        Me.Controls.Add(Me.txtS20)
        Me.Controls.Add(Me.txtA20)
        Me.Controls.Add(Me.txtM20)
        Me.Controls.Add(Me.txtF20)
        Me.Controls.Add(Me.txtBZ20)
        Me.Controls.Add(Me.txtS19)
        Me.Controls.Add(Me.txtA19)
        Me.Controls.Add(Me.txtM19)
        Me.Controls.Add(Me.txtF19)
        Me.Controls.Add(Me.txtBZ19)
        Me.Controls.Add(Me.txtS18)
        Me.Controls.Add(Me.txtA18)
        Me.Controls.Add(Me.txtM18)
        Me.Controls.Add(Me.txtF18)
        Me.Controls.Add(Me.txtBZ18)
        Me.Controls.Add(Me.txtS17)
        Me.Controls.Add(Me.txtA17)
        Me.Controls.Add(Me.txtM17)
        Me.Controls.Add(Me.txtF17)
        Me.Controls.Add(Me.txtBZ17)
        Me.Controls.Add(Me.txtS16)
        Me.Controls.Add(Me.txtA16)
        Me.Controls.Add(Me.txtM16)
        Me.Controls.Add(Me.txtF16)
        Me.Controls.Add(Me.txtBZ16)
        Me.Controls.Add(Me.txtS15)
        Me.Controls.Add(Me.txtA15)
        Me.Controls.Add(Me.txtM15)
        Me.Controls.Add(Me.txtF15)
        Me.Controls.Add(Me.txtBZ15)
        Me.Controls.Add(Me.txtS14)
        Me.Controls.Add(Me.txtA14)
        Me.Controls.Add(Me.txtM14)
        Me.Controls.Add(Me.txtF14)
        Me.Controls.Add(Me.txtBZ14)
        Me.Controls.Add(Me.txtS13)
        Me.Controls.Add(Me.txtA13)
        Me.Controls.Add(Me.txtM13)
        Me.Controls.Add(Me.txtF13)
        Me.Controls.Add(Me.txtBZ13)
        Me.Controls.Add(Me.txtS12)
        Me.Controls.Add(Me.txtA12)
        Me.Controls.Add(Me.txtM12)
        Me.Controls.Add(Me.txtF12)
        Me.Controls.Add(Me.txtBZ12)
        Me.Controls.Add(Me.txtS11)
        Me.Controls.Add(Me.txtA11)
        Me.Controls.Add(Me.txtM11)
        Me.Controls.Add(Me.txtF11)
        Me.Controls.Add(Me.txtBZ11)
        Me.Controls.Add(Me.txtS10)
        Me.Controls.Add(Me.txtA10)
        Me.Controls.Add(Me.txtM10)
        Me.Controls.Add(Me.txtF10)
        Me.Controls.Add(Me.txtBZ10)
        Me.Controls.Add(Me.txtS9)
        Me.Controls.Add(Me.txtA9)
        Me.Controls.Add(Me.txtM9)
        Me.Controls.Add(Me.txtF9)
        Me.Controls.Add(Me.txtBZ9)
        Me.Controls.Add(Me.txtS8)
        Me.Controls.Add(Me.txtA8)
        Me.Controls.Add(Me.txtM8)
        Me.Controls.Add(Me.txtF8)
        Me.Controls.Add(Me.txtBZ8)
        Me.Controls.Add(Me.txtS7)
        Me.Controls.Add(Me.txtA7)
        Me.Controls.Add(Me.txtM7)
        Me.Controls.Add(Me.txtF7)
        Me.Controls.Add(Me.txtBZ7)
        Me.Controls.Add(Me.txtS6)
        Me.Controls.Add(Me.txtA6)
        Me.Controls.Add(Me.txtM6)
        Me.Controls.Add(Me.txtF6)
        Me.Controls.Add(Me.txtBZ6)
        Me.Controls.Add(Me.txtS5)
        Me.Controls.Add(Me.txtA5)
        Me.Controls.Add(Me.txtM5)
        Me.Controls.Add(Me.txtF5)
        Me.Controls.Add(Me.txtBZ5)
        Me.Controls.Add(Me.txtS4)
        Me.Controls.Add(Me.txtA4)
        Me.Controls.Add(Me.txtM4)
        Me.Controls.Add(Me.txtF4)
        Me.Controls.Add(Me.txtBZ4)
        Me.Controls.Add(Me.txtS3)
        Me.Controls.Add(Me.txtA3)
        Me.Controls.Add(Me.txtM3)
        Me.Controls.Add(Me.txtF3)
        Me.Controls.Add(Me.txtBZ3)
        Me.Controls.Add(Me.txtInsS)
        Me.Controls.Add(Me.txtInsA)
        Me.Controls.Add(Me.txtInsM)
        Me.Controls.Add(Me.txtInsF)
        Me.Controls.Add(Me.txtEinheit)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.lblDatum)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "Form3"
        Me.Text = "Insulinplan-Genertor (C) Dr.Norletec"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ZurückToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents txtS4 As System.Windows.Forms.TextBox
    Friend WithEvents txtA4 As System.Windows.Forms.TextBox
    Friend WithEvents txtM4 As System.Windows.Forms.TextBox
    Friend WithEvents txtF4 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ4 As System.Windows.Forms.TextBox
    Friend WithEvents txtS3 As System.Windows.Forms.TextBox
    Friend WithEvents txtA3 As System.Windows.Forms.TextBox
    Friend WithEvents txtM3 As System.Windows.Forms.TextBox
    Friend WithEvents txtF3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ3 As System.Windows.Forms.TextBox
    Friend WithEvents txtInsS As System.Windows.Forms.TextBox
    Friend WithEvents txtInsA As System.Windows.Forms.TextBox
    Friend WithEvents txtInsM As System.Windows.Forms.TextBox
    Friend WithEvents txtInsF As System.Windows.Forms.TextBox
    Friend WithEvents txtEinheit As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents txtS20 As System.Windows.Forms.TextBox
    Friend WithEvents txtA20 As System.Windows.Forms.TextBox
    Friend WithEvents txtM20 As System.Windows.Forms.TextBox
    Friend WithEvents txtF20 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ20 As System.Windows.Forms.TextBox
    Friend WithEvents txtS19 As System.Windows.Forms.TextBox
    Friend WithEvents txtA19 As System.Windows.Forms.TextBox
    Friend WithEvents txtM19 As System.Windows.Forms.TextBox
    Friend WithEvents txtF19 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ19 As System.Windows.Forms.TextBox
    Friend WithEvents txtS18 As System.Windows.Forms.TextBox
    Friend WithEvents txtA18 As System.Windows.Forms.TextBox
    Friend WithEvents txtM18 As System.Windows.Forms.TextBox
    Friend WithEvents txtF18 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ18 As System.Windows.Forms.TextBox
    Friend WithEvents txtS17 As System.Windows.Forms.TextBox
    Friend WithEvents txtA17 As System.Windows.Forms.TextBox
    Friend WithEvents txtM17 As System.Windows.Forms.TextBox
    Friend WithEvents txtF17 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ17 As System.Windows.Forms.TextBox
    Friend WithEvents txtS16 As System.Windows.Forms.TextBox
    Friend WithEvents txtA16 As System.Windows.Forms.TextBox
    Friend WithEvents txtM16 As System.Windows.Forms.TextBox
    Friend WithEvents txtF16 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ16 As System.Windows.Forms.TextBox
    Friend WithEvents txtS15 As System.Windows.Forms.TextBox
    Friend WithEvents txtA15 As System.Windows.Forms.TextBox
    Friend WithEvents txtM15 As System.Windows.Forms.TextBox
    Friend WithEvents txtF15 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ15 As System.Windows.Forms.TextBox
    Friend WithEvents txtS14 As System.Windows.Forms.TextBox
    Friend WithEvents txtA14 As System.Windows.Forms.TextBox
    Friend WithEvents txtM14 As System.Windows.Forms.TextBox
    Friend WithEvents txtF14 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ14 As System.Windows.Forms.TextBox
    Friend WithEvents txtS13 As System.Windows.Forms.TextBox
    Friend WithEvents txtA13 As System.Windows.Forms.TextBox
    Friend WithEvents txtM13 As System.Windows.Forms.TextBox
    Friend WithEvents txtF13 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ13 As System.Windows.Forms.TextBox
    Friend WithEvents txtS12 As System.Windows.Forms.TextBox
    Friend WithEvents txtA12 As System.Windows.Forms.TextBox
    Friend WithEvents txtM12 As System.Windows.Forms.TextBox
    Friend WithEvents txtF12 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ12 As System.Windows.Forms.TextBox
    Friend WithEvents txtS11 As System.Windows.Forms.TextBox
    Friend WithEvents txtA11 As System.Windows.Forms.TextBox
    Friend WithEvents txtM11 As System.Windows.Forms.TextBox
    Friend WithEvents txtF11 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ11 As System.Windows.Forms.TextBox
    Friend WithEvents txtS10 As System.Windows.Forms.TextBox
    Friend WithEvents txtA10 As System.Windows.Forms.TextBox
    Friend WithEvents txtM10 As System.Windows.Forms.TextBox
    Friend WithEvents txtF10 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ10 As System.Windows.Forms.TextBox
    Friend WithEvents txtS9 As System.Windows.Forms.TextBox
    Friend WithEvents txtA9 As System.Windows.Forms.TextBox
    Friend WithEvents txtM9 As System.Windows.Forms.TextBox
    Friend WithEvents txtF9 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ9 As System.Windows.Forms.TextBox
    Friend WithEvents txtS8 As System.Windows.Forms.TextBox
    Friend WithEvents txtA8 As System.Windows.Forms.TextBox
    Friend WithEvents txtM8 As System.Windows.Forms.TextBox
    Friend WithEvents txtF8 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ8 As System.Windows.Forms.TextBox
    Friend WithEvents txtS7 As System.Windows.Forms.TextBox
    Friend WithEvents txtA7 As System.Windows.Forms.TextBox
    Friend WithEvents txtM7 As System.Windows.Forms.TextBox
    Friend WithEvents txtF7 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ7 As System.Windows.Forms.TextBox
    Friend WithEvents txtS6 As System.Windows.Forms.TextBox
    Friend WithEvents txtA6 As System.Windows.Forms.TextBox
    Friend WithEvents txtM6 As System.Windows.Forms.TextBox
    Friend WithEvents txtF6 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ6 As System.Windows.Forms.TextBox
    Friend WithEvents txtS5 As System.Windows.Forms.TextBox
    Friend WithEvents txtA5 As System.Windows.Forms.TextBox
    Friend WithEvents txtM5 As System.Windows.Forms.TextBox
    Friend WithEvents txtF5 As System.Windows.Forms.TextBox
    Friend WithEvents txtBZ5 As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
End Class
