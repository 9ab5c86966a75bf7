Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub cboZielMin_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboZielMin.SelectedIndexChanged
        ' Val compares the two targets as numbers, as btnBerechnen_Click does. It only runs when
        ' the unit is mmol/l. When the lower target passes the upper one, the upper target is
        ' moved up to match.
        If Val(cboZielMin.Text) > Val(cboZielMax.Text) And cboEinheit.Text = "mmol/l" Then
            cboZielMax.Text = cboZielMin.Text
        End If
    End Sub

    Private Sub cboZielMax_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboZielMax.SelectedIndexChanged

        ' This mirrors the lower-target handler: if the upper target drops below the lower one,
        ' the lower one is pulled down to match, again as numbers and only for mmol/l.
        If Val(cboZielMin.Text) > Val(cboZielMax.Text) And cboEinheit.Text = "mmol/l" Then
            cboZielMin.Text = cboZielMax.Text
        End If
    End Sub

    Private Sub btnErstellen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnErstellen.Click
        Dim tabstops(1) As Integer
        Dim txt As String
        tabstops(0) = 158 ' setzt die erste Tabulatorposition der Textbox
        tabstops(1) = 216 ' setzt die zweite Tabulatorposition der Textbox
        ' The second argument, 2, is the number of tab stops, so the array must hold at least two
        ' entries starting at tabstops(0). The positions are in dialog units, and they are set
        ' before the text is filled in.
        SendMessage(Form2.TextBox1.Handle, EM_SETTABSTOPS, 2, tabstops(0))
        txt = ""
        Form2.TextBox1.Text = ""
        txt = txt & txtf3.Text & vbTab & txtm3.Text & vbTab & txta3.Text & vbTab & txts3.Text & vbNewLine

        txt = txt & txtf4.Text & vbTab & txtm4.Text & vbTab & txta4.Text & vbTab & txts4.Text & vbNewLine
        txt = txt & txtf5.Text & vbTab & txtm5.Text & vbTab & txta5.Text & vbTab & txts5.Text & vbNewLine
        txt = txt & txtf6.Text & vbTab & txtm6.Text & vbTab & txta6.Text & vbTab & txts6.Text & vbNewLine
        txt = txt & txtf7.Text & vbTab & txtm7.Text & vbTab & txta7.Text & vbTab & txts7.Text & vbNewLine
        txt = txt & txtf8.Text & vbTab & txtm8.Text & vbTab & txta8.Text & vbTab & txts8.Text & vbNewLine
        txt = txt & txtf9.Text & vbTab & txtm9.Text & vbTab & txta9.Text & vbTab & txts9.Text & vbNewLine
        txt = txt & txtf10.Text & vbTab & txtm10.Text & vbTab & txta10.Text & vbTab & txts10.Text & vbNewLine
        txt = txt & txtf11.Text & vbTab & txtm11.Text & vbTab & txta11.Text & vbTab & txts11.Text & vbNewLine
        txt = txt & txtf12.Text & vbTab & txtm12.Text & vbTab & txta12.Text & vbTab & txts12.Text & vbNewLine
        txt = txt & txtf13.Text & vbTab & txtm13.Text & vbTab & txta13.Text & vbTab & txts13.Text & vbNewLine
        txt = txt & txtf14.Text & vbTab & txtm14.Text & vbTab & txta14.Text & vbTab & txts14.Text & vbNewLine
        txt = txt & txtf15.Text & vbTab & txtm15.Text & vbTab & txta15.Text & vbTab & txts15.Text & vbNewLine
        txt = txt & txtf16.Text & vbTab & txtm16.Text & vbTab & txta16.Text & vbTab & txts16.Text & vbNewLine
        txt = txt & txtf17.Text & vbTab & txtm17.Text & vbTab & txta17.Text & vbTab & txts17.Text & vbNewLine
        txt = txt & txtf18.Text & vbTab & txtm18.Text & vbTab & txta18.Text & vbTab & txts18.Text & vbNewLine
        txt = txt & txtf19.Text & vbTab & txtm19.Text & vbTab & txta19.Text & vbTab & txts19.Text & vbNewLine
        txt = txt & txtf20.Text & vbTab & txtm20.Text & vbTab & txta20.Text & vbTab & txts20.Text & vbNewLine
        ' The box was just emptied, so after this line it holds exactly the text built here, rows
        ' 3 to 20 as in the grid and in Form3.
        Form2.TextBox1.Text &= txt 'Text in der Textbox hinzufügen.

        Form2.TextBox1.Select(0, 0)  'Cursor an den Anfang des Textes setzen
        ' Every row ends in vbNewLine, so the text is never empty and SetText gets a non-empty
        ' string even when all the fields are blank. The clipboard is cleared first so nothing
        ' older stays on it.
        Clipboard.Clear()
        Clipboard.SetText(Form2.TextBox1.Text) 'Text in Zwischenablage kopieren'
    End Sub

    Private Sub btnPlusf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlusf.Click

        ' Red moves by one only when the checks pass and InsulinBerechnung is called; a click that
        ' a message box rejects leaves it as it was. It is a Double field and starts at 2.
        If Val(cboZielMax.Text) < Val(cboZielMin.Text) Then
            MsgBox("Bitte stellen Sie sicher, dass der obere Zielwert höher als der untere Zielwert ist", MsgBoxStyle.Critical, "Bitte korrigieren!")

        Else


            ' All four standard doses must be filled in. A single empty field stops the
            ' calculation, but text that is not a number still gets through this check.
            If txtIEf.Text = "" Or txtIEm.Text = "" Or txtIEa.Text = "" Or txtIEs.Text = "" Then
                MsgBox("Bitte geben Sie alle Standard-Insulindosen ein!", MsgBoxStyle.Critical, "Bitte korrigieren!")
            Else
                Red = Red + 1
                InsulinBerechnung()
            End If
        End If

    End Sub

    Private Sub btnMinusf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinusf.Click
        ' This is the counterpart of btnPlusf_Click: the same checks, but Red moves down by one,
        ' again only when they pass.

        If Val(cboZielMax.Text) < Val(cboZielMin.Text) Then
            MsgBox("Bitte stellen Sie sicher, dass der obere Zielwert höher als der untere Zielwert ist", MsgBoxStyle.Critical, "Bitte korrigieren!")

        Else

            If txtIEf.Text = "" Or txtIEm.Text = "" Or txtIEa.Text = "" Or txtIEs.Text = "" Then
                MsgBox("Bitte geben Sie alle Standard-Insulindosen ein!", MsgBoxStyle.Critical, "Bitte korrigieren!")
            Else
                Red = Red - 1
                InsulinBerechnung()
            End If
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Form3 is the default form instance, so the values written below land in the same window
        ' that was just made visible. This form is only hidden, not closed, so its fields keep
        ' their values if it is shown again.
        Form3.Visible = True
        Me.Visible = False

        ' The unit and the four standard doses come first, then the blood sugar labels for rows 3
        ' to 20, then the columns F, M, A and S for the same rows. Each Form3 field gets the text
        ' of the matching field here, so adding a row means adding one line in every block.
        Form3.txtEinheit.Text = lblEinheit.Text
        Form3.txtInsF.Text = txtInsF.Text
        Form3.txtInsM.Text = txtInsM.Text
        Form3.txtInsA.Text = txtInsA.Text
        Form3.txtInsS.Text = txtInsS.Text

        ' The blood sugar values are label texts and are copied as they are shown, without any
        ' formatting or conversion.
        Form3.txtBZ3.Text = lblBZ3.Text
        Form3.txtBZ4.Text = lblBZ4.Text
        Form3.txtBZ5.Text = lblBZ5.Text
        Form3.txtBZ6.Text = lblBZ6.Text
        Form3.txtBZ7.Text = lblBZ7.Text
        Form3.txtBZ8.Text = lblBZ8.Text
        Form3.txtBZ9.Text = lblBZ9.Text
        Form3.txtBZ10.Text = lblBZ10.Text
        Form3.txtBZ11.Text = lblBZ11.Text
        Form3.txtBZ12.Text = lblBZ12.Text
        Form3.txtBZ13.Text = lblBZ13.Text
        Form3.txtBZ14.Text = lblBZ14.Text
        Form3.txtBZ15.Text = lblBZ15.Text
        Form3.txtBZ16.Text = lblBZ16.Text
        Form3.txtBZ17.Text = lblBZ17.Text
        Form3.txtBZ18.Text = lblBZ18.Text
        Form3.txtBZ19.Text = lblBZ19.Text
        Form3.txtBZ20.Text = lblBZ20.Text
        '___________________________________________
        Form3.txtF3.Text = txtf3.Text
        Form3.txtF4.Text = txtf4.Text
        Form3.txtF5.Text = txtf5.Text
        Form3.txtF6.Text = txtf6.Text
        Form3.txtF7.Text = txtf7.Text
        Form3.txtF8.Text = txtf8.Text
        Form3.txtF9.Text = txtf9.Text
        Form3.txtF10.Text = txtf10.Text
        Form3.txtF11.Text = txtf11.Text
        Form3.txtF12.Text = txtf12.Text
        Form3.txtF13.Text = txtf13.Text
        Form3.txtF14.Text = txtf14.Text
        Form3.txtF15.Text = txtf15.Text
        Form3.txtF16.Text = txtf16.Text
        Form3.txtF17.Text = txtf17.Text
        Form3.txtF18.Text = txtf18.Text
        Form3.txtF19.Text = txtf19.Text
        Form3.txtF20.Text = txtf20.Text
        '________________________
        Form3.txtM3.Text = txtm3.Text
        Form3.txtM4.Text = txtm4.Text
        Form3.txtM5.Text = txtm5.Text
        Form3.txtM6.Text = txtm6.Text
        Form3.txtM7.Text = txtm7.Text
        Form3.txtM8.Text = txtm8.Text
        Form3.txtM9.Text = txtm9.Text
        Form3.txtM10.Text = txtm10.Text
        Form3.txtM11.Text = txtm11.Text
        Form3.txtM12.Text = txtm12.Text
        Form3.txtM13.Text = txtm13.Text
        Form3.txtM14.Text = txtm14.Text
        Form3.txtM15.Text = txtm15.Text
        Form3.txtM16.Text = txtm16.Text
        Form3.txtM17.Text = txtm17.Text
        Form3.txtM18.Text = txtm18.Text
        Form3.txtM19.Text = txtm19.Text
        Form3.txtM20.Text = txtm20.Text
        '___________________________
        Form3.txtA3.Text = txta3.Text
        Form3.txtA4.Text = txta4.Text
        Form3.txtA5.Text = txta5.Text
        Form3.txtA6.Text = txta6.Text
        Form3.txtA7.Text = txta7.Text
        Form3.txtA8.Text = txta8.Text
        Form3.txtA9.Text = txta9.Text
        Form3.txtA10.Text = txta10.Text
        Form3.txtA11.Text = txta11.Text
        Form3.txtA12.Text = txta12.Text
        Form3.txtA13.Text = txta13.Text
        Form3.txtA14.Text = txta14.Text
        Form3.txtA15.Text = txta15.Text
        Form3.txtA16.Text = txta16.Text
        Form3.txtA17.Text = txta17.Text
        Form3.txtA18.Text = txta18.Text
        Form3.txtA19.Text = txta19.Text
        Form3.txtA20.Text = txta20.Text
        '__________________________
        Form3.txtS3.Text = txts3.Text
        Form3.txtS4.Text = txts4.Text
        Form3.txtS5.Text = txts5.Text
        Form3.txtS6.Text = txts6.Text
        Form3.txtS7.Text = txts7.Text
        Form3.txtS8.Text = txts8.Text
        Form3.txtS9.Text = txts9.Text
        Form3.txtS10.Text = txts10.Text
        Form3.txtS11.Text = txts11.Text
        Form3.txtS12.Text = txts12.Text
        Form3.txtS13.Text = txts13.Text
        Form3.txtS14.Text = txts14.Text
        Form3.txtS15.Text = txts15.Text
        Form3.txtS16.Text = txts16.Text
        Form3.txtS17.Text = txts17.Text
        Form3.txtS18.Text = txts18.Text
        Form3.txtS19.Text = txts19.Text
        Form3.txtS20.Text = txts20.Text

    End Sub

    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        MsgBox("Dieses Programm ist Freeware. Für Fehler jeglicher Art wird keine Haftung übernommen. Hinweise und Anregungen bitte an kontakt@mail.example", MsgBoxStyle.Information, "Information")
    End Sub

    Private Sub InsulinDosisrechnerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsulinDosisrechnerToolStripMenuItem.Click
        ' Form4 is shown next to this form, and this form stays visible. Form5 is handled the same
        ' way below.
        Form4.Visible = True
    End Sub
    Private Sub BOTDosissteigerungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BOTDosissteigerungToolStripMenuItem.Click
        ' Form2 is the same default instance that btnErstellen_Click writes the plan text into, so
        ' any text left there from before is still shown when this view opens.
        Form2.Visible = True
        Me.Visible = False
    End Sub

    Private Sub InsulinBeiCortisonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsulinBeiCortisonToolStripMenuItem.Click
        Form5.Visible = True

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base class dispose the form even if disposing the components throws.
        Try
            ' The components are only disposed when disposing is True. When the call comes from
            ' the finalizer, only the base class part runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
