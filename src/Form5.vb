''' <summary>
''' Converts a corticosteroid dose into a prednisolone-equivalent amount and writes a matching
''' insulin schedule, in German, into TextBox1. The user first adds basal and meal insulin into
''' txtGesamt by clicking Label4. Button1 then reads the drug chosen in lstPrednisolon, the dose in
''' txtKortMenge and that total, and picks one of six dose bands. The menu handlers work on whatever
''' TextBox1 holds: they copy it to the clipboard, print it on one page, or hide this form to show
''' Form1 again.
''' </summary>
Public Class Form5

    Private Sub Label4_Click(sender As System.Object, e As System.EventArgs) Handles Label4.Click

        On Error Resume Next
        ' This sum runs only on a click on the "=" label. Button1 reads txtGesamt as it stands.
        ' It is emptied first, so a sum that fails leaves no old total behind.
        txtGesamt.Text = ""
        txtGesamt.Text = (Convert.ToDouble(txtBasal.Text) + Convert.ToDouble(txtEssen.Text))

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Dim PrednisolonFaktor As Single
        Dim KortisonMenge As Single
        Dim text As String
        text = ""
        ' Cleared before any check, so each early Exit Sub leaves the result box empty instead of
        ' showing the previous result.
        TextBox1.Text = ""
        ' From here on, a statement that throws is skipped and the next one runs, so a failed
        ' conversion drops only that line of output.
        On Error Resume Next
        ' At most one of these names matches; with no selection or an unlisted name the factor
        ' stays 0.
        If lstPrednisolon.SelectedItem = "Kortisol" Then PrednisolonFaktor = 30
        If lstPrednisolon.SelectedItem = "Prednison" Then PrednisolonFaktor = 7.5
        If lstPrednisolon.SelectedItem = "Prednisolon" Then PrednisolonFaktor = 7.5
        If lstPrednisolon.SelectedItem = "Methylprednisolon" Then PrednisolonFaktor = 6
        If lstPrednisolon.SelectedItem = "Fluocortolon" Then PrednisolonFaktor = 7.5
        If lstPrednisolon.SelectedItem = "Cloprednol" Then PrednisolonFaktor = 3.8
        If lstPrednisolon.SelectedItem = "Triamcinolon" Then PrednisolonFaktor = 6
        If lstPrednisolon.SelectedItem = "Paramethason" Then PrednisolonFaktor = 3
        If lstPrednisolon.SelectedItem = "Dexamethason" Then PrednisolonFaktor = 1
        If lstPrednisolon.SelectedItem = "Betamethason" Then PrednisolonFaktor = 1
        ' Turns the table value into a multiplier: Kortisol 30 gives 0.25, so 40 mg counts as 10;
        ' Dexamethason 1 gives 7.5, so 4 mg counts as 30. A factor of 0 divides to infinity in
        ' Single arithmetic, which sends any positive dose to the last band and a dose of 0 to no
        ' band.
        PrednisolonFaktor = 7.5 / PrednisolonFaktor
        ' A dose that is not a number writes nothing.
        If Not IsNumeric(txtKortMenge.Text) Then Exit Sub
        KortisonMenge = PrednisolonFaktor * Convert.ToDouble(txtKortMenge.Text)

        ' The bands from 5 up to 80 need the total insulin; without it they write nothing.
        If KortisonMenge >= 5 And KortisonMenge < 80 And Not IsNumeric(txtGesamt.Text) Then Exit Sub

        ' Each band includes its lower bound and excludes its upper one, so a finite value enters
        ' exactly one block; 15 falls in the 15 to 30 band, not in the band below it.
        If KortisonMenge < 5 Then
            text = text & "Für so geringe Prednisolon-Dosen" & vbNewLine
            text = text & "ist keine Insulin-Dosisanpassung erforderlich." & vbNewLine
        End If

        If KortisonMenge >= 5 And KortisonMenge < 15 Then
            text = text & "10 % von " & txtGesamt.Text & " IE Gesamt-Insulin einmalig:" & vbNewLine & vbNewLine
            text = text & "  4 Stunden nach Injektion:  " & (Convert.ToDouble(txtGesamt.Text) * 0.1) & " IE Kurzzeit-Insulin" & vbNewLine
        End If

        ' With 40 IE total, 20 % is 8 IE, which the shares 0.6 and 0.4 split into 4.8 and 3.2 IE.
        If KortisonMenge >= 15 And KortisonMenge < 30 Then
            text = text & "20 % von " & txtGesamt.Text & " IE Gesamt-Insulin auf 2 Portionen verteilt:" & vbNewLine & vbNewLine
            text = text & "  3 Stunden nach Injektion:  " & (Convert.ToDouble(txtGesamt.Text) * 0.2 * 0.6) & " IE Kurzzeit-Insulin" & vbNewLine
            text = text & "  6 Stunden nach Injektion:  " & (Convert.ToDouble(txtGesamt.Text) * 0.2 * 0.4) & " IE Kurzzeit-Insulin" & vbNewLine
        End If

        ' The shares 0.6, 0.25 and 0.15 add up to the whole percentage; with 40 IE total, 30 % is
        ' 12 IE, given as 7.2, 3 and 1.8 IE.
        If KortisonMenge >= 30 And KortisonMenge < 40 Then
            text = text & "30 % von " & txtGesamt.Text & " IE Gesamt-Insulin auf 3 Portionen verteilt:" & vbNewLine & vbNewLine
            text = text & "  3 Stunden nach Injektion:  " & (Convert.ToDouble(txtGesamt.Text) * 0.3 * 0.6) & " IE Kurzzeit-Insulin" & vbNewLine
            text = text & "  6 Stunden nach Injektion:  " & (Convert.ToDouble(txtGesamt.Text) * 0.3 * 0.25) & " IE Kurzzeit-Insulin" & vbNewLine
            text = text & "  9 Stunden nach Injektion:  " & (Convert.ToDouble(txtGesamt.Text) * 0.3 * 0.15) & " IE Kurzzeit-Insulin" & vbNewLine
        End If

        ' Uses the same three-way split as the band above; only the percentage rises from band to
        ' band.
        If KortisonMenge >= 40 And KortisonMenge < 60 Then
            text = text & "40 % von " & txtGesamt.Text & " IE Gesamt-Insulin auf 3 Portionen verteilt:" & vbNewLine & vbNewLine
            text = text & "  3 Stunden nach Injektion:  " & (Convert.ToDouble(txtGesamt.Text) * 0.4 * 0.6) & " IE Kurzzeit-Insulin" & vbNewLine
            text = text & "  6 Stunden nach Injektion:  " & (Convert.ToDouble(txtGesamt.Text) * 0.4 * 0.25) & " IE Kurzzeit-Insulin" & vbNewLine
            text = text & "  9 Stunden nach Injektion:  " & (Convert.ToDouble(txtGesamt.Text) * 0.4 * 0.15) & " IE Kurzzeit-Insulin" & vbNewLine
        End If

        If KortisonMenge >= 60 And KortisonMenge < 80 Then
            text = text & "50 % von " & txtGesamt.Text & " IE Gesamt-Insulin auf 3 Portionen verteilt:" & vbNewLine & vbNewLine
            text = text & "  3 Stunden nach Injektion:  " & (Convert.ToDouble(txtGesamt.Text) * 0.5 * 0.6) & " IE Kurzzeit-Insulin" & vbNewLine
            text = text & "  6 Stunden nach Injektion:  " & (Convert.ToDouble(txtGesamt.Text) * 0.5 * 0.25) & " IE Kurzzeit-Insulin" & vbNewLine
            text = text & "  9 Stunden nach Injektion:  " & (Convert.ToDouble(txtGesamt.Text) * 0.5 * 0.15) & " IE Kurzzeit-Insulin" & vbNewLine
        End If

        If KortisonMenge >= 80 Then
            text = text & "Die Cortison-Dosis scheint sehr hoch zu sein." & vbNewLine & vbNewLine
            text = text & "  Für diese Cortison-Dosierungen lässt sich mit diesem Schema" & vbNewLine
            text = text & "  keine Insulin-Dosis berechnen." & vbNewLine
        End If

        ' TextBox1 was emptied at the start, so appending here replaces the previous result.
        TextBox1.Text = TextBox1.Text & text
        ' Leaves the caret at the start of the result with nothing selected.
        TextBox1.Select(0, 0)

    End Sub

    'Menüpunkt: Beenden
    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        End
    End Sub

    'Menüpunkt: In die Zwischenablage kopieren
    Private Sub InDieZwischenablageKopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InDieZwischenablageKopierenToolStripMenuItem.Click
        ' SetText rejects an empty string, so with no result the clipboard is only cleared.
        Clipboard.Clear()
        If TextBox1.Text <> "" Then Clipboard.SetText(TextBox1.Text)
    End Sub

    'Menüpunkt: Drucken
    Private Sub PrintText(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ' Using disposes the font once the text is drawn; a fixed-width font keeps the indented
        ' lines aligned.
        Using Schrift As New Font("Courier New", 12, FontStyle.Regular)
            ev.Graphics.DrawString(TextBox1.Text, Schrift, Brushes.Black, 40, 80)
        End Using
        ' Ends the job after this one page; text that runs past the page is not carried over to
        ' another.
        ev.HasMorePages = False
    End Sub

    Private Sub DruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripMenuItem.Click

        Try
            ' Each click builds a new document with default settings, so output goes to the
            ' default printer and PrintText draws the page.
            Dim myPrintDocument As New System.Drawing.Printing.PrintDocument()
            AddHandler myPrintDocument.PrintPage, New System.Drawing.Printing.PrintPageEventHandler(AddressOf PrintText)
            myPrintDocument.Print()

        Catch err As Exception
            ' The second argument of Show is the caption, so the exception text appears in the
            ' title bar.
            System.Windows.Forms.MessageBox.Show("Leider ist beim Drucken ein Fehler aufgetreten", err.ToString())
        End Try

    End Sub

    'Menüpunkt: Zurück
    Private Sub ZurückToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZurückToolStripMenuItem.Click
        ' The form is hidden rather than closed, so its inputs and result are still there when it
        ' is shown again.
        Me.Visible = False
        My.Forms.Form1.Visible = True
    End Sub
End Class
