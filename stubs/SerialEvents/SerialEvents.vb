' Stand-in for the part of .NET's serial port that Mono lacks: Mono never raises
' SerialPort.DataReceived. This program starts PressureControl through its own entry point and,
' from one background thread, raises DataReceived on each open SerialPort of the open forms while
' bytes are waiting, as .NET does, one raise at a time.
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
        Assembly.Load("PressureControl").EntryPoint.Invoke(Nothing, {args})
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
