Imports System.Threading

''' <summary>
''' Test helper: runs each test body on one UI thread, as Mono's Windows Forms wants, and answers the
''' message boxes the program raises, as a person would, by clicking the named button.
''' </summary>
Public Module Ui
    Private uiThread As Thread
    Private marshal As Control

    Private Sub EnsureStarted()
        If uiThread IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        uiThread = New Thread(Sub()
                                  marshal = New Control()
                                  marshal.CreateControl()
                                  Dim h As IntPtr = marshal.Handle
                                  ready.Set()
                                  Application.Run()
                              End Sub)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Runs body on the UI thread; answers each message box with the next of answers (or OK), and returns their texts.</summary>
    Public Function Run(body As Action, ParamArray answers As String()) As List(Of String)
        EnsureStarted()
        Dim seen As New List(Of String)
        Dim err As Exception = Nothing
        marshal.Invoke(Sub()
                           Dim pending As New Queue(Of String)(answers)
                           Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
                           AddHandler timer.Tick, Sub() AnswerOpenBox(pending, seen)
                           timer.Start()
                           Try
                               body()
                           Catch ex As Exception
                               err = ex
                           Finally
                               timer.Stop()
                               timer.Dispose()
                           End Try
                       End Sub)
        If err IsNot Nothing Then Throw New Exception(err.GetType().Name & ": " & err.Message & " (messages: " & String.Join(" | ", seen) & ")", err)
        Return seen
    End Function

    Private Sub AnswerOpenBox(pending As Queue(Of String), seen As List(Of String))
        For Each f As Form In Application.OpenForms
            If f.GetType().Name <> "MessageBoxForm" Then Continue For
            Dim textField = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            seen.Add(If(textField Is Nothing, f.Text, CStr(textField.GetValue(f))))
            Dim answer As String = If(pending.Count > 0, pending.Dequeue(), "OK")
            For Each c As Control In f.Controls
                If TypeOf c Is Button AndAlso c.Text.Replace("&", "").StartsWith(answer, StringComparison.OrdinalIgnoreCase) Then
                    CType(c, Button).PerformClick()
                    Return
                End If
            Next
            Throw New InvalidOperationException("no button " & answer & " on message box: " & seen(seen.Count - 1))
        Next
    End Sub

    ''' <summary>Clicks a button of a form as a person would.</summary>
    Public Sub Click(button As Button)
        button.PerformClick()
    End Sub

    ''' <summary>The program's own WinPath (PathMap.vb is compiled into both programs, so the tests reach Mitumori2's).</summary>
    Public Function WinPath(path As String) As String
        Return CStr(GetType(Mitumori2.StartPage).Assembly.GetType("PathMap", True).GetMethod("WinPath").Invoke(Nothing, New Object() {path}))
    End Function
    ''' <summary>The program's database file, made from the template beside the program as StartPage's first start does.</summary>
    Public Function ProgramDb() As String
        Dim db As String = WinPath("C:\Mitumori2\DB\Mitumori.accdb")
        If Not IO.File.Exists(db) Then
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(db))
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Mitumori.accdb"), db)
        End If
        Return db
    End Function

    ''' <summary>
    ''' The OleDb classes the program is built with (off Windows the stand-in compiled into it), named
    ''' through the program's assembly, as System.Data holds classes of the same names.
    ''' </summary>
    Public Function ProgramOleDb(name As String, ParamArray args As Object()) As Object
        Return Activator.CreateInstance(GetType(Mitumori2.StartPage).Assembly.GetType("System.Data.OleDb." & name, True), args)
    End Function

    ''' <summary>Runs SQL on the program's database (SQLite under the stand-in), made from the template as StartPage does.</summary>
    Public Function Sql(text As String) As DataTable
        Dim t As New DataTable()
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & ProgramDb())
            c.Open()
            t.Load(New Mono.Data.Sqlite.SqliteCommand(text, c).ExecuteReader())
        End Using
        Return t
    End Function

    ''' <summary>Opens the form as its caller does (ShowDialog) and runs act once it is up; the form is closed after.</summary>
    Public Sub WhileOpen(f As Form, act As Action)
        WhenShown(f, Sub() f.ShowDialog(), act)
    End Sub

    ''' <summary>Runs open, then act once the form f is up; the form is closed after.</summary>
    Public Sub WhenShown(f As Form, open As Action, act As Action)
        Dim err As Exception = Nothing
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If Not f.Visible Then Return
                               t.Stop()
                               Try
                                   act()
                               Catch ex As Exception
                                   err = ex
                               Finally
                                   If f.Visible Then f.Close()
                               End Try
                           End Sub
        t.Start()
        open()
        t.Dispose()
        If err IsNot Nothing Then Throw err
    End Sub
End Module
