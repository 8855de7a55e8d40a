Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test bodies on one long-lived STA thread, as the program's own UI thread, fails a test
''' on an exception its message loop caught, and closes the modal windows a job opens
''' (recording their captions), as a user would.
''' </summary>
Friend Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Caught As New List(Of Exception)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        ' Mono's file dialogs remember their last folder here, and hang when that folder is gone.
        IO.File.Delete(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".mono", "mwf_config"))
        Dim t As New Thread(Sub()
                                Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                                AddHandler Application.ThreadException, Sub(sender, e) Caught.Add(e.Exception)
                                For Each item In Work.GetConsumingEnumerable()
                                    item()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             Caught.Clear()
                             body()
                             If Caught.Count > 0 Then failure = Caught(0)
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Opens the form of the given class through the start form, as a user does.</summary>
    Public Function OpenThroughStartForm(ByVal className As String) As Form
        Dim start As New test.Form1()
        start.Show()
        Dim before = Application.OpenForms.Cast(Of Form)().ToList()
        start.FormList.SelectedIndex = start.FormTypes.FindIndex(Function(t) t.Name = className)
        start.OpenButton.PerformClick()
        Dim opened = Application.OpenForms.Cast(Of Form)().First(Function(f) Not before.Contains(f))
        Application.DoEvents()
        start.Close()
        Return opened
    End Function

    ''' <summary>Runs a click while a timer closes every modal window it opens; returns their captions.</summary>
    Public Function ClickClosingModals(ByVal click As Action) As List(Of String)
        Dim seen As New List(Of String)
        Using closer As New Windows.Forms.Timer With {.Interval = 300}
            AddHandler closer.Tick, Sub()
                                        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                            seen.Add(f.Text)
                                            f.Close()
                                        Next
                                    End Sub
            closer.Start()
            click()
        End Using
        Return seen
    End Function

    Public Function Query(ByVal sql As String) As Object
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=|DataDirectory|Northwind.db")
            connection.Open()
            Using command As New Mono.Data.Sqlite.SqliteCommand(sql, connection)
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function
End Module
