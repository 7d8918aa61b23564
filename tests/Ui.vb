Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one thread, as the program's own UI thread, and answers its message boxes
''' and file dialogs from a timer on that thread, as a user would.
''' </summary>
Module Ui

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread

    ''' <summary>The text of each message box closed since the test began.</summary>
    Public Messages As New List(Of String)
    ''' <summary>What the next file dialog gets typed into its file name box; Nothing cancels it.</summary>
    Public FileName As String
    ''' <summary>What the user does in the next other modal dialog, such as frmProcTimer.</summary>
    Public OnDialog As Action(Of Form)

    Sub Run(ByVal test As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(AddressOf Serve) With {.IsBackground = True}
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Messages.Clear()
                     FileName = Nothing
                     OnDialog = Nothing
                     Try
                         test()
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(If(TypeOf ex Is TargetInvocationException, ex.InnerException, ex))
                     Finally
                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                             f.Close()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub Serve()
        Dim answerer As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
        AddHandler answerer.Tick, AddressOf AnswerDialogs
        For Each test As Action In Work.GetConsumingEnumerable()
            test()
        Next
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
            ElseIf f.GetType().Name = "DialogForm" AndAlso f.Modal Then
                Dim controls As List(Of Control) = AllControls(f)
                If FileName Is Nothing Then
                    controls.OfType(Of Button).First(Function(b) b.Text.Contains("Cancel")).PerformClick()
                Else
                    controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                    controls.OfType(Of Button).First(Function(b) b.Text.Contains("Save") Or b.Text.Contains("Open")).PerformClick()
                End If
            ElseIf f.Modal AndAlso OnDialog IsNot Nothing Then
                ' Acted on from the dialog's own message loop, so that this timer can go on
                ' answering the message boxes that the dialog shows.
                Dim action As Action(Of Form) = OnDialog
                OnDialog = Nothing
                f.BeginInvoke(Sub() action(f))
            End If
        Next
    End Sub

    Private Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each c As Control In parent.Controls
            found.Add(c)
            found.AddRange(AllControls(c))
        Next
        Return found
    End Function

    ''' <summary>
    ''' The program's start: My.MyApplication's OnCreateMainForm makes My.Forms' frmMain the main
    ''' form, which is then shown.
    ''' </summary>
    Function StartMain() As frmMain
        PressureControl.My.MyProject.Forms.frmMain = Nothing
        Dim app As New PressureControl.My.MyApplication()
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim main As frmMain = CType(GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", flags).GetValue(app), frmMain)
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Calls one of the form's own event handlers, as its control or timer would.</summary>
    Sub Raise(ByVal target As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {Nothing, e})
    End Sub

    ''' <summary>Pumps the message loop until the condition holds or the seconds run out.</summary>
    Function WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 5) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Do Until condition()
            If DateTime.Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    Function Settings() As PressureControl.My.MySettings
        Return PressureControl.My.MySettings.Default
    End Function

End Module

''' <summary>
''' The commands that the stand-in controller received, from the log that .ci/run gives it
''' (CONTROLLER_LOG); the controller sits behind /dev/ttyUSB0.
''' </summary>
Class DeviceLog
    Public Const Port As String = "/dev/ttyUSB0"
    Private ReadOnly Path As String = If(Environment.GetEnvironmentVariable("CONTROLLER_LOG"), "/tmp/pressure-controller.log")
    Private ReadOnly Start As Long = New FileInfo(Path).Length

    ''' <summary>The commands received since this log was made.</summary>
    Function Commands() As List(Of String)
        Using reader As New FileStream(Path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            reader.Seek(Start, SeekOrigin.Begin)
            Return New StreamReader(reader).ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).ToList()
        End Using
    End Function

    ''' <summary>
    ''' Pumps the program's messages until these commands have arrived in this order, other
    ''' commands between them or not; fails when they do not come.
    ''' </summary>
    Function WaitFor(ParamArray expected As String()) As List(Of String)
        Dim arrived As Boolean = WaitUntil(Function() InOrder(Commands(), expected), 8)
        Assert.True(arrived, "The controller received: " & String.Join(" ", Commands()))
        Return Commands()
    End Function

    Private Shared Function InOrder(ByVal commands As List(Of String), ByVal expected As String()) As Boolean
        Dim found As Integer = 0
        For Each command As String In commands
            If found < expected.Length AndAlso command = expected(found) Then found += 1
        Next
        Return found = expected.Length
    End Function

    ''' <summary>Chooses the controller's port in Configure > Com Port and opens it.</summary>
    Shared Sub Open(ByVal main As frmMain)
        main.cboxPorts.SelectedItem = Port
        main.SerialPortToolStripMenuItem.PerformClick()
    End Sub
End Class
