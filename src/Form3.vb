' Prints this window on a printer, shows today's date, and lets the user return to Form1 or quit.
Imports Microsoft.VisualBasic.PowerPacks.Printing

Public Class Form3
    Private Sub DruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripMenuItem.Click
        ' The menu bar is hidden so it stays out of the printed image, then shown again after
        ' printing.
        MenuStrip1.Visible = False
        Dim PF As PrintForm
        PF = New PrintForm
        PF.Form = Me
        PF.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        PF.Print()
        MenuStrip1.Visible = True
    End Sub
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblDatum.Text = CStr(DateTime.Today)
    End Sub

    Private Sub ZurückToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZurückToolStripMenuItem.Click
        ' Form3 is only hidden, so its state remains when it is shown again.
        My.Forms.Form1.Visible = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' End stops the whole program at once.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        End
    End Sub
End Class
