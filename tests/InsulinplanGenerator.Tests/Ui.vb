Imports System.Collections.Concurrent
Imports System.Globalization
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one thread, as the program runs on one, in the German culture it is made
''' for. After each test the forms are let go, so the next test starts with new My.Forms default
''' instances, joined as the program joins them.
''' </summary>
Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim thread As New Thread(
            Sub()
                Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
                Thread.CurrentThread.CurrentUICulture = New CultureInfo("de-DE")
                For Each action In Work.GetConsumingEnumerable()
                    action()
                Next
            End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    With InsulinplanGenerator.My.MyProject.Forms
                        .Form1 = Nothing
                        .Form2 = Nothing
                        .Form3 = Nothing
                        .Form4 = Nothing
                        .Form5 = Nothing
                    End With
                    done.Set()
                End Try
            End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>Form1 as the program starts it: the main form, shown, its Load run.</summary>
    Function StartForm1() As InsulinplanGenerator.Form1
        Dim main = InsulinplanGenerator.My.MyProject.Forms.Form1
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Does what may open a message box, closes the box from a timer and returns its caption, or
    ''' Nothing where none opened.
    ''' </summary>
    Function CloseMessageBox(action As Action) As String
        Dim caption As String = Nothing
        Using timer As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each form As Form In Application.OpenForms
                        If form.Modal Then
                            caption = form.Text
                            form.Close()
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return caption
    End Function

    ''' <summary>The text of a control found by its name, such as a grid cell "txtf3".</summary>
    Function Cell(form As Form, name As String) As String
        Return form.Controls.Find(name, True).Single().Text
    End Function
End Module
