Imports System.IO
Imports InsulinplanGenerator
Imports InsulinplanGenerator.My

''' <summary>The main window: its lists, the unit, the dosing grid and what it hands on.</summary>
Public Class Form1Tests
    ''' <summary>
    ''' Every test here reads and writes the real Normal.txt and Basal.txt in this folder, so each
    ''' test that changes one of them restores it in a Finally block.
    ''' </summary>
    Private Const Documents As String = "C:\Users\Public\Documents\"
    ''' <summary>
    ''' Enumerable.Range(3, 18) gives the row numbers 3 through 20. These eighteen suffixes name the
    ''' grid cells, such as txtf3 to txtf20, and the labels lblBZ3 to lblBZ20.
    ''' </summary>
    Private Shared ReadOnly Rows As Integer() = Enumerable.Range(3, 18).ToArray()

    ''' <summary>
    ''' Fills the four dose boxes in argument order f, m, a, s. Text goes in as typed, so decimals
    ''' use a comma, as in "6,5".
    ''' </summary>
    Private Shared Sub Doses(main As Form1, f As String, m As String, a As String, s As String)
        main.txtIEf.Text = f
        main.txtIEm.Text = m
        main.txtIEa.Text = a
        main.txtIEs.Text = s
    End Sub

    ''' <summary>
    ''' Builds control names such as "txtm7" from the slot letter and each row and reads them
    ''' through Ui.Cell. The result keeps the order of rowNumbers.
    ''' </summary>
    Private Shared Function Column(main As Form1, slot As String, ParamArray rowNumbers As Integer()) As String()
        Return rowNumbers.Select(Function(row) Ui.Cell(main, "txt" & slot & row)).ToArray()
    End Function

    <Fact>
    Sub StartLoadsListsAndBerechnenFillsTheGrid()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                ' Each list must hold its file's lines in file order.
                Assert.Equal(File.ReadAllLines(Documents & "Normal.txt"), main.cboNormal.Items.Cast(Of String)())
                Assert.Equal(File.ReadAllLines(Documents & "Basal.txt"), main.cboBasal.Items.Cast(Of String)())
                ' Start-up also fills Form2's basal list, so the helper form shows the same
                ' entries without loading the file itself.
                Assert.Equal(main.cboBasal.Items.Cast(Of String)(), MyProject.Forms.Form2.cboBasal.Items.Cast(Of String)())
                Doses(main, "6", "4", "5", "2")
                main.btnBerechnen.PerformClick()
                ' Ziel-BZ 5 bis 7, Red 2, Korrektur-Faktor 1; Spät keeps its dose with factor 0.
                Assert.Equal({"2", "4", "6", "6", "7", "8", "9", "20"}, Column(main, "f", 3, 4, 5, 6, 7, 8, 9, 20))
                ' The m column takes the same steps as the f column, shifted by its dose: 4 - 4 =
                ' 0 in row 3, 4 - 2 = 2 in row 4, and row 7 adds one step to give 5.
                Assert.Equal({"0", "2", "4", "4", "5"}, Column(main, "m", 3, 4, 5, 6, 7))
                ' Assert.All covers all eighteen rows, from 3 to 20.
                Assert.All(Column(main, "s", Rows), Sub(cell) Assert.Equal("2", cell))
            End Sub)
    End Sub

    <Fact>
    Sub StartWithoutThePrandialListStillLoadsTheBasalList()
        Dim path = Documents & "Normal.txt"
        ' The file is saved as raw bytes so the Finally block can put it back exactly.
        Dim before = File.ReadAllBytes(path)
        File.Delete(path.Replace("\", "/")) ' MONO_IOMAP leaves Delete's path as it is
        ' The Try/Finally restores the file even when an assertion inside Ui.Run fails.
        Try
            Ui.Run(
                Sub()
                    Dim main = Ui.StartForm1()
                    ' A missing prandial file leaves its list empty and does not stop start-up.
                    Assert.Empty(main.cboNormal.Items)
                    ' The basal list is checked through Form2, which shows that basal loading
                    ' still runs after the prandial file was not found.
                    Assert.Equal(File.ReadAllLines(Documents & "Basal.txt"), MyProject.Forms.Form2.cboBasal.Items.Cast(Of String)())
                End Sub)
        Finally
            File.WriteAllBytes(path, before)
        End Try
    End Sub

    <Fact>
    Sub UnitSwitchChangesLabelsAndTargetsBothWays()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                ' Setting SelectedItem raises the unit change. That one change rewrites the unit
                ' label, the BZ row labels and both target lists.
                main.cboEinheit.SelectedItem = "mg/dl"
                ' The sampled rows are the lowest band (3), a middle band (4), the band at the
                ' upper target (7) and the open top band (20).
                Assert.Equal({"BZ in mg/dl", "unter 70", "70 bis 89", "125 bis 144", "ab 360"},
                             {main.lblEinheit.Text, main.lblBZ3.Text, main.lblBZ4.Text, main.lblBZ7.Text, main.lblBZ20.Text})
                Assert.Equal({"70", "90", "110", "125", "145", "160", "180"}, main.cboZielMin.Items.Cast(Of String)())
                ' Both target lists always get the same items.
                Assert.Equal(main.cboZielMin.Items.Cast(Of String)(), main.cboZielMax.Items.Cast(Of String)())
                ' After a switch both targets go back to the defaults for the new unit.
                Assert.Equal({"90", "125"}, {main.cboZielMin.Text, main.cboZielMax.Text})
                ' Switching back proves the change works in both directions and also restores the
                ' mmol/l defaults.
                main.cboEinheit.SelectedItem = "mmol/l"
                Assert.Equal({"BZ in mmol/l", "unter 4", "4 bis 4,9", "7 bis 7,9", "ab 20"},
                             {main.lblEinheit.Text, main.lblBZ3.Text, main.lblBZ4.Text, main.lblBZ7.Text, main.lblBZ20.Text})
                Assert.Equal({"4", "5", "6", "7", "8", "9", "10"}, main.cboZielMax.Items.Cast(Of String)())
                Assert.Equal({"5", "7"}, {main.cboZielMin.Text, main.cboZielMax.Text})
            End Sub)
    End Sub

    <Fact>
    Sub TargetsAreKeptInOrderAsNumbers()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                ' Raising the maximum above the minimum leaves the minimum alone. As strings "10"
                ' would sort before "6", so this pair shows the targets are compared as numbers.
                main.cboZielMax.SelectedItem = "10"
                Assert.Equal({"5", "10"}, {main.cboZielMin.Text, main.cboZielMax.Text})
                main.cboZielMin.SelectedItem = "6"
                Assert.Equal({"6", "10"}, {main.cboZielMin.Text, main.cboZielMax.Text})
                ' Lowering the maximum to 4, below the current minimum of 6, pulls the minimum
                ' down to 4 as well.
                main.cboZielMax.SelectedItem = "4"
                Assert.Equal({"4", "4"}, {main.cboZielMin.Text, main.cboZielMax.Text})
                ' Raising the minimum to 9, above the current maximum of 4, pushes the maximum up
                ' to 9.
                main.cboZielMin.SelectedItem = "9"
                Assert.Equal({"9", "9"}, {main.cboZielMin.Text, main.cboZielMax.Text})
                ' The targets are only kept in order for mmol/l.
                main.cboEinheit.SelectedItem = "mg/dl"
                ' In mg/dl the inverted pair 180 and 125 is accepted as it stands. The refusal
                ' test below relies on this.
                main.cboZielMin.SelectedItem = "180"
                Assert.Equal({"180", "125"}, {main.cboZielMin.Text, main.cboZielMax.Text})
            End Sub)
    End Sub

    <Fact>
    Sub SlotButtonsCopyTheChosenInsulin()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                ' Index 3 needs at least four lines in Normal.txt.
                main.cboNormal.SelectedIndex = 3
                ' Each slot button copies the current prandial choice into its own slot's insulin
                ' box.
                For Each button In {main.btnfN, main.btnmN, main.btnaN, main.btnsN}
                    button.PerformClick()
                Next
                Dim chosen = CStr(main.cboNormal.Items(3))
                Assert.Equal({chosen, chosen, chosen, chosen}, {main.txtInsF.Text, main.txtInsM.Text, main.txtInsA.Text, main.txtInsS.Text})
                ' btnsB writes the basal choice into the s slot and replaces the prandial name
                ' placed there just before.
                main.cboBasal.SelectedIndex = 1
                main.btnsB.PerformClick()
                Assert.Equal(main.cboBasal.Items(1), main.txtInsS.Text)
            End Sub)
    End Sub

    ''' <summary>Cancel writes nothing; saving writes the file and reloads the list.</summary>
    Private Shared Sub EditList(fileName As String, edit As Button, group As GroupBox, box As TextBox,
                                save As Button, cancel As Button, list As ComboBox)
        Dim path = Documents & fileName
        ' The whole text is kept so the Finally block can restore the file, whatever save wrote.
        Dim before = File.ReadAllText(path)
        Try
            edit.PerformClick()
            Assert.True(group.Visible)
            ' Empty lines are dropped before comparing, so a trailing line break in the box does
            ' not fail the check.
            Assert.Equal(File.ReadAllLines(path), box.Lines.Where(Function(line) line <> ""))
            box.Text = "Erstes" & vbCrLf & "Zweites"
            ' Cancel hides the group and leaves the file unchanged, even though the box text was
            ' edited.
            cancel.PerformClick()
            Assert.False(group.Visible)
            Assert.Equal(before, File.ReadAllText(path))
            ' Reopening reloads the box from the file, so the text has to be typed again before
            ' saving.
            edit.PerformClick()
            box.Text = "Erstes" & vbCrLf & "Zweites"
            save.PerformClick()
            Assert.False(group.Visible)
            ' Save writes exactly the two lines, and the combo list is reloaded from them at once.
            Assert.Equal({"Erstes", "Zweites"}, File.ReadAllLines(path))
            Assert.Equal({"Erstes", "Zweites"}, list.Items.Cast(Of String)())
        Finally
            File.WriteAllText(path, before)
        End Try
    End Sub

    <Fact>
    Sub EditingThePrandialList()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                ' The prandial list is edited through GroupBox1, txtNormal and its own save and
                ' cancel buttons.
                EditList("Normal.txt", main.btnNormal, main.GroupBox1, main.txtNormal, main.btnSaveNormal, main.btnCancelNormal, main.cboNormal)
            End Sub)
    End Sub

    <Fact>
    Sub EditingTheBasalList()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                ' The basal list uses the same steps with GroupBox2 and txtBasal.
                EditList("Basal.txt", main.btnBasal, main.GroupBox2, main.txtBasal, main.btnSaveBasal, main.btnCancelBasal, main.cboBasal)
            End Sub)
    End Sub

    <Fact>
    Sub GridFollowsTheDosingRulesInMmol()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                Doses(main, "6,5", "1", "5", "2")
                ' Each slot has its own correction factor. Here f gets 1,5 and m gets 0,3, while a
                ' and s keep their defaults.
                main.cboKFf.Text = "1,5"
                main.cboKFm.Text = "0,3"
                ' In mmol/l each row stands for the BZ value of its number. Row 3: 6,5 - 2 * 2 /
                ' 1,5 = 3,83, shown as 3. Row 20: 6,5 + 14 / 1,5 = 15,83, shown as 15.
                main.btnBerechnen.PerformClick()
                ' In range (5 to 7) the dose is copied as typed.
                Assert.Equal({"6,5", "6,5"}, Column(main, "f", 5, 6))
                ' Below: 6,5 - (5 - BZ) * 2 / 1,5, rounded down; above: 6,5 + (BZ + 1 - 7) / 1,5.
                Assert.Equal({"3", "5", "7", "7", "15"}, Column(main, "f", 3, 4, 7, 8, 20))
                ' A negative dose in rows 3 to 7 becomes 0; factor "0" puts the dose back everywhere.
                Assert.Equal({"0", "0"}, Column(main, "m", 3, 4))
                ' The factor changes above did not touch the s slot, so its dose of 2 stays in all
                ' eighteen rows.
                Assert.All(Column(main, "s", Rows), Sub(cell) Assert.Equal("2", cell))
                ' From row 8 on a negative dose stays: target 10, 1 - 2 * 2 / 0,3 = -13,3.
                main.cboZielMin.SelectedItem = "10"
                ' Both targets are set to 10. The order of the two settings does not matter
                ' because 10 is not below 10.
                main.cboZielMax.SelectedItem = "10"
                main.btnBerechnen.PerformClick()
                ' Row 7 would be 1 - 3 * 2 / 0,3 = -19 and is set to 0. Row 9 gives 1 - 2 / 0,3 =
                ' -5,7, shown as -6. Row 10 is at the upper target, which adds one step: 1 + 1 /
                ' 0,3 = 4,3, shown as 4.
                Assert.Equal({"0", "-13", "-6", "4"}, Column(main, "m", 7, 8, 9, 10))
            End Sub)
    End Sub

    <Fact>
    Sub GridInMgDlDividesByEighteen()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                main.cboEinheit.SelectedItem = "mg/dl"
                Doses(main, "6", "6", "6", "6")
                ' Row 4 starts at 70: 6 - (90 - 70) * 2 / 18 = 3,8, shown as 3. Row 7 starts at
                ' the upper target of 125: 6 + 18 / 18 = 7.
                main.btnBerechnen.PerformClick()
                ' Target 90 to 125: 6 - (90 - 55) * 2 / 18 = 2,1; 6 + (360 + 18 - 125) / 18 = 20,1.
                ' At the upper target one step is added, as in mmol/l.
                Assert.Equal({"2", "3", "6", "6", "7", "8", "20"}, Column(main, "f", 3, 4, 5, 6, 7, 8, 20))
            End Sub)
    End Sub

    <Fact>
    Sub ComputeButtonsRefuseInvertedTargetsAndEmptyDoses()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                ' Inverted targets can be chosen in mg/dl, where the lists are not kept in order.
                main.cboEinheit.SelectedItem = "mg/dl"
                ' A minimum of 125 above a maximum of 90 can be chosen only because the unit is
                ' mg/dl.
                main.cboZielMin.SelectedItem = "125"
                main.cboZielMax.SelectedItem = "90"
                Doses(main, "6", "4", "5", "2")
                ' All three compute buttons check the same inputs before they do anything.
                Dim buttons = {main.btnBerechnen, main.btnPlusf, main.btnMinusf}
                For Each button In buttons
                    ' Ui.CloseMessageBox closes the box the click opens and returns its text.
                    ' Every refusal gives the same text.
                    Assert.Equal("Bitte korrigieren!", Ui.CloseMessageBox(Sub() button.PerformClick()))
                Next
                ' A maximum of 180 makes the targets valid again, so the next refusals can come
                ' only from the empty dose.
                main.cboZielMax.SelectedItem = "180"
                main.txtIEa.Text = ""
                For Each button In buttons
                    Assert.Equal("Bitte korrigieren!", Ui.CloseMessageBox(Sub() button.PerformClick()))
                Next
                main.txtIEa.Text = "5"
                ' Now the empty f correction factor is the only wrong input left.
                main.cboKFf.Text = ""
                For Each button In buttons
                    Assert.Equal("Bitte korrigieren!", Ui.CloseMessageBox(Sub() button.PerformClick()))
                Next
                ' None of the nine refused clicks wrote anything into the f column.
                Assert.All(Column(main, "f", Rows), Sub(cell) Assert.Equal("", cell))
            End Sub)
    End Sub

    <Fact>
    Sub CorrectionButtonsMoveRedAndRecompute()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                Doses(main, "6", "4", "5", "2")
                main.btnBerechnen.PerformClick()
                ' The starting point is Red 2 and factor 1: 6 - 2 * 2 = 2 in row 3 and 6 - 1 * 2 =
                ' 4 in row 4.
                Assert.Equal({"2", "4"}, Column(main, "f", 3, 4))
                ' A click refused for an empty dose does not move Red.
                main.txtIEa.Text = ""
                Assert.Equal("Bitte korrigieren!", Ui.CloseMessageBox(Sub() main.btnPlusf.PerformClick()))
                main.txtIEa.Text = "5"
                ' One click raises Red from 2 to 3 and recomputes: 6 - 2 * 3 = 0 and 6 - 1 * 3 =
                ' 3.
                main.btnPlusf.PerformClick()
                Assert.Equal({"0", "3"}, Column(main, "f", 3, 4))
                main.btnMinusf.PerformClick()
                ' Two clicks bring Red down to 1: 6 - 2 * 1 = 4 and 6 - 1 * 1 = 5.
                main.btnMinusf.PerformClick()
                Assert.Equal({"4", "5"}, Column(main, "f", 3, 4))
            End Sub)
    End Sub

    <Fact>
    Sub PlanToClipboardHoldsEveryRow()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                Doses(main, "6", "4", "5", "2")
                main.btnBerechnen.PerformClick()
                ' btnErstellen writes the plan into Form2's TextBox1 and puts the same text on the
                ' clipboard.
                main.btnErstellen.PerformClick()
                Dim plan = MyProject.Forms.Form2.TextBox1.Text
                ' One expected line per row, from 3 to 20: the f, m, a and s cells joined by tabs.
                Dim expected = Rows.Select(Function(row) String.Join(vbTab, {"f", "m", "a", "s"}.Select(Function(slot) Ui.Cell(main, "txt" & slot & row))))
                ' Splitting on both CRLF and LF and dropping empty entries accepts either line
                ' ending and a trailing line break.
                Assert.Equal(expected, plan.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries))
                Assert.Equal(plan, Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Sub PlanErstellenShowsEveryCellInForm3()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                Doses(main, "6", "4", "5", "2")
                main.cboNormal.SelectedIndex = 0
                main.btnfN.PerformClick()
                main.cboBasal.SelectedIndex = 0
                main.btnsB.PerformClick()
                main.btnBerechnen.PerformClick()
                ' Button1 shows Form3 and hides Form1.
                main.Button1.PerformClick()
                Dim plan = MyProject.Forms.Form3
                ' DoEvents lets the show and hide take effect before Visible is read.
                Application.DoEvents()
                Assert.True(plan.Visible)
                Assert.False(main.Visible)
                Assert.Equal({main.lblEinheit.Text, main.txtInsF.Text, main.txtInsS.Text}, {plan.txtEinheit.Text, plan.txtInsF.Text, plan.txtInsS.Text})
                For Each row In Rows
                    Assert.Equal(Ui.Cell(main, "lblBZ" & row), Ui.Cell(plan, "txtBZ" & row))
                    For Each slot In {"f", "m", "a", "s"}
                        ' Form3 names its cells with upper-case slot letters, from txtF3 to
                        ' txtS20.
                        Assert.Equal(Ui.Cell(main, "txt" & slot & row), Ui.Cell(plan, "txt" & slot.ToUpper() & row))
                    Next
                Next
                ' The plan carries today's date in short-date form.
                Assert.Equal(Date.Today.ToShortDateString(), plan.lblDatum.Text)
                ' Zurück reverses the swap: Form1 is shown and Form3 hidden.
                plan.ZurückToolStripMenuItem.PerformClick()
                Assert.True(main.Visible)
                Assert.False(plan.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub InfoShowsTheBox()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                ' The Info menu item opens a message box, whose text Ui.CloseMessageBox returns.
                Assert.Equal("Information", Ui.CloseMessageBox(Sub() main.InfoToolStripMenuItem.PerformClick()))
            End Sub)
    End Sub
End Class
