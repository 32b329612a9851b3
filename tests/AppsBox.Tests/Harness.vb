' Runs the program's own forms for the tests, under Mono and Xvfb, with the program's files in the
' test's output folder (they come there through the ProjectReference). The tests share these files
' and the forms' thread, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Harness

    Public ReadOnly Folder As String = Application.StartupPath

    ''' <summary>Writes categories.infox, one name a line, and sets the rows of DB_Apps.</summary>
    Public Sub Seed(categories() As String, ParamArray apps()() As Object)
        IO.File.WriteAllText(IO.Path.Combine(Folder, "categories.infox"), String.Join(vbCrLf, categories))
        Execute("DELETE FROM DB_Apps")
        For Each app In apps
            Execute("INSERT INTO DB_Apps (Name, Path_file, Path_image, Category) VALUES (?, ?, ?, ?)", app)
        Next
    End Sub

    Private Function Open() As Mono.Data.Sqlite.SqliteConnection
        Dim connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(Folder, "data", "data.mdb"))
        connection.Open()
        Return connection
    End Function

    Private Sub Execute(sql As String, ParamArray values() As Object)
        Using connection = Open()
            Dim command As New Mono.Data.Sqlite.SqliteCommand(sql, connection)
            For Each value In values
                command.Parameters.AddWithValue(Nothing, value)
            Next
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The rows of DB_Apps by ID, each as "Name|Path_file|Path_image|Category".</summary>
    Public Function Rows() As String()
        Dim result As New List(Of String)
        Using connection = Open()
            Dim reader = New Mono.Data.Sqlite.SqliteCommand("SELECT Name, Path_file, Path_image, Category FROM DB_Apps ORDER BY ID", connection).ExecuteReader()
            Do While reader.Read()
                result.Add(reader(0) & "|" & reader(1) & "|" & reader(2) & "|" & reader(3))
            Loop
        End Using
        Return result.ToArray()
    End Function

    ' The main form of the running test. Under Mono, Home_Load's "Me.Visible = True" goes on
    ' running the messages of the form's thread and does not return while the form is there, so all
    ' tests share one thread for the forms, each Home opened from inside the last, and the tests
    ' reach it through Invoke on its ListView (the form's own handle is never finished, so an
    ' Invoke on the form would run on the calling thread).
    Private current As Home

    ''' <summary>Opens the program's main form, as the program starts, and runs the test in it.</summary>
    Public Sub WithHome(test As Action(Of Home))
        Dim opened As Home = Nothing
        Dim start As Action = Sub()
                                  If current IsNot Nothing Then current.Dispose()
                                  opened = AppsBox.My.MyProject.Forms.Home
                                  opened.Show()
                              End Sub
        If current Is Nothing Then
            Dim ui As New Threading.Thread(Sub() start())
            ui.IsBackground = True
            ui.Start()
        Else
            current.ListView1.BeginInvoke(start)
        End If
        For attempt = 1 To 300
            If opened IsNot Nothing AndAlso opened.Visible AndAlso opened.ListView1.IsHandleCreated Then Exit For
            Threading.Thread.Sleep(100)
        Next
        current = opened
        Dim failure As Exception = Nothing
        Dim running = current.ListView1.BeginInvoke(
            Sub()
                Try
                    test(opened)
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        If Not running.AsyncWaitHandle.WaitOne(30000) Then Throw New TimeoutException("The test did not end")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Waits on another thread for a shown window that matches (a modal dialog holds the forms'
    ''' thread), then runs the action in it.
    ''' </summary>
    Public Sub Answer(match As Func(Of Form, Boolean), action As Action(Of Form))
        Dim waiter As New Threading.Thread(
            Sub()
                For attempt = 1 To 200
                    Threading.Thread.Sleep(100)
                    Dim found As Form = Nothing
                    Try
                        For Each form As Form In Application.OpenForms
                            If form.Visible AndAlso match(form) Then found = form
                        Next
                    Catch ex As InvalidOperationException
                    End Try
                    If found IsNot Nothing Then
                        current.ListView1.BeginInvoke(Sub() action(found))
                        Return
                    End If
                Next
            End Sub)
        waiter.IsBackground = True
        waiter.Start()
    End Sub

    ''' <summary>Runs the action in the next window of the program's form T.</summary>
    Public Sub AnswerDialog(Of T As Form)(action As Action(Of T))
        Answer(Function(form) TypeOf form Is T, Sub(form) action(DirectCast(form, T)))
    End Sub

    ''' <summary>
    ''' Answers the next message box with OK, and gives the list that then holds its message (read
    ''' from Mono's MessageBoxForm, which draws it itself).
    ''' </summary>
    Public Function AnswerMessage() As List(Of String)
        Dim shown As New List(Of String)
        Answer(Function(form) form.GetType().Name = "MessageBoxForm",
               Sub(form)
                   shown.Add(CStr(form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)))
                   PressOK(form)
               End Sub)
        Return shown
    End Function

    ''' <summary>Answers the next input box of this title with the text, and OK.</summary>
    Public Sub AnswerInput(title As String, text As String)
        Answer(Function(form) form.Text = title,
               Sub(form)
                   form.Controls.OfType(Of TextBox)().Single().Text = text
                   PressOK(form)
               End Sub)
    End Sub

    Private Sub PressOK(form As Form)
        form.Controls.OfType(Of Button)().First(Function(button) button.Text = "OK").PerformClick()
    End Sub

End Module
