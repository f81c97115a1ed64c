' Sends sample and measuring-mode settings to a device over SerialPort1, unlocks hidden menu
' buttons from an access code, and saves or loads the whole settings set as a colon-separated text
' file. Every device command is the text "<command>:<value>:126:", followed by raising DTR and
' RTS. Saving builds a 47-field line in TBXsettings and writes it to disk. Loading splits a file
' at the same field positions and puts the values back into controls and form-level fields.
' Assigning control values during a load raises their change handlers, so a load can also send
' settings to the device.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Scales the sample value into a whole number that fits the device range, then sends two
    ''' commands. Command 51 carries a range code and command 14 carries the scaled value. Example:
    ''' 500 falls in the middle band, so the code is 2 and the multiplier 100, giving "51:2:126:"
    ''' and then "14:50000:126:". A value of 1500 gives code 3 and 15000.
    ''' </summary>
    Private Sub NUDsample3_ValueChanged(sender As Object, e As EventArgs) Handles NUDsample3.ValueChanged

        Dim faktor1 As Integer
        Dim faktor2 As Byte

        ' When the port is closed, nothing is clamped or sent, and only the label colours below
        ' are updated.
        If SerialPort1.IsOpen = False Then
        Else
            ' Setting Value to a different number raises this handler again from inside itself, so
            ' the nested call sends its commands for 2000 before this call goes on.
            If NUDsample3.Value > 2000 Then NUDsample3.Value = 2000
            Sample3 = NUDsample3.Value

            ' The three bands cover every value: up to 65 multiplies by 1000, above 65 up to 650
            ' by 100, and above 650 by 10. With these bands, 65 maps to 65000 and 66 maps to 6600.
            If Sample3 <= 65 Then
                faktor1 = 1000
                faktor2 = 1
            End If

            If Sample3 > 65 AndAlso Sample3 <= 650 Then
                faktor1 = 100
                faktor2 = 2
            End If

            If Sample3 > 650 Then
                faktor1 = 10
                faktor2 = 3
            End If

            Sample3 = NUDsample3.Value
            Sample3 = Sample3 * faktor1
            If Sample3 > 65000 Then Sample3 = 65000


            Try
                Dim SettingsArray0(5) As String
                Dim vorzeichen0, msg0 As String

                ' faktor2 becomes its digit text here, so the first message is "51:1:126:",
                ' "51:2:126:" or "51:3:126:".
                SettingsArray0 = New String() {"51", ":", faktor2, ":", "126", ":"}
                vorzeichen0 = SettingsArray0(0) & SettingsArray0(1) & SettingsArray0(2) & SettingsArray0(3) & SettingsArray0(4) & SettingsArray0(5)
                msg0 = vorzeichen0
                SerialPort1.Write(msg0)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception
                ShowSendError(ex)
            End Try


            ' A failure on either write is shown, and the other write is still attempted.
            Try
                Dim vorzeichen1, msg1 As String

                ' SettingsArray1 is a form-level field, so this overwrites whatever the last save,
                ' load or send left in it.
                SettingsArray1 = New String() {"14", ":", Sample3, ":", "126", ":"}
                vorzeichen1 = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                msg1 = vorzeichen1
                SerialPort1.Write(msg1)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception
                ShowSendError(ex)
            End Try
        End If

        ' The colours show only whether the port is open. A failed write above does not turn the
        ' labels red.
        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub


    ''' <summary>
    ''' Copies the last raw measuring value into sample 3 after the user confirms.
    ''' </summary>
    Private Sub CMDreadSample3_Click(sender As Object, e As EventArgs) Handles CMDreadSample3.Click

        If MessageBox.Show(ProceedText, "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub

        CMDreadSample3.BackColor = Color.Indigo

        ' ReceivedRawMeasuringValue holds whatever value was last received; this handler does not
        ' request a new one.
        Sample3 = ReceivedRawMeasuringValue

        ' Assigning the control raises NUDsample3_ValueChanged, which scales the value and sends
        ' it when the port is open. A value outside the control's Minimum to Maximum throws
        ' instead.
        NUDsample3.Value = Sample3

    End Sub


    ''' <summary>
    ''' Same scaling and two-command send as sample 3, with command 52 for the range code and 15 for
    ''' the scaled value. Example: 30 gives code 1 and 30000, so "52:1:126:" and then
    ''' "15:30000:126:" are sent.
    ''' </summary>
    Private Sub NUDsample4_ValueChanged(sender As Object, e As EventArgs) Handles NUDsample4.ValueChanged

        Dim faktor1 As Integer
        Dim faktor2 As Byte


        If SerialPort1.IsOpen = False Then
        Else
            ' Changing Value here re-enters this handler with 2000 before the rest of this call
            ' runs.
            If NUDsample4.Value > 2000 Then NUDsample4.Value = 2000
            Sample4 = NUDsample4.Value

            If Sample4 <= 65 Then
                faktor1 = 1000
                faktor2 = 1
            End If

            If Sample4 > 65 AndAlso Sample4 <= 650 Then
                faktor1 = 100
                faktor2 = 2
            End If

            If Sample4 > 650 Then
                faktor1 = 10
                faktor2 = 3
            End If

            Sample4 = NUDsample4.Value
            Sample4 = Sample4 * faktor1
            If Sample4 > 65000 Then Sample4 = 65000


            Try
                Dim SettingsArray0(5) As String
                Dim vorzeichen0, msg0 As String

                SettingsArray0 = New String() {"52", ":", faktor2, ":", "126", ":"}
                vorzeichen0 = SettingsArray0(0) & SettingsArray0(1) & SettingsArray0(2) & SettingsArray0(3) & SettingsArray0(4) & SettingsArray0(5)
                msg0 = vorzeichen0
                SerialPort1.Write(msg0)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception
                ShowSendError(ex)
            End Try


            Try
                Dim vorzeichen1, msg1 As String

                ' The value sent is the scaled Sample4, capped at 65000, not the raw control
                ' value.
                SettingsArray1 = New String() {"15", ":", Sample4, ":", "126", ":"}
                vorzeichen1 = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                msg1 = vorzeichen1
                SerialPort1.Write(msg1)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception
                ShowSendError(ex)
            End Try
        End If

        ' Same colour update as the other handlers: red when the port is closed, white when it is
        ' open.
        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub


    ''' <summary>
    ''' After confirmation, stores the last raw measuring value as sample 4 and shows it. The
    ''' control assignment then triggers NUDsample4_ValueChanged to send it.
    ''' </summary>
    Private Sub CMDreadSample4_Click(sender As Object, e As EventArgs) Handles CMDreadSample4.Click

        If MessageBox.Show(ProceedText, "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub

        CMDreadSample4.BackColor = Color.Indigo

        Sample4 = ReceivedRawMeasuringValue

        NUDsample4.Value = Sample4

    End Sub


    ''' <summary>
    ''' Passwort changes only when Return is pressed, but the comparisons run on every key press
    ''' against the last stored code. After a match, both the box and Passwort are cleared, so the
    ''' next key press finds nothing to match.
    ''' </summary>
    Sub TBXfactoryAccessCode_KeyDown(sender As Object, e As KeyEventArgs) Handles TBXfactoryAccessCode.KeyDown

        If e.KeyCode = Keys.Return Then Passwort = TBXfactoryAccessCode.Text

        ' One code reveals only the calibration menu button. The second code below reveals that
        ' button and the hardware settings button. Buttons are only shown here, never hidden.
        If Passwort = "1212" Then
            CMDcalMenu.Show()
            TBXfactoryAccessCode.Text = ""
            Passwort = ""
        End If

        If Passwort = "101010" Then
            CMDcalMenu.Show()
            CMDhardwareSettings.Show()
            TBXfactoryAccessCode.Text = ""
            Passwort = ""
        End If

    End Sub


    ''' <summary>
    ''' Compares the box text directly, so no Return key is needed, and clears it on a match just as
    ''' the key handler does.
    ''' </summary>
    Private Sub CMDfactoryAccess_Click(sender As Object, e As EventArgs) Handles CMDfactoryAccess.Click

        Passwort = TBXfactoryAccessCode.Text

        If Passwort = "1212" Then
            CMDcalMenu.Show()
            TBXfactoryAccessCode.Text = ""
            Passwort = ""
        End If

        If Passwort = "101010" Then
            CMDcalMenu.Show()
            CMDhardwareSettings.Show()
            TBXfactoryAccessCode.Text = ""
            Passwort = ""
        End If

    End Sub


    ''' <summary>
    ''' Collects every setting into one colon-separated line and lets the user choose a file to
    ''' write it to. TBXsettings serves only as a staging buffer and is empty again when the method
    ''' ends.
    ''' </summary>
    Private Sub CMDsafeToFile_Click(sender As Object, e As EventArgs) Handles CMDsafeToFile.Click


        TBXsettings.Clear()

        ' Each radio button and checkbox becomes 1 or 0 so it fits in the text line.
        ' CMDreadFromFile_Click reverses this mapping.
        If RDBSingleWavelenght.Checked = True Then RDB1 = 1 Else RDB1 = 0
        If RDBdualWavelength.Checked = True Then RDB2 = 1 Else RDB2 = 0
        If RDBscatteredLight.Checked = True Then RDB3 = 1 Else RDB3 = 0

        If RDB_0to20.Checked = True Then RDB4 = 1 Else RDB4 = 0
        If RDB_4to20.Checked = True Then RDB5 = 1 Else RDB5 = 0

        If RDB_AOonError2mA.Checked = True Then RDB6 = 1 Else RDB6 = 0
        If RDB_AOonError20mA.Checked = True Then RDB8 = 1 Else RDB8 = 0
        If RDB_AOonError22mA.Checked = True Then RDB7 = 1 Else RDB7 = 0

        If CHBXmeasureAU.Checked = True Then CHBX1 = 1 Else CHBX1 = 0
        If CHBXmeasureTransmission.Checked = True Then CHBX2 = 1 Else CHBX2 = 0

        ' The second line of each pair decides the final value. MarkerSystemFailORcleaning ends as
        ' 0 only when RDBSysFail is checked, and MarkerLedOrLamp ends as 0 only when RDB_IrLed is
        ' checked.
        If RDBcleaning.Checked = True Then MarkerSystemFailORcleaning = 1 Else MarkerSystemFailORcleaning = 0
        If RDBSysFail.Checked = True Then MarkerSystemFailORcleaning = 0 Else MarkerSystemFailORcleaning = 1

        If RDB_VisLamp.Checked = True Then MarkerLedOrLamp = 1 Else MarkerLedOrLamp = 0
        If RDB_IrLed.Checked = True Then MarkerLedOrLamp = 0 Else MarkerLedOrLamp = 1

        ' The array holds 47 values, each followed by ":", which makes 94 elements with indices 0
        ' to 93. The field order must match the indices read in CMDreadFromFile_Click. For
        ' example, RDB7 is at 22 and RDB8 at 35. A colon typed into TBXmeasuringUnit would shift
        ' every later field when the file is read back.
        SettingsArray1 = New String() {NUDsetMaxRange.Value, ":", TBXmeasuringUnit.Text, ":", NUDdamp.Value, ":", NUDoffset.Value, ":", NUDgain.Value, ":", NUDsetpoint.Value, ":", NUDhysterese.Value, ":", NUDadjustMeasChSignal.Value, ":", NUDadjustRefChSignal.Value,
                ":", NUDlampVoltage.Value, ":", NUD_AOzero.Value, ":", NUD_AOspan.Value, ":", RefChannelZeroSignal, ":", MeasChannelZeroSignal, ":", RefChDarkCurrent, ":", MeasChDarkCurrent, ":", RDB1, ":", RDB2, ":", RDB3, ":", RDB4, ":", RDB5, ":",
                RDB6, ":", RDB7, ":", NUDsetRange.Value, ":", CHBX1, ":", NUDsample1.Value, ":", NUDsample2.Value, ":", NUDsample3.Value, ":", NUDsample4.Value, ":", MaxRangeInAU, ":", CHBX2, ":", MarkerSystemFailORcleaning, ":", NUDcleaningIntervall.Value, ":",
                NUDcleaningDuration.Value, ":", NUDcleaningDelay.Value, ":", RDB8, ":", MarkerLedOrLamp, ":", NUDconcentr1.Value, ":", NUDconcentr2.Value, ":", NUDconcentr3.Value, ":", NUDconcentr4.Value, ":", RangeSwitch, ":", SampleSwitch1, ":", SampleSwitch2,
                ":", SampleSwitch3, ":", SampleSwitch4, ":", NUD_SetErrorMeasAU.Value, ":"}


        TBXsettings.Clear()

        ' Concatenates all 94 elements, so the text ends with a trailing colon. Numbers take their
        ' text form from the current culture, and CDec reads them back the same way.
        TBXsettings.Text = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5) & SettingsArray1(6) & SettingsArray1(7) & SettingsArray1(8) & SettingsArray1(9) & SettingsArray1(10) &
            SettingsArray1(11) & SettingsArray1(12) & SettingsArray1(13) & SettingsArray1(14) & SettingsArray1(15) & SettingsArray1(16) & SettingsArray1(17) & SettingsArray1(18) & SettingsArray1(19) & SettingsArray1(20) & SettingsArray1(21) & SettingsArray1(22) &
            SettingsArray1(23) & SettingsArray1(24) & SettingsArray1(25) & SettingsArray1(26) & SettingsArray1(27) & SettingsArray1(28) & SettingsArray1(29) & SettingsArray1(30) & SettingsArray1(31) & SettingsArray1(32) & SettingsArray1(33) & SettingsArray1(34) &
            SettingsArray1(35) & SettingsArray1(36) & SettingsArray1(37) & SettingsArray1(38) & SettingsArray1(39) & SettingsArray1(40) & SettingsArray1(41) & SettingsArray1(42) & SettingsArray1(43) & SettingsArray1(44) & SettingsArray1(45) & SettingsArray1(46) &
            SettingsArray1(47) & SettingsArray1(48) & SettingsArray1(49) & SettingsArray1(50) & SettingsArray1(51) & SettingsArray1(52) & SettingsArray1(53) & SettingsArray1(54) & SettingsArray1(55) & SettingsArray1(56) & SettingsArray1(57) & SettingsArray1(58) &
            SettingsArray1(59) & SettingsArray1(60) & SettingsArray1(61) & SettingsArray1(62) & SettingsArray1(63) & SettingsArray1(64) & SettingsArray1(65) & SettingsArray1(66) & SettingsArray1(67) & SettingsArray1(68) & SettingsArray1(69) & SettingsArray1(70) &
            SettingsArray1(71) & SettingsArray1(72) & SettingsArray1(73) & SettingsArray1(74) & SettingsArray1(75) & SettingsArray1(76) & SettingsArray1(77) & SettingsArray1(78) & SettingsArray1(79) & SettingsArray1(80) & SettingsArray1(81) & SettingsArray1(82) &
            SettingsArray1(83) & SettingsArray1(84) & SettingsArray1(85) & SettingsArray1(86) & SettingsArray1(87) & SettingsArray1(88) & SettingsArray1(89) & SettingsArray1(90) & SettingsArray1(91) & SettingsArray1(92) & SettingsArray1(93)


        Try


            ' These settings only preset the dialog; the user can choose any path.
            SaveFileDialog1.InitialDirectory = "C:\Cylenix_C1\"
            SaveFileDialog1.Filter =
                        "ConfigFiles |*.txt"
            SaveFileDialog1.FilterIndex = 1
            SaveFileDialog1.FileName = ""
            ' The dialog result is not checked. A cancel leaves FileName empty, and the resulting
            ' write exception is caught below, so no file is written and the marker stays.
            SaveFileDialog1.ShowDialog()

            Dim Pfad As String
            Dim files As String

            Pfad = SaveFileDialog1.FileName
            files = Pfad

            ' Write the entire content for the text file at once. 
            My.Computer.FileSystem.WriteAllText(files, TBXsettings.Text, False)
            ' Set only once the file is written.
            MarkerDataSafed = 1

        Catch ex As Exception
        End Try

        ' The buffer is cleared whether or not the write succeeded.
        TBXsettings.Clear()

    End Sub


    ''' <summary>
    ''' Loads a settings file chosen by the user and writes its fields into controls and form-level
    ''' fields. It then sends the AU maximum range to the device.
    ''' </summary>
    Private Sub CMDreadFromFile_Click(sender As Object, e As EventArgs) Handles CMDreadFromFile.Click

        TBXsettings.Clear()

        OpenFileDialog1.InitialDirectory = "C:\Cylenix_C1\"
        OpenFileDialog1.Filter = "ConfigFiles |*.txt"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""

        ' A cancelled dialog skips both the parse and the device send.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim settingsStream As IO.Stream = Nothing
            Try
                settingsStream = OpenFileDialog1.OpenFile
                If settingsStream IsNot Nothing Then
                    TBXsettings.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName)
                End If
                ' Formula aktualsieren. 
                MarkerUpdateConcentrations = 2

                ' The parsing runs only after a successful read. The text must hold at least 47
                ' colon-separated fields, or an index or conversion here throws to the Catch below.
                Dim tbxSetings As String = TBXsettings.Text
                ' Split on the trailing colon gives 48 parts, the last one empty. Only indices 0
                ' to 46 are read.
                Dim separateValues() As String = Split(tbxSetings, ":")
                ' Values are applied one by one. If a conversion or a control range check fails
                ' partway, the fields already assigned keep their new values and the rest keep
                ' their old ones. Assignments to sample controls and radio buttons also raise
                ' their change handlers, which send to the device when the port is open.
                NUDsetMaxRange.Value = CDec(separateValues(0))
                TBXmeasuringUnit.Text = separateValues(1)
                NUDdamp.Value = CDec(separateValues(2))
                NUDoffset.Value = CDec(separateValues(3))
                NUDgain.Value = CDec(separateValues(4))
                NUDsetpoint.Value = CDec(separateValues(5))
                NUDhysterese.Value = CDec(separateValues(6))
                RangeSwitch = CByte(separateValues(41))
                SampleSwitch1 = CByte(separateValues(42))
                SampleSwitch2 = CByte(separateValues(43))
                SampleSwitch3 = CByte(separateValues(44))
                SampleSwitch4 = CByte(separateValues(45))
                NUDadjustMeasChSignal.Value = CDec(separateValues(7))
                NUDadjustRefChSignal.Value = CDec(separateValues(8))
                NUDlampVoltage.Value = CDec(separateValues(9))
                NUD_AOzero.Value = CDec(separateValues(10))
                NUD_AOspan.Value = CDec(separateValues(11))
                RefChannelZeroSignal = CInt(separateValues(12))
                MeasChannelZeroSignal = CInt(separateValues(13))
                RefChDarkCurrent = CInt(separateValues(14))
                MeasChDarkCurrent = CInt(separateValues(15))
                RDB1 = CByte(separateValues(16))
                RDB2 = CByte(separateValues(17))
                RDB3 = CByte(separateValues(18))
                RDB4 = CByte(separateValues(19))
                RDB5 = CByte(separateValues(20))
                RDB6 = CByte(separateValues(21))
                RDB7 = CByte(separateValues(22))
                ' These fields are assigned the raw text and rely on implicit conversion. Text
                ' that does not convert throws into the Catch like the CDec calls above.
                NUDsetRange.Value = separateValues(23)
                NUDsample1.Value = separateValues(25)
                NUDsample2.Value = separateValues(26)
                NUDsample3.Value = separateValues(27)
                NUDsample4.Value = separateValues(28)
                MaxRangeInAU = separateValues(29)
                CHBX2 = separateValues(30)
                MarkerSystemFailORcleaning = separateValues(31)
                NUDcleaningIntervall.Value = separateValues(32)
                NUDcleaningDuration.Value = separateValues(33)
                NUDcleaningDelay.Value = separateValues(34)
                RDB8 = separateValues(35)
                MarkerLedOrLamp = separateValues(36)
                NUDconcentr1.Value = separateValues(37)
                NUDconcentr2.Value = separateValues(38)
                NUDconcentr3.Value = separateValues(39)
                NUDconcentr4.Value = separateValues(40)
                CHBX1 = CByte(separateValues(24))
                NUD_SetErrorMeasAU.Value = CDec(separateValues(46))

                ' A stored error level of 0 is replaced with 5, so a file without a usable error
                ' level still yields a nonzero level.
                If NUD_SetErrorMeasAU.Value = 0 Then NUD_SetErrorMeasAU.Value = 5
                ' Comparing with Nothing matches the type's default value, so a MaximumRange still
                ' at its default becomes 4000.
                If MaximumRange = Nothing Then MaximumRange = 4000

                ' Shows the loaded zero-signal and dark-current values, which have no input
                ' control of their own.
                LBLrefSignalRefsCh.Text = "Ref. Signal Reference Ch.: " & RefChannelZeroSignal
                LBLrefSignalMeasCh.Text = "Ref. Signal Measuring Ch.: " & MeasChannelZeroSignal
                LBLdarkCurrentCh2.Text = "Dark Current Ref. Ch.: " & RefChDarkCurrent
                LBLdarkCurrentCh1.Text = "Dark Current Meas. Ch.: " & MeasChDarkCurrent

                ' Each stored 1 checks its control and any other value unchecks it, reversing the
                ' 1/0 mapping used when saving.
                If RDB1 = 1 Then RDBSingleWavelenght.Checked = True Else RDBSingleWavelenght.Checked = False
                If RDB2 = 1 Then RDBdualWavelength.Checked = True Else RDBdualWavelength.Checked = False
                If RDB3 = 1 Then RDBscatteredLight.Checked = True Else RDBscatteredLight.Checked = False

                If RDB4 = 1 Then RDB_0to20.Checked = True Else RDB_0to20.Checked = False
                If RDB5 = 1 Then RDB_4to20.Checked = True Else RDB_4to20.Checked = False
                If RDB6 = 1 Then RDB_AOonError2mA.Checked = True Else RDB_AOonError2mA.Checked = False
                If RDB8 = 1 Then RDB_AOonError20mA.Checked = True Else RDB_AOonError20mA.Checked = False
                If RDB7 = 1 Then RDB_AOonError22mA.Checked = True Else RDB_AOonError22mA.Checked = False
                If CHBX1 = 1 Then CHBXmeasureAU.Checked = True Else CHBXmeasureAU.Checked = False
                If CHBX2 = 1 Then CHBXmeasureTransmission.Checked = True Else CHBXmeasureTransmission.Checked = False

                ' The second If overrides the first. A marker of 1 leaves cleaning checked and the
                ' cleaning panel shown, and any other value leaves cleaning unchecked and the
                ' panel hidden. A marker of 0 also checks RDBSysFail.
                If MarkerSystemFailORcleaning = 0 Then
                    RDBSysFail.Checked = True
                    TLPcleaningParameter.Hide()
                Else
                    RDBcleaning.Checked = False
                    TLPcleaningParameter.Show()
                End If
                If MarkerSystemFailORcleaning = 1 Then
                    RDBcleaning.Checked = True
                    TLPcleaningParameter.Show()
                Else
                    RDBcleaning.Checked = False
                    TLPcleaningParameter.Hide()
                End If

                If MarkerLedOrLamp = 1 Then RDB_VisLamp.Checked = True Else RDB_VisLamp.Checked = False
                If MarkerLedOrLamp = 0 Then RDB_IrLed.Checked = True Else RDB_IrLed.Checked = False

                ' Assigned last, so the file's lamp voltage stays in place whatever the handlers
                ' raised by the earlier assignments did.
                NUDlampVoltage.Value = CDec(separateValues(9))
            Catch ex As Exception
                ' Any read, index or conversion failure in the block above ends up in this
                ' message.
                MsgBox("Cannot read file from disk. Original error: " & ex.Message)
            Finally
                If settingsStream IsNot Nothing Then
                    settingsStream.Close()
                End If
            End Try

            ' Runs even if parsing failed, in which case it sends whatever MaxRangeInAU held
            ' before. With the port closed, Write throws, the exception is discarded, and the
            ' label is not updated.
            Try
                Dim vz1, msg1 As String

                ' Command 32 carries the AU maximum range, for example "32:<MaxRangeInAU>:126:".
                SettingsArray1 = New String() {"32", ":", MaxRangeInAU, ":", "126", ":"}
                vz1 = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                msg1 = vz1
                SerialPort1.Write(msg1)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
                LBLmaxRangeAU.Text = MaxRangeInAU
            Catch ex As Exception
            End Try

        End If

    End Sub


    ''' <summary>
    ''' Sends the measuring mode as command 29 whenever this radio button's state changes while the
    ''' port is open.
    ''' </summary>
    Private Sub RDBSingleWavelenght_CheckedChanged(sender As Object, e As EventArgs) Handles RDBSingleWavelenght.CheckedChanged

        If SerialPort1.IsOpen = False Then
        Else
            ' On uncheck this block is skipped, but the send below still runs with whatever
            ' MeasuringMode currently holds.
            If RDBSingleWavelenght.Checked = True Then
                MeasuringMode = 1

                CMDsystemSet.Show()
                TableLayoutPanel3.Show()
                CHBXmeasureAU.Show()
                TableLayoutPanel8.Show()
                CHBXmeasureTransmission.Show()
                LBLmaxRangeAU.Show()
                LBLmaxRangeInAU.Show()

                ' Single-wavelength mode hides the AU error-level setting and shows the AU and
                ' transmission options above.
                LBL_ErrorLevelMeasAU.Hide()
                NUD_SetErrorMeasAU.Hide()

            End If

            Try
                Dim vorzeichen1, msg1 As String

                SettingsArray1 = New String() {"29", ":", MeasuringMode, ":", "126", ":"}
                vorzeichen1 = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                msg1 = vorzeichen1
                SerialPort1.Write(msg1)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception
                ShowSendError(ex)
            End Try
        End If

        ' With the port closed, the mode is not sent and only the labels turn red.
        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If


    End Sub

End Class
