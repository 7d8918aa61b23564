' Stand-in for the part of .NET's serial port that Mono lacks: Mono never raises
' SerialPort.DataReceived. This program starts PressureControl through its own entry point and,
' from one background thread, raises DataReceived on each open SerialPort of the open forms while
' bytes are waiting, as .NET does, one raise at a time. It also stands in for two behaviours of
' .NET's Windows Forms that Mono lacks: a binding built with formattingEnabled keeps its value while
' the text does not parse (Mono drops that argument and throws), and an exception that a UI event
' handler leaves shows the unhandled-exception dialog instead of ending the windows.
Imports System.IO
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

Module SerialEvents

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    <STAThread>
    Sub Main(ByVal args As String())
        Dim watcher As New Thread(AddressOf RaiseDataReceived) With {.IsBackground = True}
        watcher.Start()
        AddHandler Application.ThreadException, AddressOf ShowThreadException
        Assembly.Load("PressureControl").EntryPoint.Invoke(Nothing, {args})
    End Sub

    Private Sub ShowThreadException(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        If e.Exception.TargetSite IsNot Nothing AndAlso e.Exception.TargetSite.DeclaringType Is GetType(Binding) Then Return
        If New ThreadExceptionDialog(e.Exception).ShowDialog() = DialogResult.Abort Then
            Application.Exit()
            Environment.Exit(0)
        End If
    End Sub

    Private Sub RaiseDataReceived()
        Dim onDataReceived As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", Members, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing)
        Dim chars As Object = GetType(SerialDataReceivedEventArgs).GetConstructor(Members, Nothing, {GetType(SerialData)}, Nothing).Invoke({SerialData.Chars})
        Do
            Thread.Sleep(20)
            Try
                For Each f As Form In Application.OpenForms
                    For Each field As FieldInfo In f.GetType().GetFields(Members)
                        If field.FieldType Is GetType(SerialPort) Then
                            Dim port As SerialPort = CType(field.GetValue(f), SerialPort)
                            If port IsNot Nothing AndAlso port.IsOpen AndAlso port.BytesToRead > 0 Then onDataReceived.Invoke(port, {chars})
                        End If
                    Next
                Next
            Catch ex As InvalidOperationException
                ' The forms changed or the port closed during this pass; the next pass looks again.
            Catch ex As IOException
            End Try
        Loop
    End Sub

End Module
