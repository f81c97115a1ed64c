' Lists the machine's serial ports, opens and closes a 9600-baud, 8-data-bit, no-parity,
' one-stop-bit link to a transmitter, and turns the binary frames it sends back into values on the
' form. On load the port list is filled with the buttons disabled; picking a port enables Connect,
' Connect opens the port, and Disconnect sends a short ASCII command before closing it. Incoming
' bytes collect in the shared ReceivedFrame list across DataReceived events until a whole frame of
' the length its first byte implies is there, and the list is cleared on each parse and on
' disconnect. Settings frames fill the editing controls and shared fields, and later measurement
' frames read some of those fields (AUselector, MeasuringMode, MarkerLedOrLamp, UnitComplete) and
' the setpoint and hysteresis controls to choose units and alarm state.
Imports System.IO.Ports


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form loads: fills CBXcomport with the port names, one-digit COM ports first,
    ''' and disables the connect, disconnect and settings buttons until a port is chosen.
    ''' </summary>
    Private Sub ComPorts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim comports As String() = SerialPort.GetPortNames()
        CBXcomport.Items.Clear()

        ' An empty array skips both passes, and the add loop below then adds nothing, so the list
        ' stays empty.
        If comports.Length > 0 Then
            For comp As Integer = 0 To comports.Length - 1
                ' One-digit port numbers get a space ("COM3" becomes "COM 3") so the string sort
                ' puts them ahead of two-digit ones. Example: COM10, COM3, COM4 are listed as
                ' COM3, COM4, COM10. Names that do not start with "COM" (such as /dev/ttyUSB0)
                ' are sorted and listed as they are.
                If comports(comp).StartsWith("COM") AndAlso CInt(comports(comp).Substring(3)) < 10 Then
                    comports(comp) = "COM " + comports(comp).Substring(3)
                End If
            Next


            Array.Sort(comports)

            For comp As Integer = 0 To comports.Length - 1
                ' Trim removes the padding space so the COM entries are valid port names again.
                If comports(comp).StartsWith("COM") Then comports(comp) = "COM" + comports(comp).Substring(3).Trim()
            Next
        End If


        For Each comp As String In comports
            CBXcomport.Items.Add(comp)
        Next
        ' Connect waits for a selection in the list, while Disconnect and reading the settings
        ' both need an open port.
        CMDdisconnect.Enabled = False
        CMDConnect.Enabled = False
        CMDgetTransmitterSettings.Enabled = False

    End Sub

    ''' <summary>
    ''' Enables Connect once an entry is chosen and keeps Disconnect off until the port is actually
    ''' open.
    ''' </summary>
    Private Sub CBXcomport_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBXcomport.SelectedIndexChanged

        If CBXcomport.SelectedItem <> "" Then
            CMDConnect.Enabled = True
            CMDdisconnect.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Opens the selected port with fixed line settings and locks the port list while the link is
    ''' up. The settings button is enabled only after the port opened and a 1.5 second pause.
    ''' </summary>
    Private Sub CMD_Connect_Click(sender As Object, e As EventArgs) Handles CMDConnect.Click
        ' Enabled before the Try, so the failure path below has to switch it off again.
        CMDapplySettings.Enabled = True

        Try
            ' The controls are switched to the connected state first; the Catch block puts each of
            ' them back if anything below fails.
            CMDConnect.Enabled = False
            CMDdisconnect.Enabled = True
            CBXcomport.Enabled = False
            Timer1.Enabled = True
            ' PortName, baud rate and framing are set before Open so the port opens with them.
            SerialPort1.PortName = CBXcomport.Text
            SerialPort1.BaudRate = 9600
            SerialPort1.Parity = IO.Ports.Parity.None
            SerialPort1.StopBits = IO.Ports.StopBits.One
            SerialPort1.DataBits = 8
            SerialPort1.Open()
            ' These settings are applied to the port after it is already open.
            SerialPort1.DtrEnable = True
            SerialPort1.RtsEnable = True
            SerialPort1.Encoding = System.Text.Encoding.ASCII
            SerialPort1.Handshake = System.IO.Ports.Handshake.None
            SerialPort1.WriteTimeout = 10000
            SerialPort1.ReadTimeout = 10000



        Catch ex As Exception
            ' Any exception in the steps above, such as Open failing for a port that is missing or
            ' in use, shows its text and returns the controls, Timer1 included, to the
            ' disconnected state.
            MessageBox.Show("Can Not open Comport, select active Comport first! " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CMDConnect.Enabled = True
            CMDdisconnect.Enabled = False
            CMDgetTransmitterSettings.Enabled = False
            CBXcomport.Enabled = True
            CMDapplySettings.Enabled = False
            Timer1.Enabled = False
            ' Leaves before the pause below, so the settings button stays disabled.
            Exit Sub

        End Try
        ' Blocks the form's thread for 1.5 seconds, so the form does not respond meanwhile and
        ' DataReceived calls queued with BeginInvoke wait until the pause ends.
        System.Threading.Thread.Sleep(1500)
        CMDgetTransmitterSettings.Enabled = True
    End Sub

    ''' <summary>
    ''' Tells the operator that a command did not reach the transmitter.
    ''' </summary>
    Private Sub ShowSendError(ex As Exception)
        MessageBox.Show("Can Not send data to transmitter! " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Hides the settings panels, resets MerkerButtonGetSetting, sends a stop command, then returns
    ''' the controls to the disconnected state and closes the port.
    ''' </summary>
    Private Sub CMD_Disconnect_Click(sender As Object, e As EventArgs) Handles CMDdisconnect.Click
        GroupBox3.Hide()
        GroupBox4.Hide()
        MerkerButtonGetSetting = 0
        ' Holds 1, which becomes the text "1" in the command built below.
        Dim StopByte As Byte = 1

        Try

            ' The six elements are joined into the text "38:1:126:"; the Byte converts to its
            ' decimal digits.
            SettingsArray1 = New String() {"38", ":", StopByte, ":", "126", ":"}
            Dim strMessage As String = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)

            ' Write with a String sends the text in the port's encoding, which Connect set to
            ' ASCII, so each character goes out as one byte.
            SerialPort1.Write(strMessage)

            SerialPort1.DtrEnable = True
            SerialPort1.RtsEnable = True


        Catch ex As Exception

        End Try
        ' An exception from building or writing the command, for instance when the port is not
        ' open, is ignored so that the reset below and Close still run.
        Timer1.Enabled = False
        CMDConnect.Enabled = True
        CMDdisconnect.Enabled = False
        CMDgetTransmitterSettings.Enabled = False
        CMDapplySettings.Enabled = False
        CBXcomport.Enabled = True
        SerialPort1.Close()
        ' Drops any partial frame, so bytes left from this session cannot be joined to the first
        ' frame of the next connection.
        ReceivedFrame.Clear()


    End Sub
    ''' <summary>
    ''' Parses the bytes received as a single frame, once the whole frame is there, and updates
    ''' the form from it.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        ' Any exception while parsing, for example a NumericUpDown value outside its Minimum to
        ' Maximum range, which throws ArgumentOutOfRangeException, is swallowed by the Catch at
        ' the end; controls already set keep their new values and the rest of the frame is
        ' skipped.
        Try
            ' This handler runs on a thread-pool thread; it hands itself to the form's own thread,
            ' the only one that may touch the controls.
            If InvokeRequired Then
                ' Queues this same handler with the same arguments; the bytes are read once it
                ' runs on the form's thread.
                BeginInvoke(New SerialDataReceivedEventHandler(AddressOf SerialPort1_DataReceived), sender, e)
                Exit Sub
            End If
            ' Disconnect can close the port between queuing and running; then the waiting bytes
            ' are not read.
            If SerialPort1.IsOpen Then


                Dim i As Integer

                ' The upper bound BytesToRead is evaluated once, when the loop starts; bytes
                ' arriving meanwhile are left for a later event.
                For i = 1 To SerialPort1.BytesToRead
                    ReceivedFrame.Add(CByte(SerialPort1.ReadByte()))
                Next
                ' A frame may arrive in pieces. Byte 1 selects its type and so its length: 28 has
                ' 6 bytes, 94 has 65, 35 has 12 and a measurement 14.
                If ReceivedFrame.Count = 0 OrElse ReceivedFrame.Count < If(ReceivedFrame(0) = 28, 6, If(ReceivedFrame(0) = 94, 65, If(ReceivedFrame(0) = 35, 12, 14))) Then Exit Sub
                ' Example: a type-28 frame arriving as 4 bytes and then 2 leaves at the check
                ' above the first time and is parsed on the second event with Length 6. If more
                ' bytes than that arrived, Length counts them all.
                Dim Length As Integer = ReceivedFrame.Count
                ' Bytes are stored from index 1, so inByte(n) is the n-th byte received and index
                ' 0 stays 0. All bytes waiting are parsed as one frame.
                Dim inByte(Length + 1) As Byte
                ReceivedFrame.CopyTo(inByte, 1)
                ' Cleared before parsing, so a frame that fails below is not retried and the next
                ' bytes start a new frame.
                ReceivedFrame.Clear()

                ' Length is at least 6 here because of the length check above.
                If Length > 0 Then
                    Dim Value As Decimal
                    Dim Temp3Value As Decimal

                    ' Type 28: bytes 2 to 5 are the scale codes for the four sample values. They
                    ' are kept in shared fields and used only when a later type-94 frame is
                    ' parsed, so that frame's samples scale by the last type-28 frame received.
                    If inByte(1) = "28" Then

                        StopByte = inByte(Length)
                        If StopByte = -127 Then
                            Exit Sub
                        End If
                        SampleSwitch1 = inByte(2)
                        SampleSwitch2 = inByte(3)
                        SampleSwitch3 = inByte(4)
                        SampleSwitch4 = inByte(5)

                        ' Leaving here means a frame is parsed by one branch only; the type-94 and
                        ' type-35 branches end the same way.
                        inByte(1) = Nothing
                        Exit Sub
                    End If

                    ' Type 94 carries the full settings that fill the editing controls and the
                    ' shared fields read by measurement frames. Its two-byte values are built as
                    ' 256 * inByte(n + 1) Or inByte(n), so the lower index holds the low-order
                    ' byte.
                    If inByte(1) = "94" Then

                        ' The transfer label stays visible until the cleaning duration at the end
                        ' of this frame is checked.
                        LBL_DataTransfer.Show()
                        StopByte = inByte(Length)
                        If StopByte = -127 Then
                            Exit Sub
                        End If
                        ' Byte 63: 0 selects the IR LED button and 1 the visible lamp; other
                        ' values leave both as they are. Measurement frames use this field to
                        ' label the output as current or voltage.
                        MarkerLedOrLamp = inByte(63)
                        If MarkerLedOrLamp = 0 Then
                            RDB_IrLed.Checked = True
                        End If
                        If MarkerLedOrLamp = 1 Then
                            RDB_VisLamp.Checked = True
                        End If
                        Unit1 = inByte(4)
                        Unit2 = inByte(5)
                        Unit3 = inByte(6)
                        Unit4 = inByte(7)
                        ' The four bytes are taken as character codes; for example 112, 112, 109,
                        ' 32 give "ppm " with a trailing space.
                        UnitComplete = Chr(Unit1) & Chr(Unit2) & Chr(Unit3) & Chr(Unit4)


                        TBXmeasuringUnit.Text = UnitComplete
                        LBL_Unit1.Text = UnitComplete
                        LBL_Unit2.Text = UnitComplete
                        LBL_Unit3.Text = UnitComplete
                        LBL_Unit4.Text = UnitComplete

                        ' Byte 8 is shown unscaled.
                        Damping = inByte(8)
                        NUDdamp.Value = Damping
                        LBLDamp3.Text = Damping
                        OffsetHighByte = inByte(9)
                        OffsetLowByte = inByte(10)
                        ' Example: inByte(9) = 208 and inByte(10) = 7 give 7 * 256 Or 208 = 2000,
                        ' then 2000 / 100 - 50 = -30. The scaling covers offsets from -50 up to
                        ' 605.35.
                        Offset = (256 * OffsetLowByte) Or OffsetHighByte
                        Offset = (Offset / 100) - 50.0
                        NUDoffset.Value = Offset
                        GainHighByte = inByte(11)
                        GainLowByte = inByte(12)
                        Gain = (256 * GainLowByte) Or GainHighByte
                        ' Thousandths: a raw 1500 becomes a gain of 1.5.
                        Gain = Gain / 1000
                        NUDgain.Value = Gain

                        ' Byte 64 decides the scaling of setpoint and range: 0 means tenths (a raw
                        ' 255 becomes 25.5), 1 means whole numbers. For hysteresis it changes only
                        ' the decimals shown. Other values leave raw numbers and control formats
                        ' as they are.
                        RangeSwitch = inByte(64)
                        SetpointHighByte = inByte(13)
                        SetpointLowByte = inByte(14)
                        Setpoint = (256 * SetpointLowByte) Or SetpointHighByte

                        If RangeSwitch = 0 Then
                            Setpoint = Setpoint / 10
                            NUDsetpoint.DecimalPlaces = 1
                            NUDsetpoint.Increment = 0.1
                        End If
                        If RangeSwitch = 1 Then
                            Setpoint = Setpoint
                            NUDsetpoint.DecimalPlaces = 0
                            NUDsetpoint.Increment = 1
                        End If

                        LBLSetpt3.Text = Setpoint
                        ' NUDsetpoint.Value is read back in every measurement frame for the alarm
                        ' check, so this also sets the alarm threshold.
                        NUDsetpoint.Value = Setpoint
                        ErrorLevelAUMeas = inByte(65)
                        ' Byte 65 holds tenths: 25 becomes 2.5. A received 0 is replaced by 5 in
                        ' the control.
                        ErrorLevelAUMeas = ErrorLevelAUMeas / 10
                        NUD_SetErrorMeasAU.Value = ErrorLevelAUMeas
                        If NUD_SetErrorMeasAU.Value = 0 Then
                            NUD_SetErrorMeasAU.Value = 5
                        End If

                        HystereseHighByte = inByte(15)
                        HystereseLowByte = inByte(16)
                        Hysterese = (256 * HystereseLowByte) Or HystereseHighByte
                        ' Divided by 100 whichever range is set, so a raw 50 is 0.5; the range
                        ' switch below changes only how many decimals the control shows.
                        Hysterese = Hysterese / 100

                        If RangeSwitch = 0 Then
                            NUDhysterese.DecimalPlaces = 2
                            NUDhysterese.Increment = 0.01
                        End If
                        If RangeSwitch = 1 Then
                            NUDhysterese.DecimalPlaces = 0
                            NUDhysterese.Increment = 1
                        End If

                        LBLHyst3.Text = Hysterese
                        NUDhysterese.Value = Hysterese

                        MaximumRangeHighByte = inByte(17)
                        MaximumRangeLowByte = inByte(18)
                        MaximumRange = (256 * MaximumRangeLowByte) Or MaximumRangeHighByte
                        ' A received 0 is replaced by the default 4000.
                        If MaximumRange = 0 Then
                            MaximumRange = 4000
                        End If
                        NUDsetMaxRange.Value = MaximumRange
                        MarkerUpdateConcentrations = 2

                        Sample1HighByte = inByte(19)
                        Sample1LowByte = inByte(20)
                        ' Scaling uses the codes from the last type-28 frame: 1 divides by 1000, 2
                        ' by 100, 3 by 10, and anything else leaves the raw value. Example: raw
                        ' 1500 with code 2 gives 15. Samples 2 to 4 follow the same rule with
                        ' their own codes.
                        Sample1 = (256 * Sample1LowByte) Or Sample1HighByte

                        If SampleSwitch1 = 1 Then
                            Sample1 = Sample1 / 1000
                        End If
                        If SampleSwitch1 = 2 Then
                            Sample1 = Sample1 / 100
                        End If
                        If SampleSwitch1 = 3 Then
                            Sample1 = Sample1 / 10
                        End If
                        NUDsample1.Value = Sample1

                        Sample2HighByte = inByte(21)
                        Sample2LowByte = inByte(22)
                        Sample2 = (256 * Sample2LowByte) Or Sample2HighByte
                        If SampleSwitch2 = 1 Then
                            Sample2 = Sample2 / 1000
                        End If
                        If SampleSwitch2 = 2 Then
                            Sample2 = Sample2 / 100
                        End If
                        If SampleSwitch2 = 3 Then
                            Sample2 = Sample2 / 10
                        End If
                        NUDsample2.Value = Sample2

                        Sample3HighByte = inByte(23)
                        Sample3LowByte = inByte(24)
                        Sample3 = (256 * Sample3LowByte) Or Sample3HighByte
                        If SampleSwitch3 = 1 Then
                            Sample3 = Sample3 / 1000
                        End If
                        If SampleSwitch3 = 2 Then
                            Sample3 = Sample3 / 100
                        End If
                        If SampleSwitch3 = 3 Then
                            Sample3 = Sample3 / 10
                        End If
                        NUDsample3.Value = Sample3

                        Sample4HighByte = inByte(25)
                        Sample4LowByte = inByte(26)
                        Sample4 = (256 * Sample4LowByte) Or Sample4HighByte
                        If SampleSwitch4 = 1 Then
                            Sample4 = Sample4 / 1000
                        End If
                        If SampleSwitch4 = 2 Then
                            Sample4 = Sample4 / 100
                        End If
                        If SampleSwitch4 = 3 Then
                            Sample4 = Sample4 / 10
                        End If
                        NUDsample4.Value = Sample4

                        Concentration1HighByte = inByte(27)
                        Concentration1LowByte = inByte(28)
                        ' Concentrations are in tenths: a raw 125 gives 12.5.
                        Concentration1 = (256 * Concentration1LowByte) Or Concentration1HighByte
                        Concentration1 = Concentration1 / 10
                        NUDconcentr1.Value = Concentration1

                        Concentration2HighByte = inByte(29)
                        Concentration2LowByte = inByte(30)
                        Concentration2 = (256 * Concentration2LowByte) Or Concentration2HighByte
                        Concentration2 = Concentration2 / 10
                        NUDconcentr2.Value = Concentration2

                        Concentration3HighByte = inByte(31)
                        Concentration3LowByte = inByte(32)
                        Concentration3 = (256 * Concentration3LowByte) Or Concentration3HighByte
                        Concentration3 = Concentration3 / 10
                        NUDconcentr3.Value = Concentration3

                        Concentration4HighByte = inByte(33)
                        Concentration4LowByte = inByte(34)
                        Concentration4 = (256 * Concentration4LowByte) Or Concentration4HighByte
                        Concentration4 = Concentration4 / 10
                        NUDconcentr4.Value = Concentration4

                        MaxRangeInAUhighByte = inByte(54)
                        MaxRangeInAUlowByte = inByte(55)
                        MaxRangeInAU = (256 * MaxRangeInAUlowByte) Or MaxRangeInAUhighByte
                        ' Thousandths: a raw 2500 is 2.5 AU. AUselector still holds its value from
                        ' before this frame, because this frame's byte 35 is read only further
                        ' down.
                        MaxRangeInAU = MaxRangeInAU / 1000
                        LBLmaxRangeAU.Text = MaxRangeInAU
                        If AUselector = 1 Then
                            NUDsetMaxRange.Value = MaxRangeInAU
                        End If

                        ' Byte 35: 0 clears both checkboxes, 1 checks AU and 2 checks
                        ' transmission. Measurement frames use it to pick their unit text.
                        AUselector = inByte(35)
                        If AUselector = 0 Then
                            CHBXmeasureAU.Checked = False
                            CHBXmeasureTransmission.Checked = False
                        End If
                        If AUselector = 1 Then
                            CHBXmeasureAU.Checked = True
                            CHBXmeasureTransmission.Checked = False
                        End If
                        If AUselector = 2 Then
                            CHBXmeasureAU.Checked = False
                            CHBXmeasureTransmission.Checked = True
                        End If

                        ' Byte 36: 1 single wavelength, 2 dual wavelength, 3 scattered light.
                        ' Measurement frames use it for the raw reading's unit and to decide
                        ' whether channel 1 counts in the failure check.
                        MeasuringMode = inByte(36)
                        If MeasuringMode = 1 Then
                            RDBSingleWavelenght.Checked = True
                        End If
                        If MeasuringMode = 2 Then
                            RDBdualWavelength.Checked = True
                        End If
                        If MeasuringMode = 3 Then
                            RDBscatteredLight.Checked = True
                        End If

                        GainMeasChSignal = inByte(37)
                        NUDadjustMeasChSignal.Value = GainMeasChSignal
                        GainRefChSignal = inByte(38)
                        NUDadjustRefChSignal.Value = GainRefChSignal

                        GainLampVoltageHighByte = inByte(39)
                        GainLampVoltageLowByte = inByte(40)
                        GainLampVoltage = (256 * GainLampVoltageLowByte) Or GainLampVoltageHighByte
                        NUDlampVoltage.Value = GainLampVoltage

                        AOzero = inByte(41)
                        ' Byte 41 is stored offset by 127: 127 shows 0, 100 shows -27 and 255
                        ' shows 128.
                        NUD_AOzero.Value = AOzero - 127

                        AOspanHighByte = inByte(42)
                        AOspanLowByte = inByte(43)
                        AOspan = (256 * AOspanLowByte) Or AOspanHighByte
                        ' Thousandths: a raw 1250 shows 1.25.
                        NUD_AOspan.Value = AOspan / 1000

                        ' Here and for the error output below, only the listed values select a
                        ' radio button; others leave the current choice.
                        AOselector = inByte(44)
                        If AOselector = 0 Then
                            RDB_0to20.Checked = True
                        End If
                        If AOselector = 4 Then
                            RDB_4to20.Checked = True
                        End If

                        AOonError = inByte(45)
                        If AOonError = 22 Then
                            RDB_AOonError22mA.Checked = True
                        End If
                        If AOonError = 20 Then
                            RDB_AOonError20mA.Checked = True
                        End If
                        If AOonError = 2 Then
                            RDB_AOonError2mA.Checked = True
                        End If

                        ' The zero signals and dark currents of both channels are shown raw,
                        ' without scaling.
                        RefChannelZeroSignalHighByte = inByte(46)
                        RefChannelZeroSignalLowByte = inByte(47)
                        RefChannelZeroSignal = (256 * RefChannelZeroSignalLowByte) Or RefChannelZeroSignalHighByte
                        LBLrefSignalRefsCh.Text = "Ref. Signal Reference Ch.: " & RefChannelZeroSignal

                        MeasChannelZeroSignalHighByte = inByte(48)
                        MeasChannelZeroSignalLowByte = inByte(49)
                        MeasChannelZeroSignal = (256 * MeasChannelZeroSignalLowByte) Or MeasChannelZeroSignalHighByte
                        LBLrefSignalMeasCh.Text = "Ref. Signal Measuring Ch.: " & MeasChannelZeroSignal

                        RefChDarkCurrentHighByte = inByte(50)
                        RefChDarkCurrentLowByte = inByte(51)
                        RefChDarkCurrent = (256 * RefChDarkCurrentLowByte) Or RefChDarkCurrentHighByte
                        LBLdarkCurrentCh2.Text = "Dark Current Ref. Ch.: " & RefChDarkCurrent

                        MeasChDarkCurrentHighByte = inByte(52)
                        MeasChDarkCurrentLowByte = inByte(53)
                        MeasChDarkCurrent = (256 * MeasChDarkCurrentLowByte) Or MeasChDarkCurrentHighByte
                        LBLdarkCurrentCh1.Text = "Dark Current Meas. Ch.: " & MeasChDarkCurrent

                        RangeLowByte = inByte(2)
                        RangeHighByte = inByte(3)
                        ' Example with range switch 0: inByte(2) = 232 and inByte(3) = 3 give 3 *
                        ' 256 Or 232 = 1000, shown as "0 - 100".
                        Range = (256 * RangeHighByte) Or RangeLowByte
                        If RangeSwitch = 0 Then
                            Range = Range / 10
                        End If
                        If RangeSwitch = 1 Then
                            Range = Range
                        End If
                        LBLRange3.Text = "0 - " & Range
                        NUDsetRange.Value = Range

                        ' Byte 56: 1 selects cleaning, 0 selects system failure.
                        MarkerSystemFailORcleaning = inByte(56)
                        If MarkerSystemFailORcleaning = 1 Then
                            RDBcleaning.Checked = True
                        End If
                        If MarkerSystemFailORcleaning = 0 Then
                            RDBSysFail.Checked = True
                        End If
                        ' The cleaning fields are not read in byte order: interval is bytes 57 and
                        ' 58, duration 59 and 60, delay 61 and 62, each shown raw.
                        CleaningIntervalHighByte = inByte(57)
                        CleaningIntervalLowByte = inByte(58)
                        CleaningInterval = (256 * CleaningIntervalLowByte) Or CleaningIntervalHighByte
                        NUDcleaningIntervall.Value = CleaningInterval

                        CleaningDelayHighByte = inByte(61)
                        CleaningDelayLowByte = inByte(62)
                        CleaningDelay = (256 * CleaningDelayLowByte) Or CleaningDelayHighByte
                        NUDcleaningDelay.Value = CleaningDelay

                        CleaningDurationHighByte = inByte(59)
                        CleaningDurationLowByte = inByte(60)
                        CleaningDuration = (256 * CleaningDurationLowByte) Or CleaningDurationHighByte
                        NUDcleaningDuration.Value = CleaningDuration
                        ' A duration below 1 is taken as an incomplete transfer: the label stays
                        ' visible with a retry message, otherwise it is hidden.
                        If CleaningDuration < 1 Then
                            LBL_DataTransfer.Text = "Data transfer incomplete" & vbCrLf & "Please try again!"
                        Else
                            LBL_DataTransfer.Hide()
                        End If

                        inByte(1) = Nothing
                        Exit Sub
                    End If

                    ' Type 35 refreshes the zero signals, dark currents and AU maximum. Its byte
                    ' pairs are in the opposite order to type 94: the lower index holds the
                    ' high-order byte, so inByte(2) = 1 and inByte(3) = 44 give 256 + 44 = 300.
                    If inByte(1) = "35" Then

                        StopByte = inByte(Length)
                        If StopByte = -127 Then
                            Exit Sub
                        End If
                        RefChannelZeroSignalHighByte = inByte(3)
                        RefChannelZeroSignalLowByte = inByte(2)
                        RefChannelZeroSignal = (256 * RefChannelZeroSignalLowByte) Or RefChannelZeroSignalHighByte
                        LBLrefSignalRefsCh.Text = "Ref. Signal Reference Ch.: " & RefChannelZeroSignal

                        MeasChannelZeroSignalHighByte = inByte(5)
                        MeasChannelZeroSignalLowByte = inByte(4)
                        MeasChannelZeroSignal = (256 * MeasChannelZeroSignalLowByte) Or MeasChannelZeroSignalHighByte
                        LBLrefSignalMeasCh.Text = "Ref. Signal Measuring Ch.: " & MeasChannelZeroSignal

                        RefChDarkCurrentHighByte = inByte(7)
                        RefChDarkCurrentLowByte = inByte(6)
                        RefChDarkCurrent = (256 * RefChDarkCurrentLowByte) Or RefChDarkCurrentHighByte
                        LBLdarkCurrentCh2.Text = "Dark Current Ref. Ch.: " & RefChDarkCurrent

                        MeasChDarkCurrentHighByte = inByte(9)
                        MeasChDarkCurrentLowByte = inByte(8)
                        MeasChDarkCurrent = (256 * MeasChDarkCurrentLowByte) Or MeasChDarkCurrentHighByte
                        LBLdarkCurrentCh1.Text = "Dark Current Meas. Ch.: " & MeasChDarkCurrent

                        MaxRangeInAUhighByte = inByte(11)
                        MaxRangeInAUlowByte = inByte(10)
                        MaxRangeInAU = (256 * MaxRangeInAUlowByte) Or MaxRangeInAUhighByte
                        MaxRangeInAU = MaxRangeInAU / 1000
                        LBLmaxRangeAU.Text = MaxRangeInAU
                        ' AUselector here comes from the last type-94 frame parsed.
                        If AUselector = 1 Then
                            NUDsetMaxRange.Value = MaxRangeInAU
                        End If


                        ' Byte 12 = 1 hides the zeroing label; other values leave it as it is.
                        Dim Zeroing As Byte = inByte(12)
                        If Zeroing = 1 Then
                            LBLzeroing.Hide()
                        End If
                        Zeroing = 0

                        inByte(1) = Nothing
                        Exit Sub
                    End If

                    ' Any other first byte is treated as a measurement frame of at least 14 bytes.
                    Dim byte1 As Byte
                    Dim byte2 As Byte
                    Dim byte3 As Byte
                    Dim byte4 As Byte


                    byte1 = inByte(2)
                    byte2 = inByte(3)
                    byte3 = inByte(4)
                    byte4 = inByte(5)

                    ' Bytes 2 to 5 form a signed 32-bit integer in the machine's byte order,
                    ' little-endian on usual Windows PCs, in hundredths: bytes 210, 4, 0, 0 give
                    ' 1234, shown as 12.34.
                    Value = BitConverter.ToInt32(inByte, 2)
                    ReceivedMeasuringValueII = Value
                    LBLmeasuringResult1.Text = Value / 100

                    ' The unit follows AUselector from the last type-94 frame: 0 uses the
                    ' four-character unit, 1 AU and 2 percent.
                    If AUselector = 0 Then
                        LBLUnitDisplay.Text = UnitComplete
                        LBLunit3.Text = UnitComplete
                    End If
                    If AUselector = 1 Then
                        LBLUnitDisplay.Text = "AU"
                        LBLunit3.Text = "AU"
                    End If
                    If AUselector = 2 Then
                        LBLUnitDisplay.Text = "%"
                        LBLunit3.Text = "%"
                    End If
                    ' Read back from the controls, so the values currently in them count, whether
                    ' they came from a settings frame or were edited by the operator.
                    Setpoint = NUDsetpoint.Value
                    Hysterese = NUDhysterese.Value

                    ' Hysteresis band: with setpoint 10 and hysteresis 0.5, a reading of 9.4
                    ' switches the alarm label off and 10.6 switches it on, while readings from
                    ' 9.5 to 10.5 leave it as it was.
                    If Value / 100 < (Setpoint - Hysterese) Then
                        LBLalarmStatus.Text = LBLalarmStatus_OffText
                        LBLalarmStatus.BackColor = Color.Green
                        LBLalarmStatus.ForeColor = Color.White
                    End If
                    If Value / 100 > (Setpoint + Hysterese) Then
                        LBLalarmStatus.Text = LBLalarmStatus_OnText
                        LBLalarmStatus.BackColor = Color.Yellow
                        LBLalarmStatus.ForeColor = Color.Black
                    End If

                    ' Byte 14 scales the raw reading: 2 divides by 1000, 3 by 100, 4 by 10, and
                    ' other values leave it unscaled. Example: raw 4321 with code 3 shows 43.21.
                    AutoRangeRRMV = inByte(14)


                    ReceivedRawMeasuringValueHighByte = inByte(6)

                    ReceivedRawMeasuringValueLowByte = inByte(7)

                    ' The raw reading is bytes 6 (low-order) and 7 (high-order).
                    ReceivedRawMeasuringValue = (256 * ReceivedRawMeasuringValueLowByte) Or ReceivedRawMeasuringValueHighByte
                    Temp3Value = ReceivedRawMeasuringValue
                    If AutoRangeRRMV = 2 Then
                        ReceivedRawMeasuringValue = ReceivedRawMeasuringValue / 1000
                    End If
                    If AutoRangeRRMV = 3 Then
                        ReceivedRawMeasuringValue = ReceivedRawMeasuringValue / 100
                    End If
                    If AutoRangeRRMV = 4 Then
                        ReceivedRawMeasuringValue = ReceivedRawMeasuringValue / 10
                    End If

                    ' Unit by measuring mode: single wavelength shows AU unless AUselector is 2,
                    ' which shows percent; dual shows AU; scattered light shows div. Other modes
                    ' leave the label unchanged.
                    If MeasuringMode = 1 AndAlso AUselector < 2 Then
                        LBLrawReadingDisplay.Text = ReceivedRawMeasuringValue & " AU"
                    End If
                    If MeasuringMode = 1 AndAlso AUselector = 2 Then
                        LBLrawReadingDisplay.Text = ReceivedRawMeasuringValue & " %"
                    End If
                    If MeasuringMode = 2 Then
                        LBLrawReadingDisplay.Text = ReceivedRawMeasuringValue & " AU"
                    End If
                    If MeasuringMode = 3 Then
                        LBLrawReadingDisplay.Text = ReceivedRawMeasuringValue & " div"
                    End If
                    LBLmeasuringResult2AU.Text = Value / 100

                    ' The channel signals are shown raw, each on two labels.
                    ReceivedRawRefChSignalHighByte = inByte(10)
                    ReceivedRawRefChSignalLowByte = inByte(11)
                    ReceivedRawRefChSignal = (256 * ReceivedRawRefChSignalLowByte) Or ReceivedRawRefChSignalHighByte
                    LBLsignalCh2.Text = "Signal CH2: " & ReceivedRawRefChSignal
                    LBLch2Signal.Text = "Signal CH2: " & ReceivedRawRefChSignal

                    ReceivedRawMeasChSignalHighByte = inByte(8)
                    ReceivedRawMeasChSignalLowByte = inByte(9)
                    ReceivedRawMeasChSignal = (256 * ReceivedRawMeasChSignalLowByte) Or ReceivedRawMeasChSignalHighByte
                    LBLsignalCh1.Text = "Signal Ch1: " & ReceivedRawMeasChSignal
                    LBLch1Signal.Text = "Signal Ch1: " & ReceivedRawMeasChSignal

                    ReceivedLampVoltageHighByte = inByte(12)
                    ReceivedLampVoltageLowByte = inByte(13)
                    ' Shown as raw / 100 * 2: a raw 250 shows 5, as mA for the LED and as V for
                    ' the lamp.
                    ReceivedLampVoltage = (256 * ReceivedLampVoltageLowByte) Or ReceivedLampVoltageHighByte
                    If MarkerLedOrLamp = 0 Then
                        LBLlampVoltage1.Text = "I out: " & ReceivedLampVoltage / 100 * 2 & "mA"
                    End If
                    If MarkerLedOrLamp = 1 Then
                        LBLlampVoltage1.Text = "U out: " & ReceivedLampVoltage / 100 * 2 & "V"
                    End If

                    ' In single wavelength mode channel 1 is set to 5, which passes the check
                    ' below, so only channel 2 decides.
                    If MeasuringMode = 1 Then
                        ReceivedRawMeasChSignal = 5
                    End If

                    ' Either channel below 4 shows the failure text; both at 4 or above show OK.
                    If ReceivedRawRefChSignal < 4 Or ReceivedRawMeasChSignal < 4 Then
                        LBLsystemFail.Text = LBLsystemFail_FailText
                        LBLsystemFail.BackColor = Color.Red
                        LBLsystemFail.ForeColor = Color.Black
                    End If
                    If ReceivedRawRefChSignal >= 4 And ReceivedRawMeasChSignal >= 4 Then
                        LBLsystemFail.Text = LBLsystemFail_OKText
                        LBLsystemFail.BackColor = Color.Green
                        LBLsystemFail.ForeColor = Color.White
                    End If

                    inByte(1) = Nothing

                End If


            End If
        Catch ex As Exception
        End Try

    End Sub

End Class
