' Stand-in for PowerPacks' PrintForm, which is not to be had here: it prints an image of a form
' on one page, on the default printer or with PrinterSettings where they are set.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks.Printing
    Public Class PrintForm
        Inherits Component

        Public Property DocumentName As String = "document"
        Public Property Form As Form
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property PrinterSettings As PrinterSettings
        Public Property PrintFileName As String

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Takes the form's client area from the screen, as it is shown now, and prints it on
        ''' one page, scaled down to the margins where it is larger.
        ''' </summary>
        Public Sub Print()
            Using image As New Bitmap(Form.ClientSize.Width, Form.ClientSize.Height), document As New PrintDocument()
                Form.Refresh()
                Using screen = Graphics.FromImage(image)
                    screen.CopyFromScreen(Form.PointToScreen(Point.Empty), Point.Empty, image.Size)
                End Using
                document.DocumentName = DocumentName
                If PrinterSettings IsNot Nothing Then document.PrinterSettings = PrinterSettings
                AddHandler document.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Dim scale As Single = Math.Min(1, Math.Min(e.MarginBounds.Width / image.Width, e.MarginBounds.Height / image.Height))
                        e.Graphics.DrawImage(image, e.MarginBounds.X, e.MarginBounds.Y, image.Width * scale, image.Height * scale)
                    End Sub
                document.Print()
            End Using
        End Sub
    End Class
End Namespace
