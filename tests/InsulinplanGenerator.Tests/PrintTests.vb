Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Threading
Imports InsulinplanGenerator.My

''' <summary>
''' The Drucken menu items, printed on the cups-pdf printer that stubs/printer.sh makes the
''' default: each print arrives as a PDF file in ~/PDF.
''' </summary>
Public Class PrintTests
    ''' <summary>
    ''' HOME/PDF is the folder where cups-pdf leaves each print.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    ''' <summary>Prints, then waits a bounded time for the new PDF and returns its path.</summary>
    Private Shared Function PrintedPdf(print As Action) As String
        ' The UTC time is taken before printing, so only PDFs written from now on count.
        Dim start = DateTime.UtcNow
        ' A print must not open a message box. CloseMessageBox returns Nothing when none appeared.
        Assert.Null(Ui.CloseMessageBox(print))
        ' Polls every half second for at most 60 seconds.
        Dim deadline = DateTime.Now.AddSeconds(60)
        Do
            Dim found = If(Directory.Exists(Folder), Directory.GetFiles(Folder, "*.pdf").FirstOrDefault(Function(f) File.GetLastWriteTimeUtc(f) >= start), Nothing)
            ' A PDF counts only once pdfinfo can read its page count. A file still being written
            ' is tried again on the next poll.
            If found IsNot Nothing AndAlso Tool("pdfinfo", found).Contains("Pages:") Then Return found
            Thread.Sleep(500)
        Loop While DateTime.Now < deadline
        Throw New TimeoutException("no PDF arrived in " & Folder)
    End Function

    Private Shared Function PrintedText(print As Action) As String
        ' -layout keeps the column positions, and "-" sends the text to standard output.
        Return Tool("pdftotext", "-layout " & PrintedPdf(print) & " -")
    End Function

    Private Shared Function Tool(name As String, arguments As String) As String
        Dim info As New ProcessStartInfo(name, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using process = Diagnostics.Process.Start(info)
            ' The output is read before WaitForExit, so a full pipe cannot block the tool.
            Dim output = process.StandardOutput.ReadToEnd()
            process.WaitForExit()
            Return output
        End Using
    End Function

    Private Shared Function Squeezed(text As String) As String
        ' All whitespace is removed because pdftotext spacing differs from the text box.
        Return Regex.Replace(text, "\s", "")
    End Function

    <Fact>
    Sub EachDruckenLeavesAPdfWithWhatWasOnScreen()
        Ui.Run(
            Sub()
                Dim main = Ui.StartForm1()
                main.BOTDosissteigerungToolStripMenuItem.PerformClick()
                Dim bot = MyProject.Forms.Form2
                bot.txtInsulin.Text = "12"
                bot.cboBasal.SelectedIndex = 0
                bot.Button1.PerformClick()
                ' libgdiplus draws the tab far to the right, so the doses may run off the page;
                ' every row's dates and the closing rule must be there.
                Dim botPdf = PrintedText(Sub() bot.DruckenToolStripMenuItem.PerformClick())
                ' The header line is skipped, and only the text before each tab is compared.
                For Each line In bot.TextBox1.Lines.Skip(1)
                    Assert.Contains(Squeezed(line.Split(CChar(vbTab))(0)), Squeezed(botPdf))
                Next

                Dim steroid = MyProject.Forms.Form5
                steroid.Show()
                steroid.txtGesamt.Text = "40"
                steroid.lstPrednisolon.SelectedItem = "Prednisolon"
                steroid.txtKortMenge.Text = "10"
                steroid.Button1.PerformClick()
                Dim steroidPdf = PrintedText(Sub() steroid.DruckenToolStripMenuItem.PerformClick())
                Assert.Contains(Squeezed(steroid.TextBox1.Text), Squeezed(steroidPdf))

                main.Show()
                main.Button1.PerformClick()
                Dim plan = MyProject.Forms.Form3
                Application.DoEvents()
                ' Form3 prints as an image of the form, so its PDF is checked by page count and
                ' not by text.
                Dim planPdf = PrintedPdf(Sub() plan.DruckenToolStripMenuItem.PerformClick())
                Assert.Matches("Pages:\s+1\n", Tool("pdfinfo", planPdf))
                ' The menu strip is visible again once the print returns.
                Assert.True(plan.MenuStrip1.Visible)
            End Sub)
    End Sub
End Class
