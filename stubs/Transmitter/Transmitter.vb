' Stand-in for the C1 transmitter (not part of the program), joined by socat to the serial line.
' It reads the commands "code:value:126:" on its standard input, keeps every value, and answers on
' its standard output with the binary frames that Form1.SerialPort1_DataReceived reads: 28 (sample
' decimals), 94 (settings), 35 (zeroing) and, every second, a measurement frame computed from the
' sample absorbance in the sample file. Analog output and relay states go to standard error.
' Usage: Transmitter.exe <sample file (absorbance in AU)> <state file>
Imports System.Globalization
Imports System.IO
Imports System.Threading

Module Transmitter

    ' The device's own dark signals and the gap kept between two frames.
    Const DarkRef As Double = 2, DarkMeas As Double = 3
    Const FrameGapMs As Integer = 300

    ' Held values by command code, in the scale the program sends them.
    ReadOnly Defaults As New Dictionary(Of Integer, Double) From {
        {1, AscW("m"c)}, {2, AscW("g"c)}, {3, AscW("/"c)}, {4, AscW("l"c)}, {6, 200}, {7, 3},
        {8, 5000}, {9, 1000}, {10, 500}, {11, 200}, {12, 250}, {13, 600}, {14, 850}, {15, 1000},
        {16, 128}, {17, 100}, {18, 100}, {19, 1000}, {20, 127}, {21, 4}, {22, 22}, {23, 0},
        {24, 500}, {25, 1200}, {26, 1700}, {27, 2000}, {28, 1000}, {29, 1}, {32, 2.903},
        {34, 3202}, {35, 3203}, {36, DarkRef}, {37, DarkMeas}, {39, 0}, {40, 60}, {41, 10},
        {42, 5}, {47, 1}, {48, 0}, {49, 1}, {50, 1}, {51, 1}, {52, 1}, {53, 50}}
    Dim held As New Dictionary(Of Integer, Double)(Defaults)

    ReadOnly gate As New Object
    Dim output As Stream
    Dim lastFrame As DateTime = DateTime.MinValue
    Dim measuring As Boolean = True
    Dim shown As Double
    Dim sampleFile, stateFile As String

    Function Main(args As String()) As Integer
        sampleFile = args(0)
        stateFile = args(1)
        If File.Exists(stateFile) Then
            For Each line As String In File.ReadAllLines(stateFile)
                Dim pair As String() = line.Split("="c)
                held(CInt(pair(0))) = Double.Parse(pair(1), CultureInfo.InvariantCulture)
            Next
        End If
        output = Console.OpenStandardOutput()
        Dim measure As New Thread(AddressOf MeasureEverySecond) With {.IsBackground = True}
        measure.Start()

        Dim input As Stream = Console.OpenStandardInput()
        Dim fields As New List(Of String)
        Dim field As New Text.StringBuilder
        Do
            Dim b As Integer = input.ReadByte()
            If b < 0 Then Return 0
            If b <> AscW(":"c) Then
                field.Append(ChrW(b))
                Continue Do
            End If
            fields.Add(field.ToString().Trim())
            field.Clear()
            If fields.Count < 3 Then Continue Do
            If fields(2) = "126" Then
                Dim code As Integer, value As Double
                If Integer.TryParse(fields(0), code) AndAlso
                   Double.TryParse(fields(1).Replace(","c, "."c), NumberStyles.Float, CultureInfo.InvariantCulture, value) Then Execute(code, value)
                fields.Clear()
            Else
                fields.RemoveAt(0)
            End If
        Loop
    End Function

    Sub Execute(code As Integer, value As Double)
        SyncLock gate
            measuring = (code <> 38)
            Select Case code
                Case 30
                    Send(New Byte() {28, CByte(held(49)), CByte(held(50)), CByte(held(51)), CByte(held(52)), 126})
                    Send(SettingsFrame())
                Case 5
                    Zero()
                Case 33
                    File.WriteAllLines(stateFile, held.Select(Function(kv) kv.Key & "=" & kv.Value.ToString("R", CultureInfo.InvariantCulture)))
                Case 44
                    File.Delete(stateFile)
                    held = New Dictionary(Of Integer, Double)(Defaults)
                Case 31
                    Console.Error.WriteLine("analog output: " & If(value = 4, "4 mA calibration", If(value = 20, "20 mA calibration", If(value = 8, "test", "normal"))))
                Case 43
                    Console.Error.WriteLine("analog output test value: " & value)
                Case 45, 46
                    Console.Error.WriteLine("relay " & (code - 44) & ": " & If(value = 1, "on", If(value = 0, "off", "normal")))
            End Select
            If Not {5, 30, 33, 38, 44}.Contains(code) Then held(code) = value
        End SyncLock
    End Sub

    Sub MeasureEverySecond()
        Do
            Thread.Sleep(1000)
            SyncLock gate
                If measuring Then Send(MeasurementFrame())
            End SyncLock
        Loop
    End Sub

    ''' <summary>Writes one frame, at least FrameGapMs after the one before.</summary>
    Sub Send(frame As Byte())
        Dim wait As Double = (lastFrame.AddMilliseconds(FrameGapMs) - DateTime.Now).TotalMilliseconds
        If wait > 0 Then Thread.Sleep(CInt(wait))
        output.Write(frame, 0, frame.Length)
        output.Flush()
        lastFrame = DateTime.Now
    End Sub

    Function SampleAbsorbance() As Double
        Dim a As Double
        If File.Exists(sampleFile) AndAlso Double.TryParse(File.ReadAllText(sampleFile).Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, a) Then Return a
        Return 0
    End Function

    ''' <summary>Reference and measuring channel signals for the sample now in the cell.</summary>
    Function Signals() As Double()
        Dim a As Double = SampleAbsorbance()
        Dim fullRef As Double = held(16) * held(18) / 4, fullMeas As Double = held(16) * held(17) / 4
        Dim passed As Double = Math.Pow(10, -a)
        If held(29) = 3 Then passed = 1 - passed
        Return {Math.Min(65535, Math.Round(DarkRef + fullRef)), Math.Min(65535, Math.Round(DarkMeas + fullMeas * passed))}
    End Function

    Sub Zero()
        Dim s As Double() = Signals()
        held(34) = s(0)
        held(35) = s(1)
        held(36) = DarkRef
        held(37) = DarkMeas
        held(32) = Math.Round(Math.Log10(Math.Max(s(1) - DarkMeas, 4) / 4), 3)
        Dim frame(11) As Byte
        frame(0) = 35
        For i As Integer = 0 To 3
            frame(1 + 2 * i) = CByte(CInt(held(34 + i)) >> 8)
            frame(2 + 2 * i) = CByte(CInt(held(34 + i)) And 255)
        Next
        frame(9) = CByte(CInt(held(32) * 1000) >> 8)
        frame(10) = CByte(CInt(held(32) * 1000) And 255)
        frame(11) = 1
        Send(frame)
    End Sub

    ''' <summary>Concentration for a raw reading, along the calibration points (sample, concentration).</summary>
    Function Concentration(raw As Double) As Double
        Dim points As New List(Of Double()) From {New Double() {0, 0}}
        For i As Integer = 0 To 3
            Dim divisor As Double = If(held(49 + i) = 1, 1000, If(held(49 + i) = 2, 100, If(held(49 + i) = 3, 10, 1)))
            points.Add(New Double() {held(12 + i) / divisor, held(24 + i) / 10})
        Next
        points = points.OrderBy(Function(p) p(0)).ToList()
        Dim k As Integer = 1
        While k < points.Count - 1 AndAlso (raw > points(k)(0) OrElse points(k)(0) = points(k - 1)(0))
            k += 1
        End While
        Dim run As Double = points(k)(0) - points(k - 1)(0)
        If run = 0 Then Return points(k)(1)
        Return points(k - 1)(1) + (raw - points(k - 1)(0)) * (points(k)(1) - points(k - 1)(1)) / run
    End Function

    Function MeasurementFrame() As Byte()
        Dim s As Double() = Signals()
        Dim mode As Double = held(29), unitMode As Double = held(23)
        Dim absorbance As Double = Math.Log10(Math.Max(held(35) - held(37), 0.001) / Math.Max(s(1) - held(37), 0.001))
        If mode = 2 Then absorbance -= Math.Log10(Math.Max(held(34) - held(36), 0.001) / Math.Max(s(0) - held(36), 0.001))
        Dim transmission As Double = 100 * Math.Pow(10, -absorbance)

        Dim raw As Double, decimals As Byte, target As Double
        If mode = 3 Then
            raw = s(1) - held(37)
            decimals = 0
        ElseIf unitMode = 2 Then
            raw = transmission * 100
            decimals = 3
        Else
            raw = absorbance * 1000
            decimals = 2
        End If
        If unitMode = 1 Then
            target = absorbance
        ElseIf unitMode = 2 Then
            target = transmission
        Else
            target = Concentration(If(mode = 3, raw, absorbance)) * held(9) / 1000 + held(8) / 100 - 50
        End If
        shown += (target - shown) / Math.Max(1, held(7))

        Dim frame(13) As Byte
        frame(0) = 77
        BitConverter.GetBytes(CInt(Math.Round(shown * 100))).CopyTo(frame, 1)
        Put16(frame, 6, raw)
        Put16(frame, 8, s(1))
        Put16(frame, 10, s(0))
        Put16(frame, 12, held(16))
        frame(13) = decimals
        Return frame
    End Function

    Function SettingsFrame() As Byte()
        Dim frame(64) As Byte
        frame(0) = 94
        Put16(frame, 2, held(28))
        For i As Integer = 0 To 3
            frame(3 + i) = CByte(held(1 + i))
            Put16(frame, 19 + 2 * i, held(12 + i))
            Put16(frame, 27 + 2 * i, held(24 + i))
        Next
        frame(7) = CByte(held(7))
        Put16(frame, 9, held(8))
        Put16(frame, 11, held(9))
        Put16(frame, 13, held(10))
        Put16(frame, 15, held(11))
        Put16(frame, 17, held(6))
        frame(34) = CByte(held(23))
        frame(35) = CByte(held(29))
        frame(36) = CByte(held(17))
        frame(37) = CByte(held(18))
        Put16(frame, 39, held(16))
        frame(40) = CByte(held(20))
        Put16(frame, 42, held(19))
        frame(43) = CByte(held(21))
        frame(44) = CByte(held(22))
        For i As Integer = 0 To 3
            Put16(frame, 46 + 2 * i, held(34 + i))
        Next
        Put16(frame, 54, held(32) * 1000)
        frame(55) = CByte(held(39))
        Put16(frame, 57, held(40))
        Put16(frame, 59, held(41))
        Put16(frame, 61, held(42))
        frame(62) = CByte(held(47))
        frame(63) = CByte(held(48))
        frame(64) = CByte(held(53))
        Return frame
    End Function

    ''' <summary>Puts a value as two bytes, low byte first, at the reader's byte number n.</summary>
    Sub Put16(frame As Byte(), n As Integer, value As Double)
        Dim v As Integer = CInt(Math.Max(0, Math.Min(65535, Math.Round(value))))
        frame(n - 1) = CByte(v And 255)
        frame(n) = CByte(v >> 8)
    End Sub

End Module
