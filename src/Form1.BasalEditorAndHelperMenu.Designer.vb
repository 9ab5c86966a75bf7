Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBasal As System.Windows.Forms.TextBox
    Friend WithEvents btnCancelBasal As System.Windows.Forms.Button
    Friend WithEvents btnSaveBasal As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents HelferleinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BOTDosissteigerungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsulinDosisrechnerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsulinBeiCortisonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
