Imports C1_Config_3._10

''' <summary>The port, the settings frames and the measurement frames, through Form1.</summary>
Public Class SerialLineTests

    ''' <summary>
    ''' Pty deletes whatever file is at this path and links its pty there, so only one test may hold
    ''' it at a time; the assembly-wide DisableTestParallelization setting keeps the tests
    ''' sequential.
    ''' </summary>
    Public Const PortLink As String = "/dev/ttyUSB77"

    ''' <summary>An English Form1, shown, with the pty's port chosen from its list and connected.</summary>
    Public Shared Function Connected(pty As Pty) As Form1
        ' Form1 reads its language from the default Start instance, so this must be set before the
        ' form is built; 1 gives the English texts that later assertions compare against.
        Global.C1_Config_3._10.My.MyProject.Forms.Start.LanguagePointer = 1
        Dim form As New Form1
        ' Shown first because the port list is filled when the form shows, and the link can be
        ' selected only once it is listed.
        form.Show()
        ' Selecting a listed port is what enables CMDConnect, so the click below connects instead
        ' of doing nothing.
        form.CBXcomport.SelectedItem = pty.Link
        form.CMDConnect.PerformClick()
        Return form
    End Function

    ''' <summary>Get Settings answered by the transmitter's 28 and 94 frames.</summary>
    Public Shared Sub GetSettings(pty As Pty, form As Form1)
        ' Clicked before any frame is sent, so the form is already waiting for the answer when the
        ' 28 frame and then the 94 frame arrive.
        form.CMDgetTransmitterSettings.PerformClick()
        pty.SendFrame(form.SerialPort1, {28, 1, 2, 3, 0, 126})
        pty.SendFrame(form.SerialPort1, SettingsFrame())
    End Sub

    ''' <summary>A settings frame as the transmitter sends it, with each field's own value.</summary>
    Public Shared Function SettingsFrame() As Byte()
        ' Holds 65 bytes, indices 0 to 64; together the assignments below write every index
        ' exactly once, with no two fields overlapping.
        Dim f(64) As Byte
        ' Writes v as a 16-bit little-endian value with the low byte at index n-1 and the high
        ' byte at index n. For example, put(2, 1234) sets f(1)=210 and f(2)=4.
        Dim put = Sub(n As Integer, v As Integer)
                      f(n - 1) = CByte(v And 255)
                      f(n) = CByte(v >> 8)
                  End Sub
        f(0) = 94
        put(2, 1234)                                      ' range 123.4
        Text.Encoding.ASCII.GetBytes("ppm ").CopyTo(f, 3)
        f(7) = 7                                          ' damping
        put(9, 5250)                                      ' offset 2.50
        put(11, 1250)                                     ' gain 1.250
        put(13, 600)                                      ' setpoint 60.0
        put(15, 150)                                      ' hysteresis 1.50
        put(17, 500)                                      ' maximum range
        ' Fields use different scales: the test reads these four as 0.3, 45, 600 and 1500, and the
        ' next four as 100, 200, 300 and 400.
        put(19, 300) : put(21, 4500) : put(23, 6000) : put(25, 1500)
        put(27, 1000) : put(29, 2000) : put(31, 3000) : put(33, 4000)
        f(34) = 0 : f(35) = 2 : f(36) = 150 : f(37) = 160 ' normal unit, dual wavelength, gains
        put(39, 200)                                      ' lamp
        f(40) = 137 : put(42, 1200) : f(43) = 0 : f(44) = 2 ' AO zero 10, span 1.2, 0-20 mA, 2 mA
        put(46, 3000) : put(48, 3100) : put(50, 12) : put(52, 13)
        put(54, 2500)                                     ' maximum 2.5 AU
        f(55) = 1 : put(57, 120) : put(59, 30) : put(61, 15) ' cleaning every 120, for 30, after 15
        f(62) = 0 : f(63) = 0 : f(64) = 25                ' IR LED, small range, limit 2.5 AU
        Return f
    End Function

    ''' <summary>
    ''' A 14-byte frame headed by 77. The value fills bytes 1 to 4 in BitConverter's machine byte
    ''' order, and the three channels fill little-endian 16-bit pairs. Bytes 11 to 13 are fixed, so
    ''' two frames differ only in value and signals.
    ''' </summary>
    Public Shared Function MeasurementFrame(value As Integer, raw As Integer, measCh As Integer, refCh As Integer) As Byte()
        Dim f(13) As Byte
        f(0) = 77
        BitConverter.GetBytes(value).CopyTo(f, 1)
        f(5) = CByte(raw And 255) : f(6) = CByte(raw >> 8)
        f(7) = CByte(measCh And 255) : f(8) = CByte(measCh >> 8)
        f(9) = CByte(refCh And 255) : f(10) = CByte(refCh >> 8)
        f(11) = 250 : f(12) = 0 : f(13) = 2
        Return f
    End Function

    <Fact>
    Public Sub ConnectOpensTheChosenPortAndDisconnectSendsStop()
        Using pty As New Pty(PortLink)
            Global.C1_Config_3._10.My.MyProject.Forms.Start.LanguagePointer = 1
            Using form As New Form1
                form.Show()
                Dim listed As String() = form.CBXcomport.Items.Cast(Of String)().ToArray()
                Assert.Contains(PortLink, listed)
                ' Checks that the list is in ordinal order; comparing the list with its own sorted
                ' copy fails on any misplaced entry.
                Assert.Equal(listed.OrderBy(Function(p) p, StringComparer.Ordinal), listed)
                Assert.False(form.CMDConnect.Enabled)

                form.CBXcomport.SelectedItem = PortLink
                Assert.True(form.CMDConnect.Enabled)
                form.CMDConnect.PerformClick()
                Assert.True(form.SerialPort1.IsOpen)
                Assert.Equal(9600, form.SerialPort1.BaudRate)
                Assert.Equal(8, form.SerialPort1.DataBits)
                Assert.Equal(IO.Ports.Parity.None, form.SerialPort1.Parity)
                Assert.Equal(IO.Ports.StopBits.One, form.SerialPort1.StopBits)

                form.CMDdisconnect.PerformClick()
                ' Equal rather than Contains, because Received returns everything written up to
                ' the stop command. This proves that connecting and disconnecting sent nothing
                ' else.
                Assert.Equal("38:1:126:", pty.Received("38:1:126:"))
                Assert.False(form.SerialPort1.IsOpen)
                Assert.False(form.GroupBox3.Visible)
                Assert.True(form.CMDConnect.Enabled)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ConnectToAMissingPortShowsAnErrorAndStaysUnconnected()
        Global.C1_Config_3._10.My.MyProject.Forms.Start.LanguagePointer = 1
        Using form As New Form1
            form.Show()
            ' Added by hand and backed by no pty, so opening it fails.
            form.CBXcomport.Items.Add("/dev/ttyUSB78")
            form.CBXcomport.SelectedItem = "/dev/ttyUSB78"
            Assert.Equal("Error", Answering("OK", Sub() form.CMDConnect.PerformClick()))
            Assert.False(form.SerialPort1.IsOpen)
            Assert.True(form.CMDConnect.Enabled)
            Assert.True(form.CBXcomport.Enabled)
            ' Or evaluates all three operands, so the assertion fails if any one of them is
            ' enabled.
            Assert.False(form.CMDgetTransmitterSettings.Enabled Or form.CMDapplySettings.Enabled Or form.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub GetSettingsFillsEveryFieldFromThe28And94Frames()
        ' Resources are disposed in reverse order: the form closes its port before the pty removes
        ' its link and closes its end.
        Using pty As New Pty(PortLink), form As Form1 = Connected(pty)
            form.CMDgetTransmitterSettings.PerformClick()
            ' Contains, since Received returns the whole output up to and including the expected
            ' command.
            Assert.Contains("30:1:126:", pty.Received("30:1:126:"))
            Assert.True(form.LBL_DataTransfer.Visible)
            pty.SendFrame(form.SerialPort1, {28, 1, 2, 3, 0, 126})
            ' A frame may arrive in pieces, each raising DataReceived.
            pty.SendFrame(form.SerialPort1, SettingsFrame().Take(30).ToArray())
            pty.SendFrame(form.SerialPort1, SettingsFrame().Skip(30).ToArray())
            ' An empty result shows that neither the 28 frame nor the 94 frame was taken for a
            ' measurement frame.
            Assert.Equal("", form.LBLmeasuringResult1.Text)

            Assert.True(form.GroupBox3.Visible)
            Assert.False(form.LBL_DataTransfer.Visible)
            Assert.Equal(123.4D, form.NUDsetRange.Value)
            Assert.Equal("ppm ", form.TBXmeasuringUnit.Text)
            Assert.Equal(7D, form.NUDdamp.Value)
            Assert.Equal(2.5D, form.NUDoffset.Value)
            Assert.Equal(1.25D, form.NUDgain.Value)
            Assert.Equal(60D, form.NUDsetpoint.Value)
            Assert.Equal(1.5D, form.NUDhysterese.Value)
            Assert.Equal(500D, form.NUDsetMaxRange.Value)
            Assert.Equal({0.3D, 45D, 600D, 1500D}, {form.NUDsample1.Value, form.NUDsample2.Value, form.NUDsample3.Value, form.NUDsample4.Value})
            Assert.Equal({100D, 200D, 300D, 400D}, {form.NUDconcentr1.Value, form.NUDconcentr2.Value, form.NUDconcentr3.Value, form.NUDconcentr4.Value})
            Assert.False(form.CHBXmeasureAU.Checked)
            Assert.True(form.RDBdualWavelength.Checked)
            Assert.Equal({150D, 160D, 200D}, {form.NUDadjustMeasChSignal.Value, form.NUDadjustRefChSignal.Value, form.NUDlampVoltage.Value})
            Assert.True(form.RDB_IrLed.Checked)
            Assert.Equal({10D, 1.2D}, {form.NUD_AOzero.Value, form.NUD_AOspan.Value})
            Assert.True(form.RDB_0to20.Checked)
            Assert.True(form.RDB_AOonError2mA.Checked)
            ' English label texts follow from LanguagePointer 1, which was set in Connected.
            Assert.Equal("Ref. Signal Reference Ch.: 3000", form.LBLrefSignalRefsCh.Text)
            Assert.Equal("Ref. Signal Measuring Ch.: 3100", form.LBLrefSignalMeasCh.Text)
            Assert.Equal("Dark Current Ref. Ch.: 12", form.LBLdarkCurrentCh2.Text)
            Assert.Equal("Dark Current Meas. Ch.: 13", form.LBLdarkCurrentCh1.Text)
            Assert.Equal("2.5", form.LBLmaxRangeAU.Text)
            Assert.True(form.RDBcleaning.Checked)
            Assert.Equal({120D, 30D, 15D}, {form.NUDcleaningIntervall.Value, form.NUDcleaningDuration.Value, form.NUDcleaningDelay.Value})
            Assert.Equal(2.5D, form.NUD_SetErrorMeasAU.Value)
        End Using
    End Sub

    <Fact>
    Public Sub MeasurementFramesShowValueSignalsAlarmAndSystemState()
        Using pty As New Pty(PortLink), form As Form1 = Connected(pty)
            GetSettings(pty, form)

            ' Traced through the display: 7000 shows as "70" and raw 456 shows as "0.456 AU". With
            ' the settings frame's setpoint of 60, a value of 70 turns the alarm on.
            pty.SendFrame(form.SerialPort1, MeasurementFrame(7000, 456, 3000, 3100))
            Assert.Equal("70", form.LBLmeasuringResult1.Text)
            Assert.Equal("ppm ", form.LBLUnitDisplay.Text)
            Assert.Equal("0.456 AU", form.LBLrawReadingDisplay.Text)
            Assert.Equal("Signal Ch1: 3000", form.LBLsignalCh1.Text)
            Assert.Equal("Signal CH2: 3100", form.LBLsignalCh2.Text)
            Assert.Equal("I out: 5.0mA", form.LBLlampVoltage1.Text)
            Assert.Equal("Setpoint Relay:  Alarm on!", form.LBLalarmStatus.Text)
            Assert.Equal("System Health OK!", form.LBLsystemFail.Text)

            ' A value of 50 is below the setpoint, so the alarm is off. A measuring-channel signal
            ' of 3 against the earlier 3000 is what the health label reports as low transmission.
            pty.SendFrame(form.SerialPort1, MeasurementFrame(5000, 456, 3, 3100))
            Assert.Equal("50", form.LBLmeasuringResult1.Text)
            Assert.Equal("Setpoint Relay:  Alarm off!", form.LBLalarmStatus.Text)
            Assert.Equal("System Fail, Transmission Low!", form.LBLsystemFail.Text)

            ' On Windows DataReceived runs on a pool thread; the form is still written on its own.
            Dim writtenOn As Integer
            ' Records the thread on which the label is actually written.
            AddHandler form.LBLmeasuringResult1.TextChanged, Sub() writtenOn = Threading.Thread.CurrentThread.ManagedThreadId
            ' SendFrame, and with it OnDataReceived, runs on a pool thread. Wait returns when that
            ' call returns, but the label changes only once this UI thread processes messages.
            Task.Run(Sub() pty.SendFrame(form.SerialPort1, MeasurementFrame(6000, 456, 3000, 3100))).Wait()
            Dim deadline As DateTime = DateTime.Now.AddSeconds(2)
            ' DoEvents pumps the queued update, for up to two seconds, until the label shows the
            ' new value.
            While form.LBLmeasuringResult1.Text <> "60" AndAlso DateTime.Now < deadline
                Application.DoEvents()
            End While
            Assert.Equal("60", form.LBLmeasuringResult1.Text)
            ' The test runs on the form's own thread, so a match shows the update was moved onto
            ' it.
            Assert.Equal(Threading.Thread.CurrentThread.ManagedThreadId, writtenOn)
        End Using
    End Sub

End Class
