''' <summary>
''' The program's data, shared by the forms: the controller's readings, the set point and its
''' timers, the user command, the log file and auto run state, and the serial queues. The bound
''' properties raise their Changed events, which data bindings follow under Mono as under .NET,
''' so the labels and the terminal show the data.
''' </summary>
Public Class PressureData

    Public Event PressureChanged As EventHandler
    Public Event ValveAngleChanged As EventHandler
    Public Event eMessageChanged As EventHandler
    Public Event UserDataChanged As EventHandler

    Private PressureValue As Single
    Private ValveAngleValue As Single
    Private eMessageValue As String = ""
    Private UserDataValue As String = ""
    Private StartParseValue As Boolean

    Public Property SetPoint As Single
    Public Property rMax As Single
    Public Property rMin As Single
    Public Property setpointRange As Integer
    Public Property DataPosition As Integer
    Public Property ARstep As Integer
    Public Property ARcount As Integer
    Public Property ProcTime As String
    Public Property RangeTime As String
    Public Property UserCommand As String
    Public Property UserResponse As String
    Public Property LogFileName As String
    Public Property Graph_SetPoint As Boolean
    Public Property SetPointTimerEnabled As Boolean
    Public Property spTimerExpired As Boolean
    Public Property UserCommandEnable As Boolean
    Public Property IsExcelFile As Boolean
    Public Property LogToFile As Boolean
    Public Property ARcontinuos As Boolean
    Public Property TxQueue As New Queue(Of String)
    Public Property RxQueue As New Queue(Of String)
    Public Property SlowPumpQueue As New Queue(Of Single)

    Public Property Pressure() As Single
        Get
            Return PressureValue
        End Get
        Set(ByVal value As Single)
            PressureValue = value
            RaiseEvent PressureChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Public Property ValveAngle() As Single
        Get
            Return ValveAngleValue
        End Get
        Set(ByVal value As Single)
            ValveAngleValue = value
            RaiseEvent ValveAngleChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Public Property eMessage() As String
        Get
            Return eMessageValue
        End Get
        Set(ByVal value As String)
            eMessageValue = value
            RaiseEvent eMessageChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Public Property UserData() As String
        Get
            Return UserDataValue
        End Get
        Set(ByVal value As String)
            UserDataValue = value
            RaiseEvent UserDataChanged(Me, EventArgs.Empty)
        End Set
    End Property

    ''' <summary>
    ''' Set by the poll tick on the UI thread: True parses every answer waiting in RxQueue.
    ''' </summary>
    Public Property StartParse() As Boolean
        Get
            Return StartParseValue
        End Get
        Set(ByVal value As Boolean)
            StartParseValue = value
            If value Then ParseResponses()
        End Set
    End Property

    ''' <summary>
    ''' A user command answer starts with UserResponse and its data begins at DataPosition (1 is
    ''' the first character); P and V answers carry the pressure and valve position ("P+045.2");
    ''' any other line goes to the terminal.
    ''' </summary>
    Private Sub ParseResponses()
        Do Until RxQueue.Count = 0
            Dim RxString As String = RxQueue.Dequeue
            If UserCommandEnable AndAlso UserResponse <> "" AndAlso RxString.StartsWith(UserResponse) Then
                UserData = Mid(RxString, DataPosition)
            ElseIf RxString.StartsWith("P") Then
                Pressure = CSng(Val(Mid(RxString, 2)))
            ElseIf RxString.StartsWith("V") Then
                ValveAngle = CSng(Val(Mid(RxString, 2)))
            Else
                eMessage = eMessage & RxString & vbCrLf
            End If
        Loop
    End Sub

End Class
