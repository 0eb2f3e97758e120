' AppHarness: the program as it really starts, for the app tests.
'
' Start() runs the exe's own entry point (My.MyApplication.Main -> MDI, its default instance ->
' Login2) on one STA thread with its message loop, under Xvfb. Every test of this assembly shares
' that one run; tests run one at a time (parallelization is off below).
'
' How to use it from a test:
'   AppHarness.SignIn()                      ' admin/secret from Seed.sql; False and menu disabled on failure
'   AppHarness.UI(Sub() AppHarness.Mdi.optComponentTypeEntryEdit.PerformClick())   ' open a screen from the menu
'   Dim f = AppHarness.Child(Of ComponentTypeEntryEdit)()               ' the MDI child it opened
'   AppHarness.UI(Sub() f.txtName.Text = "X" : f.btnSave.PerformClick())
'   AppHarness.Answer(True)                  ' the next YesNoPrompt is answered Yes (default: No)
'   AppHarness.TakeMessages()                ' texts of the message boxes (and prompts) closed meanwhile
'   AppHarness.Scalar("SELECT COUNT(*) FROM EditLog WHERE ItemID=@p0", id)   ' the stand-in database
' Rules:
' - Touch the program's forms and classes only inside UI(...): its default instances
'   (My.Forms, e.g. MDI in the models) are per thread, so from a test thread they would be other objects.
'   Inside UI(...), Global.AlvaVia.My.MyProject.Forms.X is the program's own default instance.
' - Message boxes are closed and recorded; YesNoPrompt gets the queued answers.
' - Controls are Friend: the app grants this assembly access (InternalsVisibleTo).
' - Needs the SQL Server stand-in (and stubs/Directory for directory sign-in): bash stubs/start-all.sh
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Threading
Imports AlvaVia

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module AppHarness
    Private ReadOnly _lock As New Object
    Private _ui As Thread
    Private _mdi As MDI
    Private ReadOnly _started As New ManualResetEventSlim(False)
    Private _startError As Exception
    Private ReadOnly _answers As New Queue(Of Boolean)
    Private ReadOnly _messages As New List(Of String)
    Private _dialogTimer As System.Windows.Forms.Timer

    Public ReadOnly Property Mdi As MDI
        Get
            Start()
            Return _mdi
        End Get
    End Property

    Public Sub Start()
        SyncLock _lock
            If _ui Is Nothing Then
                _ui = New Thread(AddressOf _Run) With {.IsBackground = True, .Name = "AlvaVia UI"}
                _ui.SetApartmentState(ApartmentState.STA)
                _ui.Start()
            End If
        End SyncLock
        If Not _started.Wait(120000) Then Throw New TimeoutException("The program did not reach its main window.")
        If _startError IsNot Nothing Then Throw New InvalidOperationException("The program did not start.", _startError)
    End Sub

    Private Sub _Run()
        Try
            _LoadSettings()
            AddHandler Application.Idle, AddressOf _FirstIdle
            Dim main As MethodInfo = GetType(MDI).Assembly.EntryPoint
            main.Invoke(Nothing, If(main.GetParameters().Length = 0, Nothing, New Object() {New String() {}}))
            Throw New InvalidOperationException("The program's message loop ended.")
        Catch ex As Exception
            _startError = ex
            _started.Set()
        End Try
    End Sub

    ''' <summary>
    ''' Mono's settings provider reads the config of the entry executable, which the test host does
    ''' not have, so the program's settings are taken from this assembly's app.config here.
    ''' </summary>
    Private Sub _LoadSettings()
        For Each group As String In {"applicationSettings", "userSettings"}
            Dim section As ClientSettingsSection = TryCast(ConfigurationManager.GetSection(group & "/AlvaVia.My.MySettings"), ClientSettingsSection)
            If section Is Nothing Then Continue For
            For Each setting As SettingElement In section.Settings
                Global.AlvaVia.My.MySettings.Default(setting.Name) = setting.Value.ValueXml.InnerText
            Next
        Next
    End Sub

    Private Sub _FirstIdle(sender As Object, e As EventArgs)
        Dim m As MDI = Application.OpenForms.OfType(Of MDI)().FirstOrDefault()
        If m Is Nothing OrElse Not m.IsHandleCreated Then Return
        RemoveHandler Application.Idle, AddressOf _FirstIdle
        _mdi = m
        _dialogTimer = New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler _dialogTimer.Tick, AddressOf _AnswerDialogs
        _dialogTimer.Start()
        _started.Set()
    End Sub

    Private Sub _AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            Dim prompt As YesNoPrompt = TryCast(f, YesNoPrompt)
            If prompt IsNot Nothing Then
                Dim yes As Boolean
                SyncLock _lock
                    yes = _answers.Count > 0 AndAlso _answers.Dequeue()
                    _messages.Add(prompt.lblMessage.Text)
                End SyncLock
                If yes Then prompt.btnYes.PerformClick() Else prompt.btnNo.PerformClick()
            ElseIf f.GetType().FullName = "System.Windows.Forms.MessageBox+MessageBoxForm" Then
                Dim text As Object = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                SyncLock _lock
                    _messages.Add(CStr(text))
                End SyncLock
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Runs work on the program's UI thread and returns its result; its exception is rethrown here.</summary>
    Public Function UI(Of T)(work As Func(Of T)) As T
        Start()
        Dim result As T
        Dim failure As Exception = Nothing
        Dim done As IAsyncResult = _mdi.BeginInvoke(New MethodInvoker(Sub()
                                                                          Try
                                                                              result = work()
                                                                          Catch ex As Exception
                                                                              failure = ex
                                                                          End Try
                                                                      End Sub))
        If Not done.AsyncWaitHandle.WaitOne(120000) Then Throw New TimeoutException("The UI thread did not finish the work (an unanswered dialog?).")
        If failure IsNot Nothing Then Throw New InvalidOperationException("On the UI thread: " & failure.Message, failure)
        Return result
    End Function

    Public Sub UI(work As Action)
        UI(Function()
               work()
               Return True
           End Function)
    End Sub

    ''' <summary>Queues the answers for the next YesNoPrompts (True = Yes).</summary>
    Public Sub Answer(ParamArray yes As Boolean())
        SyncLock _lock
            For Each a In yes
                _answers.Enqueue(a)
            Next
        End SyncLock
    End Sub

    ''' <summary>The texts of the message boxes and prompts shown since the last call.</summary>
    Public Function TakeMessages() As List(Of String)
        SyncLock _lock
            Dim taken As New List(Of String)(_messages)
            _messages.Clear()
            Return taken
        End SyncLock
    End Function

    ''' <summary>The last open MDI child of type T, or Nothing.</summary>
    Public Function Child(Of T As Form)() As T
        Return UI(Function() Mdi.MdiChildren.OfType(Of T)().LastOrDefault())
    End Function

    ''' <summary>The control of that name anywhere on the form; call it inside UI(...).</summary>
    Public Function Ctl(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Signs in through the program's Login2 (File > Switch User first when someone is signed in).
    ''' Returns whether a user is signed in afterwards.
    ''' </summary>
    Public Function SignIn(Optional userName As String = "admin", Optional password As String = "secret", Optional directory As Boolean = False) As Boolean
        Start()
        Return UI(Function()
                      If User.current IsNot Nothing Then Mdi.SwitchUserToolStripMenuItem.PerformClick()
                      Dim login As Login2 = Global.AlvaVia.My.MyProject.Forms.Login2
                      login.txtUserName.Text = userName
                      login.txtPassword.Text = password
                      login.chkDirectory.Checked = directory
                      login.btnLogin.PerformClick()
                      Return User.current IsNot Nothing
                  End Function)
    End Function

    ''' <summary>Signs in as admin unless admin is signed in already.</summary>
    Public Sub SignInAdmin()
        Start()
        If UI(Function() User.current Is Nothing OrElse User.current.username <> "admin") Then
            If Not SignIn() Then Throw New InvalidOperationException("admin could not sign in: " & String.Join(" | ", TakeMessages()))
        End If
        TakeMessages()
    End Sub

    Private Function _Command(cn As SqlConnection, sql As String, args As Object()) As SqlCommand
        Dim command As New SqlCommand(sql, cn)
        For i As Integer = 0 To args.Length - 1
            command.Parameters.AddWithValue("@p" & i, If(args(i), DBNull.Value))
        Next
        Return command
    End Function

    ''' <summary>First column of the first row; parameters are @p0, @p1, ...</summary>
    Public Function Scalar(sql As String, ParamArray args As Object()) As Object
        Using cn As New SqlConnection(ConnectionString)
            cn.Open()
            Return _Command(cn, sql, args).ExecuteScalar()
        End Using
    End Function

    Public Function Execute(sql As String, ParamArray args As Object()) As Integer
        Using cn As New SqlConnection(ConnectionString)
            cn.Open()
            Return _Command(cn, sql, args).ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>The program's connection string (My.Settings.CS, as Login2 sets it).</summary>
    Public ReadOnly Property ConnectionString As String
        Get
            Return UI(Function() Global.AlvaVia.My.Settings.CS)
        End Get
    End Property
End Module
