<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Me.rdNAdip = New System.Windows.Forms.RadioButton
        Me.rdAdip = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNüBZ = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtInsulin = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblAufteilung = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ZurückToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.chkMMOL = New System.Windows.Forms.CheckBox
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rdNAdip
        '
        Me.rdNAdip.AutoSize = True
        Me.rdNAdip.Checked = True
        Me.rdNAdip.Location = New System.Drawing.Point(19, 83)
        Me.rdNAdip.Name = "rdNAdip"
        Me.rdNAdip.Size = New System.Drawing.Size(105, 21)
        Me.rdNAdip.TabIndex = 0
        Me.rdNAdip.TabStop = True
        Me.rdNAdip.Text = "nicht adipös"
        Me.rdNAdip.UseVisualStyleBackColor = True
        '
        'rdAdip
        '
        Me.rdAdip.AutoSize = True
        Me.rdAdip.Location = New System.Drawing.Point(19, 110)
        Me.rdAdip.Name = "rdAdip"
        Me.rdAdip.Size = New System.Drawing.Size(71, 21)
        Me.rdAdip.TabIndex = 1
        Me.rdAdip.Text = "adipös"
        Me.rdAdip.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(351, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Abschätzung der voraussichtlichen Insulindosis"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(216, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Nüchtern-BZ"
        '
        'txtNüBZ
        '
        Me.txtNüBZ.Location = New System.Drawing.Point(311, 82)
        Me.txtNüBZ.Name = "txtNüBZ"
        Me.txtNüBZ.Size = New System.Drawing.Size(79, 22)
        Me.txtNüBZ.TabIndex = 4
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(311, 110)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(114, 30)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "berechnen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtInsulin
        '
        Me.txtInsulin.Location = New System.Drawing.Point(518, 118)
        Me.txtInsulin.Name = "txtInsulin"
        Me.txtInsulin.Size = New System.Drawing.Size(93, 22)
        Me.txtInsulin.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(515, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 38)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Insulinbedarf pro Tag (IE):"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Items.AddRange(New Object() {"SIT", "CT", "ICT"})
        Me.ListBox1.Location = New System.Drawing.Point(671, 88)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(49, 52)
        Me.ListBox1.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(744, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 17)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Aufteilung:"
        '
        'lblAufteilung
        '
        Me.lblAufteilung.AutoSize = True
        Me.lblAufteilung.Location = New System.Drawing.Point(744, 114)
        Me.lblAufteilung.Name = "lblAufteilung"
        Me.lblAufteilung.Size = New System.Drawing.Size(12, 17)
        Me.lblAufteilung.TabIndex = 10
        Me.lblAufteilung.Text = "."
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZurückToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(942, 28)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ZurückToolStripMenuItem
        '
        Me.ZurückToolStripMenuItem.Name = "ZurückToolStripMenuItem"
        Me.ZurückToolStripMenuItem.Size = New System.Drawing.Size(65, 24)
        Me.ZurückToolStripMenuItem.Text = "Zurück"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(79, 24)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'chkMMOL
        '
        Me.chkMMOL.AutoSize = True
        Me.chkMMOL.Checked = True
        Me.chkMMOL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMMOL.Location = New System.Drawing.Point(396, 84)
        Me.chkMMOL.Name = "chkMMOL"
        Me.chkMMOL.Size = New System.Drawing.Size(70, 21)
        Me.chkMMOL.TabIndex = 12
        Me.chkMMOL.Text = "mmol/l"
        Me.chkMMOL.UseVisualStyleBackColor = True
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(942, 200)
        Me.Controls.Add(Me.chkMMOL)
        Me.Controls.Add(Me.lblAufteilung)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtInsulin)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtNüBZ)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rdAdip)
        Me.Controls.Add(Me.rdNAdip)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form4"
        Me.Text = "Insulinplan-Genertor (C) Dr.Muster"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rdNAdip As System.Windows.Forms.RadioButton
    Friend WithEvents rdAdip As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNüBZ As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtInsulin As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblAufteilung As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ZurückToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkMMOL As System.Windows.Forms.CheckBox
End Class
