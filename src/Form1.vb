' Declares a Windows Forms window built from a large grid of labelled text boxes, combo boxes and
' buttons, plus a user32 binding for setting tab stops in an edit control. Every control field is
' WithEvents, so the Handles clauses below attach their handlers whenever those fields are
' assigned, which starts in InitializeComponent, called from the constructor. Two button handlers
' copy the current text of cboNormal into txtInsF or txtInsM without checking it. The menu handler
' ends the whole process rather than closing the form.
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Win32 edit-control message that sets tab stops: wParam is the number of stops and lParam
    ''' points to that many integers in dialog units. With wParam 0 the control uses default stops,
    ''' and with 1 the single value spaces all stops evenly. It acts only on multiline edit controls
    ''' and does not redraw them, so the text keeps its old layout until the control repaints.
    ''' </summary>
    Private Const EM_SETTABSTOPS As Int32 = &HCB
    ''' <summary>
    ''' The ANSI SendMessageA entry point is bound with lParam passed ByRef As Int32, so Windows
    ''' receives the address of the integer given. Passing the first element of an array lets
    ''' btnErstellen_Click hand over several tab stops, and the control reads wParam entries
    ''' starting from that address.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32" Alias _
    "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Int32, ByVal _
    wParam As Int32, ByRef lParam As Int32) As Int32
    Dim BZ, Red As Double

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one detaches the Handles
    ''' methods from the old instance and attaches them to the new one. A control swapped in at
    ''' runtime must therefore be stored through its field, or its events stop reaching this form.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboNormal As System.Windows.Forms.ComboBox
    Friend WithEvents btnNormal As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtIEf As System.Windows.Forms.TextBox
    Friend WithEvents txtIEm As System.Windows.Forms.TextBox
    Friend WithEvents txtIEa As System.Windows.Forms.TextBox
    Friend WithEvents txtIEs As System.Windows.Forms.TextBox
    Friend WithEvents cboKFf As System.Windows.Forms.ComboBox
    Friend WithEvents cboKFm As System.Windows.Forms.ComboBox
    Friend WithEvents cboKFa As System.Windows.Forms.ComboBox
    Friend WithEvents cboKFs As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboZielMin As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboZielMax As System.Windows.Forms.ComboBox
    Friend WithEvents cboEinheit As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' BeendenToolStripMenuItem is the only menu item with a handler here; its Click runs the
    ''' process-ending handler further down.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtInsF As System.Windows.Forms.TextBox
    Friend WithEvents txtInsM As System.Windows.Forms.TextBox
    Friend WithEvents txtInsA As System.Windows.Forms.TextBox
    Friend WithEvents txtInsS As System.Windows.Forms.TextBox
    ''' <summary>
    ''' One button for each of the f, m, a and s series. btnfN and btnmN have handlers below that
    ''' fill txtInsF and txtInsM from cboNormal.
    ''' </summary>
    Friend WithEvents btnfN As System.Windows.Forms.Button
    Friend WithEvents btnmN As System.Windows.Forms.Button
    Friend WithEvents btnaN As System.Windows.Forms.Button
    Friend WithEvents btnsN As System.Windows.Forms.Button
    Friend WithEvents btnBasal As System.Windows.Forms.Button
    Friend WithEvents cboBasal As System.Windows.Forms.ComboBox
    Friend WithEvents btnsB As System.Windows.Forms.Button
    Friend WithEvents lblEinheit As System.Windows.Forms.Label
    Friend WithEvents lblBZ3 As System.Windows.Forms.Label
    Friend WithEvents lblBZ4 As System.Windows.Forms.Label
    Friend WithEvents lblBZ5 As System.Windows.Forms.Label
    Friend WithEvents lblBZ6 As System.Windows.Forms.Label
    Friend WithEvents lblBZ7 As System.Windows.Forms.Label
    Friend WithEvents lblBZ8 As System.Windows.Forms.Label
    Friend WithEvents lblBZ9 As System.Windows.Forms.Label
    Friend WithEvents lblBZ10 As System.Windows.Forms.Label
    Friend WithEvents lblBZ11 As System.Windows.Forms.Label
    Friend WithEvents lblBZ12 As System.Windows.Forms.Label
    Friend WithEvents lblBZ13 As System.Windows.Forms.Label
    Friend WithEvents lblBZ14 As System.Windows.Forms.Label
    Friend WithEvents lblBZ15 As System.Windows.Forms.Label
    Friend WithEvents lblBZ16 As System.Windows.Forms.Label
    Friend WithEvents lblBZ17 As System.Windows.Forms.Label
    Friend WithEvents lblBZ18 As System.Windows.Forms.Label
    Friend WithEvents lblBZ19 As System.Windows.Forms.Label
    Friend WithEvents lblBZ20 As System.Windows.Forms.Label
    ''' <summary>
    ''' The text boxes come in four series, f, m, a and s, each numbered 3 to 20, the same numbers
    ''' used by the lblBZ labels. They are declared in mixed order: f ascending, m, a and s
    ''' descending, and all the number-20 boxes last. Nothing here depends on that order, so adding
    ''' or renaming a row means keeping the names consistent, not the sequence.
    ''' </summary>
    Friend WithEvents txtf3 As System.Windows.Forms.TextBox
    Friend WithEvents txtf4 As System.Windows.Forms.TextBox
    Friend WithEvents txtf5 As System.Windows.Forms.TextBox
    Friend WithEvents txtf6 As System.Windows.Forms.TextBox
    Friend WithEvents txtf7 As System.Windows.Forms.TextBox
    Friend WithEvents txtf8 As System.Windows.Forms.TextBox
    Friend WithEvents txtf9 As System.Windows.Forms.TextBox
    Friend WithEvents txtf10 As System.Windows.Forms.TextBox
    Friend WithEvents txtf11 As System.Windows.Forms.TextBox
    Friend WithEvents txtf12 As System.Windows.Forms.TextBox
    Friend WithEvents txtf13 As System.Windows.Forms.TextBox
    Friend WithEvents txtf14 As System.Windows.Forms.TextBox
    Friend WithEvents txtf15 As System.Windows.Forms.TextBox
    Friend WithEvents txtf16 As System.Windows.Forms.TextBox
    Friend WithEvents txtf17 As System.Windows.Forms.TextBox
    Friend WithEvents txtf18 As System.Windows.Forms.TextBox
    Friend WithEvents txtf19 As System.Windows.Forms.TextBox
    Friend WithEvents txtm19 As System.Windows.Forms.TextBox
    Friend WithEvents txtm18 As System.Windows.Forms.TextBox
    Friend WithEvents txtm17 As System.Windows.Forms.TextBox
    Friend WithEvents txtm16 As System.Windows.Forms.TextBox
    Friend WithEvents txtm15 As System.Windows.Forms.TextBox
    Friend WithEvents txtm14 As System.Windows.Forms.TextBox
    Friend WithEvents txtm13 As System.Windows.Forms.TextBox
    Friend WithEvents txtm12 As System.Windows.Forms.TextBox
    Friend WithEvents txtm11 As System.Windows.Forms.TextBox
    Friend WithEvents txtm10 As System.Windows.Forms.TextBox
    Friend WithEvents txtm9 As System.Windows.Forms.TextBox
    Friend WithEvents txtm8 As System.Windows.Forms.TextBox
    Friend WithEvents txtm7 As System.Windows.Forms.TextBox
    Friend WithEvents txtm6 As System.Windows.Forms.TextBox
    Friend WithEvents txtm5 As System.Windows.Forms.TextBox
    Friend WithEvents txtm4 As System.Windows.Forms.TextBox
    Friend WithEvents txtm3 As System.Windows.Forms.TextBox
    Friend WithEvents txta19 As System.Windows.Forms.TextBox
    Friend WithEvents txta18 As System.Windows.Forms.TextBox
    Friend WithEvents txta17 As System.Windows.Forms.TextBox
    Friend WithEvents txta16 As System.Windows.Forms.TextBox
    Friend WithEvents txta15 As System.Windows.Forms.TextBox
    Friend WithEvents txta14 As System.Windows.Forms.TextBox
    Friend WithEvents txta13 As System.Windows.Forms.TextBox
    Friend WithEvents txta12 As System.Windows.Forms.TextBox
    Friend WithEvents txta11 As System.Windows.Forms.TextBox
    Friend WithEvents txta10 As System.Windows.Forms.TextBox
    Friend WithEvents txta9 As System.Windows.Forms.TextBox
    Friend WithEvents txta8 As System.Windows.Forms.TextBox
    Friend WithEvents txta7 As System.Windows.Forms.TextBox
    Friend WithEvents txta6 As System.Windows.Forms.TextBox
    Friend WithEvents txta5 As System.Windows.Forms.TextBox
    Friend WithEvents txta4 As System.Windows.Forms.TextBox
    Friend WithEvents txta3 As System.Windows.Forms.TextBox
    Friend WithEvents txts19 As System.Windows.Forms.TextBox
    Friend WithEvents txts18 As System.Windows.Forms.TextBox
    Friend WithEvents txts17 As System.Windows.Forms.TextBox
    Friend WithEvents txts16 As System.Windows.Forms.TextBox
    Friend WithEvents txts15 As System.Windows.Forms.TextBox
    Friend WithEvents txts14 As System.Windows.Forms.TextBox
    Friend WithEvents txts13 As System.Windows.Forms.TextBox
    Friend WithEvents txts12 As System.Windows.Forms.TextBox
    Friend WithEvents txts11 As System.Windows.Forms.TextBox
    Friend WithEvents txts10 As System.Windows.Forms.TextBox
    Friend WithEvents txts9 As System.Windows.Forms.TextBox
    Friend WithEvents txts8 As System.Windows.Forms.TextBox
    Friend WithEvents txts7 As System.Windows.Forms.TextBox
    Friend WithEvents txts6 As System.Windows.Forms.TextBox
    Friend WithEvents txts5 As System.Windows.Forms.TextBox
    Friend WithEvents txts4 As System.Windows.Forms.TextBox
    Friend WithEvents txts3 As System.Windows.Forms.TextBox
    Friend WithEvents txts20 As System.Windows.Forms.TextBox
    Friend WithEvents txta20 As System.Windows.Forms.TextBox
    Friend WithEvents txtm20 As System.Windows.Forms.TextBox
    Friend WithEvents txtf20 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' btnErstellen's Click is the handler that passes an array of tab stops through SendMessage,
    ''' starting from the array's first element.
    ''' </summary>
    Friend WithEvents btnBerechnen As System.Windows.Forms.Button
    Friend WithEvents btnErstellen As System.Windows.Forms.Button
    Friend WithEvents btnPlusf As System.Windows.Forms.Button
    Friend WithEvents btnMinusf As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' txtNormal is paired with btnCancelNormal and btnSaveNormal, kept apart from the cboNormal
    ''' and btnNormal controls used by the copy handlers.
    ''' </summary>
    Friend WithEvents txtNormal As System.Windows.Forms.TextBox
    Friend WithEvents btnCancelNormal As System.Windows.Forms.Button
    Friend WithEvents btnSaveNormal As System.Windows.Forms.Button

    ''' <summary>
    ''' InitializeComponent must run before anything touches a control field, since every field is
    ''' Nothing until then. Code added after this call can rely on the controls existing, but code
    ''' placed before it would raise NullReferenceException on first access.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' End stops the process at once. The form's closing events are not raised, so any cleanup
    ''' placed in FormClosing or FormClosed handlers is skipped when the user leaves through this
    ''' menu item.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BeendenToolStripMenuItem.Click
        End

    End Sub

    
    ''' <summary>
    ''' Copies whatever cboNormal currently displays, whether a selected item or typed text,
    ''' straight into txtInsF and replaces its previous content. For example, if the combo shows 8,
    ''' txtInsF becomes 8. An empty combo clears the box, and no number parsing or range check
    ''' happens here.
    ''' </summary>
    Private Sub btnfN_Click(sender As Object, e As EventArgs) Handles btnfN.Click
        txtInsF.Text = cboNormal.Text

    End Sub

    
    ''' <summary>
    ''' Does the same as btnfN_Click but writes to txtInsM. The two handlers differ only in their
    ''' target, so a change to how the value is taken from cboNormal has to be made in both.
    ''' </summary>
    Private Sub btnmN_Click(sender As Object, e As EventArgs) Handles btnmN.Click
        txtInsM.Text = cboNormal.Text

    End Sub

End Class
