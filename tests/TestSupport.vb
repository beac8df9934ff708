Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as its user does: Sub Main on one UI thread for the whole test run, with a timer
''' inside its message loops that runs the tests' steps (OnUi) and answers the dialogs it shows:
''' message boxes are recorded in Messages and closed, the registration dialog is skipped, and any
''' other dialog goes to DialogHandler.
''' </summary>
Public Module TestSupport
    Public ReadOnly Messages As New List(Of String)
    Public DialogHandler As Func(Of Form, Boolean)
    Private ReadOnly Work As New ConcurrentQueue(Of Action)
    Private UiThread As Thread
    Private ReadOnly Answered As New HashSet(Of Form)

    ''' <summary>The checkout's root (holds stubs/ and src/).</summary>
    Public ReadOnly Property RepoRoot As String
        Get
            Dim d As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
            While d IsNot Nothing AndAlso Not Directory.Exists(Path.Combine(d.FullName, "stubs"))
                d = d.Parent
            End While
            Return d.FullName
        End Get
    End Property

    ''' <summary>Starts Sub Main once and waits until the login window is up.</summary>
    Public Sub EnsureStarted()
        If UiThread Is Nothing Then
            UiThread = New Thread(AddressOf UiMain)
            UiThread.IsBackground = True
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        WaitFor(Function() OnUi(Function() Application.OpenForms.OfType(Of LoginForm1)().Any()), 60)
    End Sub

    Private Sub UiMain()
        Dim t As New System.Windows.Forms.Timer With {.Interval = 25}
        AddHandler t.Tick, AddressOf Tick
        t.Start()
        modGlobals.Main()
    End Sub

    ' A timer does not fire again while its own Tick runs, so every Tick starts a fresh timer
    ' for the modal loops that a step or a dialog's answer may open.
    Private Sub Tick(sender As Object, e As EventArgs)
        Dim nested As New System.Windows.Forms.Timer With {.Interval = 25}
        AddHandler nested.Tick, AddressOf Tick
        nested.Start()
        Try
            AnswerDialogs()
            Dim a As Action = Nothing
            If Work.TryDequeue(a) Then a()
        Finally
            nested.Stop()
            nested.Dispose()
        End Try
    End Sub

    Private Sub AnswerDialogs()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not f.Visible OrElse Answered.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Answered.Add(f)
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                SyncLock Messages
                    Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                End SyncLock
                f.Close()
            ElseIf TypeOf f Is frmRegister Then
                Answered.Add(f)
                CType(f, frmRegister).Button2.PerformClick()
            ElseIf DialogHandler IsNot Nothing AndAlso f.Modal AndAlso DialogHandler(f) Then
                Answered.Add(f)
            End If
        Next
        Answered.RemoveWhere(Function(f) f.IsDisposed OrElse Not f.Visible)
    End Sub

    ''' <summary>Runs a step on the program's UI thread, inside its message loop, and returns its value.</summary>
    Public Function OnUi(Of T)(f As Func(Of T)) As T
        Dim result As T = Nothing
        Dim err As Exception = Nothing
        Using done As New ManualResetEvent(False)
            Work.Enqueue(Sub()
                             Try
                                 result = f()
                             Catch ex As Exception
                                 err = ex
                             Finally
                                 done.Set()
                             End Try
                         End Sub)
            If Not done.WaitOne(120000) Then Throw New TimeoutException("UI step did not finish")
        End Using
        If err IsNot Nothing Then Throw New Exception("UI step failed: " & err.Message, err)
        Return result
    End Function

    Public Sub OnUi(a As Action)
        OnUi(Function()
                 a()
                 Return True
             End Function)
    End Sub

    ''' <summary>Waits (off the UI thread) until the condition holds, letting the program run meanwhile.</summary>
    Public Sub WaitFor(cond As Func(Of Boolean), Optional seconds As Integer = 20)
        Dim until = Now.AddSeconds(seconds)
        While Not cond()
            If Now > until Then Throw New TimeoutException("condition not met in " & seconds & " s; messages: " & String.Join(" | ", Messages))
            Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>Lets the program handle what the last step queued (events, timers).</summary>
    Public Sub Settle(Optional ms As Integer = 300)
        Thread.Sleep(ms)
        OnUi(Sub() Application.DoEvents())
    End Sub

    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().LastOrDefault(Function(f) f.Visible AndAlso Not f.IsDisposed)
    End Function

    ''' <summary>Messages shown since the call, after the action ran.</summary>
    Public Function MessagesDuring(a As Action) As List(Of String)
        Dim n As Integer
        SyncLock Messages
            n = Messages.Count
        End SyncLock
        a()
        Settle()
        SyncLock Messages
            Return Messages.Skip(n).ToList()
        End SyncLock
    End Function

    ''' <summary>Types into a grid's cell as a user does; a new row's record is added when its first cell is edited.</summary>
    Public Sub TypeIn(g As DataGridView, row As Integer, column As String, text As String)
        g.CurrentCell = g.Rows(row).Cells(column)
        g.BeginEdit(True)
        g.EditingControl.Text = text
        g.EndEdit()
    End Sub

    ''' <summary>Calls a form's (private) event handler by name, as its control's event would.</summary>
    Public Sub Raise(target As Object, handler As String, Optional e As EventArgs = Nothing)
        Dim m = target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim args = m.GetParameters().Length
        m.Invoke(target, If(args = 0, New Object() {}, New Object() {target, If(e, EventArgs.Empty)}))
    End Sub

    ''' <summary>Logs in through the login window; returns the sale screen when it opened.</summary>
    Public Function LogIn(user As String, password As String) As PurchaseFRM
        EnsureStarted()
        ' A sale screen still open goes back to the login first, as the cashier's Exit does.
        OnUi(Sub()
                 For Each s In Application.OpenForms.OfType(Of PurchaseFRM)().ToList()
                     s.Exit_BTN.PerformClick()
                 Next
             End Sub)
        OnUi(Sub()
                 Dim f = Application.OpenForms.OfType(Of LoginForm1)().Last()
                 If Not f.Visible Then f.Show()
                 f.UsernameTextBox.Text = user
                 f.PasswordTextBox.Text = password
                 Raise(f, "OK_Click")
             End Sub)
        Settle(1000)
        Return OnUi(Function() OpenForm(Of PurchaseFRM)())
    End Function

    ''' <summary>A scalar from the program's local database, through its own connection.</summary>
    Public Function LocalScalar(sql As String, ParamArray values() As Object) As Object
        Return OnUi(Function()
                        Using c = g_RPSCon.CreateCommand()
                            c.CommandText = sql
                            For Each v In values
                                c.Parameters.AddWithValue("?", v)
                            Next
                            Return c.ExecuteScalar()
                        End Using
                    End Function)
    End Function

    ''' <summary>Runs a statement on the central MariaDB as the program's server user.</summary>
    Public Function CentralScalar(sql As String) As Object
        Using con As New MySql.Data.MySqlClient.MySqlConnection(String.Format("server={0};user id={1}; password={2}; database={3};SslMode=None", myServer, myUser, myPass, myDB))
            con.Open()
            Using c As New MySql.Data.MySqlClient.MySqlCommand(sql, con)
                Return c.ExecuteScalar()
            End Using
        End Using
    End Function
End Module
