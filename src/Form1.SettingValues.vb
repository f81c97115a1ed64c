Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles every edit of the unit text box. When the port is open it pads the text to four
    ''' characters, shows it on the four chart labels and sends each character's code as its own
    ''' message, with ids 1 to 4. Whether or not the port is open, it then recolours the three
    ''' result labels to show the port state.
    ''' </summary>
    Private Sub TBXmeasuringUnit_TextChanged(sender As Object, e As EventArgs) Handles TBXmeasuringUnit.TextChanged

        ' The raw text is kept even when the port is closed, so the unit is remembered for a later
        ' transfer.
        UnitComplete = TBXmeasuringUnit.Text
        Dim u1 As Char
        Dim u2 As Char
        Dim u3 As Char
        Dim u4 As Char

        If (SerialPort1.IsOpen) Then

            Try
                ' An empty box becomes four spaces, so the length-4 branch below takes it and
                ' sends the space code (32) for all four positions.
                If UnitComplete = "" Then UnitComplete = "    "

                ' Text of one to three characters is padded with spaces to four. Text longer than
                ' four characters matches no branch, so u1 to u4 keep their default Char value and
                ' Asc gives 0 for each.
                Dim Length As Integer = UnitComplete.Length
                'classify the existing characters in the unit string
                If Length = 4 Then
                    u1 = UnitComplete(0)
                    u2 = UnitComplete(1)
                    u3 = UnitComplete(2)
                    u4 = UnitComplete(3)
                End If

                If Length = 3 Then
                    u1 = UnitComplete(0)
                    u2 = UnitComplete(1)
                    u3 = UnitComplete(2)
                    u4 = " "c
                End If

                If Length = 2 Then
                    u1 = UnitComplete(0)
                    u2 = UnitComplete(1)
                    u3 = " "c
                    u4 = " "c
                End If

                If Length = 1 Then
                    u1 = UnitComplete(0)
                    u2 = " "c
                    u3 = " "c
                    u4 = " "c
                End If

                'enter the unit characters also into the decoding chart
                LBL_Unit1.Text = UnitComplete
                ' All four labels get the full padded string, not one character each.
                LBL_Unit2.Text = UnitComplete
                LBL_Unit3.Text = UnitComplete
                LBL_Unit4.Text = UnitComplete

                'convert the letters to ansi code for SPI compatible transfer
                Dim uA1 As Byte = Asc(u1)
                ' Asc returns the character code, e.g. "m" gives 109. The result must fit in a
                ' Byte, so a character with a code above 255 throws here and ends up in the Catch
                ' below.
                Dim uA2 As Byte = Asc(u2)
                Dim uA3 As Byte = Asc(u3)
                Dim uA4 As Byte = Asc(u4)

                'transfer the ansi code character by character to the device

                SettingsArray1 = {"1", ":", uA1, ":", "126", ":"}
                ' Each message is six parts joined into "id:value:126:". For the unit "ppm " the
                ' first message is "1:112:126:".
                TransferUnit = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(TransferUnit)
                ' DTR and RTS are set after every write. Each send block in this file repeats this
                ' pattern.
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

                SettingsArray1 = {"2", ":", uA2, ":", "126", ":"}
                TransferUnit = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(TransferUnit)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

                SettingsArray1 = {"3", ":", uA3, ":", "126", ":"}
                TransferUnit = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(TransferUnit)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

                SettingsArray1 = {"4", ":", uA4, ":", "126", ":"}
                TransferUnit = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(TransferUnit)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
                ' A failure in any of the four writes skips the rest. Characters already sent stay
                ' on the device.
                ShowSendError(ex)
            End Try

        End If

        ' Red on the result labels means the port is closed and white means it is open. This check
        ' runs after the transfer block, so it also shows the state the port is in after any
        ' failed write.
        If Not (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Handles edits of the maximum range. It clamps the value to 1..20000, sets how finely it can
    ''' be stepped, copies it to MaximumRange and NUDsetRange, and resends and redisplays the four
    ''' concentration points. It then adjusts the limits of the hysteresis and setpoint controls for
    ''' the selected gas and sends the range to the device as id 6.
    ''' </summary>
    Private Sub NUDsetMaxRange_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDsetMaxRange.ValueChanged

        ' The marker is set to 3 on entry and to 1 after the send. Both values pass the checks
        ' below, so the concentration controls are always refreshed within this handler.
        MarkerUpdateConcentrations = 3

        '----------- ignore if serial port is not  open  ----

        If (SerialPort1.IsOpen) Then
            '---------------------------------------------------


            'set lower limit
            If NUDsetMaxRange.Value < 1 Then
                ' Assigning Value inside its own ValueChanged handler raises the event again. The
                ' nested call then runs the whole handler with the clamped value before this one
                ' continues.
                NUDsetMaxRange.Value = 1
            End If

            'set upper limit
            If NUDsetMaxRange.Value > 20000 Then
                NUDsetMaxRange.Value = 20000
            End If

            ' At 6500 and above the range steps in whole units. Below 6500 it steps in tenths, so
            ' 6499.9 shows one decimal and 6500 shows none.
            If NUDsetMaxRange.Value >= 6500 Then
                NUDsetMaxRange.DecimalPlaces = 0
                NUDsetMaxRange.Increment = 1
            End If
            '---------------------------------------------------

            If NUDsetMaxRange.Value < 6500 Then
                NUDsetMaxRange.DecimalPlaces = 1
                NUDsetMaxRange.Increment = 0.1D
            End If

            'transfer the new value to the vb variable which is used for the data transfer to the micro controller
            MaximumRange = NUDsetMaxRange.Value
            ' NUDsetRange receives the same value. Its Value must lie within its own Minimum and
            ' Maximum, or NumericUpDown rejects it.
            NUDsetRange.Value = MaximumRange

            ' Must follow the assignment of MaximumRange, because both concentration methods
            ' derive their values from it.
            Calculate_Transfer_ConcentrationValues()

            ' These checks are always true here, because the marker is 3 on entry; see the note
            ' above the first assignment.
            If MarkerUpdateConcentrations = 1 Then
                Update_ConcentrationValues()
            End If

            If MarkerUpdateConcentrations = 3 Then
                Update_ConcentrationValues()
            End If

            '-------------------------------------------------------
            ' adjustments for correct setting of other parametrs:
            '-------------------------------------------------------

            'alarm hysterese maximum
            'alarm setpoint decimals and increment

            '-------------------- gas 1 ----------------
            If RangeSwitch = 0 Then
                ' hysterese maximum = 20% of the range value
                NUDhysterese.Maximum = Convert.ToDouble(MaximumRange) * 0.2
                ' While RangeSwitch is 0, the setpoint shows two decimals.
                ' NUDsetpoint_ValueChanged changes this to one decimal as soon as the setpoint
                ' itself is edited.
                NUDsetpoint.DecimalPlaces = 2
                NUDsetpoint.Increment = 0.01D
            End If
            '-------------------------------------------------

            '--------------------- gas 2 ----------------
            If RangeSwitch = 1 Then
                ' hysterese maximum = 2% of the range value
                NUDhysterese.Maximum = Convert.ToDouble(MaximumRange) * 0.02
                ' A RangeSwitch value other than 0 or 1 leaves the hysteresis maximum and the
                ' setpoint formatting unchanged.
                NUDsetpoint.DecimalPlaces = 0
                NUDsetpoint.Increment = 1
            End If
            '-------------------------------------------------

            NUDsetpoint.Maximum = MaximumRange


            ' transfer the new values to the micro controller:
            ' definitions:
            '6 = maximum range
            '7 = dampening
            '8 = offset
            '9 = gain
            '10 = setpoint
            '11 =hysterese
            '12 = sample1
            '13 = sample2
            '-------------------------------------------------------
            '----------------------------------------------------------
            '----------- maximum range -------------------------------
            '----------------------------------------------------------

            ' transfer the value to the device: 
            Try

                ' Sends the range as "6:<value>:126:", e.g. "6:1000:126:" for a range of 1000.
                ' Only this handler sends id 6, as the note in
                ' Calculate_Transfer_ConcentrationValues says.
                SettingsArray1 = {"6", ":", MaximumRange, ":", "126", ":"}
                Dim test As String = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(test)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
                ' A failed send still reaches the marker reset and the label recolouring below.
                ShowSendError(ex)
            End Try

            ' The marker is left at 1 once the handler finishes.
            MarkerUpdateConcentrations = 1

        End If

        ' The closed-port colouring is applied even though all of the work above was skipped.
        If Not (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub

    '------- end mark range finding
    Private Sub Calculate_Transfer_ConcentrationValues()

        ' Convert.ToInt32 rounds a Decimal to the nearest even integer on a tie, so a range of 2.5
        ' gives 2 and 3.5 gives 4. Range1 here is the class field, not the local of the same name
        ' in Update_ConcentrationValues.
        Range1 = Convert.ToInt32(MaximumRange)

        ' Guarantees that the four derived points are never 0 or negative.
        If Range1 < 1 Then Range1 = 1

        '-------------------- tramsfer and concentration 1 ------------------

        Try
            '------------------------- definitions for unit trasnfer ---------------------
            '24 = concentrationunit 1
            '25 = concentrationunit 2
            '26 = concentrationunit 3
            '27 = concentrationunit 4
            ' definitions for data transfer to the device
            ' write the values into the array for data transfer (maximumRage will be tranfered in changed-trigger event)

            Concentration1 = Range1 * 0.25
            ' The four points are 25 %, 60 %, 85 % and 100 % of the range, sent with ids 24 to 27.
            ' For Range1 = 1000 they are 250, 600, 850 and 1000. Their text form comes from CStr
            ' of whatever type Concentration1 to Concentration4 have.
            SettingsArray1 = {"24", ":", CStr(Concentration1), ":", "126", ":"}
            ' This method writes without checking IsOpen. Its only caller here calls it from
            ' inside an IsOpen block.
            Dim test As String = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
            SerialPort1.Write(test)
            SerialPort1.DtrEnable = True
            SerialPort1.RtsEnable = True

            Concentration2 = Range1 * 0.6
            SettingsArray1 = {"25", ":", CStr(Concentration2), ":", "126", ":"}
            test = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
            SerialPort1.Write(test)
            SerialPort1.DtrEnable = True
            SerialPort1.RtsEnable = True

            Concentration3 = Range1 * 0.85
            SettingsArray1 = {"26", ":", CStr(Concentration3), ":", "126", ":"}
            test = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
            SerialPort1.Write(test)
            SerialPort1.DtrEnable = True
            SerialPort1.RtsEnable = True

            ' The fourth point is the range itself.
            Concentration4 = Range1
            SettingsArray1 = {"27", ":", CStr(Concentration4), ":", "126", ":"}
            test = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
            SerialPort1.Write(test)
            SerialPort1.DtrEnable = True
            SerialPort1.RtsEnable = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Puts the same four percentages of the range into the four concentration controls, as whole
    ''' numbers. Unlike the transfer method, it uses its own local Range1 and leaves the class field
    ''' alone.
    ''' </summary>
    Private Sub Update_ConcentrationValues()

        'transfer all current values to the numeric up down controls
        Dim Value1 As Integer
        ' Convert.ToInt32 rounds a tie to the nearest even integer, e.g. 12.5 becomes 12.
        Dim Range1 As Integer = Convert.ToInt32(MaximumRange)

        ' Keeps every displayed point at least 1 when the range rounds below 1.
        If Range1 < 1 Then Range1 = 1

        ' CInt also rounds a tie to the nearest even integer. For Range1 = 10 the points are 2
        ' (from 2.5), 6, 8 (from 8.5) and 10, which can differ from the unrounded values sent by
        ' Calculate_Transfer_ConcentrationValues.
        Value1 = CInt(Range1 * 0.25)
        ' Each control's bounds must admit its value, because NumericUpDown rejects a Value
        ' outside Minimum and Maximum and this method has no Try.
        NUDconcentr1.Value = Value1
        Value1 = CInt(Range1 * 0.6)
        NUDconcentr2.Value = Value1
        Value1 = CInt(Range1 * 0.85)
        NUDconcentr3.Value = Value1
        Value1 = Range1
        NUDconcentr4.Value = Value1

    End Sub

    ''' <summary>
    ''' Sends the damping as id 7. The lower limit of 1 is enforced even when the port is closed.
    ''' </summary>
    Private Sub NUDdamp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDdamp.ValueChanged

        '------------ validity checks for user entered values ---

        If NUDdamp.Value < 1 Then
            ' Resetting Value raises ValueChanged again, so the nested call sends the value 1.
            ' This call then continues and sends 1 a second time.
            NUDdamp.Value = 1
        End If

        '--------- ignore if serial port is not  open  ----

        If (SerialPort1.IsOpen) Then

            ' Convert.ToByte rounds to the nearest whole number and accepts only 0 to 255. This
            ' line is outside the Try.
            Damping = Convert.ToByte(NUDdamp.Value)
            ' The label shows the rounded value that is sent, not the control's raw value.
            LBLDamp3.Text = Damping

            Try
                ' With a damping of 5 the message is "7:5:126:". Errors in this send are ignored
                ' without notice.
                SettingsArray1 = {"7", ":", Damping, ":", "126", ":"}
                Dim test As String = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(test)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
            End Try

        End If

        If Not (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Sends the offset as id 8. The control's limits are reset to -50..50 on every change, and the
    ''' value is shifted so the device always receives a value of at least 0.
    ''' </summary>
    Private Sub NUDoffset_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDoffset.ValueChanged

        ' 5 Volts bedeuten: 26214
        ' 50 Volts bedeuten: 262144

        '-------------- set mask boundaries for values between + - 50 volts -------

        NUDoffset.Maximum = 50
        ' Lowering Minimum or Maximum also brings the current Value inside the new limits.
        NUDoffset.Minimum = -50

        '--------- ignore if serial port is not  open  ----
        If (SerialPort1.IsOpen) Then

            ' Maps -50..50 to 0..10000 in steps of 0.01. For example, -12.5 becomes (−12.5 + 50) ×
            ' 100 = 3750, and 0 becomes 5000.
            Offset = (Convert.ToDouble(NUDoffset.Value) + 50) * 100

            Try
                SettingsArray1 = {"8", ":", Offset, ":", "126", ":"}
                Dim test As String = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(test)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
            End Try

        End If

        If Not (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Sends the gain as id 9, in thousandths. The 0.5..2 limits are applied only while the port is
    ''' open.
    ''' </summary>
    Private Sub NUDgain_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDgain.ValueChanged

        '--------- ignore if serial port is not  open  ----
        If (SerialPort1.IsOpen) Then

            ' Both clamp assignments raise ValueChanged again, so the clamped value is sent by the
            ' nested call as well.
            If NUDgain.Value < 0.5 Then
                NUDgain.Value = 0.5D
            End If

            If NUDgain.Value > 2 Then
                NUDgain.Value = 2
            End If

            ' now since values are > 0 multiply by 1000
            Gain = NUDgain.Value * 1000

            Try
                ' The gain travels in thousandths, so 0.5..2 becomes 500..2000. For example, 1.25
                ' is sent as "9:1250:126:".
                SettingsArray1 = {"9", ":", Gain, ":", "126", ":"}
                Dim test As String = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(test)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
                ' Returns Gain to the control's unit after the send. If Write throws, this line is
                ' skipped and Gain keeps the ×1000 value.
                Gain = Gain / 1000

            Catch ex As Exception
            End Try

        End If

        If Not (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Sends the alarm setpoint as id 10. It is scaled by 10 for gas 1 and sent unchanged for gas
    ''' 2. It also sets the control's decimal places and step for the active gas.
    ''' </summary>
    Private Sub NUDsetpoint_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDsetpoint.ValueChanged

        '--------- ignore if serial port is not  open  ----

        If (SerialPort1.IsOpen) Then

            '------------------------
            Setpoint = NUDsetpoint.Value
            ' The label shows the value as entered, before any scaling.
            LBLSetpt3.Text = Setpoint

            '--------- gas 1
            If RangeSwitch = 0 Then
                ' For gas 1 the value is sent in tenths, e.g. 12.3 becomes 123. This overrides the
                ' two decimals set by the range handler, limiting the control to one decimal.
                Setpoint = Setpoint * 10
                NUDsetpoint.DecimalPlaces = 1
                NUDsetpoint.Increment = 0.1D
            End If

            '--------- gas 2 
            If RangeSwitch = 1 Then
                ' Gas 2 is sent as entered, and the control steps in whole units.
                Setpoint = Setpoint * 1
                NUDsetpoint.DecimalPlaces = 0
                NUDsetpoint.Increment = 1
            End If


            Try
                ' A RangeSwitch value other than 0 or 1 sends the setpoint unscaled, as for gas 2.
                SettingsArray1 = {"10", ":", Setpoint, ":", "126", ":"}
                Dim test As String = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(test)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
            End Try

        End If

        If Not (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Sends the hysteresis as id 11, in hundredths. Its maximum is set elsewhere in this file, by
    ''' the range handler, from the range and the active gas.
    ''' </summary>
    Private Sub NUDhysterese_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDhysterese.ValueChanged

        '------------ typical value 2 % of the max range  ---
        '-----------------------------------------------------

        '--------- ignore if serial port is not open  ----

        If (SerialPort1.IsOpen) Then

            Hysterese = NUDhysterese.Value
            ' The label shows the entered value, and the device receives it ×100. For example, 2.5
            ' is shown as 2.5 and sent as "11:250:126:".
            LBLHyst3.Text = Hysterese
            Hysterese = Hysterese * 100

            Try
                SettingsArray1 = {"11", ":", Hysterese, ":", "126", ":"}
                Dim test As String = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(test)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
            End Try

        End If

        If Not (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Sends the lamp voltage setting as id 16, as a whole number.
    ''' </summary>
    Private Sub NUDlampVoltage_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDlampVoltage.ValueChanged

        '--------- ignore if serial port is not  open  ----

        ' 5 Volts bedeuten: 26214
        ' 50 Volts bedeuten: 262144

        If (SerialPort1.IsOpen) Then

            ' Convert.ToInt32 rounds a tie to the nearest even integer, so 12.5 is sent as 12 and
            ' 13.5 as 14.
            GainLampVoltage = Convert.ToInt32(NUDlampVoltage.Value)

            Try
                SettingsArray1 = {"16", ":", GainLampVoltage, ":", "126", ":"}
                Dim test As String = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(test)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
            End Try

        End If

        If Not (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Sends the measuring channel signal adjustment as id 17. Values below 1 are raised to 1
    ''' before sending.
    ''' </summary>
    Private Sub NUDadjustMeasChSignal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDadjustMeasChSignal.ValueChanged

        '--------- ignore if serial port is not  open  ----

        If (SerialPort1.IsOpen) Then

            ' Raising the value refires ValueChanged, so the nested call sends 1 before this call
            ' continues and sends it again.
            If NUDadjustMeasChSignal.Value < 1 Then NUDadjustMeasChSignal.Value = 1

            ' Convert.ToByte limits the sent value to 0..255. A larger value throws here, outside
            ' the Try.
            GainMeasChSignal = Convert.ToByte(NUDadjustMeasChSignal.Value)

            Try
                SettingsArray1 = {"17", ":", GainMeasChSignal, ":", "126", ":"}
                Dim test As String = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(test)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
            End Try

        End If

        If Not (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Sends the reference channel signal adjustment as id 18, following the same steps and limits
    ''' as the measuring channel handler.
    ''' </summary>
    Private Sub NUDadjustRefChSignal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDadjustRefChSignal.ValueChanged

        '--------- ignore if serial port is not  open  ----

        If (SerialPort1.IsOpen) Then

            ' Raising the value refires ValueChanged, so the nested call sends 1 before this call
            ' continues.
            If NUDadjustRefChSignal.Value < 1 Then NUDadjustRefChSignal.Value = 1

            GainRefChSignal = Convert.ToByte(NUDadjustRefChSignal.Value)


            Try
                SettingsArray1 = {"18", ":", GainRefChSignal, ":", "126", ":"}
                Dim test As String = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(test)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
            End Try

        End If

        If Not (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Sends sample 1 as two messages. The first, id 49, gives a decimals code of 1, 2 or 3. The
    ''' second, id 12, gives the value scaled by 1000, 100 or 10 to match that code. Values are
    ''' capped at 2000 first.
    ''' </summary>
    Private Sub NUDsample1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDsample1.ValueChanged

        Dim Multipler1 As Integer
        Dim Decimals1 As Byte

        '------------ validity checks for user entered values ---

        '--------- ignore if serial port is not  open  ----

        If (SerialPort1.IsOpen) Then

            ' Capping refires ValueChanged, so the capped value is also sent by the nested call.
            If NUDsample1.Value > 2000 Then
                NUDsample1.Value = 2000
            End If

            Sample1 = NUDsample1.Value

            ' The three bands keep the scaled value at or below 65000. For example, 50 × 1000 =
            ' 50000 with code 1, 300 × 100 = 30000 with code 2, and 1500 × 10 = 15000 with code 3.
            ' A zero or negative value falls in the first band.
            If Sample1 <= 65 Then
                Multipler1 = 1000
                Decimals1 = 1
            End If

            If (Sample1 > 65) AndAlso (Sample1 <= 650) Then
                Multipler1 = 100
                Decimals1 = 2
            End If

            If Sample1 > 650 Then
                Multipler1 = 10
                Decimals1 = 3
            End If

            ' Reloads the unscaled value before multiplying, so the band tests above use the value
            ' as entered.
            Sample1 = NUDsample1.Value
            Sample1 = Sample1 * Multipler1

            '-------------------------------------------------------
            'transfer number of decimals and sensor signal values
            '-------------------------------------------------------

            Dim DecimalsArray() As String
            Dim test As String

            Try
                ' The decimals code is sent before the value, in its own Try, so a failure here
                ' does not stop the value message.
                DecimalsArray = {"49", ":", Decimals1, ":", "126", ":"}
                test = DecimalsArray(0) + DecimalsArray(1) + DecimalsArray(2) + DecimalsArray(3) + DecimalsArray(4) + DecimalsArray(5)
                SerialPort1.Write(test)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
                ShowSendError(ex)
            End Try

            Try
                ' For an entry of 12.5 the two messages are "49:1:126:" and "12:12500:126:".
                SettingsArray1 = {"12", ":", Sample1, ":", "126", ":"}
                test = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(test)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
                ShowSendError(ex)
            End Try

        End If

        If Not (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' After a Yes/No confirmation, marks the button and copies the last raw measuring value into
    ''' the sample 1 control.
    ''' </summary>
    Private Sub CMDreadSample1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDreadSample1.Click

        Dim choice As Integer

        choice = MessageBox.Show(ProceedText, "", MessageBoxButtons.YesNo)
        ' MessageBox.Show returns a DialogResult, which is stored as an Integer and compared with
        ' DialogResult.No. Any other answer continues.
        If choice = DialogResult.No Then Exit Sub

        ' The indigo colour is the only visible sign that this button has been used.
        CMDreadSample1.BackColor = Color.Indigo

        Sample1 = ReceivedRawMeasuringValue
        ' Setting the control fires NUDsample1_ValueChanged only if the value actually changes,
        ' and that handler does the capping, scaling and sending. The value must lie within the
        ' control's bounds, or NumericUpDown rejects it.
        NUDsample1.Value = Sample1

    End Sub

    ''' <summary>
    ''' Sends sample 2 the same way as sample 1. The decimals code goes as id 50 and the scaled
    ''' value as id 13, with the same bands and the same cap of 2000.
    ''' </summary>
    Private Sub NUDsample2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDsample2.ValueChanged

        Dim Multipler1 As Integer
        Dim Decimals1 As Byte

        '-------- validity checks for user entered values -------
        '
        '-------------------------------------------------------
        ' Until now the value Sample2 is 3 digit calibrating gas concentration
        ' also 3 digit Sensor signal
        ' now the number of decimals is determined as function of the sample 2 value !
        ' now methode is the similar than sample1: 
        ' check value Sample2 < 65, >65 < 650 and more.
        ' in these boundaries set the number of decimals to 1, 2 or 3

        '--------- ignore if serial port is not  open  ----

        If (SerialPort1.IsOpen) Then

            '-------------------------------------------------------------
            If NUDsample2.Value > 2000 Then
                ' Capping refires ValueChanged, so the capped value is sent by the nested call
                ' too.
                NUDsample2.Value = 2000
            End If

            Sample2 = NUDsample2.Value

            ' The same bands as for sample 1: 40 becomes 40000 with code 1, 500 becomes 50000 with
            ' code 2, and 800 becomes 8000 with code 3.
            If Sample2 <= 65 Then
                Multipler1 = 1000
                Decimals1 = 1
            End If

            If (Sample2 > 65) AndAlso (Sample2 <= 650) Then
                Multipler1 = 100
                Decimals1 = 2
            End If

            If Sample2 > 650 Then
                Multipler1 = 10
                Decimals1 = 3
            End If

            ' Reloads the unscaled value so the multiplier from the band tests applies to the
            ' entered value.
            Sample2 = NUDsample2.Value
            Sample2 = Sample2 * Multipler1

            '-------------------------------------------------------
            'transfer number of decimals and sensor signal values
            '-------------------------------------------------------

            Dim DecimalsArray() As String
            Dim test As String

            Try
                ' Sent separately from the value, so a failure in one Try still lets the other
                ' message be sent.
                DecimalsArray = {"50", ":", Decimals1, ":", "126", ":"}
                test = DecimalsArray(0) + DecimalsArray(1) + DecimalsArray(2) + DecimalsArray(3) + DecimalsArray(4) + DecimalsArray(5)
                SerialPort1.Write(test)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
                ShowSendError(ex)
            End Try

            Try
                SettingsArray1 = {"13", ":", Sample2, ":", "126", ":"}
                test = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(test)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
                ShowSendError(ex)
            End Try

        End If

        If Not (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.Red
            LBLmeasuringResult2AU.BackColor = Color.Red
            LBLUnitDisplay.BackColor = Color.Red
        End If

        If (SerialPort1.IsOpen) Then
            LBLmeasuringResult1.BackColor = Color.White
            LBLmeasuringResult2AU.BackColor = Color.White
            LBLUnitDisplay.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Copies the last raw measuring value into the sample 2 control after a Yes/No confirmation,
    ''' and marks the button.
    ''' </summary>
    Private Sub CMDreadSample2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDreadSample2.Click

        Dim choice As Integer

        choice = MessageBox.Show(ProceedText, "", MessageBoxButtons.YesNo)
        ' Only an explicit No cancels. The button colour and the value copy happen only after this
        ' check.
        If choice = DialogResult.No Then Exit Sub

        CMDreadSample2.BackColor = Color.Indigo

        Sample2 = ReceivedRawMeasuringValue
        ' The assignment starts NUDsample2_ValueChanged when the value differs, and that handler
        ' scales and sends it. The value must lie within the control's bounds, or NumericUpDown
        ' rejects it.
        NUDsample2.Value = Sample2

    End Sub

End Class
