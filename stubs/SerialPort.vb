' Stand-in for System.IO.Ports.SerialPort, whose Mono build never raises DataReceived, and for the
' scale at its far end, which is not attached here. The stand-in scale keeps its state in plain text
' files in one folder (SCALE_DIR, else ~/.local/share/scale): scale.txt holds protocol=, weight=
' (kg), stable= (1 or 0), tare=, zero= and clock= (seconds from this machine's clock); alibi.txt holds
' the alibi memory, a record a line: id, yyMMddHHmmss, crc and text, split by tabs ("\n" in the
' text is a line break). It answers what the program sends, after a short delay as over a line.
Imports System.Globalization
Imports System.Text
Imports System.Threading

Namespace Global.System.IO.Ports

    Public Class SerialPort
        Public Event DataReceived As SerialDataReceivedEventHandler
        Public PortName As String = "COM1"
        Public DataBits As Integer = 8
        Public Parity As Parity = Parity.None
        Public StopBits As StopBits = StopBits.One
        Public Handshake As Handshake = Handshake.None
        Public ReadTimeout As Integer = -1
        Private baud As Integer = 9600
        Private isOpen As Boolean
        Private ReadOnly input As New StringBuilder
        Private ReadOnly scale As StandInScale

        Public Sub New()
            scale = New StandInScale(Me)
        End Sub

        Public Sub New(ByVal portName As String)
            Me.New()
            Me.PortName = portName
        End Sub

        Public Property BaudRate As Integer
            Get
                Return baud
            End Get
            Set(ByVal value As Integer)
                If value <= 0 Then Throw New ArgumentOutOfRangeException("BaudRate", "Positive number required.")
                baud = value
            End Set
        End Property

        Public Sub Open()
            If isOpen Then Throw New InvalidOperationException("The port is already open.")
            If String.IsNullOrEmpty(PortName) Then Throw New ArgumentException("The port name cannot be empty.")
            isOpen = True
            scale.Connected()
        End Sub

        Public Sub Close()
            isOpen = False
            scale.Disconnected()
        End Sub

        Private Sub CheckOpen()
            If Not isOpen Then Throw New InvalidOperationException("The port is closed.")
        End Sub

        Public Sub Write(ByVal text As String)
            CheckOpen()
            scale.Receive(text)
        End Sub

        Public ReadOnly Property BytesToRead As Integer
            Get
                CheckOpen()
                SyncLock input
                    Return input.Length
                End SyncLock
            End Get
        End Property

        Public Function Read(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer) As Integer
            CheckOpen()
            SyncLock input
                Dim n = Math.Min(count, input.Length)
                Encoding.ASCII.GetBytes(input.ToString(0, n), 0, n, buffer, offset)
                input.Remove(0, n)
                Return n
            End SyncLock
        End Function

        Public Function ReadExisting() As String
            CheckOpen()
            SyncLock input
                Dim text = input.ToString()
                input.Clear()
                Return text
            End SyncLock
        End Function

        ''' <summary>Waits up to ReadTimeout for the value, then throws TimeoutException as the real port does.</summary>
        Public Function ReadTo(ByVal value As String) As String
            CheckOpen()
            Dim limit = If(ReadTimeout < 0, Date.MaxValue, Date.Now.AddMilliseconds(ReadTimeout))
            SyncLock input
                Do
                    Dim i = input.ToString().IndexOf(value, StringComparison.Ordinal)
                    If i >= 0 Then
                        Dim text = input.ToString(0, i)
                        input.Remove(0, i + value.Length)
                        Return text
                    End If
                    If Date.Now >= limit Then Throw New TimeoutException("The operation has timed out.")
                    Monitor.Wait(input, 50)
                Loop
            End SyncLock
        End Function

        Public Sub DiscardInBuffer()
            SyncLock input
                input.Clear()
            End SyncLock
        End Sub

        ' What the program writes reaches the stand-in scale at once, so nothing waits to be sent.
        Public Sub DiscardOutBuffer()
        End Sub

        ''' <summary>Bytes from the scale: kept while the port is open, and DataReceived is raised on the scale's thread.</summary>
        Friend Sub Arrive(ByVal text As String)
            If Not isOpen Then Return
            SyncLock input
                input.Append(text)
                Monitor.PulseAll(input)
            End SyncLock
            ' SerialDataReceivedEventArgs has no public constructor; the program's handlers read the port, not the arguments.
            RaiseEvent DataReceived(Me, Nothing)
        End Sub
    End Class

    ''' <summary>The stand-in scale at the far end of one port.</summary>
    Friend Class StandInScale
        Private Const BEL As Char = ChrW(7), ENQ As Char = ChrW(5), ACK As Char = ChrW(6), DC1 As Char = ChrW(17)
        Private Const ReplyDelay As Integer = 40
        Private ReadOnly port As SerialPort
        Private ReadOnly received As New StringBuilder
        Private dumpPending As Boolean
        Private stream As Timer

        Public Sub New(ByVal port As SerialPort)
            Me.port = port
        End Sub

        Public Shared ReadOnly Property Folder As String
            Get
                Dim dir = Environment.GetEnvironmentVariable("SCALE_DIR")
                If String.IsNullOrEmpty(dir) Then dir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "scale")
                IO.Directory.CreateDirectory(dir)
                Return dir
            End Get
        End Property

        Private Shared ReadOnly Property StateFile As String
            Get
                Return IO.Path.Combine(Folder, "scale.txt")
            End Get
        End Property

        Private Shared ReadOnly Property MemoryFile As String
            Get
                Return IO.Path.Combine(Folder, "alibi.txt")
            End Get
        End Property

        Private Shared lastState As Dictionary(Of String, String)

        ''' <summary>The state file; one caught while being written (empty or with a number cut off) gives the state read before.</summary>
        Private Shared Function State() As Dictionary(Of String, String)
            Dim values As New Dictionary(Of String, String) From {{"protocol", "0"}, {"weight", "0"}, {"stable", "1"}, {"tare", "0"}, {"zero", "0"}, {"clock", "0"}}
            If IO.File.Exists(StateFile) Then
                Dim lines = IO.File.ReadAllLines(StateFile)
                For Each line In lines
                    Dim kv = line.Split({"="c}, 2)
                    If kv.Length = 2 Then values(kv(0).Trim().ToLowerInvariant()) = kv(1).Trim()
                Next
                Dim n As Double
                If lastState IsNot Nothing AndAlso (lines.Length = 0 OrElse {"weight", "tare", "zero", "clock"}.Any(Function(k) Not Double.TryParse(values(k).Replace(",", "."), NumberStyles.Float, CultureInfo.InvariantCulture, n))) Then Return lastState
            End If
            lastState = values
            Return values
        End Function

        Private Shared Sub Store(ByVal name As String, ByVal value As Double)
            Dim values = State()
            values(name) = value.ToString(CultureInfo.InvariantCulture)
            IO.File.WriteAllLines(StateFile, values.Select(Function(kv) kv.Key & "=" & kv.Value))
        End Sub

        Private Shared Function Number(ByVal values As Dictionary(Of String, String), ByVal name As String) As Double
            Return Double.Parse(values(name).Replace(",", "."), CultureInfo.InvariantCulture)
        End Function

        Private Shared ReadOnly Property Clock As Date
            Get
                Return Date.Now.AddSeconds(Number(State(), "clock"))
            End Get
        End Property

        ''' <summary>The shown weight (load less zero and tare), eight characters wide, and whether it is stable.</summary>
        Private Shared Function Weight(ByRef stable As Boolean) As String
            Dim values = State()
            stable = values("stable") <> "0"
            Return (Number(values, "weight") - Number(values, "zero") - Number(values, "tare")).ToString("0.000", CultureInfo.InvariantCulture).PadLeft(8)
        End Function

        Private Shared Function Protocol() As String
            Return State()("protocol")
        End Function

        Private Sub Send(ByVal text As String)
            ThreadPool.QueueUserWorkItem(Sub()
                                             Thread.Sleep(ReplyDelay)
                                             port.Arrive(text)
                                         End Sub)
        End Sub

        Public Sub Connected()
            stream = New Timer(AddressOf Streaming, Nothing, 500, 500)
            If dumpPending AndAlso port.BaudRate = 115200 Then
                dumpPending = False
                Send(Transfer(Function(id) True))
            End If
        End Sub

        Public Sub Disconnected()
            If stream IsNot Nothing Then stream.Dispose()
        End Sub

        ' Protocols 1 and 2 send the weight every half second.
        Private Sub Streaming(ByVal state As Object)
            Dim stable As Boolean, w = Weight(stable)
            Select Case Protocol()
                Case "1" : Send(If(stable, "ST", "US") & ",GS,01," & w & " kg" & vbCrLf)
                Case "2" : Send(If(stable, "ST", "US") & ",GS," & w & "kg" & vbCrLf)
            End Select
        End Sub

        ''' <summary>Takes what the program wrote and answers each whole command.</summary>
        Public Sub Receive(ByVal text As String)
            SyncLock received
                received.Append(text)
                Do
                    Dim s = received.ToString()
                    Dim used As Integer
                    If s.StartsWith(BEL & BEL) Then
                        If s.Length < 3 Then Exit Do
                        used = If(s(2) = "T"c, 15, If(s(2) = "L"c, 6, 3))
                        If s.Length < used Then Exit Do
                        Command(s.Substring(0, used))
                    ElseIf s.Length > 0 AndAlso (s(0) = ENQ OrElse s(0) = DC1) Then
                        used = 1
                        Command(s(0))
                    Else
                        Dim i = s.IndexOf(vbCrLf, StringComparison.Ordinal)
                        If i < 0 Then Exit Do
                        used = i + 2
                        Command(s.Substring(0, i))
                    End If
                    received.Remove(0, used)
                Loop
            End SyncLock
        End Sub

        Private Sub Command(ByVal cmd As String)
            Dim proto = Protocol()
            Dim stable As Boolean, w = Weight(stable)
            If cmd.StartsWith(BEL & BEL & "T") Then
                Dim time As Date
                If Date.TryParseExact(cmd.Substring(3), "yyMMddHHmmss", CultureInfo.InvariantCulture, DateTimeStyles.None, time) Then Store("clock", (time - Date.Now).TotalSeconds)
            ElseIf cmd.StartsWith(BEL & BEL & "L") Then
                Dim block As Integer
                If Integer.TryParse(cmd.Substring(3), block) Then Send(Transfer(Function(id) id \ 100 = block))
            ElseIf cmd = BEL & BEL & "d" Then
                ' The whole memory goes once the port is open again at 115200 baud.
                dumpPending = True
            ElseIf proto = "0" AndAlso cmd = ENQ Then
                Send(ACK)
            ElseIf proto = "0" AndAlso cmd = DC1 Then
                Send(ChrW(1) & ChrW(2) & If(stable, "S", "U") & w & "kg" & ChrW(3) & ChrW(4))
            ElseIf proto = "3" AndAlso cmd = "R" Then
                Send(If(stable, "ST,", "US,") & w & "kg" & vbCrLf)
            ElseIf proto = "3" AndAlso cmd = BEL & "R" Then
                Dim line = If(stable, "ST,", "US,") & w & "kg"
                Dim record = Remember(line)
                Send("#" & record(0) & "-" & record(2) & vbCr & line & vbCrLf)
            ElseIf proto = "3" AndAlso cmd = "T" Then
                Dim values = State()
                Store("tare", Number(values, "weight") - Number(values, "zero"))
            ElseIf proto = "3" AndAlso cmd = "Z" Then
                Store("tare", 0)
                Store("zero", Number(State(), "weight"))
            ElseIf proto = "4" AndAlso cmd = "READ" Then
                Send(If(stable, "ST", "US") & ",GS," & w & ",kg" & vbCrLf)
            End If
        End Sub

        ''' <summary>Records of the alibi memory: id, time, crc and text.</summary>
        Private Shared Function Memory() As List(Of String())
            If Not IO.File.Exists(MemoryFile) Then Return New List(Of String())
            Return IO.File.ReadAllLines(MemoryFile).Where(Function(l) l.Trim() <> "").Select(Function(l) l.Split({vbTab}, 4, StringSplitOptions.None)).ToList()
        End Function

        ''' <summary>Stores a weighing as a new record with the scale's clock and the text's CRC.</summary>
        Private Shared Function Remember(ByVal text As String) As String()
            SyncLock GetType(StandInScale)
                Dim id = Memory().Select(Function(r) CInt(r(0))).DefaultIfEmpty(0).Max() + 1
                Dim record = {id.ToString(), Clock.ToString("yyMMddHHmmss"), Crc(text), text}
                IO.File.AppendAllText(MemoryFile, String.Join(vbTab, record) & vbLf)
                Return record
            End SyncLock
        End Function

        ''' <summary>The records whose id the filter takes: a header line, the text (a line break goes as a blank line), then ##END.</summary>
        Private Shared Function Transfer(ByVal take As Func(Of Integer, Boolean)) As String
            Dim out As New StringBuilder
            For Each r In Memory().Where(Function(x) take(CInt(x(0))))
                out.Append("#" & r(0) & "/" & r(1) & "-" & r(2) & vbCrLf)
                out.Append(r(3).Replace("\n", vbCrLf & vbCrLf) & vbCrLf)
            Next
            Return out.Append("##END" & vbCrLf).ToString()
        End Function

        ''' <summary>CRC-16/CCITT (polynomial 0x1021, start 0xFFFF) of the text, in lower-case hex.</summary>
        Private Shared Function Crc(ByVal text As String) As String
            Dim value As Integer = &HFFFF
            For Each b In Encoding.ASCII.GetBytes(text)
                value = value Xor (CInt(b) << 8)
                For bit = 1 To 8
                    value = If((value And &H8000) <> 0, (value << 1) Xor &H1021, value << 1) And &HFFFF
                Next
            Next
            Return value.ToString("x4")
        End Function
    End Class
End Namespace
