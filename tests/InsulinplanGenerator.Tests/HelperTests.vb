Imports System.Reflection
Imports System.Text.RegularExpressions
Imports InsulinplanGenerator.My

''' <summary>The three helpers from the Helferlein menu: Form2, Form4 and Form5.</summary>
Public Class HelperTests
    ''' <summary>
    ''' Indexed by DayOfWeek, where Sunday is 0. These are the abbreviations the plan writes before
    ''' each date.
    ''' </summary>
    Private Shared ReadOnly Weekdays As String() = {"So.", "Mo.", "Di.", "Mi.", "Do.", "Fr.", "Sa."}

    <Fact>
    Sub BotPlanHasFourteenRisingRowsAndTheClosingRule()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                ' The menu item shows Form2 and hides Form1.
                main.BOTDosissteigerungToolStripMenuItem.PerformClick()
                Dim bot = MyProject.Forms.Form2
                Application.DoEvents()
                Assert.True(bot.Visible)
                Assert.False(main.Visible)
                Assert.Equal(Date.Today.ToShortDateString(), bot.txtBeginn.Text)
                ' Picking a date in the calendar writes it into txtBeginn in day.month.year form
                ' with a two-digit day and month.
                bot.MonthCalendar1.SetDate(New Date(2027, 1, 6))
                Assert.Equal("06.01.2027", bot.txtBeginn.Text)
                ' A date typed afterwards wins, so the plan starts from the text box and not from
                ' the calendar.
                bot.txtBeginn.Text = "04.01.2027"
                bot.txtInsulin.Text = "10"
                ' The plan raises the dose every 3 days by 2 IE toward the fasting target of 6.
                bot.cboAller.Text = "3"
                bot.cboUm.Text = "2"
                bot.cboZiel.Text = "6"
                bot.cboBasal.SelectedIndex = 0
                bot.Button1.PerformClick()
                Dim plan = bot.TextBox1.Lines
                Dim insulin = CStr(bot.cboBasal.Items(0))
                ' The first line puts the insulin name after 40 spaces and a tab, above the dose
                ' column.
                Assert.Equal(New String(" "c, 40) & vbTab & insulin, plan(0))
                Dim start = New Date(2027, 1, 4)
                For k = 0 To 13
                    Dim first = start.AddDays(3 * k), last = start.AddDays(3 * k + 2)
                    Assert.Equal("von " & Weekdays(first.DayOfWeek) & " " & first.ToShortDateString() &
                                 "    bis " & Weekdays(last.DayOfWeek) & " " & last.ToShortDateString() &
                                 vbTab & If(k = 0, "", "evtl. ") & (10 + 2 * k) & " IE", plan(2 + k))
                Next
                ' The closing rule repeats the target value and the insulin name.
                Assert.Equal({"Wenn der BZ früh nüchtern meist unter 6 mmol/l ist,", "dann " & insulin & "-Dosis beibehalten."}, plan.Skip(18).Take(2))
                bot.InDieZwischenablageKopierenToolStripMenuItem.PerformClick()
                Assert.Equal(bot.TextBox1.Text, Clipboard.GetText())
                bot.ZurückToolStripMenuItem.PerformClick()
                Assert.True(main.Visible)
                Assert.False(bot.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub BotPlanAsksForMissingInputAndCopiesNoEmptyPlan()
        Ui.Run(
            Sub()
                ' Form2 is shown on its own, without Form1, so no plan exists yet.
                Dim bot = MyProject.Forms.Form2
                bot.Show()
                ' Putting "alt" on the clipboard first shows that copying an empty plan clears the
                ' clipboard text instead of leaving the old text there.
                Clipboard.SetText("alt")
                bot.InDieZwischenablageKopierenToolStripMenuItem.PerformClick()
                Assert.False(Clipboard.ContainsText())
                bot.txtInsulin.Text = "10"
                ' A begin date that cannot be read is refused.
                bot.txtBeginn.Text = "kein Datum"
                Assert.Equal("Bitte korrigieren!", Ui.CloseMessageBox(Sub() bot.Button1.PerformClick()))
                bot.txtBeginn.Text = "04.01.2027"
                ' An empty interval is refused as well.
                bot.cboAller.Text = ""
                Assert.Equal("Bitte korrigieren!", Ui.CloseMessageBox(Sub() bot.Button1.PerformClick()))
                ' Neither refused click wrote any plan text.
                Assert.Equal("", bot.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Sub DoseEstimateUsesFourFactorsAndThreeSplits()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                main.InsulinDosisrechnerToolStripMenuItem.PerformClick()
                Dim calc = MyProject.Forms.Form4
                Assert.True(calc.Visible)
                ' Sets the fasting BZ, the unit box and both obesity buttons, clicks, and reads
                ' the dose back as a number. Both radio buttons are set every time, so no call
                ' depends on the one before.
                Dim estimate = Function(fasting As String, mmol As Boolean, obese As Boolean) As Double
                                   calc.txtNüBZ.Text = fasting
                                   calc.chkMMOL.Checked = mmol
                                   calc.rdAdip.Checked = obese
                                   calc.rdNAdip.Checked = Not obese
                                   calc.Button1.PerformClick()
                                   Return CDbl(calc.txtInsulin.Text)
                               End Function
                ' 180 mg/dl divided by 18 is 10 mmol/l, so both units give the same doses. Obesity
                ' raises 36 to 54, one and a half times as much.
                Assert.Equal(36, estimate("10", True, False), 6)
                Assert.Equal(54, estimate("10", True, True), 6)
                Assert.Equal(54, estimate("180", False, True), 6)
                Assert.Equal(36, estimate("180", False, False), 6)
                ' Each split matches the last dose of 36: 18 + 6 + 12, 24 + 12, and 9 + 3 + 6 with
                ' 18 basal.
                For Each choice In {({"SIT", "18 - 6 - 12"}), ({"CT", "24 - 12"}), ({"ICT", "9 - 3 - 6 / 18"})}
                    calc.ListBox1.SelectedItem = choice(0)
                    Assert.Equal(choice(1), calc.lblAufteilung.Text)
                Next
                ' A fasting BZ that is not a number gives no dose and no split.
                calc.txtNüBZ.Text = "zehn"
                calc.Button1.PerformClick()
                Assert.Equal("", calc.txtInsulin.Text)
                calc.ListBox1.SelectedItem = "SIT"
                ' Without a dose, choosing a scheme clears the split label.
                Assert.Equal("", calc.lblAufteilung.Text)
                calc.ZurückToolStripMenuItem.PerformClick()
                ' Zurück hides Form4 and shows Form1 again.
                Assert.False(calc.Visible)
                Assert.True(main.Visible)
            End Sub)
    End Sub

    ''' <summary>The extra insulin Form5 writes for a steroid and its dose in mg.</summary>
    Private Shared Function Cortisone(steroid As Form5, drug As String, milligrams As Double) As String
        ' Selects the drug and enters its milligrams. The click writes the result into TextBox1,
        ' which is returned as it stands.
        steroid.lstPrednisolon.SelectedItem = drug
        steroid.txtKortMenge.Text = CStr(milligrams)
        steroid.Button1.PerformClick()
        Return steroid.TextBox1.Text
    End Function

    ''' <summary>A click on the "=" label, which has no PerformClick.</summary>
    Private Shared Sub Sum(steroid As Form5)
        ' OnClick is protected on Control, so it is invoked through reflection on Label4. This
        ' raises the Click event that Form5 handles.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(steroid.Label4, {EventArgs.Empty})
    End Sub

    Private Shared Function Portions(text As String) As Double()
        ' Takes each number between "nach Injektion:" with its whitespace and " IE". CDbl parses
        ' the numbers in the current culture.
        Return Regex.Matches(text, "nach Injektion:\s+(\S+) IE").Cast(Of Match)().Select(Function(m) CDbl(m.Groups(1).Value)).ToArray()
    End Function

    <Fact>
    Sub CortisoneInsulinFromTheSumAndTheSteroid()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                main.InsulinBeiCortisonToolStripMenuItem.PerformClick()
                Dim steroid = MyProject.Forms.Form5
                Assert.True(steroid.Visible)
                steroid.txtBasal.Text = "24,5"
                steroid.txtEssen.Text = "15,5"
                ' The sum puts 24,5 + 15,5 = 40 into txtGesamt.
                Sum(steroid)
                Assert.Equal("40", steroid.txtGesamt.Text)
                Dim result = Cortisone(steroid, "Prednisolon", 20)
                Assert.StartsWith("20 % von 40 IE Gesamt-Insulin auf 2 Portionen verteilt:", result)
                ' 20 % of 40 IE is 8 IE, split 60/40 into 4,8 and 3,2. The comparer allows for
                ' rounding in computed doubles.
                Assert.Equal({4.8, 3.2}, Portions(result), New PrecisionComparer())
                steroid.InDieZwischenablageKopierenToolStripMenuItem.PerformClick()
                Assert.Equal(steroid.TextBox1.Text, Clipboard.GetText())
                steroid.ZurückToolStripMenuItem.PerformClick()
                Assert.False(steroid.Visible)
                Assert.True(main.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub CortisoneWithoutNumbersWritesNoDoses()
        Ui.Run(
            Sub()
                Dim steroid = MyProject.Forms.Form5
                steroid.Show()
                ' Copying before any result exists must run without an error.
                steroid.InDieZwischenablageKopierenToolStripMenuItem.PerformClick()
                steroid.txtGesamt.Text = "40"
                steroid.txtBasal.Text = "24,5"
                steroid.txtEssen.Text = "viel"
                ' A meal dose that is not a number clears the total instead of leaving the old 40.
                Sum(steroid)
                Assert.Equal("", steroid.txtGesamt.Text)
                ' With no total, the result stays empty.
                Assert.Equal("", Cortisone(steroid, "Prednisolon", 20))
                steroid.txtGesamt.Text = "40"
                steroid.txtKortMenge.Text = ""
                ' With a total of 40 but no milligrams, the result still stays empty.
                steroid.Button1.PerformClick()
                Assert.Equal("", steroid.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Sub CortisoneBandsAndSteroidTable()
        Ui.Run(
            Sub()
                Dim steroid = MyProject.Forms.Form5
                steroid.Show()
                steroid.txtGesamt.Text = "40"
                ' Each drug's dose that matches 7,5 mg prednisolone; 3,8 and 4,2 times it give
                ' 28,5 and 31,5 mg, on either side of the 30 mg band edge.
                For Each pair In {("Kortisol", 30.0), ("Prednison", 7.5), ("Prednisolon", 7.5), ("Methylprednisolon", 6.0),
                                  ("Fluocortolon", 7.5), ("Cloprednol", 3.8), ("Triamcinolon", 6.0), ("Paramethason", 3.0),
                                  ("Dexamethason", 1.0), ("Betamethason", 1.0)}
                    Assert.StartsWith("20 %", Cortisone(steroid, pair.Item1, pair.Item2 * 3.8))
                    Assert.StartsWith("30 %", Cortisone(steroid, pair.Item1, pair.Item2 * 4.2))
                Next
                ' 4,9 mg is below the lowest band and gives a note instead of doses.
                Assert.StartsWith("Für so geringe Prednisolon-Dosen", Cortisone(steroid, "Prednisolon", 4.9))
                ' Each tuple holds the milligrams, the expected heading and the expected portions.
                ' 30 mg: 30 % of 40 = 12 IE, split 7,2 + 3 + 1,8. 79 mg: 50 % = 20 IE, split 12 +
                ' 5 + 3. 5 mg: 10 % = 4 IE, given once.
                Dim bands = {(5.0, "10 % von 40 IE Gesamt-Insulin einmalig:", {4.0}),
                             (30.0, "30 % von 40 IE Gesamt-Insulin auf 3 Portionen", {7.2, 3, 1.8}),
                             (40.0, "40 % von 40 IE Gesamt-Insulin auf 3 Portionen", {9.6, 4, 2.4}),
                             (79.0, "50 % von 40 IE Gesamt-Insulin auf 3 Portionen", {12.0, 5, 3})}
                For Each band In bands
                    Dim result = Cortisone(steroid, "Prednisolon", band.Item1)
                    Assert.StartsWith(band.Item2, result)
                    Assert.Equal(band.Item3, Portions(result), New PrecisionComparer())
                Next
                ' 80 mg is past the highest band.
                Assert.StartsWith("Die Cortison-Dosis scheint sehr hoch zu sein.", Cortisone(steroid, "Prednisolon", 80))
                ' The blank entry has no factor and lands in the "too high" band.
                Assert.StartsWith("Die Cortison-Dosis scheint sehr hoch zu sein.", Cortisone(steroid, "", 1))
            End Sub)
    End Sub

    Private Class PrecisionComparer
        Implements IEqualityComparer(Of Double)

        Public Overloads Function Equals(x As Double, y As Double) As Boolean Implements IEqualityComparer(Of Double).Equals
            ' Doubles within one millionth of each other count as equal.
            Return Math.Abs(x - y) < 0.000001
        End Function

        Public Overloads Function GetHashCode(value As Double) As Integer Implements IEqualityComparer(Of Double).GetHashCode
            ' A constant hash keeps GetHashCode consistent with the tolerant Equals: nearly equal
            ' values must not hash differently.
            Return 0
        End Function
    End Class
End Class
