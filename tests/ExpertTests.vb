Imports C1_Config_3._10

''' <summary>Calibration, hardware settings and test, measuring screen, closing.</summary>
Public Class ExpertTests

    ''' <summary>
    ''' True when the text that Received returns for this command contains the command.
    ''' </summary>
    Private Shared Function Sent(pty As Pty, command As String) As Boolean
        Return pty.Received(command).Contains(command)
    End Function

    ''' <summary>Connected, with the settings read and the expert code entered.</summary>
    Private Shared Function Expert(pty As Pty) As Form1
        Dim form As Form1 = SerialLineTests.Connected(pty)
        SerialLineTests.GetSettings(pty, form)
        ' 101010 is the code that reveals both the calibration and the hardware settings menus.
        form.TBXfactoryAccessCode.Text = "101010"
        form.CMDfactoryAccess.PerformClick()
        Return form
    End Function

    ' Zeroing after Yes only, the 35 frame, and the raw reading taken as samples 1 to 3.
    <Fact>
    Public Sub CalibrationZeroesAndReadsSamples()
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = Expert(pty)
            form.CMDcalMenu.PerformClick()
            Assert.True(form.GroupBox2.Visible)
            ' Answering No must send nothing. The zeroing command 5:1 goes out only after Yes.
            Answering("No", Sub() form.CMDsystemSet.PerformClick())
            Assert.False(Sent(pty, "5:1:126:"))
            Answering("Yes", Sub() form.CMDsystemSet.PerformClick())
            Assert.True(Sent(pty, "5:1:126:"))
            Assert.True(form.LBLzeroing.Visible)
            ' Unlike the frames written by Put16, the 35 frame is high byte first: reference 2900,
            ' measuring 2950, dark currents 5 and 6, and the maximum AU in thousandths (2500 →
            ' 2.5). The frame ends with 1.
            pty.SendFrame(form.SerialPort1, {35, 2900 >> 8, 2900 And 255, 2950 >> 8, 2950 And 255, 0, 5, 0, 6, 2500 >> 8, 2500 And 255, 1})
            Assert.Equal("Ref. Signal Reference Ch.: 2900", form.LBLrefSignalRefsCh.Text)
            Assert.Equal("Ref. Signal Measuring Ch.: 2950", form.LBLrefSignalMeasCh.Text)
            Assert.Equal("Dark Current Ref. Ch.: 5", form.LBLdarkCurrentCh2.Text)
            Assert.Equal("Dark Current Meas. Ch.: 6", form.LBLdarkCurrentCh1.Text)
            Assert.Equal("2.5", form.LBLmaxRangeAU.Text)
            Assert.False(form.LBLzeroing.Visible)

            ' The raw reading 456 becomes sample 1 as 0.456. It is sent with decimals code 49:1
            ' and the raw value 456. The transmitter stub's Concentration divides code 1 by 1000.
            pty.SendFrame(form.SerialPort1, SerialLineTests.MeasurementFrame(0, 456, 3000, 3100))
            Answering("Yes", Sub() form.CMDreadSample1.PerformClick())
            Assert.True(Sent(pty, "49:1:126:12:456"))
            Dim tenths As Byte() = SerialLineTests.MeasurementFrame(0, 1000, 3000, 3100)
            ' Byte 13 is the decimals byte. With 4 there, a raw 1000 reads as 100.0. It is sent as
            ' 10000 with 50:2, and the stub divides code 2 by 100.
            tenths(13) = 4
            pty.SendFrame(form.SerialPort1, tenths)
            Answering("Yes", Sub() form.CMDreadSample2.PerformClick())
            Assert.True(Sent(pty, "50:2:126:13:10000"))
            Dim counts As Byte() = SerialLineTests.MeasurementFrame(0, 700, 3000, 3100)
            ' With decimals 0 the raw reading is whole counts: 700 is sent as 7000 with 51:3, and
            ' the stub divides code 3 by 10.
            counts(13) = 0
            pty.SendFrame(form.SerialPort1, counts)
            Answering("Yes", Sub() form.CMDreadSample3.PerformClick())
            Assert.True(Sent(pty, "51:3:126:14:7000"))
            Assert.Equal({0.456D, 100D, 700D}, {form.NUDsample1.Value, form.NUDsample2.Value, form.NUDsample3.Value})

            pty.Unplug()
            Assert.Equal("Error", Answering("OK", Sub() Answering("Yes", Sub() form.CMDsystemSet.PerformClick())))
            ' A zeroing that fails must not leave the zeroing label showing.
            Assert.False(form.LBLzeroing.Visible)
        End Using
    End Sub

    ' Maximum range with its concentrations, a concentration, AU and transmission modes; in
    ' AU mode a 35 frame's maximum AU becomes the maximum range.
    <Fact>
    Public Sub CalibrationSendsRangeConcentrationsAndModes()
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = Expert(pty)
            form.CMDcalMenu.PerformClick()
            form.NUDsetMaxRange.Value = 300
            ' The four concentration points are set to 25, 60, 85 and 100 % of the new maximum, in
            ' tenths. For 300 that gives 75, 180, 255 and 300, sent as 750, 1800, 2550 and 3000.
            ' Code 6 then carries the maximum itself.
            Assert.True(Sent(pty, "24:750:126:25:1800:126:26:2550:126:27:3000:126:6:300:126:"))
            form.NUDconcentr1.Value = 60
            Assert.True(Sent(pty, "24:600:126:"))

            form.CHBXmeasureAU.Checked = True
            Assert.True(Sent(pty, "23:1:126:"))
            Assert.Equal("AU", form.LBLUnitDisplay.Text)
            ' In AU mode the maximum AU of a 35 frame, 2200 thousandths, becomes the maximum
            ' range, 2.2. Leaving AU mode brings back 300.
            pty.SendFrame(form.SerialPort1, {35, 2900 >> 8, 2900 And 255, 2950 >> 8, 2950 And 255, 0, 5, 0, 6, 2200 >> 8, 2200 And 255, 1})
            Assert.Equal(2.2D, form.NUDsetMaxRange.Value)
            form.CHBXmeasureAU.Checked = False
            Assert.True(Sent(pty, "23:0:126:"))
            Assert.Equal(300D, form.NUDsetMaxRange.Value)

            form.RDBSingleWavelenght.Checked = True
            form.CHBXmeasureTransmission.Checked = True
            ' Transmission mode puts the range to 100 % (1000 in tenths) and the maximum to 100,
            ' then sends unit mode 23:2.
            Assert.True(Sent(pty, "28:1000:126:"))
            Assert.True(Sent(pty, "6:100:126:23:2:126:"))
            Assert.Equal("%", form.LBLUnitDisplay.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HardwareSettingsReachTheTransmitter()
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = Expert(pty)
            form.CMDhardwareSettings.PerformClick()
            Assert.True(form.GroupBox1.Visible)
            form.RDBscatteredLight.Checked = True
            Assert.True(Sent(pty, "29:3:126:"))
            form.NUDadjustMeasChSignal.Value = 120
            form.NUDadjustRefChSignal.Value = 130
            form.NUDlampVoltage.Value = 140
            ' The three values go out in the order 17 (measuring channel), 18 (reference channel),
            ' 16 (lamp voltage), whatever order they were set in.
            Assert.True(Sent(pty, "17:120:126:18:130:126:16:140:126:"))
            form.RDB_VisLamp.Checked = True
            ' Choosing the VIS lamp sends the lamp code and then a lamp voltage of 0.
            Assert.True(Sent(pty, "47:1:126:16:0:126:"))
            form.RDB_4to20.Checked = True
            Assert.True(Sent(pty, "21:4:126:"))
            form.RDB_AOonError22mA.Checked = True
            Assert.True(Sent(pty, "22:22:126:"))
            form.CBXsetAO_4mA.Checked = True
            Assert.True(Sent(pty, "31:4:126:"))
            form.NUD_AOzero.Value = -10
            ' The analog zero goes out as 127 plus the value: −10 → 117.
            Assert.True(Sent(pty, "20:117:126:"))
            form.CBXsetAO_20mA.Checked = True
            ' Checking the 20 mA box first sends 31:0, clearing the 4 mA calibration, then 31:20.
            Assert.True(Sent(pty, "31:0:126:31:20:126:"))
            form.NUD_AOspan.Value = 0.5D
            ' A span of 0.5 is raised to 0.75, and it goes out in thousandths as 750.
            Assert.True(Sent(pty, "19:750:126:"))
            Assert.Equal(0.75D, form.NUD_AOspan.Value)

            form.CMDhardwareTest.PerformClick()
            form.RDBSysFail.Checked = True
            Assert.True(Sent(pty, "39:0:126:"))
            form.NUDcleaningIntervall.Value = 100
            form.NUDcleaningDuration.Value = 40
            form.NUDcleaningDelay.Value = 20
            Assert.True(Sent(pty, "40:100:126:41:40:126:42:20:126:"))
            form.NUD_SetErrorMeasAU.Value = 3
            ' The error AU limit goes out in tenths, 3 → 30; only that prefix is matched.
            Assert.True(Sent(pty, "53:30"))
            ' Erasing is sent only after Yes, never after No.
            Answering("No", Sub() form.CMDeraseEEprom.PerformClick())
            Assert.False(Sent(pty, "44:1:126:"))
            Answering("Yes", Sub() form.CMDeraseEEprom.PerformClick())
            Assert.True(Sent(pty, "44:1:126:"))

            ' The new mode goes out from the button checked and the one cleared; each failure is told.
            pty.Unplug()
            Assert.Equal("Error", Answering("OK", Sub() Answering("OK", Sub() form.RDBdualWavelength.Checked = True)))
        End Using
    End Sub

    <Fact>
    Public Sub HardwareTestSetsOutputsAndReturnClearsThem()
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = Expert(pty)
            form.CMDhardwareSettings.PerformClick()
            form.CMDhardwareTest.PerformClick()
            Assert.True(form.GroupBox6.Visible)
            form.ChBX_AOtest.Checked = True
            ' Value 8 on code 31 is the analog output test, which the transmitter stub reports as
            ' "test".
            Assert.True(Sent(pty, "31:8:126:"))
            form.NUD_AOtestValue.Value = 2000
            Assert.True(Sent(pty, "43:2000:126:"))
            form.ChBX_Rel_1_on.Checked = True
            Assert.True(Sent(pty, "45:1:126:"))
            form.ChBX_Rel_2_off.Checked = True
            Assert.True(Sent(pty, "46:0:126:"))

            form.CMDreturnHardwareSettings.PerformClick()
            ' Returning sends 31:0 to put the analog output back to normal and 3 to both relays.
            ' The stub treats any relay value other than 0 or 1 as normal. The test checkboxes are
            ' cleared as well.
            Assert.True(Sent(pty, "31:0:126:45:3:126:46:3:126:"))
            Assert.True(form.GroupBox1.Visible)
            Assert.False(form.ChBX_Rel_1_on.Checked Or form.ChBX_Rel_2_off.Checked Or form.ChBX_AOtest.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub MeasuringScreenShowsTheSettingsAndBasicSettingsReturns()
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = SerialLineTests.Connected(pty)
            SerialLineTests.GetSettings(pty, form)
            ' The shown value is in hundredths, so 7000 is 70.00. That is above the setpoint of 60
            ' plus a hysteresis of 1.5, so the alarm label reads on.
            pty.SendFrame(form.SerialPort1, SerialLineTests.MeasurementFrame(7000, 456, 3000, 3100))
            form.CMDaccessMesuringScreen.PerformClick()
            Assert.True(form.GroupBox5.Visible)
            Assert.False(form.GroupBox3.Visible)
            ' These are the values of the settings just read (range 123.4, unit "ppm " with its
            ' padding, damping 7, setpoint 60, hysteresis 1.5). They match the values the save
            ' test finds in the file.
            Assert.Equal({"0 - 123.4", "ppm ", "7", "60", "1.5"}, {form.LBLRange3.Text, form.LBLunit3.Text, form.LBLDamp3.Text, form.LBLSetpt3.Text, form.LBLHyst3.Text})
            Assert.Equal("Setpoint Relay:  Alarm on!", form.LBLalarmStatus.Text)
            Assert.Equal("System Health OK!", form.LBLsystemFail.Text)
            Assert.True(form.LBLphotometry.Visible)

            form.CMDbasicSettings.PerformClick()
            Assert.True(form.GroupBox3.Visible)
            Assert.False(form.GroupBox5.Visible)
        End Using
    End Sub

    ' Without saving or applying a Yes/No question, where No keeps the window; after
    ' Apply or Save no question; every close sends 38.
    <Fact>
    Public Sub ClosingAsksUnlessSavedOrApplied()
        Using pty As New Pty(SerialLineTests.PortLink)
            Dim form As Form1 = SerialLineTests.Connected(pty)
            ' No must leave the window open and visible. The caption is the form's own title.
            Assert.Equal(form.Text, Answering("No", Sub() form.Close()))
            Assert.True(form.Visible)
            Assert.Equal(form.Text, Answering("Yes", Sub() form.Close()))
            Assert.True(form.IsDisposed)
            ' Each close is expected to send 38:1. The transmitter stub stops sending measurements
            ' on code 38.
            Assert.True(Sent(pty, "38:1:126:"))

            form = SerialLineTests.Connected(pty)
            SerialLineTests.GetSettings(pty, form)
            form.CMDapplySettings.PerformClick()
            ' A null caption means no dialog with a Yes button opened within the action, so a
            ' successful Apply closes without asking.
            Assert.Null(Answering("Yes", Sub() form.Close()))
            Assert.True(form.IsDisposed)
            Assert.True(Sent(pty, "38:1:126:"))

            form = SerialLineTests.Connected(pty)
            SerialLineTests.GetSettings(pty, form)
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "c1-close-test.txt")
            IO.File.Delete(file)
            Answering("Save", Sub() form.CMDsafeToFile.PerformClick(), file)
            ' After a save the close is again without a question; this case checks only that the
            ' form is disposed.
            Assert.Null(Answering("Yes", Sub() form.Close()))
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    ' The alarm keeps its state inside setpoint ± hysteresis (60 ± 1.5) and switches outside it.
    <Fact>
    Public Sub AlarmSwitchesOnlyOutsideTheHysteresisBand()
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = SerialLineTests.Connected(pty)
            SerialLineTests.GetSettings(pty, form)
            Dim alarmAfter = Function(value As Integer)
                                 pty.SendFrame(form.SerialPort1, SerialLineTests.MeasurementFrame(value, 456, 3000, 3100))
                                 Return form.LBLalarmStatus.Text
                             End Function
            Const AlarmOn As String = "Setpoint Relay:  Alarm on!", AlarmOff As String = "Setpoint Relay:  Alarm off!"
            ' Values are in hundredths against the band 58.5 to 61.5. 61.60 switches on, and 58.60
            ' is inside the band, so it stays on. 58.40 switches off, 61.40 stays off, and 61.51
            ' switches on again.
            Assert.Equal(AlarmOn, alarmAfter(6160))
            Assert.Equal(AlarmOn, alarmAfter(5860))
            Assert.Equal(AlarmOff, alarmAfter(5840))
            Assert.Equal(AlarmOff, alarmAfter(6140))
            Assert.Equal(AlarmOn, alarmAfter(6151))
        End Using
    End Sub

    ' A channel signal below 4 is a system fail; in single wavelength mode only the reference
    ' channel counts.
    <Fact>
    Public Sub SystemFailsBelowFourCountsOnAChannelThatCounts()
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = SerialLineTests.Connected(pty)
            SerialLineTests.GetSettings(pty, form)
            Dim stateAfter = Function(measCh As Integer, refCh As Integer)
                                 ' The third and fourth arguments are the measuring and reference
                                 ' channel signals, in that order.
                                 pty.SendFrame(form.SerialPort1, SerialLineTests.MeasurementFrame(0, 456, measCh, refCh))
                                 Return form.LBLsystemFail.Text
                             End Function
            Const Fail As String = "System Fail, Transmission Low!", Healthy As String = "System Health OK!"
            ' Exactly 4 on both channels is still healthy; only values below 4 fail.
            Assert.Equal(Healthy, stateAfter(4, 4))
            Assert.Equal(Fail, stateAfter(3, 4))
            Assert.Equal(Fail, stateAfter(4, 3))

            form.RDBSingleWavelenght.Checked = True
            Assert.Equal(Healthy, stateAfter(0, 4))
            ' In single wavelength mode a measuring signal of 0 passes. A reference signal of 3
            ' fails even with a measuring signal of 4000.
            Assert.Equal(Fail, stateAfter(4000, 3))
        End Using
    End Sub

End Class
