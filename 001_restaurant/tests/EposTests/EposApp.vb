Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Diagnostics

' The EPOS's forms are default instances (My.Forms), one set per thread, and run modal dialogs:
' every test drives them on the one UI thread that the EPOS's own start runs on.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared helpers of the EPOS tests: Start brings the EPOS up as its start does (My.Application,
''' main form frmMainEposScreen) on its own UI thread; OnUi runs test code on that thread; Answer
''' queues the answer to a form (a modal dialog) that the code under test opens; Db reaches the
''' database through the SQL Server stand-in (started by scripts/services.sh).
''' </summary>
Public Module EposApp
    Private uiThread As Thread
    Private marshal As Control
    Private ReadOnly started As New ManualResetEvent(False)
    Private startError As Exception
    Private ReadOnly answers As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private busy As Boolean
    ''' <summary>Forms that stayed open with no answer queued (closed after 10 s): "Type: caption / text".</summary>
    Public ReadOnly Unanswered As New List(Of String)
    Private waitingSince As Date = Date.MaxValue

    ''' <summary>Starts the EPOS once and waits until its main screen is up.</summary>
    Public Sub Start()
        SyncLock answers
            If uiThread Is Nothing Then
                uiThread = New Thread(AddressOf UiMain)
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.IsBackground = True
                uiThread.Start()
            End If
        End SyncLock
        If Not started.WaitOne(120000) Then Throw New TimeoutException("the EPOS main screen did not come up")
        If startError IsNot Nothing Then Throw New Exception("the EPOS did not start: " & startError.Message, startError)
    End Sub

    Private Sub UiMain()
        ' The EPOS reads its art by path under Application.StartupPath, which under dotnet test is the
        ' test host's folder (Mono takes the process's executable), not this output folder where the
        ' build ships the files: link them there.
        Dim here As String = AppDomain.CurrentDomain.BaseDirectory
        For Each folder In New String() {"LoginImage", "Admin images", "EmpImages"}
            Dim target = IO.Path.Combine(Application.StartupPath, folder)
            If Not IO.Directory.Exists(target) AndAlso IO.Directory.Exists(IO.Path.Combine(here, folder)) Then
                Process.Start("ln", "-sfn """ & IO.Path.Combine(here, folder) & """ """ & target & """").WaitForExit()
            End If
        Next
        marshal = New Control()
        marshal.CreateControl()
        Dim h = marshal.Handle
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, AddressOf AnswerTick
        timer.Start()
        Dim shown As EventHandler = Nothing
        shown = Sub(s, e)
                    If Global.My.MyProject.Forms.frmMainEposScreen.Visible Then
                        RemoveHandler Application.Idle, shown
                        started.Set()
                    End If
                End Sub
        AddHandler Application.Idle, shown
        Try
            Global.My.MyProject.Application.Run(New String() {})
        Catch ex As Exception
            startError = ex
            started.Set()
        End Try
    End Sub

    ''' <summary>The EPOS main screen (its default instance on the UI thread).</summary>
    Public ReadOnly Property Main As frmMainEposScreen
        Get
            Return OnUi(Function() Global.My.MyProject.Forms.frmMainEposScreen)
        End Get
    End Property

    ''' <summary>Runs f on the UI thread (modal dialogs it opens are answered by Answer) and hands back its result or exception.</summary>
    Public Function OnUi(Of T)(ByVal f As Func(Of T), Optional ByVal timeoutSeconds As Integer = 120) As T
        Start()
        If Thread.CurrentThread Is uiThread Then Return f()
        Settle()
        Dim result As T, failure As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        ' The call runs with the UI thread's own culture (the EPOS's start sets en-GB), not the test thread's.
        Dim noFlow = ExecutionContext.SuppressFlow()
        marshal.BeginInvoke(New MethodInvoker(Sub()
                                                  Try
                                                      result = f()
                                                  Catch ex As Exception
                                                      failure = ex
                                                  End Try
                                                  done.Set()
                                              End Sub))
        noFlow.Undo()
        If Not done.WaitOne(timeoutSeconds * 1000) Then Throw New TimeoutException("UI call still running; open forms: " & OpenForms())
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Return result
    End Function

    ' Waits until the UI thread has run out of work once (Application.Idle), as a user's next click would.
    Private Sub Settle()
        Dim idle As New ManualResetEvent(False)
        Dim h As EventHandler = Nothing
        h = Sub(s, e)
                RemoveHandler Application.Idle, h
                idle.Set()
            End Sub
        marshal.BeginInvoke(New MethodInvoker(Sub() AddHandler Application.Idle, h))
        idle.WaitOne(10000)
    End Sub

    Public Sub OnUi(ByVal a As Action, Optional ByVal timeoutSeconds As Integer = 120)
        OnUi(Function()
                 a()
                 Return True
             End Function, timeoutSeconds)
    End Sub

    ''' <summary>Queues the answer to the next visible form of type TForm; answers run one by one, in the order queued.</summary>
    Public Sub Answer(Of TForm As Form)(ByVal act As Action(Of TForm))
        Answer(Function(f) TypeOf f Is TForm, Sub(f) act(DirectCast(f, TForm)))
    End Sub

    ''' <summary>Queues the answer to the next visible form that matches (e.g. a MessageBox by its caption: f.Text = "Security alert").</summary>
    Public Sub Answer(ByVal match As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        SyncLock answers
            answers.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(match, act))
        End SyncLock
    End Sub

    ''' <summary>Answers still queued (none when the code opened every form the test expected).</summary>
    Public Function PendingAnswers() As Integer
        SyncLock answers
            Return answers.Count
        End SyncLock
    End Function

    ''' <summary>Clears queued answers and the list of unanswered forms (call at the start of a test).</summary>
    Public Sub Reset()
        SyncLock answers
            answers.Clear()
        End SyncLock
        Unanswered.Clear()
        ' Each test starts from the main screen alone: a form an earlier test left open is closed.
        OnUi(Sub()
                 For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                     If f IsNot Main AndAlso f.Visible Then f.Close()
                 Next
             End Sub)
    End Sub

    Private Function OpenForms() As String
        Dim names As New List(Of String)
        For Each f As Form In Application.OpenForms
            If f.Visible Then names.Add(f.GetType().Name & " """ & f.Text & """")
        Next
        Return String.Join(", ", names)
    End Function

    ' Each tick looks for the form the first queued answer waits for. The answer runs from a posted
    ' message, not inside the tick, so that the dialogs it opens are answered by later ticks.
    Private Sub AnswerTick(ByVal sender As Object, ByVal e As EventArgs)
        If busy Then Exit Sub
        Dim visible As New List(Of Form)
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f IsNot Global.My.MyProject.Forms.frmMainEposScreen Then visible.Add(f)
        Next
        Dim next1 As KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)) = Nothing
        Dim target As Form = Nothing
        SyncLock answers
            If answers.Count > 0 Then
                For Each f In visible
                    If answers(0).Key(f) Then target = f : next1 = answers(0) : answers.RemoveAt(0) : Exit For
                Next
            End If
        End SyncLock
        If target IsNot Nothing Then
            waitingSince = Date.MaxValue
            busy = True
            marshal.BeginInvoke(New MethodInvoker(Sub()
                                                      busy = False
                                                      next1.Value.Invoke(target)
                                                  End Sub))
            Exit Sub
        End If
        ' A modal form that nothing answers would hang the test: after 10 s it is noted and closed.
        Dim modal = visible.FindLast(Function(f) f.Modal)
        If modal Is Nothing Then
            waitingSince = Date.MaxValue
        ElseIf waitingSince = Date.MaxValue Then
            waitingSince = Now
        ElseIf (Now - waitingSince).TotalSeconds > 10 Then
            waitingSince = Date.MaxValue
            Dim text As String = modal.Text
            For Each c As Control In modal.Controls
                If TypeOf c Is Label AndAlso c.Text <> "" Then text &= " / " & c.Text
            Next
            Unanswered.Add(modal.GetType().Name & ": " & text)
            modal.DialogResult = DialogResult.Cancel
            modal.Close()
        End If
    End Sub

    ''' <summary>Calls a method of the code under test that is not public (a form's handler), on the UI thread.</summary>
    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim m = target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
        Return OnUi(Function() m.Invoke(target, args))
    End Function

    ''' <summary>The EPOS's own connection string (My.Settings.DatabaseConnString).</summary>
    Public ReadOnly Property ConnectionString As String
        Get
            Return Global.My.MySettings.Default.DatabaseConnString
        End Get
    End Property

    ''' <summary>Runs SQL with parameters @p0, @p1... on the EPOS database and returns the first result set.</summary>
    Public Function Db(ByVal sql As String, ByVal ParamArray args() As Object) As DataTable
        Using cn As New SqlConnection(ConnectionString)
            Using cmd As New SqlCommand(sql, cn)
                For i As Integer = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, If(args(i), DBNull.Value))
                Next
                Dim t As New DataTable
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(t)
                End Using
                Return t
            End Using
        End Using
    End Function

    ''' <summary>The first value of Db(sql, args), Nothing when no row comes back.</summary>
    Public Function DbValue(ByVal sql As String, ByVal ParamArray args() As Object) As Object
        Dim t = Db(sql, args)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function
End Module
