' Builds a fourteen-row schedule of consecutive date ranges, each with an amount in IE that grows
' by a fixed step, and shows it as text in TextBox1. The start date reaches txtBeginn in one of
' three ways: today's date on load, the calendar selection, or typing. Button1_Click validates and
' parses all inputs with the current culture and rebuilds the whole text on every click. The print
' and clipboard menu items only read TextBox1, so they output whatever the last click produced, or
' an empty text before the first one. The back item hides this form and shows Form1, and the exit
' item ends the application.
Imports System.Drawing.Printing
Public Class Form2
    ''' <summary>
    ''' Windows message that sets tab stops in a multiline edit control. Button1_Click sends it to
    ''' TextBox1 so that the tab in each schedule line lines up the amounts.
    ''' </summary>
    Const EM_SETTABSTOPS = 203
    ''' <summary>
    ''' Uses the ANSI entry point of SendMessage. Because lParam is declared ByRef As Integer,
    ''' passing an Integer hands the control its address rather than its value. That is how
    ''' Button1_Click points EM_SETTABSTOPS at its tab stop array.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32" Alias _
    "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, _
    ByVal wParam As Integer, ByRef lParam As Integer) As Integer
    ''' <summary>
    ''' Start date, parsed from txtBeginn on each Button1 click. WochentagVon and WochentagBis hold
    ''' the weekday abbreviations for the start and end of the row being built, and both are
    ''' overwritten for every row.
    ''' </summary>
    Dim Datum As Date
    Dim WochentagVon As String
    Dim WochentagBis As String

    ''' <summary>
    ''' Only hides this form instead of closing it, so this instance keeps its inputs and the
    ''' generated text while Form1, reached through its default instance, is shown again.
    ''' </summary>
    Private Sub ZurückToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZurückToolStripMenuItem.Click
        Me.Visible = False
        Form1.Visible = True
    End Sub

    ''' <summary>
    ''' End stops the whole application immediately rather than closing this form alone.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BeendenToolStripMenuItem.Click
        End
    End Sub


    ''' <summary>
    ''' PrintPage handler attached in DruckenToolStripMenuItem_Click. It draws the whole TextBox1
    ''' text as one string starting at point 40, 80 in page units. The fixed-width font keeps the
    ''' width of the space padding in the heading line. With HasMorePages set to False the job
    ''' always ends after this single page, however long the text is.
    ''' </summary>
    Private Sub PrintText(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)
        Using Schrift As New Font("Courier New", 12, FontStyle.Regular)
            ev.Graphics.DrawString(TextBox1.Text, Schrift, Brushes.Black, 40, 80)
        End Using
        ev.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Creates a fresh PrintDocument for each click and wires its PrintPage event to PrintText.
    ''' Print uses the new document's default printer settings, and PrintText is invoked for its
    ''' single page.
    ''' </summary>
    Private Sub DruckenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DruckenToolStripMenuItem.Click
        Try
            Dim pdoc As New Drawing.Printing.PrintDocument
            AddHandler pdoc.PrintPage, AddressOf PrintText
            pdoc.Print()
        Catch ex As Exception
            ' Any exception from building or sending the job, for example when no printer is
            ' available, ends up here. MessageBox.Show takes the exception text as its second
            ' argument, which is the caption.
            MessageBox.Show("Leider ist beim Drucken ein Fehler aufgetreten", ex.ToString)
        End Try
    End Sub

    Private Sub InDieZwischenablageKopierenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InDieZwischenablageKopierenToolStripMenuItem.Click
        ' Clipboard.SetText rejects an empty string, so while no plan has been generated the
        ' clipboard is only cleared.
        Clipboard.Clear()
        If TextBox1.Text <> "" Then Clipboard.SetText(TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Places Label1 and txtBeginn 20 pixels to the right of the calendar's right edge, so their
    ''' position follows the calendar's width.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Left = MonthCalendar1.Left + MonthCalendar1.Width + 20
        txtBeginn.Left = MonthCalendar1.Left + MonthCalendar1.Width + 20
        ' Assigning a Date to Text converts it with the current culture. IsDate and the assignment
        ' to Datum in Button1_Click later parse with that same culture, so the round trip keeps
        ' the date.
        txtBeginn.Text = Today
    End Sub

    ''' <summary>
    ''' SelectionStart is the first day of the selected range, so a range selection only feeds its
    ''' first day. Any date typed into txtBeginn is overwritten whenever the calendar selection
    ''' changes.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        txtBeginn.Text = MonthCalendar1.SelectionStart
    End Sub

    ''' <summary>
    ''' Reads the start date, the interval in days (cboAller), the starting amount (txtInsulin) and
    ''' the step (cboUm), then writes fourteen rows. Row k runs from Datum plus cboAller*(k-1) days
    ''' to Datum plus cboAller*k-1 days, and its amount is the start amount plus (k-1) steps. Each
    ''' row repeats the same pattern of weekday lookups, amount update and line append, with the
    ''' multiplier raised by one, so a change to the row format has to be made in all fourteen
    ''' copies.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Implicit conversion using the current culture. Text that is not a date, or empty or
        ' non-numeric text in txtInsulin, cboAller and cboUm, would throw InvalidCastException, so
        ' it is asked for again instead.
        If Not IsDate(txtBeginn.Text) Or Not IsNumeric(txtInsulin.Text) Or Not IsNumeric(cboAller.Text) Or Not IsNumeric(cboUm.Text) Then
            MsgBox("Bitte geben Sie ein gültiges Datum und alle Werte ein!", MsgBoxStyle.Critical, "Bitte korrigieren!")
            Exit Sub
        End If
        ' Datum also takes the time of day if one was typed. The calendar's SelectionStart and
        ' Today are both at midnight, and CStr of a midnight Date shows only the date, so in those
        ' cases the rows print plain dates.
        Datum = txtBeginn.Text
        ' The values are in dialog template units, as EM_SETTABSTOPS expects. The array is filled
        ' again on every click and sent before any text is set.
        Dim tabstops() As Integer = {158, 216}
        ' wParam gives the count, 2, and lParam passes the first element ByRef, so the control
        ' reads both stops from consecutive memory starting there. The count must not exceed the
        ' array length.
        SendMessage(TextBox1.Handle, EM_SETTABSTOPS, 2, _
        tabstops(0))
        ' Local text shadows the form's own Text property inside this handler, so every use below
        ' builds this string and the window caption is left unchanged.
        Dim text As String = ""
        ' Running amount for the rows. The validation above ensures the text converts, and the
        ' conversion uses the current culture's decimal separator.
        Dim dblInsulin As Double = txtInsulin.Text
        ' Clearing first matters because the finished text is appended to TextBox1.Text at the
        ' end, so a second click replaces the plan instead of adding another one below it.
        TextBox1.Text = ""

        ' The run of spaces followed by a tab moves the cboBasal name to the right in the
        ' fixed-width heading line, toward the column where the rows' amounts land after their
        ' tab.
        text = text + "                                        " + vbTab + cboBasal.Text + vbNewLine
        text = text + vbNewLine
        ' Exactly one of the seven tests matches, so WochentagVon is always set.
        If Datum.DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        ' The first row ends cboAller - 1 days after the start, so it covers cboAller days
        ' counting both ends. From a Monday with cboAller 7 it ends on Sunday, and with cboAller 1
        ' start and end are the same day. cboAller.Text - 1 converts the text to a number, so a
        ' fractional interval shifts by part days.
        If Datum.AddDays(cboAller.Text - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        ' Both Date values become text via CStr. dblInsulin is joined with & because + between
        ' this string and a Double would try to add them numerically. Since + binds tighter than
        ' &, " IE" + vbNewLine is evaluated first, which leaves the result the same. Unlike later
        ' rows, the first amount has no "evtl." prefix.
        text = text + "von " + WochentagVon + " " + Datum + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text - 1) + vbTab & dblInsulin & " IE" + vbNewLine
        ' Row 2 starts the day after row 1 ends, at offset cboAller, so for whole-number intervals
        ' the rows join without gap or overlap. WochentagVon is overwritten with that day's
        ' abbreviation, just as in every later block.
        If Datum.AddDays(cboAller.Text).DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.AddDays(cboAller.Text).DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.AddDays(cboAller.Text).DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.AddDays(cboAller.Text).DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.AddDays(cboAller.Text).DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.AddDays(cboAller.Text).DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.AddDays(cboAller.Text).DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        ' Row 2 ends at offset 2*cboAller - 1. With cboAller 3 from a Monday, row 2 runs Thursday
        ' to Saturday, offsets 3 to 5.
        If Datum.AddDays(cboAller.Text * 2 - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text * 2 - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text * 2 - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text * 2 - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text * 2 - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text * 2 - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text * 2 - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        ' The step is added before each row from the second on, so the amount printed in row k is
        ' the start plus (k-1) steps. Start 10 and cboUm 2 give 12 in row 2 and 36 in row 14. A
        ' negative cboUm passes IsNumeric and makes the amounts fall instead.
        dblInsulin = dblInsulin + cboUm.Text
        ' Rows after the first carry the "evtl." prefix before the amount; otherwise the line has
        ' the same shape as the first row.
        text = text + "von " + WochentagVon + " " + Datum.AddDays(cboAller.Text) + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text * 2 - 1) + vbTab + "evtl. " & dblInsulin & " IE" + vbNewLine
        If Datum.AddDays(cboAller.Text * 2).DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.AddDays(cboAller.Text * 2).DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.AddDays(cboAller.Text * 2).DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.AddDays(cboAller.Text * 2).DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.AddDays(cboAller.Text * 2).DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.AddDays(cboAller.Text * 2).DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.AddDays(cboAller.Text * 2).DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        If Datum.AddDays(cboAller.Text * 3 - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text * 3 - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text * 3 - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text * 3 - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text * 3 - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text * 3 - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text * 3 - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        dblInsulin = dblInsulin + cboUm.Text
        text = text + "von " + WochentagVon + " " + Datum.AddDays(cboAller.Text * 2) + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text * 3 - 1) + vbTab + "evtl. " & dblInsulin & " IE" + vbNewLine
        ' Row 4 starts at offset 3*cboAller. With cboAller 3 that is offset 9, which from a Monday
        ' is a Wednesday, because each row moves the start weekday on by cboAller mod 7 days.
        If Datum.AddDays(cboAller.Text * 3).DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.AddDays(cboAller.Text * 3).DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.AddDays(cboAller.Text * 3).DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.AddDays(cboAller.Text * 3).DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.AddDays(cboAller.Text * 3).DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.AddDays(cboAller.Text * 3).DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.AddDays(cboAller.Text * 3).DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        If Datum.AddDays(cboAller.Text * 4 - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text * 4 - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text * 4 - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text * 4 - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text * 4 - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text * 4 - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text * 4 - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        dblInsulin = dblInsulin + cboUm.Text
        text = text + "von " + WochentagVon + " " + Datum.AddDays(cboAller.Text * 3) + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text * 4 - 1) + vbTab + "evtl. " & dblInsulin & " IE" + vbNewLine
        If Datum.AddDays(cboAller.Text * 4).DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.AddDays(cboAller.Text * 4).DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.AddDays(cboAller.Text * 4).DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.AddDays(cboAller.Text * 4).DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.AddDays(cboAller.Text * 4).DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.AddDays(cboAller.Text * 4).DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.AddDays(cboAller.Text * 4).DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        If Datum.AddDays(cboAller.Text * 5 - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text * 5 - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text * 5 - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text * 5 - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text * 5 - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text * 5 - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text * 5 - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        dblInsulin = dblInsulin + cboUm.Text
        ' Row 5 covers offsets 4*cboAller to 5*cboAller - 1 and prints the start amount plus four
        ' steps.
        text = text + "von " + WochentagVon + " " + Datum.AddDays(cboAller.Text * 4) + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text * 5 - 1) + vbTab + "evtl. " & dblInsulin & " IE" + vbNewLine
        If Datum.AddDays(cboAller.Text * 5).DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.AddDays(cboAller.Text * 5).DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.AddDays(cboAller.Text * 5).DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.AddDays(cboAller.Text * 5).DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.AddDays(cboAller.Text * 5).DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.AddDays(cboAller.Text * 5).DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.AddDays(cboAller.Text * 5).DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        If Datum.AddDays(cboAller.Text * 6 - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text * 6 - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text * 6 - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text * 6 - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text * 6 - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text * 6 - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text * 6 - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        dblInsulin = dblInsulin + cboUm.Text
        text = text + "von " + WochentagVon + " " + Datum.AddDays(cboAller.Text * 5) + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text * 6 - 1) + vbTab + "evtl. " & dblInsulin & " IE" + vbNewLine
        If Datum.AddDays(cboAller.Text * 6).DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.AddDays(cboAller.Text * 6).DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.AddDays(cboAller.Text * 6).DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.AddDays(cboAller.Text * 6).DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.AddDays(cboAller.Text * 6).DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.AddDays(cboAller.Text * 6).DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.AddDays(cboAller.Text * 6).DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        If Datum.AddDays(cboAller.Text * 7 - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text * 7 - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text * 7 - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text * 7 - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text * 7 - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text * 7 - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text * 7 - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        dblInsulin = dblInsulin + cboUm.Text
        ' Row 7 ends at offset 7*cboAller - 1, so with cboAller 2 the first seven rows fill
        ' exactly two weeks, offsets 0 to 13.
        text = text + "von " + WochentagVon + " " + Datum.AddDays(cboAller.Text * 6) + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text * 7 - 1) + vbTab + "evtl. " & dblInsulin & " IE" + vbNewLine
        If Datum.AddDays(cboAller.Text * 7).DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.AddDays(cboAller.Text * 7).DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.AddDays(cboAller.Text * 7).DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.AddDays(cboAller.Text * 7).DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.AddDays(cboAller.Text * 7).DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.AddDays(cboAller.Text * 7).DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.AddDays(cboAller.Text * 7).DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        If Datum.AddDays(cboAller.Text * 8 - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text * 8 - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text * 8 - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text * 8 - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text * 8 - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text * 8 - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text * 8 - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        dblInsulin = dblInsulin + cboUm.Text
        text = text + "von " + WochentagVon + " " + Datum.AddDays(cboAller.Text * 7) + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text * 8 - 1) + vbTab + "evtl. " & dblInsulin & " IE" + vbNewLine
        If Datum.AddDays(cboAller.Text * 8).DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.AddDays(cboAller.Text * 8).DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.AddDays(cboAller.Text * 8).DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.AddDays(cboAller.Text * 8).DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.AddDays(cboAller.Text * 8).DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.AddDays(cboAller.Text * 8).DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.AddDays(cboAller.Text * 8).DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        If Datum.AddDays(cboAller.Text * 9 - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text * 9 - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text * 9 - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text * 9 - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text * 9 - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text * 9 - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text * 9 - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        dblInsulin = dblInsulin + cboUm.Text
        text = text + "von " + WochentagVon + " " + Datum.AddDays(cboAller.Text * 8) + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text * 9 - 1) + vbTab + "evtl. " & dblInsulin & " IE" + vbNewLine
        If Datum.AddDays(cboAller.Text * 9).DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.AddDays(cboAller.Text * 9).DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.AddDays(cboAller.Text * 9).DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.AddDays(cboAller.Text * 9).DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.AddDays(cboAller.Text * 9).DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.AddDays(cboAller.Text * 9).DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.AddDays(cboAller.Text * 9).DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        If Datum.AddDays(cboAller.Text * 10 - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text * 10 - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text * 10 - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text * 10 - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text * 10 - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text * 10 - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text * 10 - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        ' The multipliers keep growing up to 14. If cboAller is large enough that an offset passes
        ' the Date range, AddDays throws ArgumentOutOfRangeException. The handler then stops and
        ' leaves TextBox1 empty, since it was cleared before the rows were built.
        dblInsulin = dblInsulin + cboUm.Text
        text = text + "von " + WochentagVon + " " + Datum.AddDays(cboAller.Text * 9) + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text * 10 - 1) + vbTab + "evtl. " & dblInsulin & " IE" + vbNewLine
        If Datum.AddDays(cboAller.Text * 10).DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.AddDays(cboAller.Text * 10).DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.AddDays(cboAller.Text * 10).DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.AddDays(cboAller.Text * 10).DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.AddDays(cboAller.Text * 10).DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.AddDays(cboAller.Text * 10).DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.AddDays(cboAller.Text * 10).DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        If Datum.AddDays(cboAller.Text * 11 - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text * 11 - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text * 11 - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text * 11 - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text * 11 - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text * 11 - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text * 11 - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        dblInsulin = dblInsulin + cboUm.Text
        text = text + "von " + WochentagVon + " " + Datum.AddDays(cboAller.Text * 10) + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text * 11 - 1) + vbTab + "evtl. " & dblInsulin & " IE" + vbNewLine
        If Datum.AddDays(cboAller.Text * 11).DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.AddDays(cboAller.Text * 11).DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.AddDays(cboAller.Text * 11).DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.AddDays(cboAller.Text * 11).DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.AddDays(cboAller.Text * 11).DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.AddDays(cboAller.Text * 11).DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.AddDays(cboAller.Text * 11).DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        If Datum.AddDays(cboAller.Text * 12 - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text * 12 - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text * 12 - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text * 12 - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text * 12 - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text * 12 - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text * 12 - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        dblInsulin = dblInsulin + cboUm.Text
        ' A cboAller of 0 makes every row start at Datum and end the day before it, because each
        ' start offset becomes 0 and each end offset -1.
        text = text + "von " + WochentagVon + " " + Datum.AddDays(cboAller.Text * 11) + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text * 12 - 1) + vbTab + "evtl. " & dblInsulin & " IE" + vbNewLine
        If Datum.AddDays(cboAller.Text * 12).DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.AddDays(cboAller.Text * 12).DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.AddDays(cboAller.Text * 12).DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.AddDays(cboAller.Text * 12).DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.AddDays(cboAller.Text * 12).DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.AddDays(cboAller.Text * 12).DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.AddDays(cboAller.Text * 12).DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        If Datum.AddDays(cboAller.Text * 13 - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text * 13 - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text * 13 - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text * 13 - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text * 13 - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text * 13 - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text * 13 - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        dblInsulin = dblInsulin + cboUm.Text
        text = text + "von " + WochentagVon + " " + Datum.AddDays(cboAller.Text * 12) + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text * 13 - 1) + vbTab + "evtl. " & dblInsulin & " IE" + vbNewLine
        If Datum.AddDays(cboAller.Text * 13).DayOfWeek = DayOfWeek.Monday Then WochentagVon = "Mo."
        If Datum.AddDays(cboAller.Text * 13).DayOfWeek = DayOfWeek.Tuesday Then WochentagVon = "Di."
        If Datum.AddDays(cboAller.Text * 13).DayOfWeek = DayOfWeek.Wednesday Then WochentagVon = "Mi."
        If Datum.AddDays(cboAller.Text * 13).DayOfWeek = DayOfWeek.Thursday Then WochentagVon = "Do."
        If Datum.AddDays(cboAller.Text * 13).DayOfWeek = DayOfWeek.Friday Then WochentagVon = "Fr."
        If Datum.AddDays(cboAller.Text * 13).DayOfWeek = DayOfWeek.Saturday Then WochentagVon = "Sa."
        If Datum.AddDays(cboAller.Text * 13).DayOfWeek = DayOfWeek.Sunday Then WochentagVon = "So."
        If Datum.AddDays(cboAller.Text * 14 - 1).DayOfWeek = DayOfWeek.Monday Then WochentagBis = "Mo."
        If Datum.AddDays(cboAller.Text * 14 - 1).DayOfWeek = DayOfWeek.Tuesday Then WochentagBis = "Di."
        If Datum.AddDays(cboAller.Text * 14 - 1).DayOfWeek = DayOfWeek.Wednesday Then WochentagBis = "Mi."
        If Datum.AddDays(cboAller.Text * 14 - 1).DayOfWeek = DayOfWeek.Thursday Then WochentagBis = "Do."
        If Datum.AddDays(cboAller.Text * 14 - 1).DayOfWeek = DayOfWeek.Friday Then WochentagBis = "Fr."
        If Datum.AddDays(cboAller.Text * 14 - 1).DayOfWeek = DayOfWeek.Saturday Then WochentagBis = "Sa."
        If Datum.AddDays(cboAller.Text * 14 - 1).DayOfWeek = DayOfWeek.Sunday Then WochentagBis = "So."
        dblInsulin = dblInsulin + cboUm.Text
        ' Row 14 is the last. The schedule spans 14*cboAller days, offsets 0 to 14*cboAller - 1,
        ' and its amount is the start plus thirteen steps.
        text = text + "von " + WochentagVon + " " + Datum.AddDays(cboAller.Text * 13) + "    bis " + WochentagBis + " " + Datum.AddDays(cboAller.Text * 14 - 1) + vbTab + "evtl. " & dblInsulin & " IE" + vbNewLine
        ' Two empty lines separate the rows from the closing advice text.
        text = text + vbNewLine
        text = text + vbNewLine
        ' cboZiel is not part of the validation above, so its text is inserted exactly as entered,
        ' including when it is empty. cboBasal appears again in the next sentence, as in the
        ' heading.
        text = text + "Wenn der BZ früh nüchtern meist unter " + cboZiel.Text + " mmol/l ist," + vbNewLine
        text = text + "dann " + cboBasal.Text + "-Dosis beibehalten." + vbNewLine
        ' TextBox1 is empty here after the earlier clearing, so this sets it to the new plan in
        ' one assignment rather than updating the control row by row.
        TextBox1.Text = TextBox1.Text + text
        ' Puts the caret at the start with nothing selected after the text is replaced.
        TextBox1.Select(0, 0)

    End Sub
End Class
