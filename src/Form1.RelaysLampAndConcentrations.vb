' Sends device settings over SerialPort1 whenever form controls change: relay 2 state, the light
' source with its lamp voltage, four concentration setpoints and an error level. Every message is
' a command code, a value and the constant 126, each followed by a colon, built in the shared
' SettingsArray1 and written as one string, such as "46:1:126:". The relay, light source and error
' level handlers send nothing while the port is closed, then color the three result labels red for
' a closed port or white for an open one. The concentration handlers write without checking the
' port and leave the labels alone.
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ChBX_Rel_2_on_CheckedChanged(sender As Object, e As EventArgs) Handles ChBX_Rel_2_on.CheckedChanged

        ' Holds 1 when the on box is checked and 3 when it is cleared; the two Ifs below together
        ' cover every checkbox state, so the value sent is always one of these two.
        Dim SHSwitching As Byte 'Variable for switching via pcsoftware rel.HH

        If SerialPort1.IsOpen = False Then
        Else

            If ChBX_Rel_2_on.Checked = True Then
                ' If the off box was checked, clearing it raises its own CheckedChanged first, so
                ' "46:3:126:" goes out before this handler sends "46:1:126:". This coupling
                ' happens only while the port is open, because it sits in the Else branch.
                ChBX_Rel_2_off.Checked = False
                SHSwitching = 1
            End If

            If ChBX_Rel_2_on.Checked = False Then
                SHSwitching = 3
            End If

            Try
                ' The Byte becomes its decimal text through implicit conversion, and the six parts
                ' are joined with no separator of their own, since the colons are already array
                ' elements.
                SettingsArray1 = New String() {"46", ":", SHSwitching, ":", "126", ":"}

                Dim ToSend1 = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(ToSend1)
                ' These lines run only if Write did not throw. Any failure is shown without retry,
                ' and the line flags stay as they were.
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception
                ShowSendError(ex)
            End Try
        End If

        ' Port state is read again after the send attempt, so the label colors show the port as it
        ' is now, not as it was when the handler began.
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

    Private Sub ChBX_Rel_2_off_CheckedChanged(sender As Object, e As EventArgs) Handles ChBX_Rel_2_off.CheckedChanged

        ' Holds 0 when the off box is checked and 3 when it is cleared.
        Dim SHSwitching As Byte  'Variable for switching via pcsoftware rel.HH

        If SerialPort1.IsOpen = False Then
        Else

            If ChBX_Rel_2_off.Checked = True Then
                ' Mirrors the on handler: checking off clears a checked on box, whose handler
                ' sends 3 before this one sends 0.
                ChBX_Rel_2_on.Checked = False
                SHSwitching = 0
            End If

            If ChBX_Rel_2_off.Checked = False Then
                SHSwitching = 3
            End If

            Try
                SettingsArray1 = New String() {"46", ":", SHSwitching, ":", "126", ":"}

                Dim ToSend1 = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(ToSend1)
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

    Private Sub RDB_VisLamp_CheckedChanged(sender As Object, e As EventArgs) Handles RDB_VisLamp.CheckedChanged

        ' The marker and the voltage reset happen before the port check, so they apply even with
        ' the port closed. When this button is being cleared, both are left as they are and, with
        ' the port open, sent again.
        If RDB_VisLamp.Checked = True Then
            MarkerLedOrLamp = 1
            NUDlampVoltage.Value = 0
        End If

        If SerialPort1.IsOpen = False Then
        Else

            ' Read after the possible reset, so a newly selected source always sends voltage 0
            ' with code 16.
            GainLampVoltage = NUDlampVoltage.Value 'Reading entered value from the NumericUpDown

            Try
                ' The marker is sent first with code 47 and the voltage second with code 16. If
                ' the first Write throws, the second is skipped and the error is shown once.
                SettingsArray1 = New String() {"47", ":", MarkerLedOrLamp, ":", "126", ":"}

                Dim ToSend1 = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(ToSend1)

                SettingsArray1 = New String() {"16", ":", GainLampVoltage, ":", "126", ":"}

                Dim ToSend2 = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(ToSend2)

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

    Private Sub RDB_IrLed_CheckedChanged(sender As Object, e As EventArgs) Handles RDB_IrLed.CheckedChanged

        ' Same flow as the visible lamp handler, except that the marker here is 0.
        If RDB_IrLed.Checked = True Then
            MarkerLedOrLamp = 0
            NUDlampVoltage.Value = 0
        End If

        If SerialPort1.IsOpen = False Then
        Else

            GainLampVoltage = NUDlampVoltage.Value 'Reading entered value from the NumericUpDown

            Try
                SettingsArray1 = New String() {"47", ":", MarkerLedOrLamp, ":", "126", ":"}

                Dim ToSend1 = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(ToSend1)

                ' The voltage reuses SettingsArray1, overwriting the marker message that was
                ' already written.
                SettingsArray1 = New String() {"16", ":", GainLampVoltage, ":", "126", ":"}

                Dim ToSend2 = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(ToSend2)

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
    ''' Setpoint 1 is sent with code 24 in tenths, e.g. 2.5 is sent as 25. There is no open-port
    ''' check here. If the port is closed, Write throws, the exception is swallowed and nothing is
    ''' sent; the value is divided back either way.
    ''' </summary>
    Private Sub NUDconcentr1_ValueChanged(sender As Object, e As EventArgs) Handles NUDconcentr1.ValueChanged
        Try
            Concentration1 = NUDconcentr1.Value
            Concentration1 = Concentration1 * 10
            SettingsArray1 = New String() {"24", ":", Concentration1, ":", "126", ":"}

            Dim ToSend1 = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
            SerialPort1.Write(ToSend1)
            SerialPort1.DtrEnable = True
            SerialPort1.RtsEnable = True
        Catch ex As Exception
        Finally
            Concentration1 = Concentration1 / 10
        End Try
    End Sub

    Private Sub NUDconcentr2_ValueChanged(sender As Object, e As EventArgs) Handles NUDconcentr2.ValueChanged
        Try
            ' Setpoint 2 uses code 25 and the same tenths scaling as setpoint 1. Concentration2
            ' holds the scaled value only between these lines, and the Finally block restores it
            ' even when Write throws.
            Concentration2 = NUDconcentr2.Value
            Concentration2 = Concentration2 * 10
            SettingsArray1 = New String() {"25", ":", Concentration2, ":", "126", ":"}

            Dim ToSend1 = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
            SerialPort1.Write(ToSend1)
            SerialPort1.DtrEnable = True
            SerialPort1.RtsEnable = True
        Catch ex As Exception
        Finally
            Concentration2 = Concentration2 / 10
        End Try
    End Sub

    Private Sub NUDconcentr3_ValueChanged(sender As Object, e As EventArgs) Handles NUDconcentr3.ValueChanged

        Try
            ' Setpoint 3 uses code 26; the scaling, the missing port check and the silent catch
            ' are the same as for the other setpoints.
            Concentration3 = NUDconcentr3.Value
            Concentration3 = Concentration3 * 10
            SettingsArray1 = New String() {"26", ":", Concentration3, ":", "126", ":"}

            Dim ToSend1 = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
            SerialPort1.Write(ToSend1)
            SerialPort1.DtrEnable = True
            SerialPort1.RtsEnable = True

        Catch ex As Exception
        Finally
            Concentration3 = Concentration3 / 10
        End Try
    End Sub

    Private Sub NUDconcentr4_ValueChanged(sender As Object, e As EventArgs) Handles NUDconcentr4.ValueChanged

        Try
            ' Setpoint 4 uses code 27 and follows the same pattern as the other three setpoints.
            Concentration4 = NUDconcentr4.Value
            Concentration4 = Concentration4 * 10
            SettingsArray1 = New String() {"27", ":", Concentration4, ":", "126", ":"}

            Dim ToSend1 = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
            SerialPort1.Write(ToSend1)
            SerialPort1.DtrEnable = True
            SerialPort1.RtsEnable = True

        Catch ex As Exception
        Finally
            Concentration4 = Concentration4 / 10
        End Try
    End Sub

    Private Sub NUD_SetErrorMeasAU_ValueChanged(sender As Object, e As EventArgs) Handles NUD_SetErrorMeasAU.ValueChanged

        ' The multiplication is done on the NumericUpDown value before it is stored, so an entry
        ' of 0.5 becomes 5 and is sent with code 53.
        ErrorLevelAUMeas = NUD_SetErrorMeasAU.Value * 10 'Reading entered value from the NumericUpDown

        ' With the port closed, nothing is sent, but the field is still scaled and divided back
        ' below.
        If SerialPort1.IsOpen = False Then
        Else

            Try
                SettingsArray1 = New String() {"53", ":", ErrorLevelAUMeas, ":", "126", ":"}

                Dim ToSend1 = SettingsArray1(0) + SettingsArray1(1) + SettingsArray1(2) + SettingsArray1(3) + SettingsArray1(4) + SettingsArray1(5)
                SerialPort1.Write(ToSend1)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try
        End If
        ' Runs whether or not the send happened, so afterward the field again holds the value as
        ' entered, 0.5 in the example above.
        ErrorLevelAUMeas = ErrorLevelAUMeas / 10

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

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Disposes the designer's components container only on an explicit Dispose call, not
            ' during finalization, when disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is always disposed, even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
