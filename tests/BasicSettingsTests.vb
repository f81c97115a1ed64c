Imports System.Reflection
Imports C1_Config_3._10

''' <summary>Basic settings, apply, save and read a settings file, expert access.</summary>
Public Class BasicSettingsTests

    Private Shared ReadOnly SettingsFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "c1-settings-test.txt")

    ''' <summary>
    ''' Each setting is checked through the command text it produces. The unit "ppb" goes out one
    ''' character code per command under codes 1 to 4, padded with a space: p = 112, p = 112, b =
    ''' 98, space = 32. Range, setpoint, gain and hysteresis go out as scaled integers. Only the
    ''' expected text is looked for, so other commands sent between them do not fail the test.
    ''' </summary>
    <Fact>
    Public Sub EachBasicSettingIsSentWithItsCode()
        ' Using disposes the form first and the pty last, in the reverse of the order they are
        ' listed.
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = SerialLineTests.Connected(pty)
            SerialLineTests.GetSettings(pty, form)
            form.TBXmeasuringUnit.Text = "ppb"
            ' Received is given the same text that Contains looks for, so the whole four-command
            ' run of the unit must have arrived.
            Assert.Contains("1:112:126:2:112:126:3:98:126:4:32:126:", pty.Received("1:112:126:2:112:126:3:98:126:4:32:126:"))
            form.NUDsetRange.Value = 80
            ' A range of 80 goes out in tenths, as 800, and only after the 48:0 command.
            Assert.Contains("48:0:126:28:800:126:", pty.Received("48:0:126:28:800:126:"))
            form.NUDdamp.Value = 0
            ' A damping of 0 is not sent as 0: the command carries 1, and the next assertion shows
            ' the control itself is raised to 1.
            Assert.Contains("7:1:126:", pty.Received("7:1:126:"))
            Assert.Equal(1D, form.NUDdamp.Value)
            form.NUDoffset.Value = -2.5D
            ' The offset goes out as (offset + 50) × 100: (−2.5 + 50) × 100 = 4750.
            Assert.Contains("8:4750:126:", pty.Received("8:4750:126:"))
            form.NUDgain.Value = 1.5D
            ' The gain goes out in thousandths, 1.5 → 1500. Only the code and value are matched,
            ' not the closing 126.
            Assert.Contains("9:1500", pty.Received("9:1500"))
            form.NUDsetpoint.Value = 75
            ' The setpoint goes out in tenths, 75 → 750, and the hysteresis in hundredths, 3 →
            ' 300.
            Assert.Contains("10:750:126:", pty.Received("10:750:126:"))
            form.NUDhysterese.Value = 3
            Assert.Contains("11:300:126:", pty.Received("11:300:126:"))

            pty.Unplug()
            ' Once the line is unplugged, the range change is expected to bring up two OK boxes,
            ' one for each nested Answering. The caption the outer call caught must be Error.
            Assert.Equal("Error", Answering("OK", Sub() Answering("OK", Sub() form.NUDsetRange.Value = 90)))
        End Using
    End Sub

    ' The range switch: a range up to 6500 goes out after 48:0 in tenths, and so does the setpoint;
    ' hysteresis goes out in hundredths; the range is held to the maximum range.
    <Fact>
    Public Sub RangeSwitchScalesRangeAndSetpoint()
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = SerialLineTests.Connected(pty)
            Dim frame As Byte() = SerialLineTests.SettingsFrame()
            ' This writes 6500 low byte first at indexes 16 and 17. That is where the transmitter
            ' stub's Put16 places code 6, the maximum range, for byte number 17.
            frame(16) = 6500 And 255 : frame(17) = 6500 >> 8
            form.CMDgetTransmitterSettings.PerformClick()
            ' The settings are fed by hand in the order the transmitter stub answers command 30:
            ' first the 28 frame of sample decimals, ending with 126, then the settings frame.
            pty.SendFrame(form.SerialPort1, {28, 1, 2, 3, 0, 126})
            pty.SendFrame(form.SerialPort1, frame)

            form.NUDsetRange.Value = 5000
            ' 5000 in tenths is 50000, which still fits the 16-bit range up to 65535 that the
            ' frames carry.
            Assert.Contains("48:0:126:28:50000:126:", pty.Received("48:0:126:28:50000:126:"))
            Assert.Equal(2, form.NUDhysterese.DecimalPlaces)
            form.NUDsetpoint.Value = 25.5D
            Assert.Contains("10:255", pty.Received("10:255"))
            form.NUDhysterese.Value = 2.25D
            Assert.Contains("11:225", pty.Received("11:225"))

            ' 7000 is above the maximum range of 6500. The control falls back to 6500, and it goes
            ' out as 65000.
            form.NUDsetRange.Value = 7000
            Assert.Equal(6500D, form.NUDsetRange.Value)
            Assert.Contains("28:65000", pty.Received("28:65000"))
        End Using
    End Sub

    <Fact>
    Public Sub ApplySendsZeroAndDarkSignalsThenStore()
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = SerialLineTests.Connected(pty)
            SerialLineTests.GetSettings(pty, form)
            form.CMDapplySettings.PerformClick()
            Assert.Contains("34:3000:126:35:3100:126:36:12:126:37:13:126:33:1:126:", pty.Received("33:1:126:"))
        End Using
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = SerialLineTests.Connected(pty)
            SerialLineTests.GetSettings(pty, form)
            ' Here Apply fails on the unplugged line. Closing afterwards is still expected to ask
            ' the question captioned with the window title. A failed Apply therefore does not
            ' count as applied, unlike in ClosingAsksUnlessSavedOrApplied. Answering No leaves the
            ' form for Using to dispose.
            pty.Unplug()
            Assert.Equal("Error", Answering("OK", Sub() form.CMDapplySettings.PerformClick()))
            Assert.Equal(form.Text, Answering("No", Sub() form.Close()))
        End Using
    End Sub

    ' The line holds the 47 fields in the file's order.
    <Fact>
    Public Sub SaveWritesThe47FieldLine()
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = SerialLineTests.Connected(pty)
            SerialLineTests.GetSettings(pty, form)
            ' The file is deleted first, so a file left by an earlier run cannot make the
            ' assertions pass.
            IO.File.Delete(SettingsFile)
            Answering("Save", Sub() form.CMDsafeToFile.PerformClick(), SettingsFile)

            Dim fields As String() = IO.File.ReadAllText(SettingsFile).Split(":"c)
            ' The line ends with a colon, so splitting 47 fields gives 48 parts, and the last one
            ' is empty.
            Assert.Equal(48, fields.Length)
            Assert.Equal("ppm ", fields(1))
            ' These are the 46 numeric fields. Index 1, the unit, and the empty part after the
            ' last colon are left out.
            Assert.Equal({500D, 7D, 2.5D, 1.25D, 60D, 1.5D, 150D, 160D, 200D, 10D, 1.2D, 3000D, 3100D, 12D, 13D,
                          0D, 1D, 0D, 1D, 0D, 1D, 0D, 123.4D, 0D, 0.3D, 45D, 600D, 1500D, 2.5D, 0D, 1D, 120D, 30D, 15D,
                          0D, 0D, 100D, 200D, 300D, 400D, 0D, 1D, 2D, 3D, 0D, 2.5D},
                         fields.Where(Function(f, i) i <> 1 AndAlso i < 47).Select(Function(f) CDec(f)))
        End Using
    End Sub

    ' Each field of the line reaches its own control, and 32 carries the AU maximum.
    <Fact>
    Public Sub ReadFromFileLoadsEveryControlAndSends32()
        ' Fields 12 to 15 (2900, 2950, 7, 8) are the reference and dark signals. The assertions
        ' below find them in labels, not in numeric controls.
        IO.File.WriteAllText(SettingsFile, "300:abc :12:-1.5:1.1:33.3:0.75:90:95:111:-5:0.9:2900:2950:7:8:1:0:0:1:0:0:1:150:0:" &
                             "0.2:0.5:0.8:1.1:2.2:0:1:90:20:25:0:1:40:90:130:150:0:1:1:1:1:3.5:")
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = SerialLineTests.Connected(pty)
            SerialLineTests.GetSettings(pty, form)
            Answering("Open", Sub() form.CMDreadFromFile.PerformClick(), SettingsFile)

            Assert.Contains("32:2.2:126:", pty.Received("32:2.2:126:"))
            Assert.Equal("abc ", form.TBXmeasuringUnit.Text)
            Assert.Equal({300D, 12D, -1.5D, 1.1D, 33.3D, 0.75D, 90D, 95D, 111D, -5D, 0.9D, 150D, 0.2D, 0.5D, 0.8D, 1.1D, 90D, 20D, 25D, 40D, 90D, 130D, 150D, 3.5D},
                         {form.NUDsetMaxRange.Value, form.NUDdamp.Value, form.NUDoffset.Value, form.NUDgain.Value, form.NUDsetpoint.Value, form.NUDhysterese.Value,
                          form.NUDadjustMeasChSignal.Value, form.NUDadjustRefChSignal.Value, form.NUDlampVoltage.Value, form.NUD_AOzero.Value, form.NUD_AOspan.Value,
                          form.NUDsetRange.Value, form.NUDsample1.Value, form.NUDsample2.Value, form.NUDsample3.Value, form.NUDsample4.Value,
                          form.NUDcleaningIntervall.Value, form.NUDcleaningDuration.Value, form.NUDcleaningDelay.Value,
                          form.NUDconcentr1.Value, form.NUDconcentr2.Value, form.NUDconcentr3.Value, form.NUDconcentr4.Value, form.NUD_SetErrorMeasAU.Value})
            ' Field 12 (2900) is shown as the reference signal of the reference channel, and field
            ' 15 (8) as the dark current of the measuring channel.
            Assert.Equal("Ref. Signal Reference Ch.: 2900", form.LBLrefSignalRefsCh.Text)
            Assert.Equal("Dark Current Meas. Ch.: 8", form.LBLdarkCurrentCh1.Text)
            Assert.True(form.RDBSingleWavelenght.Checked)
            Assert.True(form.RDB_0to20.Checked)
            Assert.True(form.RDB_AOonError22mA.Checked)
            Assert.False(form.CHBXmeasureAU.Checked)
            Assert.True(form.RDBcleaning.Checked)
            Assert.True(form.RDB_VisLamp.Checked)
            Assert.Equal("2.2", form.LBLmaxRangeAU.Text)

            ' A file cut short after three fields must bring up a message box inside the Open
            ' dialog's action. The outer Answering presses OK there, and only a non-null caption
            ' is required.
            IO.File.WriteAllText(SettingsFile, "300:abc :12:")
            Assert.NotNull(Answering("OK", Sub() Answering("Open", Sub() form.CMDreadFromFile.PerformClick(), SettingsFile)))
        End Using
    End Sub

    ' 1212 shows Calibration, 101010 also Hardware Settings, by Return or by the button;
    ' a wrong code shows nothing.
    <Fact>
    Public Sub AccessCodesRevealTheExpertMenus()
        ' OnKeyDown is protected on Control, so it is invoked by reflection. This raises the box's
        ' KeyDown handlers as a Return key press would.
        Dim pressReturn = Sub(box As TextBox) GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New KeyEventArgs(Keys.Return)})
        Using pty As New Pty(SerialLineTests.PortLink), form As Form1 = SerialLineTests.Connected(pty)
            SerialLineTests.GetSettings(pty, form)
            ' A wrong code is tried by both Return and the button, so neither path may reveal a
            ' menu.
            form.TBXfactoryAccessCode.Text = "1213"
            pressReturn(form.TBXfactoryAccessCode)
            form.CMDfactoryAccess.PerformClick()
            Assert.False(form.CMDcalMenu.Visible)
            Assert.False(form.CMDhardwareSettings.Visible)

            form.TBXfactoryAccessCode.Text = "1212"
            pressReturn(form.TBXfactoryAccessCode)
            Assert.True(form.CMDcalMenu.Visible)
            Assert.False(form.CMDhardwareSettings.Visible)
            ' The box is emptied after a right code.
            Assert.Equal("", form.TBXfactoryAccessCode.Text)

            form.TBXfactoryAccessCode.Text = "101010"
            form.CMDfactoryAccess.PerformClick()
            Assert.True(form.CMDhardwareSettings.Visible)
        End Using
    End Sub

End Class
