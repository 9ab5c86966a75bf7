Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the dosing grid: rows 3 to 20, one per value assigned to BZ, and columns f, m, a and
    ''' s. Each column has its own base dose (txtIE*) and factor (cboKF*). All columns share the
    ''' target range cboZielMin/cboZielMax and Red. Every input is read from control text and
    ''' converted on each use, so a call always reflects the current inputs and overwrites earlier
    ''' results. Only the exact unit text "mmol/l" selects the first branch; any other text,
    ''' including an empty box, runs the mg/dl branch. There are 72 blocks per unit (18 rows times 4
    ''' columns), 144 in all, so a change to the formula has to be made in every copy.
    ''' </summary>
    Public Sub InsulinBerechnung()
        ' A statement that throws is skipped and execution goes on with the next statement. No
        ' error reaches the caller, and a skipped assignment would leave its cell with the text
        ' it had before, so a dose, factor or target that does not convert to a number is asked
        ' for again before any cell is written. Dividing by a zero factor does not throw,
        ' because the operands are Doubles; that case is handled by the override passes at the
        ' end. Text-to-number conversions follow the current culture's number format.
        On Error Resume Next
        ' IsNumeric returns False for an empty box as well as for text that does not convert, so
        ' this is where empty factors and targets are caught; btnBerechnen_Click tests only the
        ' four doses for being empty. A factor of "0" passes this test, which is why division by
        ' zero is dealt with in the override passes at the end and not here. The ten tests are
        ' joined with Or, so every one of them runs even after one has already failed, and the
        ' outcome is the same either way.
        If Not IsNumeric(txtIEf.Text) Or Not IsNumeric(txtIEm.Text) Or Not IsNumeric(txtIEa.Text) Or Not IsNumeric(txtIEs.Text) Or
           Not IsNumeric(cboKFf.Text) Or Not IsNumeric(cboKFm.Text) Or Not IsNumeric(cboKFa.Text) Or Not IsNumeric(cboKFs.Text) Or
           Not IsNumeric(cboZielMin.Text) Or Not IsNumeric(cboZielMax.Text) Then
            ' One message covers all ten fields and does not name the one that failed, so the user
            ' has to look over the four doses, the four factors and both targets to find it.
            MsgBox("Bitte geben Sie alle Insulindosen, Korrektur-Faktoren und Zielwerte als Zahlen ein!", MsgBoxStyle.Critical, "Bitte korrigieren!")
            ' Leaving here skips both unit branches, the clamp of rows 3 to 7 and the factor-zero
            ' passes, so no cell is changed: the grid keeps what the last complete call wrote, or
            ' its initial text if there was none.
            Exit Sub
        End If

        '###################Einheit mmol/l######################
        If cboEinheit.Text = "mmol/l" Then
            ' 3 Uhr
            BZ = 3
            ' The target range is half-open: a value equal to cboZielMin counts as in range, and a
            ' value equal to cboZielMax falls to the above-target branch. Both comparisons convert
            ' the combo text to a number, and And evaluates both sides every time. For example,
            ' with min 5 and max 8, rows 5, 6 and 7 are in range, rows 3 and 4 are below, and 8 to
            ' 20 are above.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                ' In range, the base dose text is copied as it stands, without parsing or
                ' rounding. A base like "6.5" therefore shows here unchanged, while out-of-range
                ' cells always hold whole numbers from Math.Floor.
                txtf3.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Below target, the dose is the base minus (cboZielMin - BZ) * Red / factor,
                ' rounded down. Example with base 6, min 5, BZ 3, Red 1 and factor 3: 6 - 2/3 =
                ' 5.33, which floors to 5. Because Floor always rounds toward the lower number,
                ' even a reduction of 0.1 takes off a whole unit. A large gap can go below zero;
                ' for example, base 2, gap 4 and factor 1 give -2.
                txtf3.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Above target, the dose is the base plus (BZ + 1 - cboZielMax) / factor, rounded
                ' down. Red does not apply here. Example with base 6, max 8, BZ 10 and factor 3: 6
                ' + 3/3 = 7. Because of the +1, a value equal to the maximum already counts as one
                ' step above. With factor 1 that gives base + 1, but with factor 3 it adds 0.33,
                ' and Floor keeps the base.
                txtf3.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            ' Column m repeats the same test with its own base txtIEm and factor cboKFm. The range
            ' and Red are shared, so rows fall on the same side of the target in all four columns.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                ' An in-range cell holds the dose box text as it is at the moment of the call.
                ' Nothing ties the cell to txtIEm afterwards, so editing the dose changes the grid
                ' only when this method runs again.
                txtm3.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Example with Red 2, as btnBerechnen_Click sets it before calling, base 8, factor
                ' 3 and minimum 5: 8 - (5 - 3) * 2 / 3 = 8 - 1.33 = 6.67, which floors to 6. Red
                ' doubles the gap here, so the reduction is twice what the same distance above the
                ' maximum would add.
                txtm3.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' With any pair taken from the lists, whose values run from 4 to 10, 3 is below
                ' the minimum, so row 3 always takes the ElseIf branch in mmol/l. This line and
                ' the in-range copy run only for targets typed by hand at 3 or lower.
                txtm3.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            ' Column a, with txtIEa and cboKFa.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                ' For row 3 to be in range, the minimum has to be typed as 3 or lower and the
                ' maximum above 3. For example, minimum 3 and maximum 5 make rows 3 and 4 copy
                ' their base doses in all four columns.
                txta3.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Example with Red 2, minimum 5, base 2 and factor 1: 2 - (5 - 3) * 2 / 1 = -2.
                ' The cell first shows "-2"; the clamp after both unit branches then replaces it
                ' with "0", since row 3 is one of the clamped rows.
                txta3.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                ' Example for a maximum typed as 3, with base 2 and factor 1: 2 + (3 + 1 - 3) / 1
                ' = 3, one whole unit above the base.
                txta3.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            ' Column s, with txtIEs and cboKFs.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts3.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Example with Red 2, minimum 5, base 10 and factor 4: 10 - 4 / 4 = 9. Row 4 with
                ' the same settings gives 10 - 2 / 4 = 9.5, which also floors to 9, so
                ' neighbouring rows can show the same dose.
                txts3.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                ' Math.Floor returns a Double, and assigning it to Text turns it into a string.
                ' Whole numbers show without a decimal part, so a result of 9 appears as "9".
                txts3.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If
            '    4 Uhr
            BZ = 4
            ' From here on, each row repeats the four column blocks with only BZ and the control
            ' suffix changing; the suffix equals BZ in this unit. Every row is computed from the
            ' base dose, never from the row before, so the rows can be reordered or changed one at
            ' a time.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                ' Row 4 is in range only with the lowest list minimum of 4 and a maximum above 4.
                ' For example, minimum 4 and maximum 7 put rows 4, 5 and 6 in range, row 3 below
                ' and rows 7 to 20 above.
                txtf4.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Example with Red 2, base 6, factor 2 and the default minimum 5: 6 - (5 - 4) * 2
                ' / 2 = 5. With minimum 10, the highest list choice, the gap is 6 and the same
                ' base and factor give 6 - 6 = 0.
                txtf4.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Row 4 reaches this branch only when both targets are 4, since a minimum above 4
                ' sends it to the ElseIf. Then (4 + 1 - 4) / factor adds 1 / factor, which for a
                ' positive factor is the smallest amount this branch can add in any row.
                txtf4.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            ' Each column's test repeats the same two comparisons and converts the target text
            ' again. The outcome matches column f's test because neither the targets nor BZ change
            ' between the four tests of a row.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm4.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' The * 1 leaves the value unchanged. Multiplication and division are worked left
                ' to right, so the gap is multiplied by Red first and only then divided by the
                ' factor: with minimum 5, Red 2, base 8 and factor 3, (1 * 2) / 3 = 0.67, and 8 -
                ' 0.67 = 7.33 floors to 7.
                txtm4.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' The + adds numerically because its right operand is a Double, so the dose text
                ' is converted to a number before the addition rather than joined to the result as
                ' text.
                txtm4.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta4.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Column a with Red 2, minimum 5, base 2 and factor 1: 2 - (5 - 4) * 2 = 0
                ' exactly. Zero is not below 0, so the clamp leaves this "0" as the formula wrote
                ' it.
                txta4.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                txta4.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts4.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' With minimum 10, Red 2, base 10 and factor 4: 10 - (10 - 4) * 2 / 4 = 7.
                txts4.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                txts4.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If
            '    5 Uhr
            BZ = 5
            ' Row 5 is in range for every list pair whose minimum is 4 or 5 and whose maximum is 6
            ' or higher; a minimum of 6 or more puts it below target.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf5.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' A typed minimum of 5,5, read as 5.5 where the comma is the decimal separator,
                ' puts row 5 below target with a gap of 0.5: with Red 2, base 6 and factor 2, 6 -
                ' 0.5 = 5.5, which floors to 5.
                txtf5.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Row 5 takes this branch only when both targets are 5 or lower, for example
                ' minimum 4 and maximum 5. Then base 6 and factor 2 give 6 + (5 + 1 - 5) / 2 =
                ' 6.5, which floors to 6.
                txtf5.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm5.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm5.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' With minimum 4 and maximum 5, base 8 and factor 3: 8 + 1 / 3 = 8.33, which
                ' floors to 8, so the first step above target leaves this column unchanged.
                txtm5.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta5.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Column a below target with minimum 8, Red 2, base 2 and factor 1: 2 - (8 - 5) *
                ' 2 = -4, which the clamp later sets to "0".
                txta5.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                txta5.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts5.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts5.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                txts5.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If
            '    6 Uhr
            BZ = 6
            ' Row 6 is in range with the default targets 5 and 7. It goes below target when the
            ' minimum is 7 or more, and above target when both targets are 6 or lower.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf6.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Example with minimum 10, Red 2, base 6 and factor 2: 6 - (10 - 6) * 2 / 2 = 2.
                txtf6.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' A factor below 1 enlarges the step. With minimum 5, maximum 6, base 6 and a
                ' factor typed as 0,5, read as 0.5 where the comma is the decimal separator, row 6
                ' equals the maximum and gets 6 + 1 / 0.5 = 8.
                txtf6.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm6.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm6.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                txtm6.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta6.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta6.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                txta6.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts6.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts6.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                txts6.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If
            '    7 Uhr
            BZ = 7
            ' Row 7 is in range only when the maximum is 8 or more and the minimum is 7 or lower;
            ' with the default maximum of 7, every column of this row takes the Else branch.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf7.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf7.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Default-target example with base 6 and factor 2: 6 + (7 + 1 - 7) / 2 = 6.5,
                ' which floors to 6, so row 7 shows the same dose as the in-range rows 5 and 6.
                txtf7.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm7.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm7.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' Column m with the defaults, base 8 and factor 3: 8 + 1 / 3 floors to 8, so here
                ' too the first row above target does not change the dose.
                txtm7.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta7.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta7.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                ' Column a with the defaults, base 2 and factor 1: 2 + 1 = 3. A factor of 1 makes
                ' each row above the maximum add one whole unit more than the row before.
                txta7.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts7.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts7.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                ' Column s with the defaults, base 10 and factor 4: 10 + 1 / 4 = 10.25, which
                ' floors to 10. This column first rises at row 10, where 10 + 4 / 4 = 11.
                txts7.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If
            '    8 Uhr
            BZ = 8
            ' Example at the range edge with max 8 and base 6: this row goes to the above-target
            ' branch. Factor 2 gives 6 + 1/2 = 6.5, which floors to 6. Factor 1 gives 7.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf8.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Row 8 is below target when the minimum is 9 or 10. Example with minimum 10, Red
                ' 2, base 2 and factor 1: 2 - (10 - 8) * 2 = -2. Rows 8 to 20 are not clamped at
                ' the end, so this cell keeps "-2".
                txtf8.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Default-target example with base 6 and factor 2: (8 + 1 - 7) / 2 = 1, so the
                ' cell shows 7.
                txtf8.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm8.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' With minimum 9, Red 2, base 8 and factor 3: 8 - 2 / 3 = 7.33, which floors to 7.
                txtm8.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' Defaults with base 8 and factor 3: 8 + 2 / 3 = 8.67, which floors to 8.
                txtm8.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta8.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta8.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                ' Defaults with base 2 and factor 1: 2 + 2 = 4.
                txta8.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts8.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts8.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                ' Defaults with base 10 and factor 4: 10 + 2 / 4 = 10.5, which floors to 10.
                txts8.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If
            '    9 Uhr
            BZ = 9
            ' Row 9 is in range only with the top list maximum of 10 and a minimum of 9 or lower.
            ' No list maximum is above 10, so rows 10 to 20 fall above target for every pair taken
            ' from the lists.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf9.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf9.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Defaults with base 6 and factor 2: (9 + 1 - 7) / 2 = 1.5, so 7.5 floors to 7,
                ' the same as row 8.
                txtf9.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm9.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm9.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' Defaults with base 8 and factor 3: 8 + 3 / 3 = 9, the first row where column m
                ' rises above its base.
                txtm9.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta9.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta9.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                ' Defaults with base 2 and factor 1: 2 + 3 = 5.
                txta9.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts9.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts9.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                ' Defaults with base 10 and factor 4: 10 + 3 / 4 = 10.75, which floors to 10.
                txts9.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If
            '    10 Uhr
            BZ = 10
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                ' This copy runs for row 10 only when a maximum above 10 is typed by hand, for
                ' example 12, which IsNumeric accepts even though the list does not offer it.
                txtf10.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf10.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Defaults with base 6 and factor 2: 6 + 4 / 2 = 8. With the maximum raised to 10,
                ' the step is 1 and the same base and factor give 6.5, which floors to 6.
                txtf10.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm10.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm10.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' Defaults with base 8 and factor 3: 8 + 4 / 3 = 9.33, which floors to 9.
                txtm10.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta10.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta10.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                ' Defaults with base 2 and factor 1: 2 + 4 = 6.
                txta10.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts10.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts10.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                ' Defaults with base 10 and factor 4: 10 + 4 / 4 = 11.
                txts10.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If
            '    11 Uhr
            BZ = 11
            ' From row 11 on, only targets typed above 11 can put a row in range or below target;
            ' with list values every column of these rows takes the Else branch.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf11.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf11.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Defaults with base 6 and factor 2: 6 + 5 / 2 = 8.5, which floors to 8, the same
                ' as row 10. With factor 2 the dose goes up on every second row: 6, 7, 7, 8, 8, 9
                ' for rows 7 to 12.
                txtf11.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm11.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm11.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' Defaults with base 8 and factor 3: 8 + 5 / 3 = 9.67, which floors to 9.
                txtm11.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta11.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta11.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                ' Defaults with base 2 and factor 1: 2 + 5 = 7.
                txta11.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts11.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts11.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                ' Defaults with base 10 and factor 4: 10 + 5 / 4 = 11.25, which floors to 11.
                txts11.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If

            '    12 Uhr
            BZ = 12
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf12.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf12.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Defaults with base 6 and factor 2: 6 + 6 / 2 = 9.
                txtf12.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm12.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm12.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' Defaults with base 8 and factor 3: 8 + 6 / 3 = 10. With factor 3 this column
                ' goes up by one on every third row, at rows 9, 12, 15 and 18.
                txtm12.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta12.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta12.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                ' Defaults with base 2 and factor 1: 2 + 6 = 8.
                txta12.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts12.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts12.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                ' Defaults with base 10 and factor 4: 10 + 6 / 4 = 11.5, which floors to 11.
                txts12.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If

            '   13 Uhr
            BZ = 13
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                ' Typed targets of 12 and 15 put rows 12, 13 and 14 in range, so these cells copy
                ' the base dose, while rows 3 to 11 are below target and rows 15 to 20 above.
                txtf13.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' With a typed minimum of 15, Red 2, base 6 and factor 2: 6 - (15 - 13) * 2 / 2 =
                ' 4.
                txtf13.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Defaults with base 6 and factor 2: 6 + 7 / 2 = 9.5, which floors to 9.
                txtf13.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm13.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm13.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' Defaults with base 8 and factor 3: 8 + 7 / 3 = 10.33, which floors to 10.
                txtm13.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta13.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta13.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                ' Defaults with base 2 and factor 1: 2 + 7 = 9.
                txta13.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts13.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts13.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                ' Defaults with base 10 and factor 4: 10 + 7 / 4 = 11.75, which floors to 11.
                txts13.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If

            ' 14 Uhr
            BZ = 14
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf14.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf14.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Defaults with base 6 and factor 2: 6 + 8 / 2 = 10.
                txtf14.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm14.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm14.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' Defaults with base 8 and factor 3: 8 + 8 / 3 = 10.67, which floors to 10.
                txtm14.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta14.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta14.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                ' Defaults with base 2 and factor 1: 2 + 8 = 10.
                txta14.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts14.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts14.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                ' Defaults with base 10 and factor 4: 10 + 8 / 4 = 12.
                txts14.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If

            '    15 Uhr
            BZ = 15
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf15.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf15.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Defaults with base 6 and factor 2: 6 + 9 / 2 = 10.5, which floors to 10.
                txtf15.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm15.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm15.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' Defaults with base 8 and factor 3: 8 + 9 / 3 = 11.
                txtm15.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta15.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta15.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                txta15.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts15.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts15.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                ' Defaults with base 10 and factor 4: 10 + 9 / 4 = 12.25, which floors to 12.
                txts15.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If
            '    16 Uhr
            BZ = 16
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf16.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf16.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' With the defaults, base 6 and a factor of 1.5: (16 + 1 - 7) / 1.5 = 6.67, so
                ' 12.67 floors to 12.
                txtf16.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm16.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm16.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                txtm16.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta16.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta16.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                txta16.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts16.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts16.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                txts16.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If
            '    17 Uhr
            BZ = 17
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf17.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Row 17 is below target only for a typed minimum of 18 or more; with 18, Red 2,
                ' base 6 and factor 2 the cell gets 6 - (18 - 17) * 2 / 2 = 5.
                txtf17.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Defaults with base 6 and factor 2: 6 + 11 / 2 = 11.5, which floors to 11.
                txtf17.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm17.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm17.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                txtm17.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta17.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta17.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                txta17.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts17.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts17.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                txts17.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If
            '     18 Uhr
            BZ = 18
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf18.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf18.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Defaults with base 6 and factor 2: 6 + 12 / 2 = 12.
                txtf18.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm18.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm18.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' Defaults with base 8 and factor 3: 8 + 12 / 3 = 12.
                txtm18.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta18.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta18.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                ' Defaults with base 2 and factor 1: 2 + 12 = 14.
                txta18.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts18.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts18.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                ' Defaults with base 10 and factor 4: 10 + 12 / 4 = 13.
                txts18.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If

            ' 19 Uhr
            BZ = 19
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf19.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf19.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Defaults with base 6 and factor 2: 6 + 13 / 2 = 12.5, which floors to 12.
                txtf19.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm19.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm19.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' Defaults with base 8 and factor 3: 8 + 13 / 3 = 12.33, which floors to 12.
                txtm19.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta19.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta19.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                txta19.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts19.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts19.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                txts19.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If
            ' 20 Uhr
            BZ = 20
            ' Top row, example with max 8, factor 2 and base 6: (20 + 1 - 8) / 2 = 6.5, so 6 + 6.5
            ' = 12.5, which floors to 12. No upper limit is applied to any cell.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                ' Row 20 is in range only if the maximum is typed above 20 and the minimum is 20
                ' or lower. Its label reads "ab 20", but the formulas use exactly 20, so each cell
                ' holds the dose computed for 20 itself.
                txtf20.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf20.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text))
            Else
                ' Defaults with base 6 and factor 2: 6 + 14 / 2 = 13.
                txtf20.Text = Math.Floor(txtIEf.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFf.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm20.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm20.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text))
            Else
                ' Defaults with base 8 and factor 3: 8 + 14 / 3 = 12.67, which floors to 12.
                txtm20.Text = Math.Floor(txtIEm.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFm.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta20.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta20.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text))
            Else
                ' Defaults with base 2 and factor 1: 2 + 14 = 16. With these settings the doses in
                ' this column rise from row 7 up to here, so row 20 holds the column's largest
                ' value.
                txta20.Text = Math.Floor(txtIEa.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFa.Text))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts20.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts20.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text))
            Else
                ' Defaults with base 10 and factor 4: 10 + 14 / 4 = 13.5, which floors to 13.
                txts20.Text = Math.Floor(txtIEs.Text + ((BZ + 1 - cboZielMax.Text) * 1 / cboKFs.Text))
            End If

            '###################Einheit mg/dl############################
        Else
            '    03 Uhr
            BZ = 55 ' mg/dl = 55
            ' cboZielMin and cboZielMax are compared with BZ without conversion, so they must be
            ' entered in the selected unit. A range of 5 to 8 entered in this mg/dl branch puts
            ' every row above target, since 55 is already at least 8. Likewise, a range of 100 to
            ' 160 in the mmol/l branch puts every row below target.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                ' Row 3 in mg/dl is computed at 55 although its label reads "unter 70", as the
                ' mmol/l branch uses 3 for "unter 4". This copy runs only for a typed minimum of
                ' 55 or lower, since the lowest list choice is 70.
                txtf3.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' The extra division by 18 turns the mg/dl gap into mmol/l, so the factor is read
                ' in the same unit as in the mmol/l branch. Example with base 6, min 100, BZ 55,
                ' Red 1 and factor 2: 45 / 2 / 18 = 1.25, so 6 - 1.25 = 4.75, which floors to 4.
                txtf3.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' The +18 is the mmol/l branch's +1 in mg/dl, so after the division by 18 a value
                ' equal to the maximum adds 1 / factor in both units: 0.5 with factor 2.
                txtf3.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            ' Only BZ is larger than in the mmol/l branch, so with the defaults 90 and 125 rows 3
            ' and 4 are below target, rows 5 and 6 in range and rows 7 to 20 above, the same split
            ' that 5 and 7 give in mmol/l.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm3.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' With the defaults, Red 2, base 8 and factor 3: (90 - 55) * 2 / 3 / 18 = 1.30, so
                ' 8 - 1.30 = 6.70, which floors to 6, the same as mmol/l row 3 with these
                ' settings.
                txtm3.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                ' This branch needs both targets at 55 or below, which no list choice gives, so
                ' with list values row 3 always takes the ElseIf here too.
                txtm3.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta3.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Defaults, Red 2, base 2 and factor 1: 70 / 18 = 3.89, so 2 - 3.89 = -1.89, which
                ' floors to -2 and is set to 0 by the clamp.
                txta3.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta3.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts3.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Defaults, Red 2, base 10 and factor 4: 70 / 4 / 18 = 0.97, so 9.03 floors to 9.
                txts3.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts3.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If
            '    4 Uhr
            BZ = 70 ' mg/dl = 70
            ' Same four-column pattern as the mmol/l rows. Only BZ differs, taking the mg/dl value
            ' given in the comment beside it, while the control suffixes 3 to 20 stay the same.
            ' Both units therefore write into the same 72 cells.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                ' Row 4 in mg/dl is in range with the lowest list minimum of 70 and any list
                ' maximum above 70.
                txtf4.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Defaults, Red 2, base 6 and factor 2: (90 - 70) * 2 / 2 / 18 = 1.11, so 4.89
                ' floors to 4, while mmol/l row 4 with matching settings gives 5. The mg/dl gap of
                ' 20 is more than 18, so the two units need not give the same dose in a row.
                txtf4.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                txtf4.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm4.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Defaults, Red 2, base 8 and factor 3: 40 / 3 / 18 = 0.74, so 7.26 floors to 7.
                txtm4.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm4.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta4.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Defaults, Red 2, base 2 and factor 1: 40 / 18 = 2.22, so 2 - 2.22 = -0.22, which
                ' Math.Floor takes to -1 rather than 0; the clamp then writes "0".
                txta4.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta4.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts4.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Defaults, Red 2, base 10 and factor 4: 40 / 4 / 18 = 0.56, so 9.44 floors to 9.
                txts4.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts4.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If
            '    5 Uhr
            BZ = 90 ' mg/dl = 90
            ' With the defaults, 90 equals the minimum, so row 5 is the first in-range row in
            ' mg/dl as it is in mmol/l.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf5.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Row 5 is below target for a list minimum of 110 or more; with 110, Red 2, base 6
                ' and factor 2: 20 * 2 / 2 / 18 = 1.11, so 4.89 floors to 4.
                txtf5.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' This branch runs only when both targets are 90 or lower, which among the list
                ' choices means 70 or 90 for each.
                txtf5.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm5.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm5.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm5.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta5.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta5.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta5.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts5.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts5.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts5.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If
            '    6 Uhr
            BZ = 110 ' mg/dl = 110
            ' Row 6 is in range with the defaults, since 110 lies between 90 and 125; it goes
            ' below target for a minimum of 125 or more.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf6.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' With minimum 145, Red 2, base 6 and factor 2: 35 * 2 / 2 / 18 = 1.94, so 4.06
                ' floors to 4.
                txtf6.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                txtf6.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm6.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm6.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm6.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta6.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta6.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta6.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts6.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts6.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts6.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If
            '    7 Uhr
            BZ = 125 ' mg/dl = 125
            ' With the default minimum of 90, row 7 is in range only if the maximum is raised to
            ' 145 or more from the list.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf7.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf7.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                txtf7.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm7.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm7.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm7.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta7.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta7.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                ' Defaults, base 2 and factor 1: 18 / 18 = 1, so 3, matching mmol/l row 7 with the
                ' same settings.
                txta7.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts7.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts7.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts7.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If
            '    8 Uhr
            BZ = 145 ' mg/dl = 145
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf8.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                ' Row 8 is below target for a minimum of 160 or 180. With 180, Red 2, base 2 and
                ' factor 1: 35 * 2 / 18 = 3.89, so -1.89 floors to -2, and since rows 8 to 20 are
                ' not clamped, "-2" stays.
                txtf8.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' Defaults, base 6 and factor 2: (145 + 18 - 125) / 2 / 18 = 38 / 36 = 1.06, so
                ' 7.06 floors to 7.
                txtf8.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm8.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm8.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm8.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta8.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta8.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta8.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts8.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts8.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts8.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If
            '    9 Uhr
            BZ = 160 ' mg/dl = 160
            ' Row 9 is in range only with the list maximum 180 and a minimum of 160 or lower.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf9.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf9.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' Defaults, base 6 and factor 2: 53 / 36 = 1.47, so 7.47 floors to 7.
                txtf9.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm9.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm9.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm9.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta9.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta9.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta9.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts9.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts9.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts9.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If
            '    10 Uhr
            BZ = 180 ' mg/dl = 180
            ' No list maximum is above 180, so with list values rows 10 to 20 always take the Else
            ' branch in mg/dl, as rows 10 to 20 do in mmol/l.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf10.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf10.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' Defaults, base 6 and factor 2: 73 / 36 = 2.03, so 8.03 floors to 8.
                txtf10.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm10.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm10.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm10.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta10.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta10.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta10.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts10.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts10.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts10.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If
            '    11 Uhr
            BZ = 200 ' mg/dl = 200
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf11.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf11.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' Defaults, base 6 and factor 2: 93 / 36 = 2.58, so 8.58 floors to 8.
                txtf11.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm11.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm11.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm11.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta11.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta11.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta11.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts11.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts11.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts11.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If
            '    12 Uhr
            BZ = 215 ' mg/dl = 215
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf12.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf12.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' Defaults, base 6 and factor 2: 108 / 36 = 3 exactly, so 9.
                txtf12.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm12.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm12.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm12.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta12.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta12.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta12.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts12.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts12.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts12.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If

            '   13 Uhr
            BZ = 235 ' mg/dl = 235
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf13.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf13.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' Defaults, base 6 and factor 2: 128 / 36 = 3.56, so 9.56 floors to 9.
                txtf13.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm13.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm13.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm13.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta13.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta13.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta13.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts13.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts13.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts13.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If

            ' 14 Uhr
            BZ = 250 ' mg/dl = 250
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf14.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf14.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' Defaults, base 6 and factor 2: 143 / 36 = 3.97, so 9.97 floors to 9, while
                ' mmol/l row 14 with matching settings gives 10. The mg/dl rows are 15 or 20 apart
                ' rather than 18, so a row can end just under a whole unit.
                txtf14.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm14.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm14.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm14.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta14.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta14.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta14.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts14.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts14.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts14.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If

            '    15 Uhr
            BZ = 270 ' mg/dl = 270
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf15.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf15.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' Defaults, base 6 and factor 2: 163 / 36 = 4.53, so 10.53 floors to 10.
                txtf15.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm15.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm15.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm15.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta15.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta15.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta15.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts15.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts15.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts15.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If

            '    16 Uhr
            BZ = 290 ' mg/dl = 290
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf16.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf16.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' Defaults, base 6 and factor 2: 183 / 36 = 5.08, so 11.08 floors to 11.
                txtf16.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm16.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm16.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm16.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta16.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta16.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta16.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts16.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts16.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts16.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If
            '    17 Uhr
            BZ = 305 ' mg/dl = 305
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf17.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf17.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' Defaults, base 6 and factor 2: 198 / 36 = 5.5, so 11.5 floors to 11.
                txtf17.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm17.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm17.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm17.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta17.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta17.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                ' Defaults, base 2 and factor 1: 198 / 18 = 11, so 13, the same as mmol/l row 17.
                txta17.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts17.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts17.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts17.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If
            '     18 Uhr
            BZ = 325 ' mg/dl = 325
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf18.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf18.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' Defaults, base 6 and factor 2: 218 / 36 = 6.06, so 12.06 floors to 12.
                txtf18.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm18.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm18.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm18.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta18.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta18.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta18.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts18.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts18.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts18.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If

            ' 19 Uhr
            BZ = 340 ' mg/dl = 340
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf19.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf19.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' Defaults, base 6 and factor 2: 233 / 36 = 6.47, so 12.47 floors to 12.
                txtf19.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm19.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm19.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                txtm19.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta19.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta19.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                txta19.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts19.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts19.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                txts19.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If
            ' 20 Uhr
            BZ = 360 ' mg/dl = 360
            ' Top row, example with max 160, factor 2 and base 6: (360 + 18 - 160) / 2 / 18 = 218 /
            ' 36 = 6.06, so 6 + 6.06 = 12.06, which floors to 12.
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtf20.Text = txtIEf.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtf20.Text = Math.Floor(txtIEf.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFf.Text / 18))
            Else
                ' Defaults, base 6 and factor 2: 253 / 36 = 7.03, so 13.03 floors to 13, the same
                ' as mmol/l row 20.
                txtf20.Text = Math.Floor(txtIEf.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFf.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txtm20.Text = txtIEm.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txtm20.Text = Math.Floor(txtIEm.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFm.Text / 18))
            Else
                ' Defaults, base 8 and factor 3: 253 / 3 / 18 = 4.69, so 12.69 floors to 12.
                txtm20.Text = Math.Floor(txtIEm.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFm.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txta20.Text = txtIEa.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txta20.Text = Math.Floor(txtIEa.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFa.Text / 18))
            Else
                ' Defaults, base 2 and factor 1: 253 / 18 = 14.06, so 16.06 floors to 16.
                txta20.Text = Math.Floor(txtIEa.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFa.Text / 18))
            End If
            If ((BZ >= cboZielMin.Text) And (BZ < cboZielMax.Text)) Then
                txts20.Text = txtIEs.Text
            ElseIf (BZ < cboZielMin.Text) Then
                txts20.Text = Math.Floor(txtIEs.Text - ((cboZielMin.Text - BZ) * Red * 1 / cboKFs.Text / 18))
            Else
                ' Defaults, base 10 and factor 4: 253 / 4 / 18 = 3.51, so 13.51 floors to 13. With
                ' these settings the last mg/dl row matches mmol/l row 20 in all four columns.
                txts20.Text = Math.Floor(txtIEs.Text + ((BZ + 18 - cboZielMax.Text) * 1 / cboKFs.Text / 18))
            End If

        End If
            ' This runs after either unit branch, so it applies to both. Only rows 3 to 7, the
            ' five lowest values in either unit, are set to 0 when negative; rows 8 to 20 keep
            ' what the formula gave. Each test converts the cell text to a number, and the cell is
            ' replaced by the text "0". It must run before the factor-zero passes below, so those
            ' passes can overwrite the cells it touches.
            If txtf3.Text < 0 Then txtf3.Text = 0
            ' The clamp tests each cell as it stands, whichever branch wrote it, so an in-range
            ' cell that copied a negative base dose such as "-1" is set to 0 as well.
            If txtm3.Text < 0 Then txtm3.Text = 0
            If txta3.Text < 0 Then txta3.Text = 0
            If txts3.Text < 0 Then txts3.Text = 0
            If txtf4.Text < 0 Then txtf4.Text = 0
            If txtm4.Text < 0 Then txtm4.Text = 0
            If txta4.Text < 0 Then txta4.Text = 0
            If txts4.Text < 0 Then txts4.Text = 0
            ' Row 5 with minimum 10, Red 2, base 2 and factor 1 gives 2 - 10 = -8, which this line
            ' turns into 0.
            If txtf5.Text < 0 Then txtf5.Text = 0
            If txtm5.Text < 0 Then txtm5.Text = 0
            If txta5.Text < 0 Then txta5.Text = 0
            If txts5.Text < 0 Then txts5.Text = 0
            If txtf6.Text < 0 Then txtf6.Text = 0
            If txtm6.Text < 0 Then txtm6.Text = 0
            If txta6.Text < 0 Then txta6.Text = 0
            If txts6.Text < 0 Then txts6.Text = 0
            ' Row 7 is the last clamped row: with the same settings it gives 2 - 6 = -4 and
            ' becomes 0, while row 8 gives 2 - 4 = -2 and keeps it.
            If txtf7.Text < 0 Then txtf7.Text = 0
            If txtm7.Text < 0 Then txtm7.Text = 0
            If txta7.Text < 0 Then txta7.Text = 0
            ' Assigning the Integer 0 stores the text "0", which is also what the formula writes
            ' for an exact zero, so a clamped cell looks the same as one that came out at 0.
            If txts7.Text < 0 Then txts7.Text = 0
            ' A factor of exactly "0" divides by zero in the formulas above, and with Doubles that
            ' yields an infinite value rather than an error. This pass puts the base dose back
            ' into every row of column f, including rows already in range, where nothing changes.
            ' The test is a plain string compare, so only the exact text "0" triggers it; "0,0", "
            ' 0" or an empty box do not. It has to run after the formulas and after the clamp to
            ' have the last word.
            If cboKFf.Text = "0" Then txtf3.Text = txtIEf.Text
            ' With factor "0", row 3 of column f is reset even if the clamp has just written 0
            ' there, so the cell shows the base dose instead.
            If cboKFf.Text = "0" Then txtf4.Text = txtIEf.Text
            If cboKFf.Text = "0" Then txtf5.Text = txtIEf.Text
            If cboKFf.Text = "0" Then txtf6.Text = txtIEf.Text
            If cboKFf.Text = "0" Then txtf7.Text = txtIEf.Text

            ' Rows 8 to 20, which the clamp does not touch, are reset the same way, so all
            ' eighteen cells of the column end up holding the base dose, whatever the targets.
            If cboKFf.Text = "0" Then txtf8.Text = txtIEf.Text
            If cboKFf.Text = "0" Then txtf9.Text = txtIEf.Text
            If cboKFf.Text = "0" Then txtf10.Text = txtIEf.Text
            If cboKFf.Text = "0" Then txtf11.Text = txtIEf.Text
            If cboKFf.Text = "0" Then txtf12.Text = txtIEf.Text

            ' Every line repeats the same string test; the factor text does not change during the
            ' call, so the eighteen tests of a column all give the same answer.
            If cboKFf.Text = "0" Then txtf13.Text = txtIEf.Text
            If cboKFf.Text = "0" Then txtf14.Text = txtIEf.Text
            If cboKFf.Text = "0" Then txtf15.Text = txtIEf.Text
            If cboKFf.Text = "0" Then txtf16.Text = txtIEf.Text
            If cboKFf.Text = "0" Then txtf17.Text = txtIEf.Text

            If cboKFf.Text = "0" Then txtf18.Text = txtIEf.Text
            If cboKFf.Text = "0" Then txtf19.Text = txtIEf.Text
            ' After this line, column f has gone through all three steps in order: formula, clamp,
            ' then override.
            If cboKFf.Text = "0" Then txtf20.Text = txtIEf.Text

            ' Same override for column m, using txtIEm when cboKFm is exactly "0".
            If cboKFm.Text = "0" Then txtm3.Text = txtIEm.Text
            ' Example with cboKFm at "0" and base 8: row 3 below target first held the result of
            ' dividing by zero, and this line replaces it with "8".
            If cboKFm.Text = "0" Then txtm4.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm5.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm6.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm7.Text = txtIEm.Text

            If cboKFm.Text = "0" Then txtm8.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm9.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm10.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm11.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm12.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm13.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm14.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm15.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm16.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm17.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm18.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm19.Text = txtIEm.Text
            If cboKFm.Text = "0" Then txtm20.Text = txtIEm.Text

            ' Same override for column a, using txtIEa when cboKFa is exactly "0".
            If cboKFa.Text = "0" Then txta3.Text = txtIEa.Text
            ' A factor of "0" in column a gives the plain base dose in every row, the same result
            ' as if every row were in range.
            If cboKFa.Text = "0" Then txta4.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta5.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta6.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta7.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta8.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta9.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta10.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta11.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta12.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta13.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta14.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta15.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta16.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta17.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta18.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta19.Text = txtIEa.Text
            If cboKFa.Text = "0" Then txta20.Text = txtIEa.Text

            ' Same override for column s, using txtIEs when cboKFs is exactly "0". Each column is
            ' tested on its own, so a zero factor in one column leaves the computed doses of the
            ' other three in place.
            If cboKFs.Text = "0" Then txts3.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts4.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts5.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts6.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts7.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts8.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts9.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts10.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts11.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts12.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts13.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts14.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts15.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts16.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts17.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts18.Text = txtIEs.Text
            If cboKFs.Text = "0" Then txts19.Text = txtIEs.Text
            ' This is the last write of the method. Afterwards the only state it has changed is
            ' the 72 cell texts and BZ, which keeps the value set for row 20 of the branch that
            ' ran.
            If cboKFs.Text = "0" Then txts20.Text = txtIEs.Text



    End Sub

End Class
