' Handles the settings screens of Form1: it switches which group boxes and buttons are visible for
' the basic, calibration, hardware and measuring views, and it turns control changes into text
' frames written to SerialPort1. Every frame is built the same way in the shared SettingsArray1: a
' two-digit command code, the value, and the fixed field 126, each followed by a colon. For
' example, checking the 4-20 button sends "21:4:126:". Every sending handler except the closing
' handler first tests SerialPort1.IsOpen, and most then paint the result labels red for a closed
' port and white for an open one. Clearing a check box from another handler raises that box's own
' CheckedChanged handler, so menu switches can send frames too. Closing the form sends frame 38
' without asking when MarkerDataSafed is set or the apply handler has finished; otherwise it sends
' the frame only after the user confirms.
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on both checking and unchecking. AOselector is set to 4 only when the button is
    ''' checked; on unchecking it keeps its earlier value, and that value is still sent as frame 21
    ''' while the port is open.
    ''' </summary>
    Private Sub RDB_4to20_CheckedChanged(sender As Object, e As EventArgs) Handles RDB_4to20.CheckedChanged

        If SerialPort1.IsOpen = True Then

            If RDB_4to20.Checked = True Then
                AOselector = 4
            End If

            Dim transferdata As String
            ' schicke Daten an Slave
            Try
                ' SettingsArray1 is a String array, so AOselector goes in as its text form; with
                ' AOselector = 4 the joined frame is "21:4:126:".
                SettingsArray1 = New String() {"21", ":", AOselector, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                ' DtrEnable and RtsEnable are set to True after the write, and every send in this
                ' file repeats this pair after its Write.
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try
        End If

        ' Exactly one of the two IsOpen tests below is true, so the three result labels end up red
        ' for a closed port and white for an open one; the same block closes most handlers in this
        ' file.
        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.Red
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.Red
            LBLUnitDisplay.BackColor = System.Drawing.Color.Red
        End If
        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.White
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
            LBLUnitDisplay.BackColor = System.Drawing.Color.White
        End If

    End Sub

    ''' <summary>
    ''' Requests the transmitter's settings with frame 30 ("30:1:126:") and, the first time it runs
    ''' with the port open, reveals GroupBox3 and GroupBox4.
    ''' </summary>
    Private Sub CMDgetTransmitterSettings_Click(sender As Object, e As EventArgs) Handles CMDgetTransmitterSettings.Click

        ' LBL_DataTransfer is shown even when the port is closed and nothing is sent; this handler
        ' never hides it.
        LBL_DataTransfer.Show()
        If SerialPort1.IsOpen = True Then

            Dim transferdata As String
            ' Declared Integer here while other handlers use Byte; both give the text "1" in the
            ' frame.
            Dim go As Integer
            go = 1
            ' schicke Daten an Slave
            Try
                SettingsArray1 = New String() {"30", ":", go, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try

            ' MerkerButtonGetSetting lets the reveal happen only once; once it is 1, later clicks
            ' send the request but leave the group boxes as other handlers set them. The flag is
            ' set even if the Write threw.
            If MerkerButtonGetSetting = 0 Then
                GroupBox3.Show()
                GroupBox4.Show()
            End If
            MerkerButtonGetSetting = 1
        End If

        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.Red
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.Red
            LBLUnitDisplay.BackColor = System.Drawing.Color.Red
        End If
        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.White
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
            LBLUnitDisplay.BackColor = System.Drawing.Color.White
        End If

    End Sub

    ''' <summary>
    ''' Sends the four stored zero-signal and dark-current values as frames 34 to 37, then frame 33
    ''' with value 1; nothing is sent while the port is closed, and MarkerDataTransfered is left
    ''' unchanged then.
    ''' </summary>
    Private Sub CMDapplySettings_Click(sender As Object, e As EventArgs) Handles CMDapplySettings.Click

        If SerialPort1.IsOpen = True Then

            Dim transferdata As String
            Dim go As Byte
            go = 1
            ' schicke Daten an Slave
            Try
                ' The four value frames go first and frame 33 goes last. Any exception inside this
                ' Try skips every frame after the one that threw, and is shown.
                SettingsArray1 = New String() {"34", ":", RefChannelZeroSignal, ":", "126", ":"}
                ' The value goes in as its plain text form with no padding; with
                ' RefChannelZeroSignal holding 512 the frame reads "34:512:126:".
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

                ' Frames 35 to 37 follow the same layout, carrying the measuring-channel zero
                ' signal and the two dark-current values.
                SettingsArray1 = New String() {"35", ":", MeasChannelZeroSignal, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

                SettingsArray1 = New String() {"36", ":", RefChDarkCurrent, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

                SettingsArray1 = New String() {"37", ":", MeasChDarkCurrent, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True

                SettingsArray1 = New String() {"33", ":", go, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
                ' Set once every frame is written. It lets the close handler send frame 38
                ' without asking.
                MarkerDataTransfered = 1
            Catch ex As Exception
                ' ShowSendError reports the exception; MarkerDataTransfered is not set on this
                ' path and keeps whatever value it had.
                ShowSendError(ex)
            End Try
        End If

        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.Red
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.Red
            LBLUnitDisplay.BackColor = System.Drawing.Color.Red
        End If
        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.White
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
            LBLUnitDisplay.BackColor = System.Drawing.Color.White
        End If

    End Sub

    ''' <summary>
    ''' Basic-settings view: hides GroupBox1, GroupBox2 and the measuring-screen controls, shows
    ''' GroupBox3 with the connection, file, factory-access and settings-request controls, and
    ''' disables its own button so the three menu buttons act as tabs.
    ''' </summary>
    Private Sub CMDbasicSettings_Click(sender As Object, e As EventArgs) Handles CMDbasicSettings.Click

        ' The five read and system buttons are reset to Crimson whenever this view opens; the
        ' hardware and measuring-screen handlers repeat the same reset.
        CMDreadSample1.BackColor = Color.Crimson
        CMDreadSample2.BackColor = Color.Crimson
        CMDreadSample3.BackColor = Color.Crimson
        CMDreadSample4.BackColor = Color.Crimson
        CMDsystemSet.BackColor = Color.Crimson

        GroupBox1.Hide()
        GroupBox2.Hide()
        GroupBox3.Show()

        GroupBox5.Hide()
        LBLcylenix.Hide()
        LBLphotometry.Hide()

        CMDConnect.Show()
        CMDdisconnect.Show()

        CMDaccessMesuringScreen.Show()
        CBXcomport.Show()
        LBLselectComPort.Show()

        LBLaccessCode.Show()
        CMDfactoryAccess.Show()
        TBXfactoryAccessCode.Show()

        CMDreadFromFile.Show()

        CMDgetTransmitterSettings.Show()

        ' Only Enabled is changed for CMDcalMenu and CMDhardwareSettings here; if the
        ' measuring-screen handler hid them, this handler does not show them again.
        CMDbasicSettings.Enabled = False
        CMDcalMenu.Enabled = True
        CMDhardwareSettings.Enabled = True

        ' Clearing ChBX_AOtest raises its CheckedChanged handler when it was checked, which sends
        ' frame 31 with AOcalPointer 0 if the port is open; clearing a box that is already clear
        ' raises nothing.
        ChBX_AOtest.Checked = False
        CBXsetAO_4mA.Checked = False
        CBXsetAO_20mA.Checked = False

    End Sub

    ''' <summary>
    ''' Calibration view: shows GroupBox2 alone among the first three group boxes and hides the
    ''' connection and settings-request controls, which within this file only the basic view shows
    ''' again.
    ''' </summary>
    Private Sub CMDcalMenu_Click(sender As Object, e As EventArgs) Handles CMDcalMenu.Click

        GroupBox1.Hide()
        GroupBox3.Hide()
        GroupBox2.Show()

        CMDConnect.Hide()
        CMDdisconnect.Hide()
        CBXcomport.Hide()
        LBLselectComPort.Hide()

        CMDgetTransmitterSettings.Hide()

        CMDbasicSettings.Enabled = True
        CMDcalMenu.Enabled = False
        CMDhardwareSettings.Enabled = True

        ChBX_AOtest.Checked = False
        CBXsetAO_4mA.Checked = False
        CBXsetAO_20mA.Checked = False

    End Sub

    ''' <summary>
    ''' Hardware view: shows GroupBox1, then decides which of TableLayoutPanel3 and
    ''' TableLayoutPanel8 stay visible from the two measure check boxes and MeasuringMode.
    ''' </summary>
    Private Sub CMDhardwareSettings_Click(sender As Object, e As EventArgs) Handles CMDhardwareSettings.Click

        CMDreadSample1.BackColor = Color.Crimson
        CMDreadSample2.BackColor = Color.Crimson
        CMDreadSample3.BackColor = Color.Crimson
        CMDreadSample4.BackColor = Color.Crimson
        CMDsystemSet.BackColor = Color.Crimson

        GroupBox2.Hide()
        GroupBox3.Hide()
        GroupBox1.Show()

        CMDConnect.Hide()
        CMDdisconnect.Hide()
        CBXcomport.Hide()
        LBLselectComPort.Hide()

        CBXsetAO_4mA.Checked = False
        CBXsetAO_20mA.Checked = False
        ChBX_AOtest.Checked = False

        CMDgetTransmitterSettings.Hide()

        CMDbasicSettings.Enabled = True
        CMDcalMenu.Enabled = True
        CMDhardwareSettings.Enabled = False

        ' Each panel is shown when its check box is clear and hidden when it is checked.
        If CHBXmeasureAU.Checked = True Then
            TableLayoutPanel8.Hide()
        Else
            TableLayoutPanel8.Show()
        End If

        If CHBXmeasureTransmission.Checked = True Then
            TableLayoutPanel3.Hide()
        Else
            TableLayoutPanel3.Show()
        End If


        ' The MeasuringMode tests run last so they override the check boxes: mode 3 hides both
        ' panels, mode 2 hides TableLayoutPanel8 only, and other modes keep the check-box result.
        ' For example, mode 2 with both boxes clear first shows both panels, then hides panel 8,
        ' leaving panel 3 visible.
        If MeasuringMode = 3 Then
            TableLayoutPanel3.Hide()
            TableLayoutPanel8.Hide()
        End If

        If MeasuringMode = 2 Then
            TableLayoutPanel8.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Measuring screen: hides every settings group box and menu control, shows GroupBox5 with its
    ''' two labels, and leaves CMDbasicSettings enabled as the way back; this button hides itself,
    ''' and the basic-settings handler shows it again.
    ''' </summary>
    Private Sub CMDaccessMesuringScreen_Click(sender As Object, e As EventArgs) Handles CMDaccessMesuringScreen.Click

        CMDreadSample1.BackColor = Color.Crimson
        CMDreadSample2.BackColor = Color.Crimson
        CMDreadSample3.BackColor = Color.Crimson
        CMDreadSample4.BackColor = Color.Crimson
        CMDsystemSet.BackColor = Color.Crimson

        GroupBox2.Hide()
        GroupBox3.Hide()
        GroupBox1.Hide()

        CMDdisconnect.Hide()
        CMDConnect.Hide()
        CBXcomport.Hide()
        LBLselectComPort.Hide()

        CMDgetTransmitterSettings.Hide()

        CMDreadFromFile.Hide()

        CMDcalMenu.Hide()
        CMDhardwareSettings.Hide()
        CMDfactoryAccess.Hide()
        LBLaccessCode.Hide()
        TBXfactoryAccessCode.Hide()

        CBXsetAO_4mA.Checked = False
        CBXsetAO_20mA.Checked = False
        ChBX_AOtest.Checked = False

        GroupBox5.Show()
        LBLcylenix.Show()

        ' The label text is reloaded from LBLphotometryText each time, so a change to that field
        ' appears the next time this screen opens.
        LBLphotometry.Text = LBLphotometryText
        LBLphotometry.Show()

        CMDbasicSettings.Enabled = True
        CMDaccessMesuringScreen.Hide()

    End Sub

    ''' <summary>
    ''' Sends frame 38 ("38:1:126:") on closing. The form closes without a prompt when
    ''' MarkerDataSafed is set or MarkerDataTransfered is 1; otherwise the user is asked with
    ''' ExitText, and a No answer cancels the close.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Dim transferdata As String
        Dim go As Byte
        go = 1
        If MarkerDataSafed Or MarkerDataTransfered = 1 Then
            ' schicke Daten an Slave
            Try
                SettingsArray1 = New String() {"38", ":", go, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                ' There is no IsOpen test here; SerialPort.Write on a closed port throws
                ' InvalidOperationException, which the Catch absorbs, so the close goes on without
                ' a frame.
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try
        Else

            If MsgBox(ExitText, vbYesNo, Me.Text) = vbYes Then
                ' schicke Daten an Slave
                Try
                    SettingsArray1 = New String() {"38", ":", go, ":", "126", ":"}
                    transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                    SerialPort1.Write(transferdata)
                    SerialPort1.DtrEnable = True
                    SerialPort1.RtsEnable = True
                Catch ex As Exception

                End Try
            Else
                ' Cancelling keeps the form open and sends nothing.
                e.Cancel = True
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' A radio button raises CheckedChanged both when it becomes checked and when it is cleared.
    ''' This handler therefore also sends frame 39 when the user moves to RDBcleaning, carrying
    ''' whatever MarkerSystemFailORcleaning holds at that moment.
    ''' </summary>
    Private Sub RDBSysFail_CheckedChanged(sender As Object, e As EventArgs) Handles RDBSysFail.CheckedChanged

        ' When checked, the cleaning parameters are hidden and the value becomes 0, so the frame
        ' reads "39:0:126:".
        If RDBSysFail.Checked = True Then
            TLPcleaningParameter.Hide()
            MarkerSystemFailORcleaning = 0
        End If

        If SerialPort1.IsOpen = True Then

            Dim transferdata As String
            ' schicke Daten an Slave
            Try
                SettingsArray1 = New String() {"39", ":", MarkerSystemFailORcleaning, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try
        End If

        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.Red
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.Red
            LBLUnitDisplay.BackColor = System.Drawing.Color.Red
        End If
        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.White
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
            LBLUnitDisplay.BackColor = System.Drawing.Color.White
        End If

    End Sub

    ''' <summary>
    ''' Counterpart of the system-fail handler: checking it shows TLPcleaningParameter and sets the
    ''' value to 1, giving "39:1:126:"; the marker is not changed when this button is cleared.
    ''' </summary>
    Private Sub RDBcleaning_CheckedChanged(sender As Object, e As EventArgs) Handles RDBcleaning.CheckedChanged

        If RDBcleaning.Checked = True Then
            TLPcleaningParameter.Show()
            MarkerSystemFailORcleaning = 1
        End If

        If SerialPort1.IsOpen = True Then

            Dim transferdata As String
            ' schicke Daten an Slave
            Try
                SettingsArray1 = New String() {"39", ":", MarkerSystemFailORcleaning, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try
        End If

        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.Red
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.Red
            LBLUnitDisplay.BackColor = System.Drawing.Color.Red
        End If
        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.White
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
            LBLUnitDisplay.BackColor = System.Drawing.Color.White
        End If

    End Sub

    ''' <summary>
    ''' Sends the cleaning interval as frame 40. CleaningInterval is only read from the control
    ''' while the port is open, so a change made offline updates neither the field nor the device
    ''' until the value changes again with the port open.
    ''' </summary>
    Private Sub NUDcleaningIntervall_ValueChanged(sender As Object, e As EventArgs) Handles NUDcleaningIntervall.ValueChanged

        If SerialPort1.IsOpen = True Then

            ' Convert.ToInt32 on a Decimal rounds to the nearest whole number, with halves going
            ' to even: 2.5 becomes 2 and 3.5 becomes 4.
            CleaningInterval = Convert.ToInt32(NUDcleaningIntervall.Value)
            Dim transferdata As String
            ' schicke Daten an Slave
            Try
                SettingsArray1 = New String() {"40", ":", CleaningInterval, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try
        End If

        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.Red
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.Red
            LBLUnitDisplay.BackColor = System.Drawing.Color.Red
        End If
        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.White
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
            LBLUnitDisplay.BackColor = System.Drawing.Color.White
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the interval handler, for CleaningDuration with frame 41; a value of 30 is
    ''' sent as "41:30:126:".
    ''' </summary>
    Private Sub NUDcleaningDuration_ValueChanged(sender As Object, e As EventArgs) Handles NUDcleaningDuration.ValueChanged

        If SerialPort1.IsOpen = True Then

            CleaningDuration = Convert.ToInt32(NUDcleaningDuration.Value)
            Dim transferdata As String
            ' schicke Daten an Slave
            Try
                SettingsArray1 = New String() {"41", ":", CleaningDuration, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try
        End If

        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.Red
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.Red
            LBLUnitDisplay.BackColor = System.Drawing.Color.Red
        End If
        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.White
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
            LBLUnitDisplay.BackColor = System.Drawing.Color.White
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for CleaningDelay with frame 42; the field keeps its old value while the port
    ''' is closed.
    ''' </summary>
    Private Sub NUDcleaningDelay_ValueChanged(sender As Object, e As EventArgs) Handles NUDcleaningDelay.ValueChanged

        If SerialPort1.IsOpen = True Then

            CleaningDelay = Convert.ToInt32(NUDcleaningDelay.Value)
            Dim transferdata As String
            ' schicke Daten an Slave
            Try
                SettingsArray1 = New String() {"42", ":", CleaningDelay, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try
        End If

        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.Red
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.Red
            LBLUnitDisplay.BackColor = System.Drawing.Color.Red
        End If
        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.White
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
            LBLUnitDisplay.BackColor = System.Drawing.Color.White
        End If

    End Sub

    ''' <summary>
    ''' Toggles the analog-output test mode. It shows or hides NUD_AOtestValue, clears the 4 mA and
    ''' 20 mA boxes when entering test mode, and sends frame 31 with AOcalPointer 8 for test on or 0
    ''' for off.
    ''' </summary>
    Private Sub ChBX_AOtest_CheckedChanged(sender As Object, e As EventArgs) Handles ChBX_AOtest.CheckedChanged

        If ChBX_AOtest.Checked = True Then
            NUD_AOtestValue.Show()
        Else
            NUD_AOtestValue.Hide()
        End If

        ' Leaving test mode does not show NUD_AOspan or NUD_AOzero again; only this branch touches
        ' them.
        If ChBX_AOtest.Checked = True Then
            CBXsetAO_4mA.Checked = False
            CBXsetAO_20mA.Checked = False
            NUD_AOspan.Hide()
            NUD_AOzero.Hide()
        End If

        If SerialPort1.IsOpen = True Then

            If ChBX_AOtest.Checked = True Then
                ' AOcalPointer is only updated while the port is open; on a closed port it keeps
                ' its previous value.
                AOcalPointer = 8
            Else
                AOcalPointer = 0
            End If

            Dim transferdata As String
            ' schicke Daten an Slave
            Try
                SettingsArray1 = New String() {"31", ":", AOcalPointer, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try
        End If

        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.Red
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.Red
            LBLUnitDisplay.BackColor = System.Drawing.Color.Red
        End If
        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.White
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
            LBLUnitDisplay.BackColor = System.Drawing.Color.White
        End If

    End Sub

    ''' <summary>
    ''' Sends the test output value as frame 43; with the control at 12 the frame is "43:12:126:".
    ''' AOtestValue is read, and the frame reaches the device, only while the port is open.
    ''' </summary>
    Private Sub NUD_AOtestValue_ValueChanged(sender As Object, e As EventArgs) Handles NUD_AOtestValue.ValueChanged

        If SerialPort1.IsOpen = True Then

            AOtestValue = Convert.ToInt32(NUD_AOtestValue.Value)
            Dim transferdata As String
            ' schicke Daten an Slave
            Try
                SettingsArray1 = New String() {"43", ":", AOtestValue, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception

            End Try
        End If

        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.Red
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.Red
            LBLUnitDisplay.BackColor = System.Drawing.Color.Red
        End If
        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.White
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
            LBLUnitDisplay.BackColor = System.Drawing.Color.White
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation with ProceedText before sending frame 44 ("44:1:126:"). A No answer
    ''' returns before any serial or label change; the box offers only Yes and No, so any other
    ''' answer proceeds.
    ''' </summary>
    Private Sub CMDeraseEEprom_Click(sender As Object, e As EventArgs) Handles CMDeraseEEprom.Click

        Dim result As DialogResult

        result = MessageBox.Show(ProceedText, "",
                          MessageBoxButtons.YesNo)
        If result = DialogResult.No Then
            Exit Sub
        Else
            If SerialPort1.IsOpen = True Then

                Dim transferdata As String
                Dim go As Byte
                go = 1
                ' schicke Daten an Slave
                Try
                    SettingsArray1 = New String() {"44", ":", go, ":", "126", ":"}
                    transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                    SerialPort1.Write(transferdata)
                    SerialPort1.DtrEnable = True
                    SerialPort1.RtsEnable = True
                Catch ex As Exception
                    ' The failure is passed to ShowSendError, and the label colours below are
                    ' still updated.
                    ShowSendError(ex)
                End Try
            End If

            If SerialPort1.IsOpen = False Then
                LBLmeasuringResult1.BackColor = System.Drawing.Color.Red
                LBLmeasuringResult2AU.BackColor = System.Drawing.Color.Red
                LBLUnitDisplay.BackColor = System.Drawing.Color.Red
            End If
            If SerialPort1.IsOpen = True Then
                LBLmeasuringResult1.BackColor = System.Drawing.Color.White
                LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
                LBLUnitDisplay.BackColor = System.Drawing.Color.White
            End If


        End If

    End Sub

    ''' <summary>
    ''' Switches from the hardware view to the test panel GroupBox6 and clears the 4 mA and 20 mA
    ''' boxes; ChBX_AOtest and the relay boxes keep their state until the return handler clears
    ''' them.
    ''' </summary>
    Private Sub CMDhardwareTest_Click(sender As Object, e As EventArgs) Handles CMDhardwareTest.Click

        GroupBox1.Hide()
        GroupBox4.Hide()
        GroupBox6.Show()

        CBXsetAO_4mA.Checked = False
        CBXsetAO_20mA.Checked = False

    End Sub

    ''' <summary>
    ''' Returns to the hardware view and shows the AU error-level controls only when dual wavelength
    ''' is selected.
    ''' </summary>
    Private Sub CMDreturnHardwareSettings_Click(sender As Object, e As EventArgs) Handles CMDreturnHardwareSettings.Click

        GroupBox6.Hide()
        GroupBox1.Show()
        GroupBox4.Show()

        If RDBdualWavelength.Checked = True Then
            LBL_ErrorLevelMeasAU.Show()
            NUD_SetErrorMeasAU.Show()
        End If

        If RDBdualWavelength.Checked = False Then
            LBL_ErrorLevelMeasAU.Hide()
            NUD_SetErrorMeasAU.Hide()
        End If

        ' Clearing these boxes raises the CheckedChanged handler of each box that was checked.
        ' With the port open, ChBX_AOtest then sends frame 31 with 0, and ChBX_Rel_1_on or
        ' ChBX_Rel_1_off sends frame 45 with 3.
        ChBX_AOtest.Checked = False
        ChBX_Rel_1_on.Checked = False
        ChBX_Rel_1_off.Checked = False
        ChBX_Rel_2_on.Checked = False
        ChBX_Rel_2_off.Checked = False

    End Sub

    ''' <summary>
    ''' Drives relay 1 through frame 45: value 1 when this box is checked, 3 when it is cleared. The
    ''' on and off boxes are kept mutually exclusive only while the port is open.
    ''' </summary>
    Private Sub ChBX_Rel_1_on_CheckedChanged(sender As Object, e As EventArgs) Handles ChBX_Rel_1_on.CheckedChanged

        If SerialPort1.IsOpen = True Then

            Dim transferdata As String
            Dim Rel As Byte

            ' Clearing the off box first raises its handler, so if it was checked, "45:3:126:" is
            ' written before this handler writes "45:1:126:".
            If ChBX_Rel_1_on.Checked = True Then
                ChBX_Rel_1_off.Checked = False
                Rel = 1
            End If

            ' Rel is a Byte that starts at 0, but the two tests cover both states, so it is always
            ' 1 or 3 when sent.
            If ChBX_Rel_1_on.Checked = False Then
                Rel = 3
            End If

            ' schicke Daten an Slave
            Try
                SettingsArray1 = New String() {"45", ":", Rel, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception
                ShowSendError(ex)
            End Try
        End If

        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.Red
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.Red
            LBLUnitDisplay.BackColor = System.Drawing.Color.Red
        End If
        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.White
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
            LBLUnitDisplay.BackColor = System.Drawing.Color.White
        End If


    End Sub

    ''' <summary>
    ''' Mirror of the relay-1 on handler: value 0 when checked, 3 when cleared. For example,
    ''' checking this box while the on box is checked writes "45:3:126:" from the on handler, then
    ''' "45:0:126:" from here.
    ''' </summary>
    Private Sub ChBX_Rel_1_off_CheckedChanged(sender As Object, e As EventArgs) Handles ChBX_Rel_1_off.CheckedChanged

        If SerialPort1.IsOpen = True Then

            Dim transferdata As String
            Dim Rel As Byte

            If ChBX_Rel_1_off.Checked = True Then
                ChBX_Rel_1_on.Checked = False
                Rel = 0
            End If

            If ChBX_Rel_1_off.Checked = False Then
                Rel = 3
            End If

            ' schicke Daten an Slave
            Try
                SettingsArray1 = New String() {"45", ":", Rel, ":", "126", ":"}
                transferdata = SettingsArray1(0) & SettingsArray1(1) & SettingsArray1(2) & SettingsArray1(3) & SettingsArray1(4) & SettingsArray1(5)
                SerialPort1.Write(transferdata)
                SerialPort1.DtrEnable = True
                SerialPort1.RtsEnable = True
            Catch ex As Exception
                ShowSendError(ex)
            End Try
        End If

        If SerialPort1.IsOpen = False Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.Red
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.Red
            LBLUnitDisplay.BackColor = System.Drawing.Color.Red
        End If
        If SerialPort1.IsOpen = True Then
            LBLmeasuringResult1.BackColor = System.Drawing.Color.White
            LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
            LBLUnitDisplay.BackColor = System.Drawing.Color.White
        End If

    End Sub

End Class
