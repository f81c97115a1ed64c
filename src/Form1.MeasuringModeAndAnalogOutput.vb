' Sends the operator's choices for measuring mode, AU or transmission display, measuring range,
' zeroing and analog output to the processor over SerialPort1, and reshapes the form to match.
' Each handler follows one pattern: when the port is open it updates a form-level field, joins
' "register:value:126:" into one string, writes it, then raises DTR and RTS. Several handlers set
' another control's Checked or Value, which runs that control's handler nested inside the first,
' so one click can send more than one register. Each handler ends by colouring the three result
' labels red when the port is closed and white when it is open.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs both when dual wavelength becomes selected and when it is cleared. When it is cleared,
    ''' MeasuringMode keeps the value it already holds and is sent again on register 29. With the
    ''' port closed, neither the mode nor the layout changes.
    ''' </summary>
    Private Sub RDBdualWavelength_CheckedChanged(sender As Object, e As EventArgs) Handles RDBdualWavelength.CheckedChanged

        Dim s As String

        If SerialPort1.IsOpen = True Then

            If RDBdualWavelength.Checked = True Then
                ' Mode 2 shows the AU checkbox and the AU range and error controls. If
                ' transmission was checked, clearing it here runs its handler, which restores the
                ' cached ranges and sends register 23 with 0.
                MeasuringMode = 2
                CHBXmeasureAU.Show()
                CMDsystemSet.Show()
                TableLayoutPanel3.Show()
                TableLayoutPanel8.Hide()
                LBLmaxRangeAU.Show()
                LBLmaxRangeInAU.Show()
                CHBXmeasureTransmission.Checked = False
                LBL_ErrorLevelMeasAU.Show()
                NUD_SetErrorMeasAU.Show()
            End If

            ' Any write failure is shown to the operator, and DTR and RTS are then left unset. The
            ' form keeps the new layout.
            Try
                ' MeasuringMode 2 gives the text "29:2:126:". Every write in this class uses the
                ' same six parts: register, separator, value, separator, 126, separator.
                SettingsArray1 = {"29", ":", CStr(MeasuringMode), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

            Catch ex As Exception
                ShowSendError(ex)
            End Try

        End If

        ' These two IsOpen checks read the port state after the write, not before it. The same red
        ' or white block closes every handler below.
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
    ''' Mode 3 hides both panels and every AU control, leaving only LBLmeasuringResult1 and the unit
    ''' label for the result. When the button is cleared, MeasuringMode is resent unchanged, as in
    ''' the dual-wavelength handler.
    ''' </summary>
    Private Sub RDBscatteredLight_CheckedChanged(sender As Object, e As EventArgs) Handles RDBscatteredLight.CheckedChanged

        Dim s As String

        If SerialPort1.IsOpen = True Then

            If RDBscatteredLight.Checked = True Then
                MeasuringMode = 3
                ' If AU or transmission is checked, clearing it runs its handler in the middle of
                ' this block; that handler shows controls and sends register 23 with 0 before this
                ' handler sends register 29.
                CHBXmeasureAU.Checked = False
                CMDsystemSet.Show()
                TableLayoutPanel3.Hide()
                TableLayoutPanel8.Hide()
                CHBXmeasureTransmission.Checked = False
                CHBXmeasureAU.Checked = False
                LBLmeasuringResult2AU.Hide()
                LBLmeasuringResult1.Show()
                LBLUnitDisplay.Show()
                LBLmaxRangeAU.Hide()
                LBLmaxRangeInAU.Hide()
                LBL_ErrorLevelMeasAU.Hide()
                NUD_SetErrorMeasAU.Hide()
            End If

            Try
                ' Mode 3 gives "29:3:126:".
                SettingsArray1 = {"29", ":", CStr(MeasuringMode), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception
                ShowSendError(ex)
            End Try

        End If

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
    ''' Register 22 carries AOonError. The three error buttons set it to 2, 20 or 22; for example 20
    ''' gives "22:20:126:". A cleared button still resends the current AOonError, so switching
    ''' buttons writes register 22 from both handlers.
    ''' </summary>
    Private Sub RDB_AOonError2mA_CheckedChanged(sender As Object, e As EventArgs) Handles RDB_AOonError2mA.CheckedChanged

        Dim s As String

        If SerialPort1.IsOpen = True Then

            If RDB_AOonError2mA.Checked = True Then AOonError = 2

            ' A failed write here is dropped with no message, unlike the mode and range handlers,
            ' which call ShowSendError.
            Try
                SettingsArray1 = {"22", ":", CStr(AOonError), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try

        End If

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
    ''' Same as the 2 mA handler, but checking sets AOonError to 20.
    ''' </summary>
    Private Sub RDB_AOonError20mA_CheckedChanged(sender As Object, e As EventArgs) Handles RDB_AOonError20mA.CheckedChanged

        Dim s As String

        If SerialPort1.IsOpen = True Then

            If RDB_AOonError20mA.Checked = True Then AOonError = 20

            Try
                SettingsArray1 = {"22", ":", CStr(AOonError), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try

        End If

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
    ''' Same as the 2 mA handler, but checking sets AOonError to 22.
    ''' </summary>
    Private Sub RDB_AOonError22mA_CheckedChanged(sender As Object, e As EventArgs) Handles RDB_AOonError22mA.CheckedChanged

        Dim s As String

        If SerialPort1.IsOpen = True Then

            If RDB_AOonError22mA.Checked = True Then AOonError = 22

            Try
                SettingsArray1 = {"22", ":", CStr(AOonError), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try

        End If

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
    ''' Clamps, scales and sends the measuring range as two registers: 48 carries RangeSwitch and 28
    ''' carries the range value.
    ''' </summary>
    Private Sub NUDsetRange_ValueChanged(sender As Object, e As EventArgs) Handles NUDsetRange.ValueChanged

        Dim s As String

        If SerialPort1.IsOpen = True Then

            ' Assigning Value raises ValueChanged again. The clamped value therefore runs through
            ' this whole handler in a nested call before this call goes on with the same value.
            If NUDsetRange.Value > MaximumRange Then NUDsetRange.Value = MaximumRange
            Range = NUDsetRange.Value
            NUDsetpoint.Maximum = Range
            ' The setpoint maximum and the label use the range as entered, before any scaling
            ' below.
            LBLRange3.Text = "0 - " & Range

            ' Above 6500 the range uses whole numbers. For example, 7000 gives RangeSwitch 1, a
            ' hysteresis maximum of 7000 × 0.02 = 140, and 7000 sent unscaled on register 28.
            If Range > 6500 Then
                RangeSwitch = 1 'measuring range will be switched into big range 6500
                NUDhysterese.Maximum = Range * 0.02
                NUDsetRange.DecimalPlaces = 0
                NUDsetRange.Increment = 1
                NUDhysterese.DecimalPlaces = 0
                NUDhysterese.Increment = 1
                NUDsetpoint.DecimalPlaces = 0
                NUDsetpoint.Increment = 1

            Else
                RangeSwitch = 0 'measuring range will be switched into small range 650
                ' At 6500 or below, the value is sent in tenths: 650.5 becomes 6505. The
                ' hysteresis maximum comes from that scaled value, 6505 × 0.2 = 1301. Range and
                ' setpoint then step by 0.1 and hysteresis by 0.01.
                Range = Range * 10
                NUDhysterese.Maximum = Range * 0.2
                NUDsetRange.DecimalPlaces = 1
                NUDsetRange.Increment = 0.1
                NUDhysterese.DecimalPlaces = 2
                NUDhysterese.Increment = 0.01
                NUDsetpoint.DecimalPlaces = 1
                NUDsetpoint.Increment = 0.1
            End If

            ' Register 48 is sent before register 28, each in its own Try. If the range-switch
            ' write fails, the range value is still attempted.
            Try
                Dim RangeSwitchArray As String() = {"48", ":", CStr(RangeSwitch), ":", "126", ":"}
                Dim RangeSwitchString As String = RangeSwitchArray(0) & RangeSwitchArray(1) & RangeSwitchArray(2) & RangeSwitchArray(3) & RangeSwitchArray(4) & RangeSwitchArray(5)
                SerialPort1.Write(RangeSwitchString)                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception
                ShowSendError(ex)
            End Try

            Try
                ' In the small range, Range here holds the ×10 value, not the control value.
                SettingsArray1 = {"28", ":", CStr(Range), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception
                ShowSendError(ex)
            End Try

            ' Undoes the ×10 scaling so Range again equals the control value. In the big range
            ' this assignment changes nothing.
            Range = NUDsetRange.Value

        End If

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
    ''' Switches between AU display (AUselector 1) and the normal unit display (0). It caches and
    ''' restores the two range controls around the switch and sends the selector on register 23.
    ''' </summary>
    Private Sub CHBXmeasureAU_CheckedChanged(sender As Object, e As EventArgs) Handles CHBXmeasureAU.CheckedChanged

        Dim s As String

        If SerialPort1.IsOpen = True Then

            ' NUDsetRange's handler clamps to MaximumRange, and this floor keeps that limit at 0.1
            ' or more.
            If MaximumRange < 0.1 Then MaximumRange = 0.1

            AUselector = 0
            If CHBXmeasureAU.Checked = True Then
                ' Transmission is cleared before the cache is taken. If it was on, its handler
                ' first puts its own cached values back into the range controls, so the cache
                ' saved here holds those values rather than the transmission value of 100.
                CHBXmeasureTransmission.Checked = False
                CacheMaximumRange = NUDsetMaxRange.Value
                CacheRange = NUDsetRange.Value
                TableLayoutPanel8.Hide()
                AUselector = 1
                LBLsetMaxRange.Hide()
                NUDsetMaxRange.Hide()
                LBL_Concentrations.Hide()
                NUDconcentr1.Hide()
                NUDconcentr2.Hide()
                NUDconcentr3.Hide()
                NUDconcentr4.Hide()
                LBL_Unit1.Hide()
                LBL_Unit2.Hide()
                LBL_Unit3.Hide()
                LBL_Unit4.Hide()
                CMDreadSample1.Hide()
                NUDsample1.Hide()
                CMDreadSample2.Hide()
                NUDsample2.Hide()
                CMDreadSample3.Hide()
                NUDsample3.Hide()
                CMDreadSample4.Hide()
                NUDsample4.Hide()
                LBLgain.Hide()
                NUDgain.Hide()
                LBLenterUnit.Hide()
                TBXmeasuringUnit.Hide()
                LBLmeasuringResult1.Hide()
                LBLmeasuringResult2AU.Show()
                LBLUnitDisplay.Show()
                LBLUnitDisplay.Text = "AU"
                LBLunit3.Text = "AU"

                ' Setting NUDsetRange.Value runs its handler, which clamps to MaximumRange and
                ' sends registers 48 and 28 for the AU range. Each assignment raises ValueChanged
                ' only if the value actually changes.
                NUDsetMaxRange.Value = MaxRangeInAU
                NUDsetRange.Value = MaxRangeInAU
            End If

            ' Shows again the controls hidden for AU and writes back the cached ranges. This again
            ' runs NUDsetRange's handler, which resends the range registers.
            If CHBXmeasureAU.Checked = False Then
                AUselector = 0

                TableLayoutPanel8.Show()
                LBLsetMaxRange.Show()
                NUDsetMaxRange.Show()
                LBL_Concentrations.Show()
                NUDconcentr1.Show()
                NUDconcentr2.Show()
                NUDconcentr3.Show()
                NUDconcentr4.Show()
                LBL_Unit1.Show()
                LBL_Unit2.Show()
                LBL_Unit3.Show()
                LBL_Unit4.Show()
                CMDreadSample1.Show()
                NUDsample1.Show()
                CMDreadSample2.Show()
                NUDsample2.Show()
                CMDreadSample3.Show()
                NUDsample3.Show()
                CMDreadSample4.Show()
                NUDsample4.Show()
                LBLgain.Show()
                NUDgain.Show()
                LBLenterUnit.Show()
                TBXmeasuringUnit.Show()
                LBLmeasuringResult2AU.Hide()
                LBLmeasuringResult1.Show()
                LBLUnitDisplay.Show()
                NUDsetMaxRange.Value = CacheMaximumRange
                NUDsetRange.Value = CacheRange
            End If

            ' In dual-wavelength mode, the transmission box and panel 8 stay hidden after AU is
            ' turned off, overriding the Show of panel 8 just above.
            If CHBXmeasureAU.Checked = False And RDBdualWavelength.Checked = True Then
                CHBXmeasureTransmission.Hide()
                TableLayoutPanel8.Hide()
            End If

            Try
                ' AUselector 1 gives "23:1:126:". A failed write is dropped with no message.
                SettingsArray1 = {"23", ":", CStr(AUselector), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try

        End If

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
    ''' Transmission display sets AUselector 2 and the unit "%", and forces both range controls to
    ''' 100. The earlier ranges are cached so they can be restored when the box is cleared.
    ''' </summary>
    Private Sub CHBXmeasureTransmission_CheckedChanged(sender As Object, e As EventArgs) Handles CHBXmeasureTransmission.CheckedChanged

        Dim s As String

        If SerialPort1.IsOpen = True Then

            AUselector = 0
            If CHBXmeasureTransmission.Checked = True Then
                ' The cache is taken before AU is cleared, so if AU was on, the values saved here
                ' are the AU ones. Clearing AU then runs its handler, which restores its own cache
                ' and sends register 23 with 0 before this handler sends 2.
                CacheMaximumRange = NUDsetMaxRange.Value
                CacheRange = NUDsetRange.Value
                CHBXmeasureAU.Checked = False
                TableLayoutPanel3.Hide()
                AUselector = 2
                LBL_Concentrations.Hide()
                NUDconcentr1.Hide()
                NUDconcentr2.Hide()
                NUDconcentr3.Hide()
                NUDconcentr4.Hide()
                LBL_Unit1.Hide()
                LBL_Unit2.Hide()
                LBL_Unit3.Hide()
                LBL_Unit4.Hide()
                CMDreadSample1.Hide()
                NUDsample1.Hide()
                CMDreadSample2.Hide()
                NUDsample2.Hide()
                CMDreadSample3.Hide()
                NUDsample3.Hide()
                CMDreadSample4.Hide()
                NUDsample4.Hide()
                LBLgain.Hide()
                NUDgain.Hide()
                LBLenterUnit.Hide()
                TBXmeasuringUnit.Hide()
                LBLmeasuringResult2AU.Hide()
                LBLmeasuringResult1.Show()
                LBLUnitDisplay.Show()
                LBLsetMaxRange.Hide()
                NUDsetMaxRange.Hide()
                LBLUnitDisplay.Text = "%"
                LBLunit3.Text = "%"

                ' Setting NUDsetRange to 100 runs its handler. Since 100 is 6500 or less, it sends
                ' RangeSwitch 0 and the scaled value 1000 on registers 48 and 28. If MaximumRange
                ' is below 100, the range is clamped to it first.
                NUDsetMaxRange.Value = 100
                NUDsetRange.Value = 100
            End If

            ' Reverses the checked branch: it shows the concentration, sample and gain controls
            ' again and puts back the cached ranges.
            If CHBXmeasureTransmission.Checked = False Then
                AUselector = 0
                TableLayoutPanel3.Show()
                LBL_Concentrations.Show()
                NUDconcentr1.Show()
                NUDconcentr2.Show()
                NUDconcentr3.Show()
                NUDconcentr4.Show()
                LBL_Unit1.Show()
                LBL_Unit2.Show()
                LBL_Unit3.Show()
                LBL_Unit4.Show()
                CMDreadSample1.Show()
                NUDsample1.Show()
                CMDreadSample2.Show()
                NUDsample2.Show()
                CMDreadSample3.Show()
                NUDsample3.Show()
                CMDreadSample4.Show()
                NUDsample4.Show()
                LBLgain.Show()
                NUDgain.Show()
                LBLenterUnit.Show()
                TBXmeasuringUnit.Show()
                LBLmeasuringResult2AU.Hide()
                LBLmeasuringResult1.Show()
                LBLUnitDisplay.Show()
                LBLsetMaxRange.Show()
                NUDsetMaxRange.Show()
                NUDsetMaxRange.Value = CacheMaximumRange
                NUDsetRange.Value = CacheRange
            End If

            Try
                ' Sends "23:2:126:" when transmission is on and "23:0:126:" when it is off.
                SettingsArray1 = {"23", ":", CStr(AUselector), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try

        End If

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
    ''' Runs zeroing after the operator confirms. Answering No leaves everything untouched,
    ''' including the label colours.
    ''' </summary>
    Private Sub CMDsystemSet_Click(sender As Object, e As EventArgs) Handles CMDsystemSet.Click

        Dim s As String
        Dim zero As Integer

        If MessageBox.Show(ProceedText, "", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        ' The button is coloured and LBLzeroing is shown before the port is checked. With a closed
        ' port, they stay that way and no command is sent.
        CMDsystemSet.BackColor = Color.Indigo
        LBLzeroing.Show()

        If SerialPort1.IsOpen = True Then

            zero = 1

            Try
                ' Register 5 with 1 is the only zeroing command sent. Only a failed write resets the
                ' button colour and hides LBLzeroing.
                SettingsArray1 = {"5", ":", CStr(zero), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception
                CMDsystemSet.BackColor = Color.Crimson
                LBLzeroing.Hide()
                ShowSendError(ex)
            End Try

        End If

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
    ''' Floors the span at 0.75 and sends it in thousandths on register 19. For example, 0.8 gives
    ''' AOspan 800.
    ''' </summary>
    Private Sub NUD_AOspan_ValueChanged(sender As Object, e As EventArgs) Handles NUD_AOspan.ValueChanged

        Dim s As String

        If SerialPort1.IsOpen = True Then

            ' Assigning the floor raises ValueChanged again, so the floored value is first handled
            ' in a nested call.
            If NUD_AOspan.Value < 0.75 Then NUD_AOspan.Value = 0.75
            AOspan = 1000 * NUD_AOspan.Value

            Try
                SettingsArray1 = {"19", ":", CStr(AOspan), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception


            End Try

        End If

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
    ''' Sends the zero offset on register 20, shifted by 127. A control value of 0 gives 127 and -5
    ''' gives 122. The value is not clamped before sending.
    ''' </summary>
    Private Sub NUD_AOzero_ValueChanged(sender As Object, e As EventArgs) Handles NUD_AOzero.ValueChanged

        Dim s As String

        If SerialPort1.IsOpen = True Then

            AOzero = NUD_AOzero.Value + 127

            Try
                SettingsArray1 = {"20", ":", CStr(AOzero), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True

                SerialPort1.RtsEnable = True
            Catch ex As Exception


            End Try

        End If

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
    ''' Selects the 4 mA calibration point on register 31. NUD_AOzero's visibility follows the box
    ''' even when the port is closed.
    ''' </summary>
    Private Sub CBXsetAO_4mA_CheckedChanged(sender As Object, e As EventArgs) Handles CBXsetAO_4mA.CheckedChanged

        Dim s As String

        If CBXsetAO_4mA.Checked = True Then
            NUD_AOzero.Show()
        Else
            NUD_AOzero.Hide()

        End If

        If CBXsetAO_4mA.Checked = True Then
            ' Checking 4 mA clears 20 mA. That runs the 20 mA handler, which, if the port is open,
            ' sends register 31 with 0 before this handler sends 4.
            CBXsetAO_20mA.Checked = False
            ChBX_AOtest.Checked = False
            NUD_AOtestValue.Hide()
        End If

        If SerialPort1.IsOpen = True Then

            ' AOcalPointer is 4 while the box is checked and 0 when it is cleared, giving
            ' "31:4:126:" or "31:0:126:".
            If CBXsetAO_4mA.Checked = True Then
                AOcalPointer = 4
            Else
                AOcalPointer = 0
            End If

            Try
                SettingsArray1 = {"31", ":", CStr(AOcalPointer), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception


            End Try

        End If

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
    ''' Mirror of the 4 mA handler: it toggles NUD_AOspan and sends AOcalPointer 20 or 0 on register
    ''' 31.
    ''' </summary>
    Private Sub CBXsetAO_20mA_CheckedChanged(sender As Object, e As EventArgs) Handles CBXsetAO_20mA.CheckedChanged

        Dim s As String

        If CBXsetAO_20mA.Checked = True Then
            NUD_AOspan.Show()
        Else
            NUD_AOspan.Hide()

        End If

        ' Clearing the 4 mA box here runs its handler, which sends register 31 with 0 before this
        ' handler sends 20.
        If CBXsetAO_20mA.Checked = True Then
            CBXsetAO_4mA.Checked = False
            ChBX_AOtest.Checked = False
            NUD_AOtestValue.Hide()
        End If

        If SerialPort1.IsOpen = True Then

            If CBXsetAO_20mA.Checked = True Then
                AOcalPointer = 20
            Else
                AOcalPointer = 0
            End If

            Try
                SettingsArray1 = {"31", ":", CStr(AOcalPointer), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception


            End Try

        End If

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
    ''' Sends AOselector on register 21. Checking this button sets it to 0, giving "21:0:126:". When
    ''' the button is cleared, AOselector keeps its current value and is resent.
    ''' </summary>
    Private Sub RDB_0to20_CheckedChanged(sender As Object, e As EventArgs) Handles RDB_0to20.CheckedChanged

        Dim s As String

        If SerialPort1.IsOpen = True Then

            If RDB_0to20.Checked = True Then AOselector = 0

            Try
                SettingsArray1 = {"21", ":", CStr(AOselector), ":", "126", ":"}
                s = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(s)                                            ' send register to processor

                ' enable RTS and DTR lines
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try

        End If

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
