''' <summary>
''' Computes a dose from the number in txtNüBZ and splits it into rounded parts by scheme. Button1
''' multiplies the entry by a factor chosen by chkMMOL and the checked radio button, then writes the
''' result to txtInsulin. Picking a ListBox1 entry divides that value, so the button must run first.
''' The menus end the program or return to Form1.
''' </summary>
Public Class Form4

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        End
    End Sub

    Private Sub ZurückToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZurückToolStripMenuItem.Click
        ' Hiding rather than closing keeps the entered values for when the form is shown again.
        Me.Visible = False
        Form1.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' If the entry is not a number, CDbl fails and the assignment is skipped. txtInsulin is
        ' emptied first, so it then shows no dose rather than the earlier one.
        On Error Resume Next
        txtInsulin.Text = ""
        If chkMMOL.Checked = True Then
            ' Each factor needs its radio button checked; with neither checked, txtInsulin stays
            ' empty. Example: entry 50 without chkMMOL and with rdAdip gives 50 * 0.3 = 15.
            If rdNAdip.Checked = True Then
                txtInsulin.Text = CDbl(txtNüBZ.Text) * 3.6
            End If
            If rdAdip.Checked = True Then
                txtInsulin.Text = CDbl(txtNüBZ.Text) * 5.4
            End If
        Else
            If rdNAdip.Checked = True Then
                txtInsulin.Text = CDbl(txtNüBZ.Text) * 0.2
            End If
            If rdAdip.Checked = True Then
                txtInsulin.Text = CDbl(txtNüBZ.Text) * 0.3
            End If

        End If
    End Sub

    ''' <summary>
    ''' This runs only when the selection changes, so a newly computed dose is not split until
    ''' another entry is picked.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Without a daily dose there is nothing to split.
        If Not IsNumeric(txtInsulin.Text) Then
            lblAufteilung.Text = ""
            Exit Sub
        End If
        ' Each part is rounded on its own with banker's rounding, so the parts may not add up to
        ' the dose. Example: 24 gives SIT 12 - 4 - 8, CT 16 - 8 and ICT 6 - 2 - 4 / 12.
        If ListBox1.SelectedItem = "SIT" Then
            lblAufteilung.Text = Math.Round(CDbl(txtInsulin.Text) / 2) & " - " & Math.Round(CDbl(txtInsulin.Text) / 6) & " - " & Math.Round((CDbl(txtInsulin.Text) * 2) / 6)
        End If
        If ListBox1.SelectedItem = "CT" Then
            lblAufteilung.Text = Math.Round((CDbl(txtInsulin.Text) * 2) / 3) & " - " & Math.Round(CDbl(txtInsulin.Text) / 3)
        End If
        If ListBox1.SelectedItem = "ICT" Then
            lblAufteilung.Text = Math.Round(CDbl(txtInsulin.Text) / 4) & " - " & Math.Round(CDbl(txtInsulin.Text) / 12) & " - " & Math.Round(CDbl(txtInsulin.Text) / 6) & " / " & Math.Round(CDbl(txtInsulin.Text) / 2)
        End If
    End Sub
End Class
