' Serves the form's input side: buttons copy the chosen normal or basal insulin entry into dose
' boxes, a unit switch relabels the glucose range rows and refills the target choices, and two
' panels edit Normal.txt and Basal.txt in the public documents folder. Those two files are the
' shared state: loading and saving both fill the combo boxes from their first 13 lines, and the
' basal list is copied into Form2's basal combo box. The calculate button checks the targets and
' standard doses before handing off to InsulinBerechnung.
Option Explicit On
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The selected normal entry goes to txtInsA.
    ''' </summary>
    Private Sub btnaN_Click(sender As Object, e As EventArgs) Handles btnaN.Click
        txtInsA.Text = cboNormal.Text
    End Sub

    ''' <summary>
    ''' txtInsS can be filled from either the normal list here or the basal list in the next
    ''' handler, and whichever button was clicked last decides its text.
    ''' </summary>
    Private Sub btnsN_Click(sender As Object, e As EventArgs) Handles btnsN.Click
        txtInsS.Text = cboNormal.Text
    End Sub

    Private Sub btnsB_Click(sender As Object, e As EventArgs) Handles btnsB.Click
        txtInsS.Text = cboBasal.Text
    End Sub

    ''' <summary>
    ''' Any text other than exactly "mmol/l" falls into the mg/dl branch. In both units the seven
    ''' target choices are the lower bounds of rows lblBZ4 to lblBZ10, and the defaults sit on the
    ''' same rows whichever unit is chosen: a max of 7 mmol/l or 125 mg/dl starts lblBZ7, and a min
    ''' of 5 or 90 starts lblBZ5.
    ''' </summary>
    Private Sub cboEinheit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEinheit.SelectedIndexChanged
        If cboEinheit.Text = "mmol/l" Then
            lblEinheit.Text = "BZ in mmol/l"
            ' These labels use a decimal comma, as in "4,9". They are display text only.
            lblBZ3.Text = "unter 4"
            lblBZ4.Text = "4 bis 4,9"
            lblBZ5.Text = "5 bis 5,9"
            lblBZ6.Text = "6 bis 6,9"
            lblBZ7.Text = "7 bis 7,9"
            lblBZ8.Text = "8 bis 8,9"
            lblBZ9.Text = "9 bis 9,9"
            lblBZ10.Text = "10 bis 10,9"
            lblBZ11.Text = "11 bis 11,9"
            lblBZ12.Text = "12 bis 12,9"
            lblBZ13.Text = "13 bis 13,9"
            lblBZ14.Text = "14 bis 14,9"
            lblBZ15.Text = "15 bis 15,9"
            lblBZ16.Text = "16 bis 16,9"
            lblBZ17.Text = "17 bis 17,9"
            lblBZ18.Text = "18 bis 18,9"
            lblBZ19.Text = "19 bis 19,9"
            lblBZ20.Text = "ab 20"
            ' Clearing before adding keeps each list at seven entries however often the unit is
            ' switched. The earlier choice is dropped and the default replaces it.
            cboZielMax.Items.Clear()
            cboZielMax.Items.Add("4")
            cboZielMax.Items.Add("5")
            cboZielMax.Items.Add("6")
            cboZielMax.Items.Add("7")
            cboZielMax.Items.Add("8")
            cboZielMax.Items.Add("9")
            cboZielMax.Items.Add("10")
            cboZielMax.Text = "7"
            cboZielMin.Items.Clear()
            cboZielMin.Items.Add("4")
            cboZielMin.Items.Add("5")
            cboZielMin.Items.Add("6")
            cboZielMin.Items.Add("7")
            cboZielMin.Items.Add("8")
            cboZielMin.Items.Add("9")
            cboZielMin.Items.Add("10")
            cboZielMin.Text = "5"
        Else
            lblEinheit.Text = "BZ in mg/dl"
            lblBZ3.Text = "unter 70"
            lblBZ4.Text = "70 bis 89"
            lblBZ5.Text = "90 bis 109"
            lblBZ6.Text = "110 bis 124"
            lblBZ7.Text = "125 bis 144"
            lblBZ8.Text = "145 bis 159"
            lblBZ9.Text = "160 bis 179"
            lblBZ10.Text = "180 bis 199"
            lblBZ11.Text = "200 bis 214"
            lblBZ12.Text = "215 bis 234"
            lblBZ13.Text = "235 bis 249"
            lblBZ14.Text = "250 bis 269"
            lblBZ15.Text = "270 bis 289"
            lblBZ16.Text = "290 bis 304"
            lblBZ17.Text = "305 bis 324"
            lblBZ18.Text = "325 bis 339"
            lblBZ19.Text = "340 bis 359"
            lblBZ20.Text = "ab 360"
            cboZielMax.Items.Clear()
            cboZielMax.Items.Add("70")
            cboZielMax.Items.Add("90")
            cboZielMax.Items.Add("110")
            cboZielMax.Items.Add("125")
            cboZielMax.Items.Add("145")
            cboZielMax.Items.Add("160")
            cboZielMax.Items.Add("180")
            cboZielMax.Text = "125"
            cboZielMin.Items.Clear()
            cboZielMin.Items.Add("70")
            cboZielMin.Items.Add("90")
            cboZielMin.Items.Add("110")
            cboZielMin.Items.Add("125")
            cboZielMin.Items.Add("145")
            cboZielMin.Items.Add("160")
            cboZielMin.Items.Add("180")
            cboZielMin.Text = "90"
        End If
    End Sub

    Private Sub btnNormal_Click(sender As Object, e As EventArgs) Handles btnNormal.Click
        ' With On Error Resume Next, a missing or unreadable file leaves txtNormal with whatever
        ' it held, and the panel still opens, so a first list can be typed in.
        On Error Resume Next
        txtNormal.Text = File.ReadAllText("C:\Users\Public\Documents\Normal.txt")
        GroupBox1.Visible = True
        ' The panel is moved to a fixed spot each time it is shown. btnBasal_Click places
        ' GroupBox2 at the same height.
        GroupBox1.Left = 21
        GroupBox1.Top = 94
    End Sub

    Private Sub btnCancelBasal_Click(sender As Object, e As EventArgs) Handles btnCancelBasal.Click
        GroupBox2.Visible = False
    End Sub

    Private Sub btnCancelNormal_Click(sender As Object, e As EventArgs) Handles btnCancelNormal.Click
        GroupBox1.Visible = False
    End Sub

    Private Sub btnSaveNormal_Click(sender As Object, e As EventArgs) Handles btnSaveNormal.Click
        GroupBox1.Visible = False
        ' The write comes before On Error Resume Next, so an error opening or writing the file is
        ' not suppressed, and the handler stops before the list is reloaded. This StreamWriter
        ' constructor overwrites the file rather than appending.
        Dim writer As New StreamWriter("C:\Users\Public\Documents\Normal.txt")
        writer.WriteLine(txtNormal.Text)
        writer.Close()

        On Error Resume Next
        ' The list is read back from the file rather than split from the text box, so it matches
        ' what ReadAllLines returns. Clearing Text drops the current selection. Under Resume Next
        ' an index past the last line raises an error that is skipped: a 5-line file adds lines(0)
        ' to lines(4), and the other eight calls add nothing.
        cboNormal.Items.Clear()
        cboNormal.Text = ""
        Dim lines As String() = File.ReadAllLines("C:\Users\Public\Documents\Normal.txt")
        cboNormal.Items.Add(lines(0))
        cboNormal.Items.Add(lines(1))
        cboNormal.Items.Add(lines(2))
        cboNormal.Items.Add(lines(3))
        cboNormal.Items.Add(lines(4))
        cboNormal.Items.Add(lines(5))
        cboNormal.Items.Add(lines(6))
        cboNormal.Items.Add(lines(7))
        cboNormal.Items.Add(lines(8))
        cboNormal.Items.Add(lines(9))
        cboNormal.Items.Add(lines(10))
        cboNormal.Items.Add(lines(11))
        cboNormal.Items.Add(lines(12))
    End Sub

    Private Sub btnSaveBasal_Click(sender As Object, e As EventArgs) Handles btnSaveBasal.Click
        GroupBox2.Visible = False
        ' These are the same write-then-reload steps as btnSaveNormal_Click, applied to Basal.txt
        ' and GroupBox2.
        Dim writer As New StreamWriter("C:\Users\Public\Documents\Basal.txt")
        writer.WriteLine(txtBasal.Text)
        writer.Close()

        On Error Resume Next
        cboBasal.Items.Clear()
        cboBasal.Text = ""
        Dim lines As String() = File.ReadAllLines("C:\Users\Public\Documents\Basal.txt")
        cboBasal.Items.Add(lines(0))
        cboBasal.Items.Add(lines(1))
        cboBasal.Items.Add(lines(2))
        cboBasal.Items.Add(lines(3))
        cboBasal.Items.Add(lines(4))
        cboBasal.Items.Add(lines(5))
        cboBasal.Items.Add(lines(6))
        cboBasal.Items.Add(lines(7))
        cboBasal.Items.Add(lines(8))
        cboBasal.Items.Add(lines(9))
        cboBasal.Items.Add(lines(10))
        cboBasal.Items.Add(lines(11))
        cboBasal.Items.Add(lines(12))
        ' Form2 lists the same basal entries, so it gets the new list as well.
        Form2.cboBasal.Items.Clear()
        ' Copying from cboBasal.Items after the reload makes Form2 hold exactly the entries just
        ' added, which is at most 13.
        For Each Eintrag As Object In cboBasal.Items
            Form2.cboBasal.Items.Add(Eintrag)
        Next
    End Sub


    Private Sub btnBasal_Click(sender As Object, e As EventArgs) Handles btnBasal.Click
        On Error Resume Next
        ' As with the normal list, a read failure is skipped, and the panel opens with the
        ' previous text.
        txtBasal.Text = File.ReadAllText("C:\Users\Public\Documents\Basal.txt")
        GroupBox2.Visible = True
        GroupBox2.Left = 306
        GroupBox2.Top = 94
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Red = 2
        ' Each line sits in its own Try so that a file with fewer than 13 lines fills only the
        ' entries it has. Lines past index 12 are never shown. A file that cannot be read, as on a
        ' first run, leaves its list empty and the rest of loading goes on.
        Dim normalLines As String() = {}
        ' normalLines starts as an empty array, so when ReadAllLines throws, every index below
        ' fails inside its own Try and nothing is added.
        Try
            normalLines = File.ReadAllLines("C:\Users\Public\Documents\Normal.txt")
        Catch
        End Try
        Try
            cboNormal.Items.Add(normalLines(0))
        Catch
        End Try
        Try
            cboNormal.Items.Add(normalLines(1))
        Catch
        End Try
        Try
            cboNormal.Items.Add(normalLines(2))
        Catch
        End Try
        Try
            cboNormal.Items.Add(normalLines(3))
        Catch
        End Try
        Try
            cboNormal.Items.Add(normalLines(4))
        Catch
        End Try
        Try
            cboNormal.Items.Add(normalLines(5))
        Catch
        End Try
        Try
            cboNormal.Items.Add(normalLines(6))
        Catch
        End Try
        Try
            cboNormal.Items.Add(normalLines(7))
        Catch
        End Try
        Try
            cboNormal.Items.Add(normalLines(8))
        Catch
        End Try
        Try
            cboNormal.Items.Add(normalLines(9))
        Catch
        End Try
        Try
            cboNormal.Items.Add(normalLines(10))
        Catch
        End Try
        Try
            cboNormal.Items.Add(normalLines(11))
        Catch
        End Try
        Try
            cboNormal.Items.Add(normalLines(12))
        Catch
        End Try
        Dim basalLines As String() = {}
        Try
            basalLines = File.ReadAllLines("C:\Users\Public\Documents\Basal.txt")
        Catch
        End Try
        ' Both adds share one Try, and an out-of-range index fails on the first add. cboBasal and
        ' Form2.cboBasal therefore gain the same entries in the same order.
        Try
            cboBasal.Items.Add(basalLines(0))
            Form2.cboBasal.Items.Add(basalLines(0))
        Catch
        End Try
        Try
            cboBasal.Items.Add(basalLines(1))
            Form2.cboBasal.Items.Add(basalLines(1))
        Catch
        End Try
        Try
            cboBasal.Items.Add(basalLines(2))
            Form2.cboBasal.Items.Add(basalLines(2))
        Catch
        End Try
        Try
            cboBasal.Items.Add(basalLines(3))
            Form2.cboBasal.Items.Add(basalLines(3))
        Catch
        End Try
        Try
            cboBasal.Items.Add(basalLines(4))
            Form2.cboBasal.Items.Add(basalLines(4))
        Catch
        End Try
        Try
            cboBasal.Items.Add(basalLines(5))
            Form2.cboBasal.Items.Add(basalLines(5))
        Catch
        End Try
        Try
            cboBasal.Items.Add(basalLines(6))
            Form2.cboBasal.Items.Add(basalLines(6))
        Catch
        End Try
        Try
            cboBasal.Items.Add(basalLines(7))
            Form2.cboBasal.Items.Add(basalLines(7))
        Catch
        End Try
        Try
            cboBasal.Items.Add(basalLines(8))
            Form2.cboBasal.Items.Add(basalLines(8))
        Catch
        End Try
        Try
            cboBasal.Items.Add(basalLines(9))
            Form2.cboBasal.Items.Add(basalLines(9))
        Catch
        End Try
        Try
            cboBasal.Items.Add(basalLines(10))
            Form2.cboBasal.Items.Add(basalLines(10))
        Catch
        End Try
        Try
            cboBasal.Items.Add(basalLines(11))
            Form2.cboBasal.Items.Add(basalLines(11))
        Catch
        End Try
        Try
            cboBasal.Items.Add(basalLines(12))
            Form2.cboBasal.Items.Add(basalLines(12))
        Catch
        End Try
    End Sub

    Private Sub btnBerechnen_Click(sender As Object, e As EventArgs) Handles btnBerechnen.Click
        ' Red is set to 2 before the checks, as in Form1_Load, so it holds even when a check exits
        ' early.
        Red = 2
        ' Val compares numbers, not text. With a max of "10" and a min of "9", 10 < 9 is false and
        ' the check passes, whereas a string comparison would rank "10" below "9". Equal targets
        ' also pass, and an empty box counts as 0.
        If Val(cboZielMax.Text) < Val(cboZielMin.Text) Then
            MsgBox("Bitte stellen Sie sicher, dass der obere Zielwert höher als der untere Zielwert ist", MsgBoxStyle.Critical, "Bitte korrigieren!")
            Exit Sub
        End If
        ' Only an empty box is rejected here; the content of a filled box is not checked. Or
        ' evaluates all four tests, each of which only reads Text.
        If txtIEf.Text = "" Or txtIEm.Text = "" Or txtIEa.Text = "" Or txtIEs.Text = "" Then
            MsgBox("Bitte geben Sie alle Standard-Insulindosen ein!", MsgBoxStyle.Critical, "Bitte korrigieren!")
            Exit Sub
        End If
        ' InsulinBerechnung is reached only after both checks above have passed.
        InsulinBerechnung()
    End Sub
End Class
