Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Runs once when the form loads. It hides the menu panels and the controls that belong to
    ''' them, fills every caption and tooltip text for the language in Start.LanguagePointer,
    ''' registers the tooltips, and makes sure the data folder on drive C exists. The order of these
    ''' steps matters, because the tooltip registration reads the text fields filled in by the
    ''' language blocks.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Every control hidden here stays hidden for the rest of this method. None of the code
        ' below shows any of them again.
        LBL_DataTransfer.Hide()
        ' Hide sets Visible to False and nothing more. A hidden control keeps its position and
        ' size, so controls placed at fixed coordinates around it do not move into the gap.
        ' TBXsettings gets no caption, tooltip or colour anywhere in this method. Whatever it
        ' shows when other code makes it visible comes from the designer or from that other code.
        TBXsettings.Hide()
        ' Hiding a group box hides every control inside it, because a child is drawn only while
        ' its parent is visible. The children keep their own Visible setting, so showing a group
        ' again brings its contents back without showing them one by one. GroupBox1, 2, 3 and 6
        ' get a title in each language block below. GroupBox4 and GroupBox5 get none, so their
        ' titles stay as the designer set them in every language.
        GroupBox1.Hide()
        GroupBox2.Hide()
        GroupBox3.Hide()
        GroupBox4.Hide()
        GroupBox5.Hide()
        GroupBox6.Hide()
        ' NUD_AOzero and NUD_AOspan get neither a caption nor a tooltip in this method, and their
        ' Minimum, Maximum and Value are not touched here. Their limits come from the designer,
        ' and they stay hidden until other code shows them.
        NUD_AOzero.Hide()
        NUD_AOspan.Hide()
        ' This label is hidden here, yet its back colour is set a little further down. Properties
        ' can be changed on a hidden control, so the white background is already in place whenever
        ' other code makes the label visible.
        LBLmeasuringResult2AU.Hide()
        ' Both menu buttons are hidden, yet every language block gives them a caption and both are
        ' registered with ToolTip1 below. They already carry text in the chosen language before
        ' any other code shows them, so showing them later needs only a change of visibility.
        CMDcalMenu.Hide()
        CMDhardwareSettings.Hide()
        ' The first of these two labels gets no caption, tooltip or colour in this method, so only
        ' its designer settings apply. The text field that matches the second label is described
        ' where each language block assigns it.
        LBLcylenix.Hide()
        LBLphotometry.Hide()
        ' The basic settings button is disabled rather than hidden, so it stays visible but cannot
        ' be clicked. This method never re-enables it.
        CMDbasicSettings.Enabled = False
        ' NUD_AOtestValue starts hidden. The AO test tooltip set later speaks of a setting field
        ' running from 0 to 4095. This method sets no Minimum, Maximum or Value on this control,
        ' so its real limits are the ones from the designer.
        NUD_AOtestValue.Hide()
        ' LBLzeroing starts hidden, but each of the six language blocks gives it a wait message.
        ' Any later code that shows it finds the text already in the chosen language, and this
        ' method does not change that caption again.
        LBLzeroing.Hide()
        ' The critical absorption limit label and its input field both start hidden. Each still
        ' gets its language text below, the label a caption and the field a tooltip. Showing the
        ' pair later needs no work on their text, only a change of visibility.
        LBL_ErrorLevelMeasAU.Hide()
        NUD_SetErrorMeasAU.Hide()

        ' Assigning Value to a NumericUpDown throws ArgumentOutOfRangeException when the number
        ' lies outside the control's Minimum and Maximum. So the limits set in the designer must
        ' include 5, or the form fails to load. The assignment also raises ValueChanged if the
        ' value differs, which means any handler on that event runs here, before the captions are
        ' set.
        NUD_SetErrorMeasAU.Value = 5

        ' These back colours are set in code, so they override any colour given to the same labels
        ' in the designer.
        LBLmeasuringResult1.BackColor = Color.White
        ' LBLmeasuringResult1 and LBLUnitDisplay stay visible after load, so their white
        ' background shows as soon as the form appears. The second result label gets the same
        ' colour while hidden, so all three match once it is shown.
        LBLmeasuringResult2AU.BackColor = Color.White
        LBLUnitDisplay.BackColor = Color.White

        ' The six language blocks are separate If statements, not an ElseIf chain. Each one tests
        ' a different value of Start.LanguagePointer, so at most one of them runs. A value outside
        ' 1 to 6 runs none of them, and every caption keeps its designer text. When adding a
        ' caption or tooltip text, add it to all six blocks, because a field that the running
        ' block does not assign keeps its earlier value in that language.
        If Start.LanguagePointer = 1 Then
            ' Each block first sets the visible captions, then the fields whose names end in Text,
            ' which hold messages and tooltip strings for later use. The captions are grouped by
            ' menu: connection and basic settings, calibration, access and file handling,
            ' measuring modes, group box titles, measuring screen labels, cleaning and relay 2,
            ' hardware test, and analog output. The other five blocks keep much the same order, so
            ' comparing them side by side is the quickest way to find a line that one block has
            ' and another lacks.
            LBLselectComPort.Text = "Select COM Port"
            ' CMDConnect and CMDdisconnect get their captions here and their tooltips from
            ' ConnectText and DisconnectText after the language blocks. The caption and the
            ' tooltip of one button are set in two places in each block, and both need editing
            ' when the button's wording changes.
            CMDConnect.Text = "Connect"
            CMDdisconnect.Text = "Disconnect"
            ' In each of the six blocks, LBLsetMaxRange, LBLmaxRangeInAU and LBLrawReading end
            ' their captions with a > sign that points to the value beside them. Keep that sign
            ' when rewording a caption or adding a language block, so that all languages look
            ' alike.
            LBLsetMaxRange.Text = "Set maximum Range >"
            ' LBLsetRange is worded as an instruction, as are the labels after it down to
            ' LBLhysterese. Five of these values, range, unit, damping, setpoint and hysteresis,
            ' get a second, shorter caption further down on LBLRange2, LBLUnit2, LBLDamp2,
            ' LBLSetpt2 and LBLHyst2, which only name the value. A new setting shown in both
            ' places needs one caption of each kind in all six blocks.
            LBLsetRange.Text = "Set measuring Range"
            LBLenterUnit.Text = "Enter measuring Unit"
            LBLdamp.Text = "Set Damping"
            ' LBLoffset and LBLgain label the zero offset and gain inputs. Their tooltips,
            ' assigned later in the block, describe two separate adjustments at opposite ends of
            ' the range. The offset is set with zero concentration at the sensor, the gain with a
            ' known concentration near the maximum.
            LBLoffset.Text = "Adjust Zero Offset"
            LBLgain.Text = "Adjust Gain"
            ' The setpoint and hysteresis labels describe the alarm relay. Their inputs,
            ' NUDsetpoint and NUDhysterese, get the tooltips that explain how the two values
            ' combine into a switching band, as worked through above NUDhystereseText.
            LBLsetpoint.Text = "Set Relay Setpoint"
            LBLhysterese.Text = "Set Relay Hysterese"
            CMDaccessMesuringScreen.Text = "Access Measuring Screen"
            ' LBLlampVoltage is the caption for the lamp setting. LBLlampVoltage1Text goes to a
            ' different label, LBLlampVoltage1, which that text describes as showing the present
            ' lamp voltage or LED current. The input NUDlampVoltage gets the power warning
            ' instead.
            LBLlampVoltage.Text = "Lamp Output"
            ' LBLmeasuringValue gets a caption in each block but no tooltip in this method. The
            ' raw reading display, by contrast, gets a tooltip text near the end of the block.
            LBLmeasuringValue.Text = "Measuring Values"
            ' Channel 1 and channel 2 here correspond to NUDadjustMeasChSignal and
            ' NUDadjustRefChSignal. The tooltip texts assigned later name channel 1 for the Meas
            ' control and channel 2 for the Ref control. Keep that pairing when editing, or a
            ' caption and the tooltip beside it will name different channels.
            LBLadjustMeasSignal.Text = "Adjust Gain Channel 1"
            LBLadjustRefSignal.Text = "Adjust Gain Channel 2"

            ' CMDsystemSet is the button captioned for reading the zero sample. CMDsystemSetText,
            ' LBLmaxRangeAUText and TableLayoutPanel7Text in this block quote that caption between
            ' hyphens. Rewording the caption means editing those three texts in the same block
            ' too, or the tooltips will name a button that is not on screen.
            CMDsystemSet.Text = "Read Zero Sample"
            LBLmaxRangeInAU.Text = "Maximum physical Range >"
            LBLrawReading.Text = "Raw Readings >"
            ' The four sample buttons line up by digit with NUDsample1 to NUDsample4 and
            ' NUDconcentr1 to NUDconcentr4. The sample texts say the read value lands in the field
            ' next to its button. A fifth sample would need a button, a sample field and a
            ' concentration field with matching numbers, plus their texts in all six blocks and
            ' three more SetToolTip calls.
            CMDreadSample1.Text = "Read Sample 1"
            CMDreadSample2.Text = "Read Sample 2"
            CMDreadSample3.Text = "Read Sample 3"
            CMDreadSample4.Text = "Read Sample 4"

            ' The access code caption is on LBLaccessCode, while the tooltip about the code goes
            ' on the entry box TBXfactoryAccessCode. CMDfactoryAccess is the button used with that
            ' entry. Its tooltip and the entry box's tooltip both send the user to the
            ' transmitter's manual for the code.
            LBLaccessCode.Text = "Enter Access Code"
            CMDfactoryAccess.Text = "Expert Access"
            ' CMDsafeToFile and CMDreadFromFile are a pair: one writes settings to a file on the
            ' PC, the other reads them back. Their tooltips add that reading a file does not
            ' change the transmitter. The settings still have to be sent with CMDapplySettings,
            ' captioned a few lines below.
            CMDsafeToFile.Text = "Safe Settings to File"
            CMDreadFromFile.Text = "Read Settings from File"
            ' Going by their captions and tooltips, CMDgetTransmitterSettings and CMDapplySettings
            ' move settings in opposite directions. The first copies them from the transmitter to
            ' the PC, the second writes them from the PC into the transmitter's permanent memory.
            ' The erase tooltip later in each block quotes the apply button's caption, so that
            ' caption and the erase text must agree within each language.
            CMDgetTransmitterSettings.Text = "Get measuring Transmitter Settings"
            CMDapplySettings.Text = "Apply Settings to Transmitter"

            ' CHBXmeasureAU here and CHBXmeasureTransmission further down are the two raw reading
            ' modes, absorption in AU and transmission in %. Their tooltips say neither mode needs
            ' calibration samples. LBLmaxRangeAUText reads the maximum range in whichever of the
            ' two units is active.
            CHBXmeasureAU.Text = "Measure Absorption (AU)"
            ' CMDbasicSettings gets a caption and a tooltip although it was disabled above. A
            ' disabled button still shows its caption, greyed out. In Windows Forms a disabled
            ' control does not normally raise the mouse events a ToolTip relies on, so this
            ' tooltip stays silent until other code enables the button.
            CMDbasicSettings.Text = "Basic Settings"
            CMDhardwareSettings.Text = "Hardware Settings"
            ' CMDcalMenu's caption and GroupBox2's title both name the calibration menu.
            ' CMDhardwareSettings and GroupBox1 likewise both name the hardware settings menu.
            ' They are separate lines, so keeping the wording alike in one language means editing
            ' both.
            CMDcalMenu.Text = "Calibration"

            ' The three radio buttons choose the sensor type the transmitter is configured for:
            ' single channel absorption, dual channel absorption or scattered light. The critical
            ' absorption limit, whose tooltip is set at the end of the block, applies only to the
            ' dual channel choice. The channel 1 gain text gives a different target reading for a
            ' scattered light detector.
            RDBSingleWavelenght.Text = "Single Channel Absorption"
            RDBdualWavelength.Text = "Dual Channel Absorption"
            RDBscatteredLight.Text = "Scattered Light"


            ' The group box numbers do not follow menu order. GroupBox3 carries the basic settings
            ' title, GroupBox2 calibration, GroupBox1 hardware settings and GroupBox6 hardware
            ' test. The same four lines with the same mapping appear in all six blocks, so to edit
            ' a title by its menu name, find the right number first.
            GroupBox3.Text = "Basic Settings"
            GroupBox2.Text = "Calibration"
            GroupBox1.Text = "Hardware Settings"
            GroupBox6.Text = "Hardware Test"

            ' These five captions follow the order of the first group: range, unit, damping,
            ' setpoint, hysteresis. Keeping that order in every block makes a missing or swapped
            ' line easy to spot when the blocks are compared.
            LBLRange2.Text = "Measuring Range"
            LBLUnit2.Text = "Measuring Unit"
            LBLDamp2.Text = "Damping"
            LBLSetpt2.Text = "Relay Setpoint"
            LBLHyst2.Text = "Relay Hysterese"

            ' The transmission mode caption sits with the measuring screen labels, while its
            ' tooltip text is assigned near the end of the block. Both belong to the same check
            ' box, and the tooltip is registered with the others after the language blocks.
            CHBXmeasureTransmission.Text = "Measure Transmisson (%)"
            ' The units in these captions, minutes for the interval and seconds for duration and
            ' delay, match the units of the limits in the three cleaning tooltip texts. Going by
            ' those texts, a cycle at the limits cleans for 600 seconds and then waits another 600
            ' seconds before measuring. That makes up to 1200 seconds, or 20 minutes, from
            ' cleaning start to the next reading, once per interval of up to 2880 minutes.
            LBLcleaningInterval.Text = "Set Cleaning Interval (Minutes)"
            LBLcleaningDuration.Text = "Set Cleaning Duration (Sec.)"
            LBLdelayTime.Text = "Set Measuring delay after Cleaning (Sec.)"
            ' LBLrel4function heads the choice between RDBSysFail and RDBcleaning. Both of their
            ' tooltips name relay 2, so the choice decides whether relay 2 signals a system fault
            ' or drives the cleaning cycle. The cleaning interval text also names relay 2, which
            ' ties the cleaning settings to the second choice.
            LBLrel4function.Text = "Specify relay function"
            RDBSysFail.Text = "System fail"
            RDBcleaning.Text = "Cleaning"
            ' The erase button's caption pairs with CMDeraseEEpromText below, which tells the user
            ' to apply the settings again after erasing. That text, this caption and the apply
            ' button's caption together form one instruction in each language.
            CMDeraseEEprom.Text = "Erase  EEprom"

            ' CMDreturnHardwareSettings and CMDhardwareTest move between the hardware settings
            ' view and the hardware test view. By its tooltip, returning also puts the analog
            ' output and the relays back into normal operation.
            CMDreturnHardwareSettings.Text = "Return to Hardware Settings"
            CMDhardwareTest.Text = "Hardware Test"

            RDB_VisLamp.Text = "VIS- Lamp"

            ' The relay test check boxes are an on box and an off box for each of relays 1 and 2,
            ' four captions in all, and each block sets all four. None of them gets a tooltip in
            ' this method.
            ChBX_Rel_1_on.Text = "Relay 1 on"
            ChBX_Rel_1_off.Text = "Relay 1 off"
            ChBX_Rel_2_on.Text = "Relay 2 on"
            ChBX_Rel_2_off.Text = "Relay 2 off"

            ' ChBX_AOtest goes with the analog output check described in ChBX_AOtestText.
            ' CBXsetAO_4mA and CBXsetAO_20mA are the two calibration points of the output. Their
            ' tooltips ask for a current meter on the output and an adjustment until it reads 4 mA
            ' or 20 mA.
            ChBX_AOtest.Text = "AO Test"
            CBXsetAO_4mA.Text = "Calibrate AO Signal 4mA"
            CBXsetAO_20mA.Text = "Calibrate AO Signal 20mA"
            ' The three error levels offered are 2, 20 and 22 mA. On a 4-20 mA output, 2 mA lies 2
            ' mA below the low end and 22 mA lies 2 mA above the high end, so both differ from any
            ' reading inside the span. 20 mA equals full scale, so it gives the same current as a
            ' reading at the top of the range.
            LBLselectErrorSignal.Text = "Select AO Error Signal"
            LBLselectAOsignal.Text = "Select Analog Out Signal"
            RDB_AOonError2mA.Text = "AO at Error 2mA"
            RDB_AOonError20mA.Text = "AO at Error 20mA"
            RDB_AOonError22mA.Text = "AO at Error 22mA"

            ' LBL_Concentrations heads the four concentration fields NUDconcentr1 to NUDconcentr4.
            ' The label itself gets no tooltip; the guidance is registered on each field after the
            ' language blocks.
            LBL_Concentrations.Text = "Sample Concentrations"
            LBLzeroing.Text = "ZEROING PLEASE WAIT!"
            ' ProceedText and ExitText are only stored here and are not shown by this method.
            ' Whatever code displays them later gets the language that was chosen when the form
            ' loaded.
            ProceedText = "Do you really like to proceed?"
            ' LBL_DataTransfer was hidden at the start of this method. Its wait notice is still
            ' set here, so code that later shows it only has to make it visible, and the notice is
            ' in the language chosen at load.
            LBL_DataTransfer.Text = "Transfer Data please wait!"
            ' The limit this label describes is the one whose control was given the value 5 above.
            ' By its tooltip it applies only to dual wavelength measuring.
            LBL_ErrorLevelMeasAU.Text = "Set Critical Absorption Limit (AU)"

            ' ExitText is the second stored message, after ProceedText. Neither is passed to
            ' SetToolTip below, so changing them affects only the code that reads them. From here
            ' on most of the fields assigned are tooltip texts, each registered with ToolTip1
            ' after the language blocks. The exceptions are the system fail, alarm status and
            ' photometry texts near the end.
            ExitText = "Exit progam without safeing data or applying to transmitter?"
            ' ConnectText goes to CMDConnect and ComportText to the port selector CBXcomport. Both
            ' stress choosing the right port, which sets the order the user follows: pick the
            ' port, then connect.
            ConnectText = "Click to connect to Transmitter, make sure that the correct ComPort is selected!"
            ComportText = "Select the correct ComPort of your connected transmitter."
            ' DisconnectText goes to CMDdisconnect and GetSettingsText to
            ' CMDgetTransmitterSettings. The long texts from here on are joined with & and vbCrLf
            ' once, at this point, and the joined string is what SetToolTip receives. A ToolTip
            ' shows each vbCrLf as a line break.
            DisconnectText = "Disconnect PC from measuring transmitter"
            GetSettingsText = "Click to transfer measuring transmitter settings to your PC."
            ' This text states that the measuring range must not exceed the calibrated maximum
            ' range. Nothing in this method compares the two values.
            NUDsetRangeText = "Set the desired measuring range using the arrow keys or by direct input via keyboard." & vbCrLf & "Measuring range corresponds to measuring transmitters analog output (0/4-20mA)" & vbCrLf & vbCrLf & "Take Notice:" & vbCrLf & "The measuring range must not exceed the calibrated maximum range (calibration menu)."
            ' This text states that the unit is at most four ASCII characters. This method sets no
            ' length limit on TBXmeasuringUnit, so the limit has to be enforced elsewhere or the
            ' text will disagree with the behaviour.
            TBXmeasuringUnitText = "Enter your measuring unit." & vbCrLf & "The measuring unit is limited to four caracters (ASCII)."
            ' The damping range of 1 to 25 given here is text only. Keep it in step with the
            ' Minimum and Maximum of NUDdamp in every language block.
            NUDdampText = "Set the desired measuring value attenuation using the arrow keys or by direct input using the keyboard. (Values between 1 and 25)." & vbCrLf & "Higher damping leads to more stable measurement results at noisy process conditions."
            ' The offset text asks for zero concentration at the sensor while the offset is set.
            ' The gain text that follows asks for a known concentration near the top of the range.
            ' The two adjustments therefore use samples at opposite ends of the range.
            NUDoffsetText = "Set the desired zero offset using the arrow keys or by direct input using the keyboard." & vbCrLf & "Zero offset allows to zero the measuring results. Make sure that your sensor measures zero concentration during these procedure."
            ' The gain range of 0.5 to 2 given here is text only. Keep it in step with the limits
            ' of NUDgain in all six blocks.
            NUDgainText = "Set the desired measuring gain using the arrow keys or by direct input using the keyboard (Values between 0.5 and 2)." & vbCrLf & "Adjust Gain allows a correction of calibration. Make sure that your sensor measures a known concentration close to maximum range, " & vbCrLf & "change gain until the display of your measuring transmitter shows these concentration."
            ' The setpoint text says the alarm switches when the concentration exceeds the
            ' setpoint. The hysteresis text that follows widens that single point into two
            ' thresholds, as worked through above NUDhystereseText.
            NUDsetpointText = "Set the desired setpoint value using the arrow keys or by direct input using the keyboard." & vbCrLf & "Setpoint value defines the switching concentration of the alarm relay in the measuring transmitter, " & vbCrLf & "alarm will released if concentration exceeds these value."
            ' Following this text, a setpoint of 100 with a hysteresis of 5 switches the alarm on
            ' above 105 and off below 95.
            NUDhystereseText = "Set the desired hysterese value using the arrow keys or by direct input using the keyboard." & vbCrLf & "The hysterese value affects the setpoint of alarm relay in the measuring transmitter." & vbCrLf & "Alarm will released if concentration exceeds setpoint value plus hysterese value." & vbCrLf & "Alarm reset's if concentration falls below a concentration of setpoint value minus hysterese value."
            ' This text, CMDsafeToFileText and CMDreadFromFileText cover the three transfers of
            ' settings the tooltips describe: into the transmitter's permanent memory, out to a
            ' file, and back in from a file.
            CMDapplySettingsText = "Click to write all settings you have made into the permanent memory of your measuring transmitter."
            ' This only suggests naming backup files by serial number plus date. Nothing in this
            ' method builds or checks a file name.
            CMDsafeToFileText = "Safes your settings at the harddisc of your computer." & vbCrLf & "We recommand a combination of serial number of your measuring transmitter plus date as name for the back up file." & vbCrLf & "Example: AU2019_03250_31_12_2019" & vbCrLf & "This is helpful for identification if you operate more than one measuring transmitter."
            ' The read-from-file text warns that imported settings still have to be applied to the
            ' transmitter. Going by these texts, loading a file changes only what the program
            ' holds until CMDapplySettings is used.
            CMDreadFromFileText = "Imports Data from a back up file at the harddisk of your computer." & vbCrLf & vbCrLf & "Take Notice:" & vbCrLf & "Do not forget to apply these settings in the permanent memory of your measuring transmitter."
            ' Both access texts end with the same advice on where to get the code.
            ' TBXfactoryAccessCodeText belongs to the entry box and CMDfactoryAccessText to the
            ' button, so the user sees that advice from either control.
            TBXfactoryAccessCodeText = "Enter correct code to access calibration menu." & vbCrLf & vbCrLf & "Take notice:" & vbCrLf & "Refer to measuring transmitter's manual or contact Obnomex Norvelix GmbH to get the correct access code."
            CMDfactoryAccessText = "Click to access Expert Menus." & vbCrLf & "Take notice:" & vbCrLf & "Refer to measuring transmitter's manual or contact Obnomex Norvelix GmbH to get the correct access code."
            ' These three short texts go to CMDbasicSettings, CMDcalMenu and CMDhardwareSettings.
            ' At the top of this method the first was disabled and the other two hidden, so their
            ' tooltips take effect only once other code enables or shows them.
            CMDbasicSettingsText = "Click to access Basic Settings menu."
            CMDcalMenuText = "Click to access calibration menu."
            CMDhardwareSettingsText = "Click to access hardware settings menu."

            ' The maximum range of 1 to 6500 given here is text only and must match the limits of
            ' NUDsetMaxRange. Following the advice in this text, a measuring range of 50 would
            ' call for a maximum range of 100.
            NUDsetMaxRangeText = "Adjust or enter maximum range (values 1 to 6500)." & vbCrLf & vbCrLf & "Take Notice:" & vbCrLf & "We recommend that you set the maximum range to twice the value of your measuring range." & vbCrLf & "You have to perform a new calibration, in case you change maximum range after calibration." & vbCrLf & "You can set any measuring range in the borders between zero and maximum range"
            ' The maximum physical range this text describes is read as AU in absorption mode and
            ' as % in transmission mode. It is filled in by the zero sample step, not by this
            ' method.
            LBLmaxRangeAUText = "Maximum physical measuring range." & vbCrLf & "AU in absorbtion mode " & vbCrLf & "% in transmission mode" & vbCrLf & "Values will be calculated during the -Read Zero Sample- procedure."
            ' LBLrawReadingDisplayText goes to LBLrawReadingDisplay, not to LBLrawReading, whose
            ' caption is set above. Likewise LBLmaxRangeAUText goes to LBLmaxRangeAU, not to
            ' LBLmaxRangeInAU. The captioned labels name the values, and the labels that carry the
            ' tooltips are the ones the texts describe as showing them.
            LBLrawReadingDisplayText = "Current physical measuring values." & vbCrLf & "All other measuring values in different measuring units are calculated from these Raw readings."

            ' This text describes the zero sample step as the one that sets both the zero point
            ' and the maximum physical range. By the maximum range tooltip, a later change of
            ' maximum range calls for a new calibration.
            CMDsystemSetText = "Prepare a calibration liquid with -zero- concentration (clear liquid)." & vbCrLf & "Fill these calibration liquid into the flow cell of your sensor." & vbCrLf & "In case you operate with an insertion probe insert probe into these calibration liquid." & vbCrLf & "Protect sensor against ambient light and click the -Read Zero Sample- button." & vbCrLf & vbCrLf & "The instrument will calculate the physical maximum measuring range in absorbtion units (AU) and" & vbCrLf & "sets the liquid as zero measuring value."
            ' The first three sample texts are worded alike and end with the line about going on
            ' to the next sample. A wording change in one belongs in all three, and in the sample
            ' 4 text without that last line.
            CMDreadSample1Text = "Prepare a calibration liquid with the suggested concentration shown in the corresponding field." & vbCrLf & "Fill the calibration liquid into the flow cell of your sensor. " & vbCrLf & "In case you are working with an immersion probe, insert the probe into this calibration liquid." & vbCrLf & "Please take Notice:" & vbCrLf & "If your calibration liquid does not correspond exactly to the suggested concentration, " & vbCrLf & "adjust the appropriate concentration value before reading the sample." & vbCrLf & vbCrLf & "Protect the sensor from ambient light and click on the -Read sample ...- button." & vbCrLf & vbCrLf & "The raw value of the sample is measured and displayed in the control field next to the button." & vbCrLf & "Proceed with next calibration sample."
            CMDreadSample2Text = "Prepare a calibration liquid with the suggested concentration shown in the corresponding field." & vbCrLf & "Fill the calibration liquid into the flow cell of your sensor. " & vbCrLf & "In case you are working with an immersion probe, insert the probe into this calibration liquid." & vbCrLf & "Please take Notice:" & vbCrLf & "If your calibration liquid does not correspond exactly to the suggested concentration, " & vbCrLf & "adjust the appropriate concentration value before reading the sample." & vbCrLf & vbCrLf & "Protect the sensor from ambient light and click on the -Read sample ...- button." & vbCrLf & vbCrLf & "The raw value of the sample is measured and displayed in the control field next to the button." & vbCrLf & "Proceed with next calibration sample."
            CMDreadSample3Text = "Prepare a calibration liquid with the suggested concentration shown in the corresponding field." & vbCrLf & "Fill the calibration liquid into the flow cell of your sensor. " & vbCrLf & "Iin case you are working with an immersion probe, insert the probe into this calibration liquid." & vbCrLf & "Please take Notice:" & vbCrLf & "If your calibration liquid does not correspond exactly to the suggested concentration, " & vbCrLf & "adjust the appropriate concentration value before reading the sample." & vbCrLf & vbCrLf & "Protect the sensor from ambient light and click on the -Read sample ...- button." & vbCrLf & vbCrLf & "The raw value of the sample is measured and displayed in the control field next to the button." & vbCrLf & "Proceed with next calibration sample."
            ' Sample 4 is the last one, so its text leaves out the closing line asking the user to
            ' go on to the next sample. Keep that difference when editing the sample texts in
            ' every language.
            CMDreadSample4Text = "Prepare a calibration liquid with the suggested concentration shown in the corresponding field." & vbCrLf & "Fill the calibration liquid into the flow cell of your sensor. " & vbCrLf & "In case you are working with an immersion probe, insert the probe into this calibration liquid." & vbCrLf & "Please take Notice:" & vbCrLf & "If your calibration liquid does not correspond exactly to the suggested concentration, " & vbCrLf & "adjust the appropriate concentration value before reading the sample." & vbCrLf & vbCrLf & "Protect the sensor from ambient light and click on the -Read sample ...- button." & vbCrLf & vbCrLf & "The raw value of the sample is measured and displayed in the control field next to the button."
            ' The concentration texts explain that the suggested value in each NUDconcentr field
            ' may be edited to match the actual calibration liquid. Each sample therefore pairs
            ' two numbers: the concentration the user states in NUDconcentr, and the raw value
            ' read into the NUDsample field with the same digit.
            NUDconcentr1Text = "In case, your calibration liquid does not correspond exactly to the suggested concentration value," & vbCrLf & "you can edit this value using the arrow keys or by entering it directly via the keyboard." & vbCrLf & "Please take notice:" & vbCrLf & "To ensure optimum measurement results," & vbCrLf & "the concentration value of your calibration liquid should be as close as possible to the suggested concentration."
            NUDconcentr2Text = "In case, your calibration liquid does not correspond exactly to the suggested concentration value," & vbCrLf & "you can edit this value using the arrow keys or by entering it directly via the keyboard." & vbCrLf & "Please take notice:" & vbCrLf & "To ensure optimum measurement results," & vbCrLf & "the concentration value of your calibration liquid should be as close as possible to the suggested concentration."
            NUDconcentr3Text = "In case, your calibration liquid does not correspond exactly to the suggested concentration value," & vbCrLf & "you can edit this value using the arrow keys or by entering it directly via the keyboard." & vbCrLf & "Please take notice:" & vbCrLf & "To ensure optimum measurement results," & vbCrLf & "the concentration value of your calibration liquid should be as close as possible to the suggested concentration."
            NUDconcentr4Text = "In case, your calibration liquid does not correspond exactly to the suggested concentration value," & vbCrLf & "you can edit this value using the arrow keys or by entering it directly via the keyboard." & vbCrLf & "Please note:" & vbCrLf & "To ensure optimum measurement results," & vbCrLf & "the concentration value of your calibration liquid should be as close as possible to the suggested concentration."
            ' The sample fields hold a value read from the device but can also be edited by hand.
            ' Either way, the value in the field is what the calibration uses.
            NUDsample1Text = "The value in these control field will be generated automatically during calibation," & vbCrLf & "if you click to the -read sample ...- button left hand from these field." & vbCrLf & "You can edit these value using the arrow keys or by direct input using the keyboard." & vbCrLf & "These value represents the physical measuring value of your calibration sample."
            NUDsample2Text = "The value in these control field will be generated automatically during calibation," & vbCrLf & "if you click to the -read sample ...- button left hand from these field." & vbCrLf & "You can edit these value using the arrow keys or by direct input using the keyboard." & vbCrLf & "These value represents the physical measuring value of your calibration sample."
            NUDsample3Text = "The value in these control field will be generated automatically during calibation," & vbCrLf & "if you click to the -read sample ...- button left hand from these field." & vbCrLf & "You can edit these value using the arrow keys or by direct input using the keyboard." & vbCrLf & "These value represents the physical measuring value of your calibration sample."
            NUDsample4Text = "The value in these control field will be generated automatically during calibation," & vbCrLf & "if you click to the -read sample ...- button left hand from these field." & vbCrLf & "You can edit these value using the arrow keys or by direct input using the keyboard." & vbCrLf & "These value represents the physical measuring value of your calibration sample."

            ' The AU mode text is stored in CBXmeasureAUText, the field registered for
            ' CHBXmeasureAU. Like the transmission text later in the block, it ends by saying that
            ' no calibration samples are needed in this mode.
            CBXmeasureAUText = "Switches measuring system to raw readings in absorption units (AU)." & vbCrLf & vbCrLf & "Take notice:" & vbCrLf & "The measurement in absorption units (AU) a physically determined unit for detecting light absorption," & vbCrLf & "a further calibration by using calibration samples is not required."
            ' Each sensor type text goes to the radio button whose name it extends with Text, for
            ' example RDBdualWavelengthText to RDBdualWavelength.
            RDBSingleWavelenghtText = "Configures the measuring transmitter for connecting single channel absorption sensors."
            RDBdualWavelengthText = "Configures the measuring transmitter for connecting dual channel absorption sensors."
            RDBscatteredLightText = "Configures the measuring transmitter for connecting scattered ligh turbidity sensors."

            ' The target raw readings differ by detector type: 3900 to 4000 with clear liquid for
            ' direct light, and 2000 to 2200 at maximum concentration for scattered light. Only
            ' the direct light target applies to channel 2.
            NUDadjustMeasChSignalText = "Setting signal amplification for detector (channel 1)." & vbCrLf & "In case a direct light detector is connected, set this value with clear liquid / zero concentration in the sensor so, " & " " & vbCrLf & "that you get a reading between 3900 and 4000 in the adjacent field." & vbCrLf & "In case a scattered light detector is connected, set this value by maximum concentration inside the sensor so, " & vbCrLf & "that you get a reading between 2000 and 2200 in the adjacent field." & vbCrLf & vbCrLf & "Take notice:" & vbCrLf & "A change of amplification will require a new calibration!"
            NUDadjustRefChSignalText = "Setting signal amplification for detector (channel 2)." & vbCrLf & "Direct light input, set this value with clear liquid / zero concentration in the sensor so, " & " " & vbCrLf & "that you get a reading between 3900 and 4000 in the adjacent field." & vbCrLf & vbCrLf & "Take notice:" & vbCrLf & "A change of amplification will require a new calibration!"
            ' This text warns that too much lamp or LED power can destroy the lamp. Any limit on
            ' NUDlampVoltage comes from the control itself, not from this method.
            NUDlampVoltageText = "Adjust- / Set- the Lamp- / LED power to the requirements of sensors measuring lamp." & vbCrLf & vbCrLf & "Take notice:" & vbCrLf & "too high power may detroy the measuring Lamp- / LED in your sensor!" & vbCrLf & "Please contact Cylenix if you are not sure about the power requirements."

            ' The 4 mA and 20 mA calibration texts assume a current meter is connected to the
            ' analog output while the setting is adjusted.
            CBXsetAO_4mAText = "Select these item and connect a mA- meter to measuring transmitters analog output." & vbCrLf & "Adjust setting until your meter shows 4mA."
            CBXsetAO_20mAText = "Select these item and connect a mA- meter to measuring transmitters analog output." & vbCrLf & "Adjust setting until your meter shows 20mA."
            ' LBLlampVoltage1Text is a tooltip for a display label, not for an input. It names the
            ' present lamp voltage or LED current, while the lamp input gets NUDlampVoltageText
            ' with the power warning.
            LBLlampVoltage1Text = "Current Lamp- Voltage/ LED- Current"

            ' RDB_VisLamp and RDB_IrLed choose between a sensor with a tungsten lamp and one with
            ' an infrared LED. The power warning in NUDlampVoltageText applies whichever is
            ' chosen.
            RDB_VisLampText = "Select these setting in case of use of sensors with tungsten Lamp."
            RDB_IrLedText = "Select these setting in case of use of sensors with infrared LED."
            ' RDB_0to20 and RDB_4to20 choose the span of the analog output. On a 0-20 mA output a
            ' reading of zero gives 0 mA, so the 2 mA error level lies inside the normal span and
            ' only 22 mA stays above it. On 4-20 mA, both 2 and 22 mA lie outside the span.
            RDB_0to20Text = "Select these item to set measuring transmitters analog output to 0-20mA"
            RDB_4to20Text = "Select these item to set measuring transmitters analog output to 4-20mA"
            ' The three AO error texts differ only in the current they name. They go to the
            ' RDB_AOonError radio buttons, whose captions, set above, name the same three
            ' currents.
            RDB_AOonError2mAText = "Select these Item to set measuring transmitters analog output to 2mA to signalize a system fail."
            RDB_AOonError20mAText = "Select these Item to set measuring transmitters analog output to 20mA to signalize a system fail."
            RDB_AOonError22mAText = "Select these Item to set measuring transmitters analog output to 22mA to signalize a system fail."
            ' This text goes to the whole TableLayoutPanel7 rather than to any single control
            ' inside it.
            TableLayoutPanel7Text = "The Signal values for dark current and maximum intensity current will be generated when proceeding the -Read Zero Sample- function in calibration menu."
            ' The two system fail texts and the two alarm status texts come in pairs. They are
            ' only stored here, so the code that switches a label between the two states of each
            ' pair picks them up in the current language.
            LBLsystemFail_FailText = "System Fail, Transmission Low!"
            LBLsystemFail_OKText = "System Health OK!"
            LBLalarmStatus_OffText = "Setpoint Relay:  Alarm off!"
            LBLalarmStatus_OnText = "Setpoint Relay:  Alarm on!"
            ' LBLphotometryText is only stored here. This method assigns it to no control and
            ' registers no tooltip for it.
            LBLphotometryText = "- UV Photometer " & vbCrLf & "- NIR Photometer" & vbCrLf & "- Color Photometer" & vbCrLf & "- Scattered Light Turbidity Photometer"

            CHBXmeasureTransmissionText = "Switches measuring system to raw reading of transmission signals (%)." & vbCrLf & vbCrLf & "Take notice:" & vbCrLf & "The transmission measurement (%) is a physically determined unit for detecting light attenuation," & vbCrLf & "a further calibration by using calibration samples is not required."

            ' 2880 minutes is 48 hours (2880 / 60). The duration and delay texts below each give a
            ' maximum of 600 seconds, which is 10 minutes. All three limits are text only and must
            ' match the cleaning controls.
            NUDcleaningIntervallText = "Specifies the cleaning interval (relay no. 2) for the sensor." & vbCrLf & "The maximum cleaning interval is 2880 minutes (48h)."
            NUDcleaningDurationText = "Specifie the cleaning duration." & vbCrLf & "The maximum cleaning duration is 600 seconds."
            NUDcleaningDelayText = "Set delay of the measurement start after cleaning (Sec.)." & vbCrLf & "The maximum delay is 600 seconds."
            ' RDBcleaningText and RDBsysFailText both describe relay 2, and the cleaning interval
            ' text names relay 2 as well. Going by these texts, the cleaning interval, duration
            ' and delay matter only while relay 2 is set to cleaning.
            RDBcleaningText = "Specifies relay No. 2 as control relay for a cleaning cycle."
            RDBsysFailText = "Specifies relay no.2 for fault indication."

            ' After an erase, the settings have to be applied to the transmitter again, or it
            ' loses them on the next restart. The text puts the erase time at about 10 seconds.
            CMDeraseEEpromText = "Take notice:" & vbCrLf & "Push Button -Apply Settings to Transmitter- in menu -Basic Settings- after erasing EEproms!" & vbCrLf & "Otherwise the Transmitter will loose it's Settings after Restart / Reset. Erasing takes about 10 seconds"
            ' This text maps the AO test value 0 to 0 mA and 4095 to about 22 mA, which is roughly
            ' 0.0054 mA per step if the scale is linear. On that scale, 4 mA would be near 745 and
            ' 20 mA near 3723.
            ChBX_AOtestText = "Take notice:" & vbCrLf & "The analog output can be checked using the corresponding setting field." & vbCrLf & "Set the output to any value between 0mA (0) and about 22mA (4095) by using " & vbCrLf & "the arrow keys or by direct input using the keyboard."
            ' CMDhardwareTestText and CMDreturnHardwareSettingsText describe a round trip: enter
            ' the test view, then return, at which point the analog output and the relays go back
            ' to normal operation. According to this text, states set with the relay test boxes or
            ' the AO test are reset on return.
            CMDhardwareTestText = "Accessing the menu for testing of the hardware components"
            CMDreturnHardwareSettingsText = "Returns to the previous menu. Sets analog output and relays back to normal operation."
            ' This limit matters only for dual wavelength measuring. Its starting value of 5 AU is
            ' set earlier in this method.
            NUD_SetErrorMeasAUText = "Setting for dual wavelength measuring omly!" & vbCrLf & "            User defined Limit Value. An Error occurs in case the absorption of the measuring channel exceeds this value."

        End If

        ' Value 2 selects these texts. This block must assign the same fields as the block for
        ' value 1.
        If Start.LanguagePointer = 2 Then
            ' The German block follows the caption order of the block for value 1. Comparing the
            ' two side by side is the quickest way to confirm that a field added to one has also
            ' been added here.
            LBLselectComPort.Text = "Wähle COM Port"
            CMDConnect.Text = "Verbinden"
            CMDdisconnect.Text = "Trennen"
            LBLsetMaxRange.Text = "Maximal Messbereich >"
            LBLsetRange.Text = "Messbereich"
            LBLenterUnit.Text = "Maßeinheit"
            LBLdamp.Text = "Dämpfung"
            LBLoffset.Text = "Nullpunkt"
            LBLgain.Text = "Steilheit"
            LBLsetpoint.Text = "Relais Schaltpunkt"
            LBLhysterese.Text = "Relais Hysterese"
            CMDaccessMesuringScreen.Text = "Messbildschirm aufrufen"
            LBLlampVoltage.Text = "Intensität Lampe / LED"
            LBLmeasuringValue.Text = "Messwerte"
            LBLadjustMeasSignal.Text = "Verstärkung Kanal 1"
            LBLadjustRefSignal.Text = "Verstärkung Kanal 2"

            ' This caption is quoted between hyphens in CMDsystemSetText, LBLmaxRangeAUText and
            ' TableLayoutPanel7Text of this block. A change here has to be carried into those
            ' three texts.
            CMDsystemSet.Text = "Lese Nullpunkt"
            LBLmaxRangeInAU.Text = "Maximaler physikalicher Messbereich >"
            LBLrawReading.Text = "Roh Werte >"
            CMDreadSample1.Text = "Lese Probe 1"
            CMDreadSample2.Text = "Lese Probe 2"
            CMDreadSample3.Text = "Lese Probe 3"
            CMDreadSample4.Text = "Lese Probe 4"

            LBLaccessCode.Text = "Eingabe Zugangscode"
            CMDfactoryAccess.Text = "Expertenzugang"
            CMDsafeToFile.Text = "Speichere Parameter In Datei"
            CMDreadFromFile.Text = "Lese Parameter von Datei"
            CMDgetTransmitterSettings.Text = "Messverstärkereinstellungen abrufen"
            CMDapplySettings.Text = "Schreibe Einstellungen In Messverstärker"

            CHBXmeasureAU.Text = "Absorbtionsmessung (AU)"
            CMDbasicSettings.Text = "Grundeinstellungen"
            CMDhardwareSettings.Text = "Hardware Einstellungen"
            CMDcalMenu.Text = "Kalibrierung"

            RDBSingleWavelenght.Text = "Einkanal Absorption"
            RDBdualWavelength.Text = "Zweikanal Absorption"
            RDBscatteredLight.Text = "Streulichtmessung"

            GroupBox3.Text = "Grundeinstellungen"
            GroupBox2.Text = "Kalibrierung"
            GroupBox1.Text = "Hardware Einstellungen"
            GroupBox6.Text = "Hardware Test"

            LBLRange2.Text = "Messbereich"
            LBLUnit2.Text = "Maßeinheit"
            LBLDamp2.Text = "Dämpfung"
            LBLSetpt2.Text = "Relais Schaltpunkt"
            LBLHyst2.Text = "Relais Hysterese"
            CHBXmeasureTransmission.Text = "Transmissionsmessung (%)"
            LBLcleaningInterval.Text = "Reinigungsintervall (Minuten)"
            LBLcleaningDuration.Text = "Reinigungsdauer (Sek.)"
            LBLdelayTime.Text = "Messverzögerung nach Reinigung (Sek.)"
            LBLrel4function.Text = "Relaisfunktion spezifizieren"
            RDBSysFail.Text = "Systemfehler"
            RDBcleaning.Text = "Reinigung"
            CMDeraseEEprom.Text = "Loesche  EEprom"

            CMDreturnHardwareSettings.Text = "Zurück zu Hardware Einstellungen"
            CMDhardwareTest.Text = "Hardware Test"

            RDB_VisLamp.Text = "VIS- Lampe"

            ChBX_Rel_1_on.Text = "Relais 1 ein"
            ChBX_Rel_1_off.Text = "Relais 1 aus"
            ChBX_Rel_2_on.Text = "Relais 2 ein"
            ChBX_Rel_2_off.Text = "Relais 2 aus"

            ChBX_AOtest.Text = "AO Test"
            CBXsetAO_4mA.Text = "Kalibrierung AO (4mA)"
            CBXsetAO_20mA.Text = "Kalibrierung AO (20mA)"
            LBLselectErrorSignal.Text = "AO Signal bei Fehlermeld."
            LBLselectAOsignal.Text = "AO Signal wählen"
            RDB_AOonError2mA.Text = "AO Fehler 2mA"
            RDB_AOonError20mA.Text = "AO Fehler 20mA"
            RDB_AOonError22mA.Text = "AO Fehler 22mA"

            LBL_Concentrations.Text = "Probenkonzentation"
            LBLzeroing.Text = "LESE NULLPUNKT BITTE WARTEN!"
            ProceedText = "möchten Sie wirklich fortfahren?"
            LBL_DataTransfer.Text = "Datenübertragung bitte warten!"
            LBL_ErrorLevelMeasAU.Text = "Kritische Absorptionsgrenze (AU)"

            ' ExitText in this block contains a vbCrLf, so wherever it is shown it runs over two
            ' lines, while the English text is a single line. Code that displays ExitText has to
            ' allow for either shape.
            ExitText = "Programm wirklich beenden, ohne die Änderungen zu speichern " & vbCrLf & "oder in den Permanentspeicher des Messverstärkers zu schreiben?"
            ConnectText = "Verbindung zum Messwertverstärker etablieren, stellen Sie sicher, dass der richtige ComPort ausgewählt ist!"
            ComportText = "Wählen Sie den korrekten ComPort Ihres Messverstärkers aus."
            DisconnectText = "Trennt die Verbindung zwischen PC und Messverstärker."
            GetSettingsText = "Klicken Sie hier, um die Messverstärkereinstellungen auf Ihren PC zu übertragen."
            NUDsetRangeText = "Stellen Sie den gewünschten Messbereich mittels der Pfeiltasten oder per direkter Eingabe über die Tastatur ein." & vbCrLf & "Der Messbereich korrespondiert mit dem Analogausgang des Messumformers (0/4-20mA)." & vbCrLf & vbCrLf & "Hinweis:" & vbCrLf & "Der Messbereich darf den kalibrierten Maximalbereich (Kalibriermenü) nicht überschreiten!"
            TBXmeasuringUnitText = "Geben Sie Ihre Maßeinheit ein." & vbCrLf & "Die Maßeinheit ist auf vier Zeichen (ASCII) begrenzt."
            NUDdampText = "Stellen Sie die gewünschte Messwertdämpfung mittels der Pfeiltasten oder per direkter Eingabe über die Tastatur ein. (Werte zwischen 1 und 25)." & vbCrLf & "Eine höhere Dämpfung führt zu stabileren Messergebnissen unter verrauschten Prozessbedingungen."
            NUDoffsetText = "Stellen Sie die gewünschte Nullpunktverschiebung mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur ein." & vbCrLf & "Die Nullpunktverschiebung ermöglicht es, die Messergebnisse auf Null zu setzen. Achten Sie darauf, dass Ihr Sensor während dieses Vorgangs eine Nullkonzentration misst."
            ' The gain limits in this text are written 0,5 and 2 with a decimal comma, as in
            ' German usage, while the English text writes 0.5. The text is fixed; nothing here
            ' ties it to the decimal separator NUDgain accepts when the user types a value.
            NUDgainText = "Stellen Sie die gewünschte Messverstärkung mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur ein. (Werte zwischen 0,5 und 2)." & vbCrLf & "Das Menü -Steilheit- ermöglicht eine Korrektur der Kalibrierung. Stellen Sie sicher, dass Ihr Sensor eine bekannte Konzentration in der Nähe des maximalen Bereichs misst, " & vbCrLf & "Ändern Sie die Verstärkung, bis die Anzeige Ihres Messumformers diese Konzentration anzeigt."
            NUDsetpointText = "Stellen Sie den gewünschten Schaltpunkt mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur ein." & vbCrLf & "Der -Relais Schaltpunkt- definiert die Schaltkonzentration des Alarmrelais im Messumformer, " & vbCrLf & "Alarm wird ausgelöst, wenn die Konzentration diesen Wert überschreitet."
            NUDhystereseText = "Stellen Sie den gewünschten Hysteresewert mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur ein." & vbCrLf & "Der Hysteresewert beeinflusst den Schaltpunkt des Alarmrelais im Messumformer." & vbCrLf & "Der Alarm wird ausgelöst, wenn die Konzentration den Schaltpunkt plus Hysteresewert überschreitet." & vbCrLf & "Alarm wird zurückgesetzt, wenn die Konzentration unter eine Konzentration von Schaltpunkt minus Hysteresewert fällt."
            CMDapplySettingsText = "Alle vorgenommenen Einstellungen in den Permanentspeicher Ihres Messumformers schreiben."
            ' The example file name in this block is the same as in the English one, so the
            ' suggested naming scheme does not change with the language.
            CMDsafeToFileText = "Speichert Ihre Einstellungen auf der Festplatte Ihres Computers." & vbCrLf & "Wir empfehlen eine Kombination aus Seriennummer Ihres Messumformers und Datum, als Name für die Sicherungsdatei." & vbCrLf & "Beispiel: AU2019_03250_31_12_2019" & vbCrLf & "Dies ist hilfreich zur Identifizierung der jeweiligen Sicherungsdatei, wenn Sie mehr als einen Messumformer haben."
            CMDreadFromFileText = "Importiert Daten aus einer Sicherungsdatei von der Festplatte Ihres Computers." & vbCrLf & vbCrLf & "Hinweis:" & vbCrLf & "Vergessen Sie nicht, diese Einstellungen in den Permanentspeicher Ihres Messumformers zu übernehmen."
            TBXfactoryAccessCodeText = "Geben Sie den korrekten Code ein, um Zugang zu den Experten Menüs zu bekommen." & vbCrLf & vbCrLf & "Hinweis:" & vbCrLf & "Den korrekten Zugangscode finden Sie im Handbuch des Messumformers oder kontaktieren Sie Obnomex Norvelix GmbH."
            CMDfactoryAccessText = "Aufruf Experten Menüs." & vbCrLf & vbCrLf & "Hinweis:" & vbCrLf & "Den korrekten Zugangscode finden Sie im Handbuch des Messumformers oder kontaktieren Sie Obnomex Norvelix GmbH."
            CMDbasicSettingsText = "Aufruf des Menüs für die Grundeinstellungen."
            CMDcalMenuText = "Aufruf des Kalibriermenüs."
            CMDhardwareSettingsText = "Aufruf des Menüs für die Hardwareeinstellungen."

            NUDsetMaxRangeText = "Stellen Sie den gewünschten Maximal Messbreich mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur ein (Werte von 1 bis 6500)." & vbCrLf & vbCrLf & "Hinweise:" & vbCrLf & "Wir empfehlen, den Maximalbereich auf den doppelten Wert Ihres Messbereichs einzustellen." & vbCrLf & "Sie müssen eine neue Kalibrierung durchführen, falls Sie nach der Kalibrierung den Maximalbereich ändern." & vbCrLf & "Sie können jeden Messbereich in den Grenzen zwischen Null- und Maximalbereich einstellen."
            LBLmaxRangeAUText = "Anzeige des maximalen physikalischen Messbereichs." & vbCrLf & "AU bei Absorptionsmessungen." & vbCrLf & "% bei Transmissionsmessungen." & vbCrLf & "Dieser Wert wird während der -Lese Nullpunkt- Prozedur automatisch berechnet."
            LBLrawReadingDisplayText = "Anzeige des aktuellen physikalichen Messwerts." & vbCrLf & "Aus diesen Rohmessdaten werden alle anderen Messwerte in verschiedenen Maßeinheiten berechnet."

            CMDsystemSetText = "Bereiten Sie eine Kalibrierflüssigkeit mit Null- Konzentration (klare Flüssigkeit) vor." & vbCrLf & "Füllen Sie diese Kalibrierflüssigkeit in die Durchflusszelle Ihres Sensors." & vbCrLf & "Wenn Sie mit einer Eintauchsonde arbeiten, setzen Sie die Sonde in diese Kalibrierflüssigkeit ein." & vbCrLf & "Schützen Sie den Sensor vor Umgebungslicht und klicken Sie auf die Schaltfläche -Lese Nullpunkt-." & vbCrLf & vbCrLf & "Das Gerät berechnet den physikalischen Maximalmessbereich in Absorptionseinheiten (AU) und" & vbCrLf & "setzt die Flüssigkeit als Null- Messwert ein."
            ' The German sample texts say the AU value of the sample is shown in the field next to
            ' the button, where the English ones speak of the raw value. Both refer to the number
            ' placed in the matching NUDsample field.
            CMDreadSample1Text = "Bereiten Sie eine Kalibrierflüssigkeit mit der vorgeschlagenen Konzentration vor, die im zugehörigen Feld angezeigt wird." & vbCrLf & "Füllen Sie die Kalibrierflüssigkeit in die Durchflusszelle Ihres Sensors. Falls Sie mit einer Eintauchsonde arbeiten, setzen Sie die Sonde in diese Kalibrierflüssigkeit ein." & vbCrLf & "Beachten Sie:" & vbCrLf & "Falls Ihre Kalibrierflüssigkeit nicht exakt der vorgeschlagenen Konzentration entspricht, können Sie den Konzentrarionswert vor dem einlesen anpassen." & vbCrLf & vbCrLf & "Schützen Sie den Sensor vor Umgebungslicht und klicken Sie auf die Taste -Lese Probe ...-." & vbCrLf & vbCrLf & "Der AU-Wert der Probe wird gemessen und im Kontrollfeld neben der Taste angezeigt." & vbCrLf & "Mit der nächsten Kalibrierprobe fortfahren."
            CMDreadSample2Text = "Bereiten Sie eine Kalibrierflüssigkeit mit der vorgeschlagenen Konzentration vor, die im zugehörigen Feld angezeigt wird." & vbCrLf & "Füllen Sie die Kalibrierflüssigkeit in die Durchflusszelle Ihres Sensors. Falls Sie mit einer Eintauchsonde arbeiten, setzen Sie die Sonde in diese Kalibrierflüssigkeit ein." & vbCrLf & "Beachten Sie:" & vbCrLf & "Falls Ihre Kalibrierflüssigkeit nicht exakt der vorgeschlagenen Konzentration entspricht, können Sie den Konzentrarionswert vor dem einlesen anpassen." & vbCrLf & vbCrLf & "Schützen Sie den Sensor vor Umgebungslicht und klicken Sie auf die Taste -Lese Probe ...-." & vbCrLf & vbCrLf & "Der AU-Wert der Probe wird gemessen und im Kontrollfeld neben der Taste angezeigt." & vbCrLf & "Mit der nächsten Kalibrierprobe fortfahren."
            CMDreadSample3Text = "Bereiten Sie eine Kalibrierflüssigkeit mit der vorgeschlagenen Konzentration vor, die im zugehörigen Feld angezeigt wird." & vbCrLf & "Füllen Sie die Kalibrierflüssigkeit in die Durchflusszelle Ihres Sensors. Falls Sie mit einer Eintauchsonde arbeiten, setzen Sie die Sonde in diese Kalibrierflüssigkeit ein." & vbCrLf & "Beachten Sie:" & vbCrLf & "Falls Ihre Kalibrierflüssigkeit nicht exakt der vorgeschlagenen Konzentration entspricht, können Sie den Konzentrarionswert vor dem einlesen anpassen." & vbCrLf & vbCrLf & "Schützen Sie den Sensor vor Umgebungslicht und klicken Sie auf die Taste -Lese Probe ...-." & vbCrLf & vbCrLf & "Der AU-Wert der Probe wird gemessen und im Kontrollfeld neben der Taste angezeigt." & vbCrLf & "Mit der nächsten Kalibrierprobe fortfahren."
            CMDreadSample4Text = "Bereiten Sie eine Kalibrierflüssigkeit mit der vorgeschlagenen Konzentration vor, die im zugehörigen Feld angezeigt wird." & vbCrLf & "Füllen Sie die Kalibrierflüssigkeit in die Durchflusszelle Ihres Sensors. Falls Sie mit einer Eintauchsonde arbeiten, setzen Sie die Sonde in diese Kalibrierflüssigkeit ein." & vbCrLf & "Beachten Sie:" & vbCrLf & "Falls Ihre Kalibrierflüssigkeit nicht exakt der vorgeschlagenen Konzentration entspricht, können Sie den Konzentrarionswert vor dem einlesen anpassen." & vbCrLf & vbCrLf & "Schützen Sie den Sensor vor Umgebungslicht und klicken Sie auf die Taste -Lese Probe ...-." & vbCrLf & vbCrLf & "Der AU-Wert der Probe wird gemessen und im Kontrollfeld neben der Taste angezeigt."

            NUDconcentr1Text = "Im Fall, dass Ihre Kalibrierflüssigkeit nicht exakt dem vorgeschlagenen Konzentrationswert entspricht," & vbCrLf & "können diesen Wert mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur bearbeiten." & vbCrLf & "Beachten Sie:" & vbCrLf & "Um optimale Messergebnisse zu gewährleisten sollten der Konzentrationswert ihrer Kalibrierflüssigkeit " & vbCrLf & "der vorgeschlagenen Konzentration möglichst nahe kommen."
            NUDconcentr2Text = "Im Fall, dass Ihre Kalibrierflüssigkeit nicht exakt dem vorgeschlagenen Konzentrationswert entspricht," & vbCrLf & "können diesen Wert mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur bearbeiten." & vbCrLf & "Beachten Sie:" & vbCrLf & "Um optimale Messergebnisse zu gewährleisten sollten der Konzentrationswert ihrer Kalibrierflüssigkeit " & vbCrLf & "der vorgeschlagenen Konzentration möglichst nahe kommen."
            NUDconcentr3Text = "Im Fall, dass Ihre Kalibrierflüssigkeit nicht exakt dem vorgeschlagenen Konzentrationswert entspricht," & vbCrLf & "können diesen Wert mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur bearbeiten." & vbCrLf & "Beachten Sie:" & vbCrLf & "Um optimale Messergebnisse zu gewährleisten sollten der Konzentrationswert ihrer Kalibrierflüssigkeit " & vbCrLf & "der vorgeschlagenen Konzentration möglichst nahe kommen."
            NUDconcentr4Text = "Im Fall, dass Ihre Kalibrierflüssigkeit nicht exakt dem vorgeschlagenen Konzentrationswert entspricht," & vbCrLf & "können diesen Wert mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur bearbeiten." & vbCrLf & "Beachten Sie:" & vbCrLf & "Um optimale Messergebnisse zu gewährleisten sollten der Konzentrationswert ihrer Kalibrierflüssigkeit " & vbCrLf & "der vorgeschlagenen Konzentration möglichst nahe kommen."

            NUDsample1Text = "Der Wert in diesem Kontrollfeld wird während der Kalibrierung automatisch erzeugt," & vbCrLf & "wenn Sie auf die Schaltfläche -Lese Probe...- links neben diesem Feld klicken." & vbCrLf & "Sie können diese Werte mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur bearbeiten." & vbCrLf & "Dieser Wert stellt den physikalische Messwert Ihrer Kalibrierprobe dar."
            NUDsample2Text = "Der Wert in diesem Kontrollfeld wird während der Kalibrierung automatisch erzeugt," & vbCrLf & "wenn Sie auf die Schaltfläche -Lese Probe...- links neben diesem Feld klicken." & vbCrLf & "Sie können diese Werte mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur bearbeiten." & vbCrLf & "Dieser Wert stellt den physikalischen Messwert Ihrer Kalibrierprobe dar."
            NUDsample3Text = "Der Wert in diesem Kontrollfeld wird während der Kalibrierung automatisch erzeugt," & vbCrLf & "wenn Sie auf die Schaltfläche -Lese Probe...- links neben diesem Feld klicken." & vbCrLf & "Sie können diese Werte mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur bearbeiten." & vbCrLf & "Dieser Wert stellt die physikalischen Messwert Ihrer Kalibrierprobe dar."
            NUDsample4Text = "Der Wert in diesem Kontrollfeld wird während der Kalibrierung automatisch erzeugt," & vbCrLf & "wenn Sie auf die Schaltfläche -Lese Probe...- links neben diesem Feld klicken." & vbCrLf & "Sie können diese Werte mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur bearbeiten." & vbCrLf & "Dieser Wert stellt den physikalischen Messwert Ihrer Kalibrierprobe dar."

            CBXmeasureAUText = "Umschalten des Messsystem auf Rohwerte in Absorptionseinheiten (AU)." & vbCrLf & vbCrLf & "Hinweis:" & vbCrLf & "Die Messung in Absorptionseinheiten (AU) eine physikalisch bestimmte Einheit zum Erfassen der Lichtabsorption," & vbCrLf & "eine weitere Kalibrierung unter Verwendung von Kalibrierproben ist in diesem Modus nicht erforderlich."
            RDBSingleWavelenghtText = "Konfiguriert den Messumformer für den Anschluss von einkanaligen Absorptionssensoren."
            RDBdualWavelengthText = "Konfiguriert den Messumformer für den Anschluss von zweikanaligen Absorptionssensoren."
            RDBscatteredLightText = "Konfiguriert den Messumformer für den Anschluss von Streulicht-Trübungssensoren."

            NUDadjustMeasChSignalText = "Einstellung der Signalverstärkung für den Detektor (Kanal 1)." & vbCrLf & "Falls ein Direktlichtdetektor angeschlossen ist, stellen Sie diesen Wert bei klarer Flüssigkeit / Nullkonzentration im Sensor so ein, " & vbCrLf & "dass im nebenstehenden Feld ein Messwert zwischen 3900 und 4000 angezeigt wird." & vbCrLf & "Falls ein Streulichtdetektor angeschlossen ist, stellen Sie diesen Wert bei maximaler Konzentration im Sensor so ein, " & vbCrLf & "dass Sie im benachbarten Feld einen Messwert zwischen 2000 und 2200 erhalten." & vbCrLf & vbCrLf & "Hinweis:" & vbCrLf & "Eine Änderung der Verstärkung erfordert eine neue Kalibrierung!"
            NUDadjustRefChSignalText = "Einstellung der Signalverstärkung für den Detektor (Kanal 2)." & vbCrLf & "Direktlichteingang, stellen Sie diesen Wert bei klarer Flüssigkeit / Nullkonzentration im Sensor so ein, " & vbCrLf & "dass im nebenstehenden Feld ein Messwert zwischen 3900 und 4000 angezeigt wird." & vbCrLf & vbCrLf & "Hinweis:" & vbCrLf & "Eine Änderung der Verstärkung erfordert eine neue Kalibrierung!"
            NUDlampVoltageText = "Stellen Sie die Lampenspannung bzw. den LED-Strom mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur ein. " & vbCrLf & vbCrLf & "Hinweis:" & vbCrLf & "Eine zu hohe Leistung kann die Messlampe / LED in Ihrem Sensor zerstören!" & vbCrLf & "Bitte wenden Sie sich an Cylenix, wenn Sie sich beim Leistungsbedarf der Messlampe Ihres Sensors nicht sicher sind."

            CBXsetAO_4mAText = "Wählen Sie diese Option und schließen Sie ein mA-Meter an den Analogausgang des Messumformers an." & vbCrLf & "Passen Sie die Einstellung an, bis Ihr Messgerät 4mA anzeigt."
            CBXsetAO_20mAText = "Wählen Sie diese Option und schließen Sie ein mA-Meter an den Analogausgang des Messumformers an." & vbCrLf & "Passen Sie die Einstellung an, bis Ihr Messgerät 20mA anzeigt."
            LBLlampVoltage1Text = "Aktuelle Lampenspannung / LED-Strom"

            RDB_VisLampText = "Wählen Sie diese Einstellung bei der Verwendung von Sensoren mit Glühfadenlampe."
            RDB_IrLedText = "Wählen Sie diese Einstellung, wenn Sie Sensoren mit Infrarot-LED verwenden."
            RDB_0to20Text = "Wählen Sie diese Option, um den Analogausgang des Messumformers auf 0-20mA einzustellen."
            RDB_4to20Text = "Wählen Sie diese Option, um den Analogausgang des Messumformers auf 4-20mA einzustellen."
            RDB_AOonError2mAText = "Wählen Sie diese Option, um den Analogausgang des Messumformers zum melden einer Störung auf 2mA zu setzen."
            RDB_AOonError20mAText = "Wählen Sie diese Option, um den Analogausgang des Messumformers zum melden einer Störung auf 20mA zu setzen."
            RDB_AOonError22mAText = "Wählen Sie diese Option, um den Analogausgang des Messumformers zum melden einer Störung auf 22mA zu setzen."
            TableLayoutPanel7Text = "Die Signalwerte für Dunkelstrom und Maximalstrom werden beim Ausführen der Funktion -Lese Nullpunkt- im Kalibriermenü erzeugt."
            LBLsystemFail_FailText = "Systemausfall, niedrige Transmission!"
            LBLsystemFail_OKText = "Systemzustand in Ordnung!"
            LBLalarmStatus_OffText = "Sollwert Relais:  Alarm aus!"
            LBLalarmStatus_OnText = "Sollwert Relais:  Alarm ein!"
            LBLphotometryText = "- UV Fotometer" & vbCrLf & "- NIR Fotometer" & vbCrLf & "- Farb Fotometer" & vbCrLf & "- Streulicht Trübungsfotometer"

            CHBXmeasureTransmissionText = "Schaltet das Messsystem auf Rohdatenerfassung der Lichttransmisson (%) um." & vbCrLf & vbCrLf & "Hinweis:" & vbCrLf & "Die Transmissionsmessung (%) ist eine physikalisch bestimmte Einheit zur Erfassung der Lichtdämpfung," & vbCrLf & "eine weitere Kalibrierung unter Verwendung von Kalibrierproben ist nicht erforderlich."

            NUDcleaningIntervallText = "Spezifiziert das Reinigungsintervall (Relais Nr. 2) für den Sensor." & vbCrLf & "Das maximale Reinigungsintervall beträgt 2880 Minuten (48h)."
            NUDcleaningDurationText = "Geben Sie die Reinigungsdauer an." & vbCrLf & "Die maximale Reinigungsdauer beträgt 600 Sekunden."
            NUDcleaningDelayText = "Verzögerung des Messbeginns nach der Reinigung einstellen (Sec.)." & vbCrLf & "Die maximale Verzögerung beträgt 600 Sekunden."
            RDBcleaningText = "Spezifiziert Relais Nr.2 als Steuerungrelais für einen Reinigungszyklus."
            RDBsysFailText = "Spezifiziert Relais Nr.2 zur Fehlermeldung."

            ' This erase text quotes the apply button as -Schreibe Einstellungen in
            ' Messverstärker-, which is the caption given to CMDapplySettings above apart from
            ' letter case. A change to that caption belongs in this text too.
            CMDeraseEEpromText = "Hinweis:" & vbCrLf & "Betätigen Sie nach dem löschen des EEproms die Schaltfläche -Schreibe Einstellungen in Messverstärker- im Menü -Grundeinstellungen!" & vbCrLf & "Sonst verliert der Messverstärker nach einem Neustart / Reset seine Einstellungen. Der Löschvorgang dauert ca. 10 Sekunden"
            ' The AO test numbers 0 and 4095 appear unchanged in each language's version of this
            ' text; only the words around them are translated. The worked scale above the English
            ' text therefore holds in every language.
            ChBX_AOtestText = "Hinweis:" & vbCrLf & "Der Analogausgang kann mittels des zugehörigen Einstellfelds überprüft werden." & vbCrLf & "Stellen Sie den Ausgang mit den Pfeiltasten oder durch direkte Eingabe über die Tastatur, auf einen beliebigen Wert" & vbCrLf & "zwischen 0mA (0) und ca. 22mA (4095) ein."
            CMDhardwareTestText = "Wechselt in das Menü zum Testen der Hardware-Komponenten."
            CMDreturnHardwareSettingsText = "Kehrt zum vorherigen Menü zurück. Stellt Analogausgang und Relais auf Normalbetrieb zurück."
            NUD_SetErrorMeasAUText = "Einstellung nur die für Dual-Wellenlängen-Messung!" & vbCrLf & "Benutzerdefinierter Grenzwert. Ein Fehler wird generiert, wenn die Absorption des Messkanals den eingestellten Wert überschreitet."

        End If

        ' Value 3 selects these texts. This block must assign the same fields as the block for
        ' value 1.
        If Start.LanguagePointer = 3 Then
            ' Nothing in this method resizes controls, so each caption has to fit the size set in
            ' the designer, or the control's AutoSize setting has to allow for it. Longer
            ' captions, such as those for the two file buttons in this block, are where that shows
            ' first.
            LBLselectComPort.Text = "Port de communication"
            CMDConnect.Text = "Connecter"
            CMDdisconnect.Text = "Déconnecter"
            LBLsetMaxRange.Text = "Plage de mesure maximale >"
            LBLsetRange.Text = "Plage de mesure"
            LBLenterUnit.Text = "Unité de mesure"
            LBLdamp.Text = "Facteur d'amortissement"
            LBLoffset.Text = "Offset du zéro"
            LBLgain.Text = "Gain"
            LBLsetpoint.Text = "Seuil pour relais"
            LBLhysterese.Text = "Hystérésis pour relais"
            CMDaccessMesuringScreen.Text = "Accès à l’écran de mesure"
            LBLlampVoltage.Text = "Intensité Lamp/LED"
            LBLmeasuringValue.Text = "Lectures"
            LBLadjustMeasSignal.Text = "Ajuster le gain du faisceau 1"
            LBLadjustRefSignal.Text = "Ajuster le gain du faisceau 2"

            ' The French zero caption is quoted as -Lecture du zéro- in CMDsystemSetText,
            ' LBLmaxRangeAUText and TableLayoutPanel7Text of this block, so these four strings
            ' change together.
            CMDsystemSet.Text = "Lecture du zéro"
            LBLmaxRangeInAU.Text = "Plage de mesure physique maximale >"
            LBLrawReading.Text = "Signal brut >"
            CMDreadSample1.Text = "Lire échantillon 1"
            CMDreadSample2.Text = "Lire échantillon 2"
            CMDreadSample3.Text = "Lire échantillon 3"
            CMDreadSample4.Text = "Lire échantillon 4"

            LBLaccessCode.Text = "Entrez code d'accès"
            CMDfactoryAccess.Text = "Accès Expert"
            CMDsafeToFile.Text = "Sauvegarde du paramétrage dans un fichier"
            CMDreadFromFile.Text = "Lecture du paramétrage depuis un fichier"
            CMDgetTransmitterSettings.Text = "Obtenir les réglages du transmetteur"
            CMDapplySettings.Text = "Sauvegarde du paramétrage sur le transmetteur"

            CHBXmeasureAU.Text = "Mesure d'absorbance (AU)"
            CMDbasicSettings.Text = "Paramètres de base"
            CMDhardwareSettings.Text = "Paramètres du matériel"
            CMDcalMenu.Text = "Étalonnage"

            RDBSingleWavelenght.Text = "Absorption mono faisceau"
            RDBdualWavelength.Text = "Absorption double faisceaux"
            RDBscatteredLight.Text = "Lumière diffusée"


            GroupBox3.Text = "Réglages de base"
            GroupBox2.Text = "Calibrage"
            GroupBox1.Text = "Réglages de transmetteur de mesure"
            GroupBox6.Text = "Test du matériel"

            LBLRange2.Text = "Plage de mesure"
            LBLUnit2.Text = "Unité de mesure"
            LBLDamp2.Text = "Facteur d'amortissement"
            LBLSetpt2.Text = "Seuil de commutation"
            LBLHyst2.Text = "Relais hystérésis"
            CHBXmeasureTransmission.Text = "Mesure de la transmission (%)"
            LBLcleaningInterval.Text = "Intervalle de nettoyage (minutes)"
            LBLcleaningDuration.Text = "Durée du nettoyage (sec.)"
            LBLdelayTime.Text = "Mesure délai après nettoyage (sec.)"
            LBLrel4function.Text = "Préciser la fonction de relais"
            RDBSysFail.Text = "Défaut"
            RDBcleaning.Text = "Nettoyage"
            CMDeraseEEprom.Text = "Effacer  EEprom"

            CMDreturnHardwareSettings.Text = "Retour Réglages de transmetteur"
            CMDhardwareTest.Text = "Test du matériel"

            RDB_VisLamp.Text = "Lampe VIS"

            ChBX_Rel_1_on.Text = "Relais 1 on"
            ChBX_Rel_1_off.Text = "Relais 1 off"
            ChBX_Rel_2_on.Text = "Relais 2 on"
            ChBX_Rel_2_off.Text = "Relais 2 off"

            ChBX_AOtest.Text = "Test sortie analogique"
            CBXsetAO_4mA.Text = "Calibrage AO Signal 4mA"
            CBXsetAO_20mA.Text = "Calibrage AO Signal 20mA"
            LBLselectErrorSignal.Text = "Signal AO en cas d’erreur"
            LBLselectAOsignal.Text = "Type de sortie analogique"
            RDB_AOonError2mA.Text = "AO erreur 2mA"
            RDB_AOonError20mA.Text = "AO erreur 20mA"
            RDB_AOonError22mA.Text = "AO erreur 22mA"

            LBL_Concentrations.Text = "Concentration d'échantillon"
            LBLzeroing.Text = "VEUILLEZ ATTENDRE!"
            ProceedText = "Voulez-vous vraiment procéder?"
            LBL_DataTransfer.Text = "Transmission des données, veuillez patienter!"
            LBL_ErrorLevelMeasAU.Text = "Seuil critique d'absorption (AU)"

            ExitText = "Quitter le programme sans sauvegarder les données ou écrire dans le transmetteur de mesure ?"
            ConnectText = "Etablir une connexion avec l'amplificateur de mesure, s'assurer que le ComPort correct est sélectionné !"
            ComportText = "Sélectionner le ComPort correct de votre amplificateur."
            DisconnectText = "Déconnecter la connexion entre le PC et l'amplificateur."
            GetSettingsText = "Cliquer ici pour transférer les réglages de l'amplificateur sur votre PC."
            NUDsetRangeText = "Régler la plage de mesure souhaitée à l'aide des flèches ou par saisie directe à l'aide du clavier." & vbCrLf & "La plage de mesure correspond à la sortie analogique du convertisseur de mesure (0/4-20mA)." & vbCrLf & vbCrLf & "Note:" & vbCrLf & "La plage de mesure ne doit pas dépasser la plage maximale étalonnée (menu d'étalonnage)!"
            TBXmeasuringUnitText = "Saisir votre unité de mesure." & vbCrLf & "L'unité est limitée à quatre caractères (ASCII)."
            NUDdampText = "Régler l'atténuation des valeurs de mesure souhaitée à l'aide des flèches ou par saisie directe au clavier. (Valeurs entre 1 et 25)." & vbCrLf & "Une atténuation plus élevée conduit à des résultats de mesure plus stables dans des conditions de process perturbées."
            NUDoffsetText = "Régler le décalage d'origine souhaité à l'aide des flèches ou par saisie directe au clavier." & vbCrLf & "Le décalage d'origine permet de mettre les résultats de mesure à zéro. Assurez-vous que votre capteur mesure une concentration nulle pendant ce processus."
            ' Like the German block, this text writes the lower gain limit as 0,5 with a decimal
            ' comma.
            NUDgainText = "Régler le gain de mesure désiré à l'aide des flèches ou directement à l'aide du clavier. (Valeurs comprises entre 0,5 et 2)." & vbCrLf & "Le menu Pente vous permet de corriger l'étalonnage. Assurez-vous que votre capteur mesure une concentration connue près de la portée maximale, " & vbCrLf & "Modifiez le gain jusqu'à ce que l'affichage de votre émetteur indique cette concentration."
            NUDsetpointText = "Régler le seuil désiré à l'aide des flèches ou directement à l'aide du clavier." & vbCrLf & "Le seuil du relais définit la concentration de commutation du relais d'alarme dans le transmetteur, " & vbCrLf & "L'alarme se déclenche lorsque la concentration dépasse cette valeur."
            NUDhystereseText = "Régler la valeur d'hystérésis souhaitée à l'aide des flèches ou par saisie directe au clavier." & vbCrLf & "La valeur d'hystérésis influence le point de commutation du relais d'alarme dans le transmetteur." & vbCrLf & "L'alarme se déclenche lorsque la concentration dépasse le seuil -plus- la valeur d'hystérésis." & vbCrLf & "L'alarme est remise à zéro si la concentration tombe en dessous d'une concentration du seuil -moins- la valeur d'hystérésis."
            CMDapplySettingsText = "Inscriver tous les réglages dans la mémoire permanente de votre transmetteur."
            CMDsafeToFileText = "Enregistrer vos paramètres sur le disque dur de votre ordinateur." & vbCrLf & "Nous recommandons une combinaison du numéro de série de votre émetteur et de la date comme nom du fichier de sauvegarde." & vbCrLf & "Exemple: AU2019_03250_31_12_2019" & vbCrLf & "Ceci est utile pour identifier le fichier de sauvegarde si vous avez plus d'un transmetteur."
            CMDreadFromFileText = "Importer des données à partir d'un fichier de sauvegarde provenant du disque dur de votre ordinateur." & vbCrLf & vbCrLf & "Note:" & vbCrLf & "N'oubliez pas de transférer ces réglages dans la mémoire permanente de votre émetteur.."
            TBXfactoryAccessCodeText = "Entrer le code correct pour accéder au menu Expert." & vbCrLf & vbCrLf & "Note :" & vbCrLf & "Le code d'accès correct se trouve dans le manuel du transmetteur ou contactez Obnomex Norvelix GmbH."
            CMDfactoryAccessText = "Appeler les menus Experts" & vbCrLf & vbCrLf & "Note :" & vbCrLf & "Le code d'accès correct se trouve dans le manuel du transmetteur ou contactez Obnomex Norvelix GmbH."
            CMDbasicSettingsText = "Appeler le menu des paramètres de base."
            CMDcalMenuText = "Appeler le menu d'étalonnage."
            CMDhardwareSettingsText = "Appeler le menu des paramètres du matériel."

            NUDsetMaxRangeText = "Régler la plage de mesure maximale souhaitée à l'aide des flèches ou par saisie directe au clavier. (Valeurs de 1 à 6500)." & vbCrLf & vbCrLf & "Notes :" & vbCrLf & "Nous vous recommandons de régler la plage maximale à deux fois la valeur de votre plage de mesure." & vbCrLf & "Vous devez effectuer un nouvel étalonnage si vous modifiez la portée maximale après l'étalonnage." & vbCrLf & "Vous pouvez régler n'importe quelle plage de mesure dans les limites entre zéro et plage maximale."
            LBLmaxRangeAUText = "Afficher de la plage de mesure physique maximale." & vbCrLf & "AU pour les mesures d'absorption." & vbCrLf & "% pour les mesures de transmission." & vbCrLf & "Cette valeurs est calculée automatiquement pendant la procédure -Lecture du zéro-"
            LBLrawReadingDisplayText = "Valeur actuelle mesurée en unités physiques." & vbCrLf & "A partir de cette valeur mesurée, toutes les autres valeurs mesurées sont calculées dans différentes unités de mesure."

            CMDsystemSetText = "Préparer un liquide d'étalonnage à concentration nulle (liquide clair)." & vbCrLf & "Remplir avec le liquide d'étalonnage la cellule de mesure de votre capteur." & vbCrLf & "Si vous utilisez une sonde à immersion, insérer la sonde dans ce liquide d'étalonnage." & vbCrLf & "Protéger le capteur de la lumière ambiante et cliquer sur le bouton -Lecture du zéro-." & vbCrLf & vbCrLf & "L'appareil calcule la plage de mesure physique maximale le liquide est utilisé comme valeur de mesure du zéro."
            ' The French sample texts leave out the paragraph about adjusting the concentration
            ' before reading. That guidance remains in the NUDconcentr texts of the same block, so
            ' the user still finds it on the concentration fields.
            CMDreadSample1Text = "Préparer un liquide d'étalonnage avec la concentration que vous pouvez lire sur cette touche." & vbCrLf & "Remplir avec le liquide d'étalonnage la cellule de mesure de votre capteur." & vbCrLf & "Si vous utilisez une sonde à immersion, insérer la sonde dans ce liquide d'étalonnage." & vbCrLf & "Protéger le capteur de la lumière ambiante et cliquer sur le bouton -Lire échantillon...-." & vbCrLf & vbCrLf & "L'échantillon est mesuré et la valeur de mesure brute s'affiche sur le panneau de commande à côté de la touche." & vbCrLf & "Poursuivre avec l'échantillon de calibration suivant."
            CMDreadSample2Text = "Préparer un liquide d'étalonnage avec la concentration que vous pouvez lire sur cette touche." & vbCrLf & "Remplir avec le liquide d'étalonnage la cellule de mesure de votre capteur." & vbCrLf & "Si vous utilisez une sonde à immersion, insérer la sonde dans ce liquide d'étalonnage." & vbCrLf & "Protéger le capteur de la lumière ambiante et cliquer sur le bouton -Lire échantillon...-." & vbCrLf & vbCrLf & "L'échantillon est mesuré et la valeur de mesure brute s'affiche sur le panneau de commande à côté de la touche." & vbCrLf & "Poursuivre avec l'échantillon de calibration suivant."
            CMDreadSample3Text = "Préparer un liquide d'étalonnage avec la concentration que vous pouvez lire sur cette touche." & vbCrLf & "Remplir avec le liquide d'étalonnage la cellule de mesure de votre capteur." & vbCrLf & "Si vous utilisez une sonde à immersion, insérer la sonde dans ce liquide d'étalonnage." & vbCrLf & "Protéger le capteur de la lumière ambiante et cliquer sur le bouton -Lire échantillon...-." & vbCrLf & vbCrLf & "L'échantillon est mesuré et la valeur de mesure brute s'affiche sur le panneau de commande à côté de la touche." & vbCrLf & "Poursuivre avec l'échantillon de calibration suivant."
            CMDreadSample4Text = "Préparer un liquide d'étalonnage avec la concentration que vous pouvez lire sur cette touche." & vbCrLf & "Remplir avec le liquide d'étalonnage la cellule de mesure de votre capteur." & vbCrLf & "Si vous utilisez une sonde à immersion, insérer la sonde dans ce liquide d'étalonnage." & vbCrLf & "Protéger le capteur de la lumière ambiante et cliquer sur le bouton -Lire échantillon...-." & vbCrLf & vbCrLf & "L'échantillon est mesuré et la valeur de mesure brute s'affiche sur le panneau de commande à côté de la touche." & vbCrLf & "Poursuivre avec l'échantillon de calibration suivant."

            NUDconcentr1Text = "Si votre liquide d'étalonnage ne correspond pas exactement à la valeur de concentration suggérée, " & vbCrLf & "vous pouvez modifier cette valeur à l'aide des touches fléchées ou en la saisissant directement au clavier." & vbCrLf & "Notez bien:" & vbCrLf & "Pour garantir des résultats de mesure optimaux, " & vbCrLf & "la valeur de concentration de votre liquide d'étalonnage doit être aussi proche que possible de la concentration suggérée."
            NUDconcentr2Text = "Si votre liquide d'étalonnage ne correspond pas exactement à la valeur de concentration suggérée, " & vbCrLf & "vous pouvez modifier cette valeur à l'aide des touches fléchées ou en la saisissant directement au clavier." & vbCrLf & "Notez bien:" & vbCrLf & "Pour garantir des résultats de mesure optimaux, " & vbCrLf & "la valeur de concentration de votre liquide d'étalonnage doit être aussi proche que possible de la concentration suggérée."
            NUDconcentr3Text = "Si votre liquide d'étalonnage ne correspond pas exactement à la valeur de concentration suggérée, " & vbCrLf & "vous pouvez modifier cette valeur à l'aide des touches fléchées ou en la saisissant directement au clavier." & vbCrLf & "Notez bien:" & vbCrLf & "Pour garantir des résultats de mesure optimaux, " & vbCrLf & "la valeur de concentration de votre liquide d'étalonnage doit être aussi proche que possible de la concentration suggérée."
            NUDconcentr4Text = "Si votre liquide d'étalonnage ne correspond pas exactement à la valeur de concentration suggérée, " & vbCrLf & "vous pouvez modifier cette valeur à l'aide des touches fléchées ou en la saisissant directement au clavier." & vbCrLf & "Notez bien:" & vbCrLf & "Pour garantir des résultats de mesure optimaux, " & vbCrLf & "la valeur de concentration de votre liquide d'étalonnage doit être aussi proche que possible de la concentration suggérée."


            NUDsample1Text = "La valeur AU dans cette case à cocher est générée automatiquement pendant l'étalonnage," & vbCrLf & "si vous cliquez sur le bouton -Lire échantillon...- situé à gauche de ce champ." & vbCrLf & "Vous pouvez éditer ces valeurs à l'aide des flèches ou en les saisissant directement depuis le clavier." & vbCrLf & "Cette valeur représente l'absorption physique de votre échantillon de calibration."
            NUDsample2Text = "La valeur AU dans cette case à cocher est générée automatiquement pendant l'étalonnage," & vbCrLf & "si vous cliquez sur le bouton -Lire échantillon...- situé à gauche de ce champ." & vbCrLf & "Vous pouvez éditer ces valeurs à l'aide des flèches ou en les saisissant directement depuis le clavier." & vbCrLf & "Cette valeur représente l'absorption physique de votre échantillon de calibration."
            NUDsample3Text = "La valeur AU dans cette case à cocher est générée automatiquement pendant l'étalonnage," & vbCrLf & "si vous cliquez sur le bouton -Lire échantillon...- situé à gauche de ce champ." & vbCrLf & "Vous pouvez éditer ces valeurs à l'aide des flèches ou en les saisissant directement depuis le clavier." & vbCrLf & "Cette valeur représente l'absorption physique de votre échantillon de calibration."
            NUDsample4Text = "La valeur AU dans cette case à cocher est générée automatiquement pendant l'étalonnage," & vbCrLf & "si vous cliquez sur le bouton -Lire échantillon...- situé à gauche de ce champ." & vbCrLf & "Vous pouvez éditer ces valeurs à l'aide des flèches ou en les saisissant directement depuis le clavier." & vbCrLf & "Cette valeur représente l'absorption physique de votre échantillon de calibration."

            CBXmeasureAUText = "Commutation du système de mesure sur les valeurs brutes en unités d'absorption (AU)." & vbCrLf & vbCrLf & "Note :" & vbCrLf & "La mesure en unités d'absorption (AU) est une unité déterminée physiquement pour mesurer l'absorption lumineuse," & vbCrLf & "dans ce mode, il n'est pas nécessaire d'effectuer d'autres étalonnages à l'aide d'échantillons d'étalonnage."
            RDBSingleWavelenghtText = "Configurer le transmetteur pour le raccordement de capteurs d'absorption à canal unique."
            RDBdualWavelengthText = "Configurer le transmetteur pour le raccordement de capteurs d'absorption à deux canaux."
            RDBscatteredLightText = "Configurer le transmetteur pour le raccordement de capteurs de turbidité à lumière diffusée."

            NUDadjustMeasChSignalText = "Réglage de l'amplification du signal pour le détecteur (canal 1)." & vbCrLf & "Dans le cas où un détecteur de lumière directe est connecté, régler cette valeur avec un liquide clair / une concentration nulle dans le capteur, " & " " & vbCrLf & "que vous obtenez une lecture entre 3900 et 4000 dans le champ adjacent." & vbCrLf & "Si un détecteur de lumière diffuse est connecté, régler cette valeur en fonction de la concentration maximale à l'intérieur du capteur, " & vbCrLf & "que vous obtenez une lecture entre 2000 et 2200 dans le champ adjacent." & vbCrLf & vbCrLf & "Note :" & vbCrLf & "La modification du gain nécessite un nouveau calibrage!"
            NUDadjustRefChSignalText = "Réglage de l'amplification du signal pour le détecteur (canal 2)." & vbCrLf & "Détecteur de lumière directe : régler cette valeur avec un liquide clair / une concentration nulle dans le capteur de manière à ce que, " & " " & vbCrLf & "que vous obtenez une lecture entre 3900 et 4000 dans le champ adjacent." & vbCrLf & vbCrLf & "Note :" & vbCrLf & "La modification du gain nécessite un nouveau calibrage!"
            NUDlampVoltageText = "Régler la puissance de la lampe / LED à l'aide des flèches ou par saisie directe via le clavier. " & vbCrLf & vbCrLf & "Note :" & vbCrLf & "Une puissance trop élevée peut détruire la LED- / lampe de mesure dans votre capteur!" & vbCrLf & "Veuillez contacter Cylenix si vous n'êtes pas sûr de la puissance requise pour la lampe de mesure de votre capteur."

            CBXsetAO_4mAText = "Sélectionner cette option et connecter un ampèremètre à la sortie analogique du transmetteur." & vbCrLf & "Régler le réglage jusqu'à ce que le instrument de mesure indique 4mA."
            CBXsetAO_20mAText = "Sélectionner cette option et connecter un mA-mètre à la sortie analogique du transmetteur." & vbCrLf & "Régler le réglage jusqu'à ce que le instrument de mesure indique 20mA."
            LBLlampVoltage1Text = "Le voltage / courant actuel de la lampe / LED"


            RDB_VisLampText = "Sélectionner ce réglage lorsque vous utilisez des senseurs avec une lampe à filament."
            RDB_IrLedText = "Sélectionner ce paramètre lorsque vous utilisez des senseurs avec LED infrarouge."
            RDB_0to20Text = "Sélectionner cette option pour régler la sortie analogique du transmetteur sur 0-20 mA."
            RDB_4to20Text = "Sélectionner cette option pour régler la sortie analogique du transmetteur sur 4-20 mA."
            RDB_AOonError2mAText = "Sélectionner cette option pour régler la sortie analogique du transmetteur sur 2mA pour signaler un défaut."
            RDB_AOonError20mAText = "Sélectionner cette option pour régler la sortie analogique du transmetteur sur 20mA pour signaler un défaut."
            RDB_AOonError22mAText = "Sélectionner cette option pour régler la sortie analogique du transmetteur sur 22mA pour signaler un défaut."
            ' TableLayoutPanel7Text in this block contains a vbCrLf, so this tooltip shows on two
            ' lines, while the versions for values 1 and 2 show on one.
            TableLayoutPanel7Text = "Les valeurs de signal pour le Zero Dark Current et le courant maximum " & vbCrLf & "sont générées lors de l'exécution de la fonction -Lecture du zéro- dans le menu d'étalonnage."
            LBLsystemFail_FailText = "Panne du système, faible transmission !"
            LBLsystemFail_OKText = "Etat du système OK!"
            LBLalarmStatus_OffText = "Relais de consigne : Alarme désactivée !"
            LBLalarmStatus_OnText = "Relais de consigne : Alarme activée!"
            LBLphotometryText = "- photomètre UV" & vbCrLf & "- photomètre NIR" & vbCrLf & "- Photomètre couleur" & vbCrLf & "- Lumière diffusée Photomètre turbidité"

            CHBXmeasureTransmissionText = "Commute le système de mesure sur l'acquisition des données brutes de la transmission lumineuse (%)." & vbCrLf & vbCrLf & "Note :" & vbCrLf & "La mesure de transmission (%) est une unité déterminée physiquement pour enregistrer l'atténuation de la lumière," & vbCrLf & "aucun autre calibrage à l'aide d'échantillons de calibrage n'est nécessaire."

            NUDcleaningIntervallText = "Spécifier l'intervalle de nettoyage (relais n°2) du capteur." & vbCrLf & "L'intervalle maximum de nettoyage est de 2880 minutes (48h)."
            NUDcleaningDurationText = "Spécifier la durée du nettoyage." & vbCrLf & "Le temps de nettoyage maximum est de 600 secondes."
            NUDcleaningDelayText = "Réglage du retard du début de la mesure après le nettoyage (Sec.)." & vbCrLf & "Le délai maximum est de 600 secondes."
            RDBcleaningText = "Spécifier le relais n° 2 comme relais de contrôle pour un cycle de nettoyage."
            RDBsysFailText = "Spécifier le relais n°2 pour l'indication des défauts."

            CMDeraseEEpromText = "Note :" & vbCrLf & "Appuyez sur le bouton -Ecrire les réglages dans le transmetteur de mesure- dans le menu -Réglages de base- après avoir effacé EEproms!" & vbCrLf & "Sinon, l'émetteur perdra ses réglages après le redémarrage/réinitialisation. L'effacement prend environ 10 secondes."
            ChBX_AOtestText = "Note:" & vbCrLf & "La sortie analogique peut être vérifiée en utilisant le champ de réglage correspondant." & vbCrLf & "Réglez la sortie sur une valeur comprise entre 0mA (0) et environ 22mA (4095) en utilisant " & vbCrLf & "les flèches ou par saisie directe au clavier."
            CMDhardwareTestText = "Accéder au menu pour tester les composants du matériel."
            CMDreturnHardwareSettingsText = "Retour au menu précédent. Remet la sortie analogique et les relais en fonctionnement normal."
            NUD_SetErrorMeasAUText = "Réglage pour les mesures à double longueur d'onde uniquement !" & vbCrLf & "Valeur limite définie par l'utilisateur. Une erreur se produit si l'absorption du canal de mesure dépasse cette valeur."

        End If

        ' Value 4 selects these texts. This block must assign the same fields as the block for
        ' value 1.
        If Start.LanguagePointer = 4 Then

            LBLselectComPort.Text = "Seleccione puerto de com"
            CMDConnect.Text = "Conectar"
            CMDdisconnect.Text = "Desconectar"
            LBLsetMaxRange.Text = "Rango de medición máximo >"
            LBLsetRange.Text = "Ingrese rango medición"
            LBLenterUnit.Text = "Ingrese unidad medición"
            LBLdamp.Text = "Factor de amortiguamiento"
            LBLoffset.Text = "Compensación cero"
            LBLgain.Text = "Ganancia"
            LBLsetpoint.Text = "Consigna de relé"
            LBLhysterese.Text = "Histéresis de relé"
            CMDaccessMesuringScreen.Text = "Pantalla de medición"
            LBLlampVoltage.Text = "Intensidad de Lámpara / LED"
            LBLmeasuringValue.Text = "Measuring Values"
            LBLadjustMeasSignal.Text = "Ajustar la señal canal 1"
            LBLadjustRefSignal.Text = "Ajustar la señal canal 2"

            ' In this block the zero button and the sample buttons share one verb.
            ' CMDsystemSetText and TableLayoutPanel7Text quote the zero caption as -Leer muestra
            ' cero-, and the sample texts quote -Leer muestra ....-, so a change to these captions
            ' has to reach those texts as well.
            CMDsystemSet.Text = "Leer muestra cero"
            LBLmaxRangeInAU.Text = "Rango de medición físico máximo >"
            ' Here and in the block for value 5, LBLrawReading carries the letters SL / DL before
            ' the > sign; the other blocks leave them out.
            LBLrawReading.Text = "Señal sin procesar SL / DL >"
            CMDreadSample1.Text = "Leer muestra 1"
            CMDreadSample2.Text = "Leer muestra 2"
            CMDreadSample3.Text = "Leer muestra 3"
            CMDreadSample4.Text = "Leer muestra 4"

            LBLaccessCode.Text = "ingrese código de acceso"
            CMDfactoryAccess.Text = "Acceso Experto"
            CMDsafeToFile.Text = "Guardar parámetros en archivo"
            CMDreadFromFile.Text = "Leer parametro del archivo"
            CMDgetTransmitterSettings.Text = "Obtener configuración del transmisor de medición"
            CMDapplySettings.Text = "Aplicar la configuración al transmisor de medició"

            CHBXmeasureAU.Text = "Medida de absorbancia (AU)"
            CMDbasicSettings.Text = "Ajustes Básicos"
            CMDhardwareSettings.Text = "Configuracione de hardware"
            CMDcalMenu.Text = "Calibración"

            RDBSingleWavelenght.Text = "Absorción monocanal"
            RDBdualWavelength.Text = "Absorción dualcanal"
            RDBscatteredLight.Text = "turbidez de luz dispersa"

            GroupBox3.Text = "Ajustes básicos"
            GroupBox2.Text = "Calibración"
            GroupBox1.Text = "Configuraciones de hardware"
            GroupBox6.Text = "Test de hardware"

            LBLRange2.Text = "Rango de medición"
            LBLUnit2.Text = "Unidad medición"
            LBLDamp2.Text = "Factor de amortiguamiento"
            LBLSetpt2.Text = "Consigna de relé"
            LBLHyst2.Text = "Histéresis de relé"
            CHBXmeasureTransmission.Text = "Medición de la transmisión (%)"
            LBLcleaningInterval.Text = "Intervalo de limpieza (minutos)"
            LBLcleaningDuration.Text = "Duración de la limpieza (seg.)"
            LBLdelayTime.Text = "Retraso medición después limpieza (seg.)"
            LBLrel4function.Text = "Función de relé"
            RDBSysFail.Text = "Error sistema"
            RDBcleaning.Text = "Limpieza"
            CMDeraseEEprom.Text = "Borrar  EEprom"

            CMDreturnHardwareSettings.Text = "volver configuración hardware"
            CMDhardwareTest.Text = "Test de hardware"

            RDB_VisLamp.Text = "Lámpara"

            ChBX_Rel_1_on.Text = "Relé 1 on"
            ChBX_Rel_1_off.Text = "Relé 1 off"
            ChBX_Rel_2_on.Text = "Relé 2 on"
            ChBX_Rel_2_off.Text = "Relé 2 off"

            CBXsetAO_4mA.Text = "Calibración AO (4mA)"
            CBXsetAO_20mA.Text = "Calibración AO (20mA)"
            LBLselectErrorSignal.Text = "AO Señal de error"
            LBLselectAOsignal.Text = "Seleccione la señal AO"
            RDB_AOonError2mA.Text = "AO error 2mA"
            RDB_AOonError20mA.Text = "AO error 20mA"
            RDB_AOonError22mA.Text = "AO error 22mA"

            LBL_Concentrations.Text = "Concentración de muestras"
            LBLzeroing.Text = "POR FAVOR, ESPERA!"
            ProceedText = "Realmente desea proceder?"
            LBL_DataTransfer.Text = "Espere a que se transmitan los datos!"
            LBL_ErrorLevelMeasAU.Text = "Limite de absorcion crítica (AU)"

            ExitText = "¿Salir del programa sin proteger los datos o aplicar al transmisor?"
            ConnectText = "Establezca una conexión con el amplificador de medida, asegúrese de que se ha seleccionado el ComPort correcto."
            ComportText = "Seleccione el puerto ComPort correcto de su amplificador."
            DisconnectText = "Desconecta la conexión entre el PC y el amplificador."
            GetSettingsText = "Haga clic aquí para transferir los parametros del amplificador a su PC."
            NUDsetRangeText = "Ajustar el rango de medición deseado con las teclas de flechas o mediante entrada directa a través del teclado." & vbCrLf & "El rango de medición corresponde a la salida analógica del transmisor (0/4-20mA)." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "El rango de medición no debe exceder el rango máximo calibrado (menú de calibración)!"
            TBXmeasuringUnitText = "Introduzca su unidad de medida." & vbCrLf & "La unidad está limitada a cuatro caracteres (ASCII).."
            NUDdampText = "Ajustar la atenuación del valor de medición deseada mediante las teclas de flechas o mediante entrada directa a través del teclado. (Valores entre 1 y 25)." & vbCrLf & "Una mayor atenuación conduce a resultados de medición más estables en condiciones de proceso ruidosas."
            NUDoffsetText = "Fijar el traslado de origen deseado con las teclas cursoras o mediante entrada directa a través del teclado." & vbCrLf & "El traslado de origen permite fijar los resultados de la medición a cero. Asegúrese de que el sensor mide una concentración cero durante este proceso."
            NUDgainText = "Ajustar la ganancia de medición deseada con las teclas de flecha o mediante entrada directa a través del teclado. (Valores entre 0,5 y 2)." & vbCrLf & "El menú Pendiente le permite corregir la calibración. Asegúrese de que el sensor mide una concentración conocida cercana al rango máximo, " & vbCrLf & "Cambie la ganancia hasta que la pantalla de su transmisor muestre esta concentración."
            NUDsetpointText = "Ajustar el punto de conmutación deseado con las teclas de flecha o mediante entrada directa a través del teclado." & vbCrLf & "El punto de conmutación del relé define la concentración de conmutación del relé de alarma en el transmisor, " & vbCrLf & "La alarma se activa cuando la concentración supera este valor."
            NUDhystereseText = "Ajustar el valor de histéresis deseado con las teclas de flecha o mediante entrada directa a través del teclado." & vbCrLf & "El valor de histéresis influye en el punto de conmutación del relé de alarma en el transmisor." & vbCrLf & "La alarma se activa cuando la concentración supera el punto de conmutación más el valor de histéresis." & vbCrLf & "La alarma se reinicia si la concentración cae por debajo de una concentración de punto de conmutación menos el valor de histéresis."
            CMDapplySettingsText = "Escriba todos los ajustes en la memoria permanente de su transmisor."
            CMDsafeToFileText = "Guarda la configuración en el disco duro del equipo." & vbCrLf & "Recomendamos una combinación del número de serie de su transmisor y la fecha como nombre para el archivo de copia de seguridad." & vbCrLf & "Ejemplo: AU2019_0325_31_12_2019" & vbCrLf & "Esto es útil para identificar el archivo de copia de seguridad si tiene más de un transmisor."
            CMDreadFromFileText = "Importa datos de un archivo de copia de seguridad desde el disco duro de su ordenador." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "No olvide transferir estos ajustes a la memoria permanente de su transmisor."
            TBXfactoryAccessCodeText = "Introduzca el código correcto para acceder a menús de expertos." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "El código de acceso correcto se encuentra en el manual del transmisor o póngase en contacto con Obnomex Norvelix GmbH."
            CMDfactoryAccessText = "Llamar a menús de expertos" & vbCrLf & vbCrLf & "Pista:" & vbCrLf & "El código de acceso correcto se encuentra en el manual del transmisor o póngase en contacto con Obnomex Norvelix GmbH."
            CMDbasicSettingsText = "Acceda al menú para la adjustes básica."
            CMDcalMenuText = "Acceda al menú de calibración."
            CMDhardwareSettingsText = "Acceda al menú de configuración del hardware."

            NUDsetMaxRangeText = "Ajustar el rango de medición máximo deseado con las teclas de flechas o mediante entrada directa a través del teclado. (Valores de 1 a 6500)." & vbCrLf & vbCrLf & "Notas:" & vbCrLf & "Recomendamos ajustar el rango máximo al doble del valor de su rango de medición." & vbCrLf & "Debe realizar una nueva calibración si cambia el rango máximo después de la calibración." & vbCrLf & "Se puede ajustar cualquier rango de medición dentro de los límites entre el rango cero y el máximo."
            ' This block's LBLmaxRangeAUText describes the zero step without quoting the button
            ' caption. Only CMDsystemSetText and TableLayoutPanel7Text here name the button
            ' directly.
            LBLmaxRangeAUText = "Visualización del rango de medición físico máximo." & vbCrLf & "AU para mediciones de absorción." & vbCrLf & "% para mediciones de transmisión." & vbCrLf & "Este valor se calcula automáticamente durante el procedimiento de punto cero."
            LBLrawReadingDisplayText = "Indicación del valor medido actual en unidades físicas." & vbCrLf & "Todos los demás valores medidos se calculan a partir de estos valores físicos en diversas unidades."

            CMDsystemSetText = "Preparar un líquido de calibración con concentración cero (líquido claro)." & vbCrLf & "Llene este líquido de calibración en la celda de flujo del sensor." & vbCrLf & "Si está utilizando una sonda de inmersión, inserte la sonda en este líquido de calibración." & vbCrLf & "Proteja el sensor de la luz ambiental y haga clic en el botón -Leer muestra cero-." & vbCrLf & vbCrLf & "El instrumento calcula el rango de medición físico máximo y el líquido se utiliza como valor medido cero."
            CMDreadSample1Text = "Preparar un líquido de calibración con la concentración que se puede leer en esta tecla." & vbCrLf & "Llene este líquido de calibración en la celda de flujo del sensor." & vbCrLf & "Si está utilizando una sonda de inmersión, inserte la sonda en este líquido de calibración." & vbCrLf & "Proteja el sensor de la luz ambiental y haga clic en el botón -Leer muestra ....-." & vbCrLf & vbCrLf & "La muestra se mide y el valor bruto medido aparece en el panel de control junto al botón." & vbCrLf & "Continuar con la siguiente muestra de calibración."
            CMDreadSample2Text = "Preparar un líquido de calibración con la concentración que se puede leer en esta tecla." & vbCrLf & "Llene este líquido de calibración en la celda de flujo del sensor." & vbCrLf & "Si está utilizando una sonda de inmersión, inserte la sonda en este líquido de calibración." & vbCrLf & "Proteja el sensor de la luz ambiental y haga clic en el botón -Leer muestra ....-." & vbCrLf & vbCrLf & "La muestra se mide y el valor bruto medido aparece en el panel de control junto al botón." & vbCrLf & "Continuar con la siguiente muestra de calibración."
            CMDreadSample3Text = "Preparar un líquido de calibración con la concentración que se puede leer en esta tecla." & vbCrLf & "Llene este líquido de calibración en la celda de flujo del sensor." & vbCrLf & "Si está utilizando una sonda de inmersión, inserte la sonda en este líquido de calibración." & vbCrLf & "Proteja el sensor de la luz ambiental y haga clic en el botón -Leer muestra ....-." & vbCrLf & vbCrLf & "La muestra se mide y el valor bruto medido aparece en el panel de control junto al botón." & vbCrLf & "Continuar con la siguiente muestra de calibración."
            CMDreadSample4Text = "Preparar un líquido de calibración con la concentración que se puede leer en esta tecla." & vbCrLf & "Llene este líquido de calibración en la celda de flujo del sensor." & vbCrLf & "Si está utilizando una sonda de inmersión, inserte la sonda en este líquido de calibración." & vbCrLf & "Proteja el sensor de la luz ambiental y haga clic en el botón -Leer muestra ....-." & vbCrLf & "La muestra se mide y el valor bruto medido aparece en el panel de control junto al botón."

            NUDconcentr1Text = "Si su líquido de calibración no corresponde exactamente al valor de concentración sugerido, " & vbCrLf & "puede editar este valor usando las teclas de flecha o ingresándolo directamente usando el teclado." & vbCrLf & "Tenga en cuenta lo siguiente:" & vbCrLf & "Para garantizar resultados de medición óptimos, " & vbCrLf & "el valor de concentración de su líquido de calibración debe ser lo más cercano posible a la concentración sugerida."
            NUDconcentr2Text = "Si su líquido de calibración no corresponde exactamente al valor de concentración sugerido, " & vbCrLf & "puede editar este valor usando las teclas de flecha o ingresándolo directamente usando el teclado." & vbCrLf & "Tenga en cuenta lo siguiente:" & vbCrLf & "Para garantizar resultados de medición óptimos, " & vbCrLf & "el valor de concentración de su líquido de calibración debe ser lo más cercano posible a la concentración sugerida."
            NUDconcentr3Text = "Si su líquido de calibración no corresponde exactamente al valor de concentración sugerido, " & vbCrLf & "puede editar este valor usando las teclas de flecha o ingresándolo directamente usando el teclado." & vbCrLf & "Tenga en cuenta lo siguiente:" & vbCrLf & "Para garantizar resultados de medición óptimos, " & vbCrLf & "el valor de concentración de su líquido de calibración debe ser lo más cercano posible a la concentración sugerida."
            NUDconcentr4Text = "Si su líquido de calibración no corresponde exactamente al valor de concentración sugerido, " & vbCrLf & "puede editar este valor usando las teclas de flecha o ingresándolo directamente usando el teclado." & vbCrLf & "Tenga en cuenta lo siguiente:" & vbCrLf & "Para garantizar resultados de medición óptimos, " & vbCrLf & "el valor de concentración de su líquido de calibración debe ser lo más cercano posible a la concentración sugerida."

            NUDsample1Text = "El valor AU de esta casilla de verificación se genera automáticamente durante la calibración," & vbCrLf & "si hace clic en el botón -Leer muestra...- a la izquierda de este campo." & vbCrLf & "Puede editar estos valores utilizando las teclas de flecha o introduciéndolos directamente desde el teclado." & vbCrLf & "Este valor representa la absorción física de la muestra de calibración."
            NUDsample2Text = "El valor AU de esta casilla de verificación se genera automáticamente durante la calibración," & vbCrLf & "si hace clic en el botón -Leer muestra...- a la izquierda de este campo." & vbCrLf & "Puede editar estos valores utilizando las teclas de flecha o introduciéndolos directamente desde el teclado." & vbCrLf & "Este valor representa la absorción física de la muestra de calibración."
            NUDsample3Text = "El valor AU de esta casilla de verificación se genera automáticamente durante la calibración," & vbCrLf & "si hace clic en el botón -Leer muestra...- a la izquierda de este campo." & vbCrLf & "Puede editar estos valores utilizando las teclas de flecha o introduciéndolos directamente desde el teclado." & vbCrLf & "Este valor representa la absorción física de la muestra de calibración."
            NUDsample4Text = "El valor AU de esta casilla de verificación se genera automáticamente durante la calibración," & vbCrLf & "si hace clic en el botón -Leer muestra...- a la izquierda de este campo." & vbCrLf & "Puede editar estos valores utilizando las teclas de flecha o introduciéndolos directamente desde el teclado." & vbCrLf & "Este valor representa la absorción física de la muestra de calibración."

            CBXmeasureAUText = "Conmutación del sistema de medición a valores brutos en unidades de absorción (AU)." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "La medición en unidades de absorción (AU) es una unidad determinada físicamente para medir la absorción de la luz," & vbCrLf & "en este modo no se requiere ninguna otra calibración con muestras de calibración."
            RDBSingleWavelenghtText = "Configura el transmisor para la conexión de sensores de absorción de un solo canal."
            RDBdualWavelengthText = "Configura el transmisor para la conexión de sensores de absorción de dos canales."
            RDBscatteredLightText = "Configura el transmisor para la conexión de sensores de turbidez de luz difusa."

            NUDadjustMeasChSignalText = "Ajuste de la amplificación de la señal para el detector (canal 1)." & vbCrLf & "En caso de que se conecte un detector de luz directa, ajustar este valor con líquido claro / concentración cero en el sensor así, " & " " & vbCrLf & "que se obtiene una lectura entre 3900 y 4000 en el campo adyacente." & vbCrLf & "En caso de que se conecte un detector de luz difusa, establezca este valor por la máxima concentración dentro del sensor así, " & vbCrLf & "que se obtiene una lectura entre 2000 y 2200 en el campo adyacente." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "Cambiar la ganancia requiere una nueva calibración!"
            NUDadjustRefChSignalText = "Ajuste de la amplificación de la señal para el detector (canal 2)." & vbCrLf & "Detector de luz directa, ajustar este valor con líquido claro / concentración cero en el sensor así, " & " " & vbCrLf & "que se obtiene una lectura entre 3900 y 4000 en el campo adyacente." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "El cambio de la ganancia requiere una nueva calibración!"
            NUDlampVoltageText = "Ajuste la alimentación de la lámpara / LED con las teclas de flechas o mediante una entrada directa a través del teclado. " & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "Una potencia demasiado alta puede destruir la lámpara de medición / LED de su sensor!" & vbCrLf & "Póngase en contacto con Cylenix si no está seguro de los requisitos de potencia de la lámpara de medición de su sensor."

            CBXsetAO_4mAText = "Seleccione esta opción y conecte un medidor de mA a la salida analógica del transmisor." & vbCrLf & "Ajuste la configuración hasta que su medidor lea 4mA."
            CBXsetAO_20mAText = "Seleccione esta opción y conecte un medidor de mA a la salida analógica del transmisor." & vbCrLf & "Ajuste la configuración hasta que su medidor lea 20mA."
            LBLlampVoltage1Text = "El voltaje/corriente actual de la lámpara/LED"
            RDB_VisLampText = "Seleccione este ajuste cuando utilice sensores con lámpara de filamento."
            RDB_IrLedText = "Seleccione este ajuste cuando utilice sensores con LED de infrarrojos."
            RDB_0to20Text = "Seleccione esta opción para ajustar la salida analógica del transmisor a 0-20mA."
            RDB_4to20Text = "Seleccione esta opción para ajustar la salida analógica del transmisor a 4-20mA."
            RDB_AOonError2mAText = "Seleccione esta opción para ajustar la salida analógica del transmisor a 2mA para reportar una falla."
            RDB_AOonError20mAText = "Seleccione esta opción para ajustar la salida analógica del transmisor a 20mA para reportar una falla."
            RDB_AOonError22mAText = "Seleccione esta opción para ajustar la salida analógica del transmisor a 22mA para reportar una falla."
            TableLayoutPanel7Text = "Los valores de señal para corriente oscura y corriente máxima se generan al ejecutar la función -Leer muestra cero- en el menú de calibración."
            LBLsystemFail_FailText = "Fallo del sistema, baja transmisión!"
            LBLsystemFail_OKText = "Estado del sistema OK!"
            LBLalarmStatus_OffText = "Relé de valor nominal: ¡Alarma apagada!"
            LBLalarmStatus_OnText = "Relé de valor nominal: ¡Alarma activada!"
            LBLphotometryText = "- Fotómetro UV" & vbCrLf & "- Fotómetro NIR" & vbCrLf & "- Fotómetro de color" & vbCrLf & "- Luz difusa Fotómetro de turbidez"

            CHBXmeasureTransmissionText = "Conmuta el sistema de medición a la adquisición de datos brutos de la transmisión de luz (%)." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "La medida de transmisión (%) es una unidad determinada físicamente para registrar la atenuación de la luz," & vbCrLf & "no se requiere ninguna otra calibración utilizando muestras de calibración."

            NUDcleaningIntervallText = "Especifica el intervalo de limpieza (relé nº 2) para el sensor." & vbCrLf & "El intervalo máximo de limpieza es de 2880 minutos (48h)."
            NUDcleaningDurationText = "Especifique la duración de la limpieza." & vbCrLf & "El tiempo máximo de limpieza es de 600 segundos."
            NUDcleaningDelayText = "Ajustar el retraso del inicio de la medición después de la limpieza (Sec.)." & vbCrLf & "El retraso máximo es de 600 segundos."
            RDBcleaningText = "Especifica el relé Nº 2 como un relé de control para un ciclo de limpieza."
            RDBsysFailText = "Especifica el relé nº 2 para la indicación de fallos."

            CMDeraseEEpromText = "Nota:" & vbCrLf & "Pulsar el botón -Aplicar la configuración al transmisor de medició- en el menú -Ajustes básicos- después de borrar los EEproms!" & vbCrLf & "De lo contrario el transmisor perderá sus ajustes después de reiniciar / resetear. El borrado tarda unos 10 segundos"
            ChBX_AOtestText = "Nota:" & vbCrLf & "La salida analógica puede ser comprobada usando el campo de ajuste correspondiente." & vbCrLf & "Ponga la salida a cualquier valor entre 0mA (0) y alrededor de 22mA (4095) usando " & vbCrLf & "las teclas de flechas o mediante la introducción directa con el teclado."
            CMDhardwareTestText = "Accediendo al menú de prueba de los componentes de hardware."
            CMDreturnHardwareSettingsText = "Vuelve al menú anterior. Establece la salida analógica y los relés de vuelta al funcionamiento normal."
            NUD_SetErrorMeasAUText = "Ajuste sólo para medición de longitud de onda doble." & vbCrLf & "Valor límite definido por el usuario. Se produce un Error en caso de que la absorción del canal de medición supere este valor."

        End If

        ' Value 5 selects these texts. This block must assign the same fields as the block for
        ' value 1.
        If Start.LanguagePointer = 5 Then
            ' The Italian block follows the same order again. As in the other blocks, the short
            ' captions of CMDConnect and CMDdisconnect are kept apart from ConnectText and
            ' DisconnectText, which carry the longer explanations.
            LBLselectComPort.Text = "Seleziona porta di COM"
            CMDConnect.Text = "Stabilire"
            CMDdisconnect.Text = "Staccare"
            LBLsetMaxRange.Text = "Inserisci campo di misura massimo >"
            LBLsetRange.Text = "Inserisci campo di misura"
            LBLenterUnit.Text = "Inserire l'unità di misura"
            LBLdamp.Text = "Fattore di smorzamento"
            LBLoffset.Text = "Regola l'offset zero"
            LBLgain.Text = "Regola guadagno"
            LBLsetpoint.Text = "Impostare l'setpoint del relè"
            LBLhysterese.Text = "Impostare l'isteresi del relè"
            CMDaccessMesuringScreen.Text = "Schermata di misura"
            LBLlampVoltage.Text = "imposta l'intensità lampada/LED"
            LBLmeasuringValue.Text = "Valori di misurazione"
            LBLadjustMeasSignal.Text = "Regola il segnale canale 1"
            LBLadjustRefSignal.Text = "Regola il segnale canale 2"

            CMDsystemSet.Text = "Leggere punto zero"
            LBLmaxRangeInAU.Text = "Campo di misura fisico massimo >"
            LBLrawReading.Text = "Segnale non elaborato SL/DL >"
            CMDreadSample1.Text = "Leggere campione 1"
            CMDreadSample2.Text = "Leggere campione 2"
            CMDreadSample3.Text = "Leggere campione 3"
            CMDreadSample4.Text = "Leggere campione 4"

            LBLaccessCode.Text = "Inserisci codice accesso"
            CMDfactoryAccess.Text = "Accesso Esperto"
            CMDsafeToFile.Text = "Impostazioni sicure su file"
            CMDreadFromFile.Text = "Leggi impostazioni dal file"
            CMDgetTransmitterSettings.Text = "Ottieni impostazioni del trasmettitore misura"
            CMDapplySettings.Text = "Trasferire le impostazioni sul trasmettitore misura"

            CHBXmeasureAU.Text = "Misura dell'assorbanza (AU)"
            CMDbasicSettings.Text = "Impostazioni di base"
            CMDhardwareSettings.Text = "Impostazioni hardware"
            CMDcalMenu.Text = "Calibrazione"

            RDBSingleWavelenght.Text = "Assorbimento a canale singolo"
            RDBdualWavelength.Text = "assorbimento a canale doppio"
            RDBscatteredLight.Text = "Torbidità a luce diffusa"

            GroupBox3.Text = "Impostazioni di base"
            GroupBox2.Text = "Taratura"
            GroupBox1.Text = "Impostazioni hardware"
            GroupBox6.Text = "Test hardware"

            LBLRange2.Text = "Campo di misura"
            LBLUnit2.Text = "Unità di misura"
            LBLDamp2.Text = "Fattore di smorzamento"
            LBLSetpt2.Text = "Punto di commutazione relè"
            LBLHyst2.Text = "Isteresi del relè"
            CHBXmeasureTransmission.Text = "Misura della trasmissione (%)"
            LBLcleaningInterval.Text = "Intervallo di pulizia (minuti)"
            LBLcleaningDuration.Text = "Durata della pulizia (sec)"
            LBLdelayTime.Text = "Ritardo di misura dopo la pulizia (sec.)"
            LBLrel4function.Text = "Specificare la funzione del relè"
            RDBSysFail.Text = "Errore sist."
            RDBcleaning.Text = "Pulizia"
            CMDeraseEEprom.Text = "Cancella  EEprom"

            CMDreturnHardwareSettings.Text = "Torna alle impostazioni hardware"
            CMDhardwareTest.Text = "Test hardware"

            RDB_VisLamp.Text = "Lampada"

            ChBX_Rel_1_on.Text = "Relè 1 su"
            ChBX_Rel_1_off.Text = "Relè 1 off"
            ChBX_Rel_2_on.Text = "Relè 2 su"
            ChBX_Rel_2_off.Text = "Relè 2 off"

            CBXsetAO_4mA.Text = "Calibrazione AO (4mA)"
            CBXsetAO_20mA.Text = "Calibrazione AO (20mA)"
            LBLselectErrorSignal.Text = "Segnale AO in errore"
            LBLselectAOsignal.Text = "Seleziona segnale AO"
            RDB_AOonError2mA.Text = "AO a errore 2mA"
            RDB_AOonError20mA.Text = "AO a errore 20mA"
            RDB_AOonError22mA.Text = "AO a errore 22mA"


            LBL_Concentrations.Text = "Concentrazione dei campioni"
            LBLzeroing.Text = "ATTENDERE PREGO!"
            ProceedText = "Ti piace davvero procedere?"
            LBL_DataTransfer.Text = "Attendere la trasmissione dei dati!"
            LBL_ErrorLevelMeasAU.Text = "Limite di assorbimento critico (AU)"

            ExitText = "Uscire dal programma senza mettere in sicurezza i dati o applicare al trasmettitore?"
            ConnectText = "Stabilire un collegamento con l'amplificatore di misura, assicurarsi che sia stata selezionata la corretta ComPort!"
            ComportText = "Selezionate la corretta ComPort del vostro amplificatore."
            DisconnectText = "Scollega il collegamento tra il PC e l'amplificatore."
            GetSettingsText = "Clicca qui per trasferire le impostazioni dell'amplificatore sul tuo PC."
            NUDsetRangeText = "Impostare il campo di misura desiderato con i tasti freccia o con l'immissione diretta da tastiera." & vbCrLf & "Il campo di misura corrisponde all'uscita analogica del trasmettitore (0/4-20mA)." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "Il campo di misura non deve superare il campo massimo tarato (menu di calibrazione)!"
            TBXmeasuringUnitText = "Inserire l'unità di misura." & vbCrLf & "L'unità è limitata a quattro caratteri (ASCII)."
            NUDdampText = "Impostare l'attenuazione desiderata del valore di misura con i tasti freccia o immettendo direttamente da tastiera. (Valori compresi tra 1 e 25)." & vbCrLf & "Una maggiore attenuazione porta a risultati di misura più stabili in condizioni di processo rumorose."
            NUDoffsetText = "Impostare l'offset zero desiderato con i tasti freccia o immettendo direttamente da tastiera." & vbCrLf & "L'offset zero consente di impostare i risultati di misura a zero. Assicurarsi che il sensore misuri una concentrazione zero durante questo processo."
            NUDgainText = "Impostare il guadagno di misura desiderato con i tasti freccia o immettendo direttamente da tastiera. (Valori compresi tra 0,5 e 2)." & vbCrLf & "Il menu Pendenza consente di correggere la calibrazione. Accertarsi che il sensore misuri una concentrazione nota vicina alla portata massima, " & vbCrLf & "Cambiare il guadagno finché il display del trasmettitore non mostra questa concentrazione."
            NUDsetpointText = "Impostare il punto d'intervento desiderato con i tasti freccia o con l'immissione diretta da tastiera." & vbCrLf & "Il punto di commutazione del relè definisce la concentrazione di commutazione del relè di allarme nel trasmettitore, " & vbCrLf & "L'allarme scatta quando la concentrazione supera questo valore."
            NUDhystereseText = "Impostare il valore di isteresi desiderato con i tasti freccia o immettendo direttamente da tastiera." & vbCrLf & "Il valore di isteresi influenza il punto di commutazione del relè di allarme nel trasmettitore." & vbCrLf & "L'allarme scatta quando la concentrazione supera il punto di commutazione più il valore di isteresi." & vbCrLf & "L'allarme viene resettato se la concentrazione scende al di sotto di una concentrazione del punto di commutazione meno il valore di isteresi."
            CMDapplySettingsText = "Scrivere tutte le impostazioni nella memoria permanente del trasmettitore."
            CMDsafeToFileText = "Salva le impostazioni sul disco rigido del computer." & vbCrLf & "Si consiglia di combinare il numero di serie del trasmettitore e la data come nome del file di backup." & vbCrLf & "Esempio: AU2019_03250_03250_31_12_2019" & vbCrLf & "Questo è utile per identificare il file di backup se si dispone di più di un trasmettitore."
            CMDreadFromFileText = "Importa i dati da un file di backup dal disco rigido del computer." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "Non dimenticare di trasferire queste impostazioni nella memoria permanente del trasmettitore."
            TBXfactoryAccessCodeText = "Inserire il codice corretto per accedere ai menu esperti." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "Il codice di accesso corretto si trova nel manuale del trasmettitore o contattare la Obnomex Norvelix GmbH."
            CMDfactoryAccessText = "Richiamare il menu per esperti." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "Il codice di accesso corretto si trova nel manuale del trasmettitore o contattare la Obnomex Norvelix GmbH."
            CMDbasicSettingsText = "Richiamare il menu impostazioni di base."
            CMDcalMenuText = "Richiamare il menu di calibrazione."
            CMDhardwareSettingsText = "Richiamare il menu per le impostazioni hardware."

            NUDsetMaxRangeText = "Impostare il campo di misura massimo desiderato con i tasti freccia o immettendo direttamente da tastiera. (Valori da 1 a 6500)." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "Si consiglia di impostare il campo massimo al doppio del valore del proprio campo di misura." & vbCrLf & "È necessario eseguire una nuova calibrazione se si modifica l'intervallo massimo dopo la calibrazione." & vbCrLf & "È possibile impostare qualsiasi campo di misura entro i limiti compresi tra lo zero e il campo massimo."
            LBLmaxRangeAUText = "Visualizzazione del campo massimo di misura fisica." & vbCrLf & "AU per le misure di assorbimento." & vbCrLf & "% per le misure di trasmissione." & vbCrLf & "Questo valore viene calcolato automaticamente durante la procedura di azzeramento."
            LBLrawReadingDisplayText = "Visualizzazione del valore misurato corrente in unità fisiche." & vbCrLf & "Da questi unità fisiche, tutti gli altri valori misurati sono calcolati in unità diverse."

            CMDsystemSetText = "Preparare un liquido di calibrazione a concentrazione zero (liquido trasparente)." & vbCrLf & "Riempire questo liquido di calibrazione nella cella di flusso del sensore." & vbCrLf & "Se si utilizza una sonda ad immersione, inserire la sonda in questo liquido di calibrazione.Proteggere il sensore dalla luce ambientale e fare clic sul pulsante -Leggere il punto zero-." & vbCrLf & "Proteggere il sensore dalla luce ambientale e fare clic sul pulsante -Leggere il punto zero-." & vbCrLf & vbCrLf & "Lo strumento calcola il campo di misura fisico il liquido viene utilizzato come valore di misura zero."
            CMDreadSample1Text = "Preparare un liquido di taratura con la concentrazione che si può leggere su questo tasto." & vbCrLf & "Riempire questo liquido di calibrazione nella cella di flusso del sensore." & vbCrLf & "Se si utilizza una sonda ad immersione, inserire la sonda in questo liquido di taratura." & vbCrLf & "Proteggere il sensore dalla luce ambiente e fare clic sul pulsante -Leggere campione ....-." & vbCrLf & vbCrLf & "Il valore AU del campione viene misurato e visualizzato nel pannello di controllo accanto al pulsante." & vbCrLf & "Continuare con il prossimo campione di calibrazione."
            CMDreadSample2Text = "Preparare un liquido di taratura con la concentrazione che si può leggere su questo tasto." & vbCrLf & "Riempire questo liquido di calibrazione nella cella di flusso del sensore." & vbCrLf & "Se si utilizza una sonda ad immersione, inserire la sonda in questo liquido di taratura." & vbCrLf & "Proteggere il sensore dalla luce ambiente e fare clic sul pulsante -Leggere campione ....-." & vbCrLf & vbCrLf & "Il valore AU del campione viene misurato e visualizzato nel pannello di controllo accanto al pulsante." & vbCrLf & "Continuare con il prossimo campione di calibrazione."
            CMDreadSample3Text = "Preparare un liquido di taratura con la concentrazione che si può leggere su questo tasto." & vbCrLf & "Riempire questo liquido di calibrazione nella cella di flusso del sensore." & vbCrLf & "Se si utilizza una sonda ad immersione, inserire la sonda in questo liquido di taratura." & vbCrLf & "Proteggere il sensore dalla luce ambiente e fare clic sul pulsante -Leggere campione ....-." & vbCrLf & vbCrLf & "Il valore AU del campione viene misurato e visualizzato nel pannello di controllo accanto al pulsante." & vbCrLf & "Continuare con il prossimo campione di calibrazione."
            CMDreadSample4Text = "Preparare un liquido di taratura con la concentrazione che si può leggere su questo tasto." & vbCrLf & "Riempire questo liquido di calibrazione nella cella di flusso del sensore." & vbCrLf & "Se si utilizza una sonda ad immersione, inserire la sonda in questo liquido di taratura." & vbCrLf & "Proteggere il sensore dalla luce ambiente e fare clic sul pulsante -Leggere campione ....-." & vbCrLf & vbCrLf & "Il valore AU del campione viene misurato e visualizzato nel pannello di controllo accanto al pulsante."

            NUDconcentr1Text = "Nel caso in cui il liquido di calibrazione non corrisponda esattamente al valore di concentrazione suggerito," & vbCrLf & "è possibile modificare questo valore utilizzando i tasti freccia o inserendolo direttamente con la tastiera." & vbCrLf & "Nota bene:" & vbCrLf & "Per garantire risultati di misura ottimali, " & vbCrLf & "il valore di concentrazione del liquido di calibrazione deve avvicinarsi il più possibile alla concentrazione proposta. " & vbCrLf & "dovrebbe essere il più vicino possibile alla concentrazione suggerita."
            NUDconcentr2Text = "Nel caso in cui il liquido di calibrazione non corrisponda esattamente al valore di concentrazione suggerito," & vbCrLf & "è possibile modificare questo valore utilizzando i tasti freccia o inserendolo direttamente con la tastiera." & vbCrLf & "Nota bene:" & vbCrLf & "Per garantire risultati di misura ottimali, " & vbCrLf & "il valore di concentrazione del liquido di calibrazione deve avvicinarsi il più possibile alla concentrazione proposta. " & vbCrLf & "dovrebbe essere il più vicino possibile alla concentrazione suggerita."
            NUDconcentr3Text = "Nel caso in cui il liquido di calibrazione non corrisponda esattamente al valore di concentrazione suggerito," & vbCrLf & "è possibile modificare questo valore utilizzando i tasti freccia o inserendolo direttamente con la tastiera." & vbCrLf & "Nota bene:" & vbCrLf & "Per garantire risultati di misura ottimali, " & vbCrLf & "il valore di concentrazione del liquido di calibrazione deve avvicinarsi il più possibile alla concentrazione proposta. " & vbCrLf & "dovrebbe essere il più vicino possibile alla concentrazione suggerita."
            NUDconcentr4Text = "Nel caso in cui il liquido di calibrazione non corrisponda esattamente al valore di concentrazione suggerito," & vbCrLf & "è possibile modificare questo valore utilizzando i tasti freccia o inserendolo direttamente con la tastiera." & vbCrLf & "Nota bene:" & vbCrLf & "Per garantire risultati di misura ottimali, " & vbCrLf & "il valore di concentrazione del liquido di calibrazione deve avvicinarsi il più possibile alla concentrazione proposta. " & vbCrLf & "dovrebbe essere il più vicino possibile alla concentrazione suggerita."

            NUDsample1Text = "Il valore AU in questa casella di controllo viene generato automaticamente durante la calibrazione," & vbCrLf & "se si fa clic sul pulsante -Leggi campione....- a sinistra di questo campo." & vbCrLf & "È possibile modificare questi valori utilizzando i tasti freccia o inserendoli direttamente dalla tastiera." & vbCrLf & "Questo valore rappresenta l'assorbimento fisico del campione di calibrazione."
            NUDsample2Text = "Il valore AU in questa casella di controllo viene generato automaticamente durante la calibrazione," & vbCrLf & "se si fa clic sul pulsante -Leggi campione....- a sinistra di questo campo." & vbCrLf & "È possibile modificare questi valori utilizzando i tasti freccia o inserendoli direttamente dalla tastiera." & vbCrLf & "Questo valore rappresenta l'assorbimento fisico del campione di calibrazione."
            NUDsample3Text = "Il valore AU in questa casella di controllo viene generato automaticamente durante la calibrazione," & vbCrLf & "se si fa clic sul pulsante -Leggi campione....- a sinistra di questo campo." & vbCrLf & "È possibile modificare questi valori utilizzando i tasti freccia o inserendoli direttamente dalla tastiera." & vbCrLf & "Questo valore rappresenta l'assorbimento fisico del campione di calibrazione."
            NUDsample4Text = "Il valore AU in questa casella di controllo viene generato automaticamente durante la calibrazione," & vbCrLf & "se si fa clic sul pulsante -Leggi campione....- a sinistra di questo campo." & vbCrLf & "È possibile modificare questi valori utilizzando i tasti freccia o inserendoli direttamente dalla tastiera." & vbCrLf & "Questo valore rappresenta l'assorbimento fisico del campione di calibrazione."

            CBXmeasureAUText = "Commutazione del sistema di misura su valori grezzi in unità di assorbimento (AU)." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "La misurazione in unità di assorbimento (AU) è un'unità determinata fisicamente per misurare l'assorbimento della luce," & vbCrLf & "in questa modalità non è necessaria un'ulteriore calibrazione con campioni di calibrazione."
            RDBSingleWavelenghtText = "Configura il trasmettitore per il collegamento di sensori di assorbimento a canale singolo."
            RDBdualWavelengthText = "Configura il trasmettitore per il collegamento di sensori di assorbimento a due canali."
            RDBscatteredLightText = "Configura il trasmettitore per il collegamento di sensori di torbidità a luce diffusa."
            ' This one assignment is split across three source lines with the _ line continuation,
            ' so every piece stays part of the same string.
            NUDadjustMeasChSignalText = "Impostazione dell'amplificazione del segnale per il rivelatore (canale 1)." & vbCrLf & "Se è collegato un rilevatore a luce diretta, impostare questo valore quando il liquido è chiaro / concentrazione zero nel sensore, " _
                & vbCrLf & "che nel campo adiacente venga visualizzato un valore di misura compreso fra 3900 e 4000." _
                  & vbCrLf & "Se è collegato un rilevatore di luce diffusa, impostare questo valore alla massima concentrazione nel sensore, " & vbCrLf & "che si ottiene un valore di misura compreso tra 2000 e 2200 nel campo adiacente." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "Una modifica del guadagno richiede una nuova calibrazione!"
            NUDadjustRefChSignalText = "Imposta il guadagno del segnale per il rivelatore del canale 2." & vbCrLf & "Impostare i segnali trasmessi/assorbimento su un valore compreso tra 3900 e 4000 con un liquido trasparente (concentrazione zero) nel sensore. " & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "La modifica del guadagno richiede una nuova calibrazione."
            NUDlampVoltageText = "Regolare l'alimentazione della lampada / LED con i tasti freccia o con l'immissione diretta da tastiera. " & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "Una potenza troppo elevata può distruggere la lampada di misurazione / LED nel sensore!" & vbCrLf & "Contattare Cylenix se non si è sicuri della potenza richiesta dalla lampada di misura del proprio sensore."
            CBXsetAO_4mAText = "Selezionare questa opzione e collegare un misuratore di mA all'uscita analogica del trasmettitore." & vbCrLf & "Regolare l'impostazione fino a quando lo strumento legge 4mA."
            CBXsetAO_20mAText = "Selezionare questa opzione e collegare un misuratore di mA all'uscita analogica del trasmettitore." & vbCrLf & "Regolare l'impostazione fino a quando lo strumento legge 20mA."
            LBLlampVoltage1Text = "La voltaggio/corrente attuale della lampada/LED"

            RDB_VisLampText = "Selezionare questa impostazione quando si utilizzano sensori con lampada a filamento."
            RDB_IrLedText = "Selezionare questa impostazione quando si utilizzano sensori con LED a infrarossi."
            RDB_0to20Text = "Selezionare questa opzione per impostare l'uscita analogica del trasmettitore su 0-20mA."
            RDB_4to20Text = "Selezionare questa opzione per impostare l'uscita analogica del trasmettitore su 4-20mA."
            RDB_AOonError2mAText = "Selezionare questa opzione per impostare l'uscita analogica del trasmettitore su 2mA per segnalare un guasto."
            RDB_AOonError20mAText = "Selezionare questa opzione per impostare l'uscita analogica del trasmettitore su 20mA per segnalare un guasto."
            RDB_AOonError22mAText = "Selezionare questa opzione per impostare l'uscita analogica del trasmettitore su 22mA per segnalare un guasto."
            TableLayoutPanel7Text = "I valori del segnale per la corrente scura e la corrente massima vengono generati durante l'esecuzione della funzione -Leggere punto zero - nel menu di calibrazione."
            LBLsystemFail_FailText = "Guasto al sistema, trasmissione bassa!"
            LBLsystemFail_OKText = "Stato del sistema OK!"
            LBLalarmStatus_OffText = "Relè di riferimento: Allarme disattivato!"
            LBLalarmStatus_OnText = "Relè di riferimento: Allarme attivato!"
            LBLphotometryText = "- Fotometro UV" & vbCrLf & "- Fotometro NIR" & vbCrLf & "- Fotometro a colori" & vbCrLf & "- Luce diffusa Fotometro di torbidità"

            CHBXmeasureTransmissionText = "Commuta il sistema di misura su acquisizione dati grezzi della trasmissione luminosa (%)." & vbCrLf & vbCrLf & "Nota:" & vbCrLf & "La misura della trasmissione (%) è un'unità determinata fisicamente per la registrazione dell'attenuazione della luce," & vbCrLf & "non è necessaria un'ulteriore calibrazione con campioni di calibrazione."

            NUDcleaningIntervallText = "Specifica l'intervallo di pulizia (relè n. 2) per il sensore." & vbCrLf & "L'intervallo massimo di pulizia è di 2880 minuti (48 ore)."
            NUDcleaningDurationText = "Specificare la durata della pulizia." & vbCrLf & "Il tempo massimo di pulizia è di 600 secondi."
            NUDcleaningDelayText = "Impostare il ritardo dell'inizio della misura dopo la pulizia (Sec.)." & vbCrLf & "Il ritardo massimo è di 600 secondi."
            RDBcleaningText = "Specifica il relè n. 2 come relè di controllo per un ciclo di pulizia."
            RDBsysFailText = "Specifica il relè n. 2 per l'indicazione di guasto."

            CMDeraseEEpromText = "Attenzione:" & vbCrLf & "Premere il pulsante -Trasferire le impostazioni sul trasmettitore misura- nel menu -Impostazioni di base- dopo aver cancellato gli EEproms!" & vbCrLf & "Altrimenti il trasmettitore perderà le sue impostazioni dopo il riavvio/reset. La cancellazione richiede circa 10 secondi"
            ChBX_AOtestText = "Nota:" & vbCrLf & "L'uscita analogica può essere controllata usando il campo di impostazione corrispondente." & vbCrLf & "Impostare l'uscita su un valore qualsiasi tra 0mA (0) e circa 22mA (4095) utilizzando " & vbCrLf & "i tasti freccia o tramite immissione diretta con la tastiera."
            CMDhardwareTestText = "Accesso al menu per il test dei componenti hardware."
            CMDreturnHardwareSettingsText = "Ritorna al menu precedente. Riporta l'uscita analogica e i relè al funzionamento normale."
            NUD_SetErrorMeasAUText = "Impostazione solo per la misurazione a doppia lunghezza d'onda!" & vbCrLf & "Valore limite definito dall'utente. Si verifica un errore se l'assorbimento del canale di misura supera questo valore."

        End If

        ' Value 6 selects these texts. This block must assign the same fields as the block for
        ' value 1.
        If Start.LanguagePointer = 6 Then
            ' The Dutch block uses the same GroupBox numbers for the same menus as the other
            ' blocks, so GroupBox2 is again the calibration group and GroupBox1 the hardware
            ' group.
            LBLselectComPort.Text = "Selecteer Communicatiepoort"
            CMDConnect.Text = "Koppelen"
            CMDdisconnect.Text = "Loskoppelen"
            LBLsetMaxRange.Text = "Voer maximale meetbereik in >"
            LBLsetRange.Text = "Voer meetbereik in"
            LBLenterUnit.Text = "Selecteer Maateenheid"
            LBLdamp.Text = "Demping"
            LBLoffset.Text = "Zero"
            LBLgain.Text = "Versterkingsfactor"
            LBLsetpoint.Text = "Relais Setpoint"
            LBLhysterese.Text = "Relais Hysterese"
            CMDaccessMesuringScreen.Text = "Toegang meetscherm"
            LBLlampVoltage.Text = "Intensiteit Lamp / LED"
            LBLmeasuringValue.Text = "Meetwaarden"
            LBLadjustMeasSignal.Text = "Stel Kanaal 1 Lichtsignaal in"
            LBLadjustRefSignal.Text = "Stel Kanaal 2 Lichtsignaal in"

            CMDsystemSet.Text = "Lees het nulpunt"
            LBLmaxRangeInAU.Text = "Maximaal fysisch meetbereik >"
            LBLrawReading.Text = "Onverwerkt Signaal >"
            CMDreadSample1.Text = "lees monster 1"
            CMDreadSample2.Text = "lees monster 2"
            CMDreadSample3.Text = "lees monster 3"
            CMDreadSample4.Text = "lees monster 4"

            LBLaccessCode.Text = "Voer de Toegangscode in"
            CMDfactoryAccess.Text = "Expert Toegang"
            CMDsafeToFile.Text = "Sla parameters in file"
            CMDreadFromFile.Text = "Lees Instellingen uit file"
            CMDgetTransmitterSettings.Text = "Lees versterkerinstellingen"
            CMDapplySettings.Text = "Schrijf instellingen in de meetversterker"

            CHBXmeasureAU.Text = "Absorptiemeting (AU)"
            CMDbasicSettings.Text = "Basisinstellingen"
            CMDhardwareSettings.Text = "Hardware Instellingen"
            CMDcalMenu.Text = "Kalibrering"

            RDBSingleWavelenght.Text = "enkel kanaal absorptie"
            RDBdualWavelength.Text = "tweekanaals absorptie"
            RDBscatteredLight.Text = "Strooilicht troebelheid meting"

            GroupBox3.Text = "Basisinstellingen"
            GroupBox2.Text = "Ijking"
            GroupBox1.Text = "Hardware instellingen"
            GroupBox6.Text = "Hardware Test"

            LBLRange2.Text = "Meetbereik"
            LBLUnit2.Text = "Maateenheid"
            LBLDamp2.Text = "Demping"
            LBLSetpt2.Text = "Relais Setpoint"
            LBLHyst2.Text = "Relais Hysterese"
            CHBXmeasureTransmission.Text = "Transmissiemeting (%)"
            LBLcleaningInterval.Text = "Reinigingsinterval (minuten)"
            LBLcleaningDuration.Text = "Reinigingsduur (sec.)"
            LBLdelayTime.Text = "Meetvertraging na reiniging (sec.)"
            LBLrel4function.Text = "Relaisfunctie"
            RDBSysFail.Text = "Systeemfout"
            RDBcleaning.Text = "Reiniging"
            CMDeraseEEprom.Text = "Wis  EEprom"

            CMDreturnHardwareSettings.Text = "Terug naar Hardware-instellingen"
            CMDhardwareTest.Text = "Hardware Test"

            RDB_VisLamp.Text = "VIS- Lamp"

            ChBX_Rel_1_on.Text = "Relais 1 aan"
            ChBX_Rel_1_off.Text = "Relais 1 uit"
            ChBX_Rel_2_on.Text = "Relais 2 aan"
            ChBX_Rel_2_off.Text = "Relais 2 uit"

            CBXsetAO_4mA.Text = "Kalibratie AO (4mA)"
            CBXsetAO_20mA.Text = "Kalibratie AO (20mA)"
            LBLselectErrorSignal.Text = "AO Signaal bij fout"
            LBLselectAOsignal.Text = "Selecteer AO-signaal"
            RDB_AOonError2mA.Text = "AO fout 2mA"
            RDB_AOonError20mA.Text = "AO fout 20mA"
            RDB_AOonError22mA.Text = "AO fout 22mA"

            LBL_Concentrations.Text = "Monsterconcentratie"
            LBLzeroing.Text = "Even geduld aub!"
            ProceedText = "Wil je echt doorgaan?"
            LBL_DataTransfer.Text = "Even wachten op gegevensoverdracht!"
            LBL_ErrorLevelMeasAU.Text = "Kritische absorptielimiet (AU)"

            ExitText = "Programma afsluiten zonder gegevens op te slaan of naar de meetversterker te schrijven?"
            ConnectText = "Maak een verbinding met de meetversterker, zorg ervoor dat de juiste ComPort is geselecteerd!"
            ComportText = "Selecteer de juiste ComPort van uw meetversterker."
            DisconnectText = "Ontkoppelt de verbinding tussen PC en meetversterker."
            GetSettingsText = "Klik hier om de meetversterkerinstellingen over te brengen naar uw PC."
            NUDsetRangeText = "Stel het gewenste meetbereik in met de pijltjestoetsen of door directe invoer via het toetsenbord." & vbCrLf & "Het meetbereik komt overeen met de analoge uitgang van de zender (0/4-20mA)." & vbCrLf & vbCrLf & "Opmerking:" & vbCrLf & "Het meetbereik mag het gekalibreerde maximale bereik (kalibratiemenu) niet overschrijden!"
            TBXmeasuringUnitText = "Voer uw meeteenheid in." & vbCrLf & "De eenheid is beperkt tot vier tekens (ASCII)."
            NUDdampText = "Stel de gewenste meetwaardedemping in met de pijltjestoetsen of door directe invoer via het toetsenbord. (Waarden tussen 1 en 25)." & vbCrLf & "Hogere demping leidt tot stabielere meetresultaten onder lawaaierige procesomstandigheden."
            NUDoffsetText = "Stel de gewenste nul offset in met de pijltjestoetsen of door directe invoer via het toetsenbord." & vbCrLf & "De nul offset maakt het mogelijk om de meetresultaten op nul te zetten. Zorg ervoor dat uw sensor tijdens dit proces een nulconcentratie meet."
            NUDgainText = "Stel de gewenste meetversterking in met de pijltjestoetsen of door directe invoer via het toetsenbord. (Waarden tussen 0,5 en 2)." & vbCrLf & "In het Hellingmenu kunt u de kalibratie corrigeren. Zorg ervoor dat uw sensor een bekende concentratie in de buurt van het maximale bereik meet, " & vbCrLf & "Wijzig de versterking totdat deze concentratie op het display van uw zender wordt weergegeven."
            NUDsetpointText = "Stel het gewenste schakelpunt in met de pijltjestoetsen of door directe invoer via het toetsenbord." & vbCrLf & "Het relaisschakelpunt bepaalt de schakelconcentratie van het alarmrelais in de zender, " & vbCrLf & "Het alarm wordt geactiveerd wanneer de concentratie deze waarde overschrijdt."
            NUDhystereseText = "Stel de gewenste hysteresiswaarde in met de pijltjestoetsen of door directe invoer via het toetsenbord." & vbCrLf & "De hysteresiswaarde beïnvloedt het schakelpunt van het alarmrelais in de zender." & vbCrLf & "Het alarm wordt geactiveerd wanneer de concentratie het schakelpunt plus de hysteresiswaarde overschrijdt." & vbCrLf & "Het alarm wordt gereset als de concentratie onder een concentratie van het schakelpunt minus de hysteresiswaarde daalt."
            CMDapplySettingsText = "Schrijf alle instellingen in het permanente geheugen van uw meetversterker."
            CMDsafeToFileText = "Slaat uw instellingen op de harde schijf van uw computer op." & vbCrLf & "Wij adviseren een combinatie van het serienummer van uw meetversterker en de datum als naam voor het back-upbestand." & vbCrLf & "Voorbeeld: AU2019_03255_31_12_2019" & vbCrLf & "Dit is handig voor het identificeren van het back-upbestand als u meer dan één meetversterker heeft."
            CMDreadFromFileText = "Importeert gegevens van een back-upbestand van de harde schijf van uw computer." & vbCrLf & vbCrLf & "Opmerking:" & vbCrLf & "Vergeet niet deze instellingen over te brengen naar het permanente geheugen van uw meetversterker."
            TBXfactoryAccessCodeText = "Voer de juiste code in om de expertmenu's te openen." & vbCrLf & vbCrLf & "Opmerking:" & vbCrLf & "De juiste toegangscode vindt u in de handleiding van de meetversterker of neem contact op met Obnomex Norvelix GmbH."
            CMDfactoryAccessText = "Bel expertmenu's." & vbCrLf & vbCrLf & "Opmerking:" & vbCrLf & "De juiste toegangscode vindt u in de handleiding van de zender of neem contact op met Obnomex Norvelix GmbH."
            CMDbasicSettingsText = "Roept het menu voor de basisinstellingen op."
            CMDcalMenuText = "Roep het kalibratiemenu op."
            CMDhardwareSettingsText = "Roep het menu voor de hardware-instellingen op."

            NUDsetMaxRangeText = "Stel het gewenste maximale meetbereik in met de pijltjestoetsen of door directe invoer via het toetsenbord (waarden van 1 tot 6500)." & vbCrLf & vbCrLf & "Opmerkingen:" & vbCrLf & "Wij raden u aan het maximale bereik op tweemaal de waarde van uw meetbereik in te stellen." & vbCrLf & "U moet een nieuwe kalibratie uitvoeren als u het maximale bereik na de kalibratie wijzigt." & vbCrLf & "U kunt een willekeurig meetbereik instellen binnen de grenzen tussen nul en maximum bereik."
            LBLmaxRangeAUText = "Weergave van het maximale fysieke meetbereik." & vbCrLf & "AU voor absorptiemetingen." & vbCrLf & "% voor transmissiemetingen." & vbCrLf & "Deze waarde wordt automatisch berekend tijdens de nulpuntprocedure."
            LBLrawReadingDisplayText = "Weergave van de actuele waarde als fysieke meetwaarde." & vbCrLf & "Op basis van deze fysieke meetwaarde worden alle andere meetwaarden in verschillende eenheden berekend."

            CMDsystemSetText = "Bereid een kalibratievloeistof met nulconcentratie (heldere vloeistof)." & vbCrLf & "Vul deze kalibratievloeistof in de flowcel van uw sensor." & vbCrLf & "Als u een dompelsonde gebruikt, plaatst u de sonde in deze kalibratievloeistof." & vbCrLf & "Bescherm de sensor tegen omgevingslicht en klik op de -Less nulpunt - knop." & vbCrLf & vbCrLf & "Het systeem berekent het maximale fysieke meetbereik en de liquid wordt op nul gezet."
            CMDreadSample1Text = "Bereid een kalibratievloeistof voor met de concentratie die u op deze toets kunt aflezen." & vbCrLf & "Vul deze kalibratievloeistof in de flowcel van uw sensor." & vbCrLf & "Als u een dompelsonde gebruikt, plaatst u de sonde in deze kalibratievloeistof." & vbCrLf & "Bescherm de sensor tegen omgevingslicht en klik op  -Lees monster ...-." & vbCrLf & vbCrLf & "De AU waarde van het monster wordt gemeten en weergegeven op het bedieningspaneel naast de knop." & vbCrLf & "Ga verder met het volgende kalibratiemonster."
            CMDreadSample2Text = "Bereid een kalibratievloeistof voor met de concentratie die u op deze toets kunt aflezen." & vbCrLf & "Vul deze kalibratievloeistof in de flowcel van uw sensor." & vbCrLf & "Als u een dompelsonde gebruikt, plaatst u de sonde in deze kalibratievloeistof." & vbCrLf & "Bescherm de sensor tegen omgevingslicht en klik op  -Lees monster ...-." & vbCrLf & vbCrLf & "De AU waarde van het monster wordt gemeten en weergegeven op het bedieningspaneel naast de knop." & vbCrLf & "Ga verder met het volgende kalibratiemonster."
            CMDreadSample3Text = "Bereid een kalibratievloeistof voor met de concentratie die u op deze toets kunt aflezen." & vbCrLf & "Vul deze kalibratievloeistof in de flowcel van uw sensor." & vbCrLf & "Als u een dompelsonde gebruikt, plaatst u de sonde in deze kalibratievloeistof." & vbCrLf & "Bescherm de sensor tegen omgevingslicht en klik op  -Lees monster ...-." & vbCrLf & vbCrLf & "De AU waarde van het monster wordt gemeten en weergegeven op het bedieningspaneel naast de knop." & vbCrLf & "Ga verder met het volgende kalibratiemonster."
            CMDreadSample4Text = "Bereid een kalibratievloeistof voor met de concentratie die u op deze toets kunt aflezen." & vbCrLf & "Vul deze kalibratievloeistof in de flowcel van uw sensor." & vbCrLf & "Als u een dompelsonde gebruikt, plaatst u de sonde in deze kalibratievloeistof." & vbCrLf & "Bescherm de sensor tegen omgevingslicht en klik op  -Lees monster ...-." & vbCrLf & vbCrLf & "De AU waarde van het monster wordt gemeten en weergegeven op het bedieningspaneel naast de knop."

            NUDconcentr1Text = "Als je kalibratievloeistof niet precies overeenkomt met de voorgestelde concentratiewaarde, " & vbCrLf & "kun je deze waarde bewerken met de pijltjestoetsen of door hem rechtstreeks in te voeren met het toetsenbord." & vbCrLf & vbCrLf & "Let op:" & vbCrLf & "Voor optimale meetresultaten moet de concentratiewaarde van je kalibratievloeistof zo dicht mogelijk bij de voorgestelde concentratie liggen."
            NUDconcentr2Text = "Als je kalibratievloeistof niet precies overeenkomt met de voorgestelde concentratiewaarde, " & vbCrLf & "kun je deze waarde bewerken met de pijltjestoetsen of door hem rechtstreeks in te voeren met het toetsenbord." & vbCrLf & vbCrLf & "Let op:" & vbCrLf & "Voor optimale meetresultaten moet de concentratiewaarde van je kalibratievloeistof zo dicht mogelijk bij de voorgestelde concentratie liggen."
            NUDconcentr3Text = "Als je kalibratievloeistof niet precies overeenkomt met de voorgestelde concentratiewaarde, " & vbCrLf & "kun je deze waarde bewerken met de pijltjestoetsen of door hem rechtstreeks in te voeren met het toetsenbord." & vbCrLf & vbCrLf & "Let op:" & vbCrLf & "Voor optimale meetresultaten moet de concentratiewaarde van je kalibratievloeistof zo dicht mogelijk bij de voorgestelde concentratie liggen."
            NUDconcentr4Text = "Als je kalibratievloeistof niet precies overeenkomt met de voorgestelde concentratiewaarde, " & vbCrLf & "kun je deze waarde bewerken met de pijltjestoetsen of door hem rechtstreeks in te voeren met het toetsenbord." & vbCrLf & vbCrLf & "Let op:" & vbCrLf & "Voor optimale meetresultaten moet de concentratiewaarde van je kalibratievloeistof zo dicht mogelijk bij de voorgestelde concentratie liggen."

            NUDsample1Text = "De AU waarde in dit selectievakje wordt automatisch gegenereerd tijdens de kalibratie," & vbCrLf & "als u op de -Lees monster....-knop aan de linkerkant van dit veld klikt." & vbCrLf & "U kunt deze waarden bewerken met de pijltjestoetsen of door ze rechtstreeks via het toetsenbord in te voeren." & vbCrLf & "Deze waarde vertegenwoordigt de fysieke absorptie van uw kalibratiemonster."
            NUDsample2Text = "De AU waarde in dit selectievakje wordt automatisch gegenereerd tijdens de kalibratie," & vbCrLf & "als u op de -Lees monster....-knop aan de linkerkant van dit veld klikt." & vbCrLf & "U kunt deze waarden bewerken met de pijltjestoetsen of door ze rechtstreeks via het toetsenbord in te voeren." & vbCrLf & "Deze waarde vertegenwoordigt de fysieke absorptie van uw kalibratiemonster."
            NUDsample3Text = "De AU waarde in dit selectievakje wordt automatisch gegenereerd tijdens de kalibratie," & vbCrLf & "als u op de -Lees monster....-knop aan de linkerkant van dit veld klikt." & vbCrLf & "U kunt deze waarden bewerken met de pijltjestoetsen of door ze rechtstreeks via het toetsenbord in te voeren." & vbCrLf & "Deze waarde vertegenwoordigt de fysieke absorptie van uw kalibratiemonster."
            NUDsample4Text = "De AU waarde in dit selectievakje wordt automatisch gegenereerd tijdens de kalibratie," & vbCrLf & "als u op de -Lees monster....-knop aan de linkerkant van dit veld klikt." & vbCrLf & "U kunt deze waarden bewerken met de pijltjestoetsen of door ze rechtstreeks via het toetsenbord in te voeren." & vbCrLf & "Deze waarde vertegenwoordigt de fysieke absorptie van uw kalibratiemonster."

            CBXmeasureAUText = "Omschakelen van het meetinstrument naar ruwe waarden in absorptie-eenheden (AU)." & vbCrLf & vbCrLf & "Opmerking:" & vbCrLf & "De meting in absorptie-eenheden (AU) is een fysisch bepaalde eenheid voor het meten van de lichtabsorptie," & vbCrLf & "in deze modus is geen verdere kalibratie met behulp van kalibratiemonsters nodig."
            RDBSingleWavelenghtText = "Configureert de meetinstrument voor de aansluiting van eenkanaalsabsorptiesensoren."
            RDBdualWavelengthText = "Configureert de meetinstrument voor de aansluiting van tweekanaals absorptiesensoren."
            RDBscatteredLightText = "Configureert de meetinstrument voor het aansluiten van strooilicht troebelheidssensoren."

            NUDadjustMeasChSignalText = "Instellen van de signaalversterking voor de detector (kanaal 1)." & vbCrLf & "Als er een directe lichtdetector is aangesloten, stelt u deze waarde in wanneer de vloeistof helder / nulconcentratie in de sensor is, " & vbCrLf & "so dat een meetwaarde tussen 3900 en 4000 wordt weergegeven in het aangrenzende veld." & vbCrLf & "Als er een strooilichtdetector is aangesloten, stelt u deze waarde in op de maximale concentratie in de sensor, " & vbCrLf & "so dat je een gemeten waarde krijgt tussen 2000 en 2200 in het aangrenzende veld." & vbCrLf & vbCrLf & "Opmerking:" & vbCrLf & "Een verandering van de versterking vereist een nieuwe kalibratie!"
            NUDadjustRefChSignalText = "Instellen van de signaalversterking voor de detector (kanaal 2)." & vbCrLf & "Een directe lichtdetector is aangesloten, stelt u deze waarde in wanneer de vloeistof helder / nulconcentratie in de sensor is, " & vbCrLf & "so dat een meetwaarde tussen 3900 en 4000 wordt weergegeven in het aangrenzende veld." & vbCrLf & vbCrLf & "Opmerking:" & vbCrLf & "Een verandering van de versterking vereist een nieuwe kalibratie!"
            NUDlampVoltageText = "Stel de lamp / LED-voeding in met de pijltjestoetsen of door directe invoer via het toetsenbord. " & vbCrLf & vbCrLf & "Opmerking:" & vbCrLf & "Een te hoog vermogen kan de meetlamp / LED in uw sensor kapot maken!" & vbCrLf & "Neem contact op met Cylenix als u niet zeker bent van het benodigde vermogen van de meetlamp van uw sensor."

            CBXsetAO_4mAText = "WSelecteer deze optie en sluit een mA meter aan op de analoge uitgang van de meetomvormer." & vbCrLf & "Pas de instelling aan tot uw meter 4mA aangeeft."
            CBXsetAO_20mAText = "Selecteer deze optie en sluit een mA meter aan op de analoge uitgang van de meetomvormer." & vbCrLf & "Pas de instelling aan tot uw meter 20mA aangeeft."
            LBLlampVoltage1Text = "De actuele lamp- spanning / LED- stroom"

            RDB_VisLampText = "Selecteer deze instelling bij gebruik van sensoren met filamentlamp."
            RDB_IrLedText = "Selecteer deze instelling bij gebruik van sensoren met infrarood LED."
            RDB_0to20Text = "Selecteer deze optie om de analoge uitgang van de meetomvormer in te stellen op 0-20mA."
            RDB_4to20Text = "Selecteer deze optie om de analoge uitgang van de meetomvormer in te stellen op 4-20mA."
            RDB_AOonError2mAText = "Selecteer deze optie om de analoge uitgang van de meetomvormer in te stellen op 2mA om een storing te melden."
            RDB_AOonError20mAText = "Selecteer deze optie om de analoge uitgang van de meetomvormer in te stellen op 20mA om een storing te melden."
            RDB_AOonError22mAText = "Selecteer deze optie om de analoge uitgang van de meetomvormer in te stellen op 22mA om een storing te melden."
            TableLayoutPanel7Text = "De signaalwaarden voor donkere stroom en maximale stroom worden gegenereerd bij het uitvoeren van de functie -Lees  nulpunt - in het kalibratiemenu."
            LBLsystemFail_FailText = "Systeemfout, lage transmissie!"
            LBLsystemFail_OKText = "Systeemstatus OK!"
            LBLalarmStatus_OffText = "Setpointrelais: Alarm uit!"
            LBLalarmStatus_OnText = "Setpoint relais: Alarm aan!"
            LBLphotometryText = "- UV Fotometer" & vbCrLf & "- NIR Fotometer" & vbCrLf & "- Kleurfotometer" & vbCrLf & "- Strooilicht Troebelheidsfotometer"

            CHBXmeasureTransmissionText = "Schakelt het meetsysteem over op de ruwe data-acquisitie van de lichttransmissie (%)." & vbCrLf & vbCrLf & "Opmerking:" & vbCrLf & "De transmissiemeting (%) is een fysisch bepaalde eenheid voor het registreren van de lichtdemping," & vbCrLf & "er is geen verdere kalibratie met behulp van kalibratiemonsters nodig."

            NUDcleaningIntervallText = "Geeft het reinigingsinterval (relais nr. 2) voor de sensor aan." & vbCrLf & "Het maximale reinigingsinterval is 2880 minuten (48 uur)."
            NUDcleaningDurationText = "Geef de reinigingsduur aan." & vbCrLf & "De maximale reinigingstijd is 600 seconden."
            NUDcleaningDelayText = "Stel de startvertraging van de meting na de reiniging in (Sec.)." & vbCrLf & "De maximale vertraging is 600 seconden."
            RDBcleaningText = "Specificeert relais nr. 2 als stuurrelais voor een reinigingscyclus."
            RDBsysFailText = "Specificeert relais nr. 2 voor storingsindicatie."

            CMDeraseEEpromText = "Opmerking:" & vbCrLf & "Druk op de knop -Schrijf basisinstellingen in de meetversterker- in het menu -Basisinstellingen- na het wissen van EEproms!" & vbCrLf & "Anders verliest de Meetversterker zijn Instellingen na Herstart / Reset. Wissen duurt ongeveer 10 seconden"
            ChBX_AOtestText = "Opmerking:" & vbCrLf & "De analoge uitgang kan worden gecontroleerd met behulp van het bijbehorende instelveld." & vbCrLf & "Stel de uitgang in op een willekeurige waarde tussen 0mA (0) en ongeveer 22mA (4095) met behulp van " & vbCrLf & "de pijltjestoetsen of door directe invoer met het toetsenbord"
            CMDhardwareTestText = "Toegang tot het menu voor het testen van de hardwarecomponenten."
            CMDreturnHardwareSettingsText = "Keert terug naar het vorige menu. Stelt de analoge uitgang en het relais terug naar de normale werking."
            NUD_SetErrorMeasAUText = "Instelling alleen voor meten met dubbele golflengte!" & vbCrLf & "Door gebruiker gedefinieerde grenswaarde. Er treedt een fout op als de absorptie van het meetkanaal deze waarde overschrijdt."

        End If

        ' SetToolTip stores the string value it is given at the moment of the call. That is why
        ' these calls must come after the six language blocks. If one of the ...Text fields is
        ' assigned again later, the tooltip already registered does not change, so the matching
        ' SetToolTip call would have to run again. If Start.LanguagePointer was not 1 to 6, no
        ' block ran, and each field still holds whatever it held before this method started.
        ToolTip1.SetToolTip(CMDConnect, ConnectText)
        ' CBXcomport gets the port tooltip, while the caption asking for a port is on
        ' LBLselectComPort. Hovering that label shows nothing; only the selector has a tooltip.
        ToolTip1.SetToolTip(CBXcomport, ComportText)
        ' CMDdisconnect and CMDgetTransmitterSettings are registered right after the port
        ' selector. This keeps the connection tooltips together here, even though their captions
        ' are spread over each language block.
        ToolTip1.SetToolTip(CMDdisconnect, DisconnectText)
        ToolTip1.SetToolTip(CMDgetTransmitterSettings, GetSettingsText)
        ' NUDsetRange through NUDhysterese are the seven basic settings inputs, each given the
        ' field named after it plus Text. The range text ties the range to the 0/4-20 mA output.
        ' On a linear scale, a range of 200 on a 4-20 mA output would put a reading of 100 at 12
        ' mA (4 + 16 × 100 / 200), and on 0-20 mA at 10 mA.
        ToolTip1.SetToolTip(NUDsetRange, NUDsetRangeText)
        ToolTip1.SetToolTip(TBXmeasuringUnit, TBXmeasuringUnitText)
        ToolTip1.SetToolTip(NUDdamp, NUDdampText)
        ToolTip1.SetToolTip(NUDoffset, NUDoffsetText)
        ToolTip1.SetToolTip(NUDgain, NUDgainText)
        ToolTip1.SetToolTip(NUDsetpoint, NUDsetpointText)
        ToolTip1.SetToolTip(NUDhysterese, NUDhystereseText)
        ' The three settings transfer buttons are registered together. Like most calls in this
        ' list, each pairs a control with the field named after it plus Text. The four connection
        ' calls at the top and the AU check box further down use other field names.
        ToolTip1.SetToolTip(CMDapplySettings, CMDapplySettingsText)
        ToolTip1.SetToolTip(CMDsafeToFile, CMDsafeToFileText)
        ToolTip1.SetToolTip(CMDreadFromFile, CMDreadFromFileText)
        ' TBXfactoryAccessCode and CMDfactoryAccess are registered one after the other, in the
        ' order in which the user types the code and then clicks the button.
        ToolTip1.SetToolTip(TBXfactoryAccessCode, TBXfactoryAccessCodeText)
        ToolTip1.SetToolTip(CMDfactoryAccess, CMDfactoryAccessText)
        ' At this point these three menu buttons are disabled or hidden, as set at the top of this
        ' method. Because their tooltips are registered now, nothing more has to be registered
        ' when other code makes them usable.
        ToolTip1.SetToolTip(CMDbasicSettings, CMDbasicSettingsText)
        ToolTip1.SetToolTip(CMDcalMenu, CMDcalMenuText)
        ToolTip1.SetToolTip(CMDhardwareSettings, CMDhardwareSettingsText)
        ' NUDsetMaxRange and the two display labels belong to the calibration view. A Label takes
        ' no input, but a tooltip registered on it still appears while the pointer rests over it.
        ToolTip1.SetToolTip(NUDsetMaxRange, NUDsetMaxRangeText)
        ToolTip1.SetToolTip(LBLmaxRangeAU, LBLmaxRangeAUText)
        ToolTip1.SetToolTip(LBLrawReadingDisplay, LBLrawReadingDisplayText)

        ' The calibration button and the four sample buttons each get their own text, even though
        ' the first three sample texts are the same. This keeps each button's tooltip independent
        ' of the others.
        ToolTip1.SetToolTip(CMDsystemSet, CMDsystemSetText)
        ToolTip1.SetToolTip(CMDreadSample1, CMDreadSample1Text)
        ToolTip1.SetToolTip(CMDreadSample2, CMDreadSample2Text)
        ToolTip1.SetToolTip(CMDreadSample3, CMDreadSample3Text)
        ToolTip1.SetToolTip(CMDreadSample4, CMDreadSample4Text)

        ' The sample and concentration fields are registered one by one. A new sample field needs
        ' its own text field assigned in all six blocks and its own SetToolTip call here.
        ToolTip1.SetToolTip(NUDsample1, NUDsample1Text)
        ToolTip1.SetToolTip(NUDsample2, NUDsample2Text)
        ToolTip1.SetToolTip(NUDsample3, NUDsample3Text)
        ToolTip1.SetToolTip(NUDsample4, NUDsample4Text)
        ' The concentration fields are registered after the sample fields. Each pair shares a
        ' digit, so NUDconcentr1 and NUDsample1 describe the same calibration sample.
        ToolTip1.SetToolTip(NUDconcentr1, NUDconcentr1Text)
        ToolTip1.SetToolTip(NUDconcentr2, NUDconcentr2Text)
        ToolTip1.SetToolTip(NUDconcentr3, NUDconcentr3Text)
        ToolTip1.SetToolTip(NUDconcentr4, NUDconcentr4Text)
        ' The tooltip text for CHBXmeasureAU is kept in the field CBXmeasureAUText. When changing
        ' either one, search for both spellings.
        ToolTip1.SetToolTip(CHBXmeasureAU, CBXmeasureAUText)

        ' The sensor-type radio buttons and the two channel gain inputs follow. Their texts
        ' contain several vbCrLf breaks, which the ToolTip shows as separate lines, so a long text
        ' appears as a block rather than one wide line.
        ToolTip1.SetToolTip(RDBSingleWavelenght, RDBSingleWavelenghtText)
        ToolTip1.SetToolTip(RDBdualWavelength, RDBdualWavelengthText)
        ToolTip1.SetToolTip(RDBscatteredLight, RDBscatteredLightText)
        ToolTip1.SetToolTip(NUDadjustMeasChSignal, NUDadjustMeasChSignalText)
        ToolTip1.SetToolTip(NUDadjustRefChSignal, NUDadjustRefChSignalText)
        ' The lamp power input gets its warning text here. LBLlampVoltage1, three calls later,
        ' gets the separate text that describes it as a reading of the present lamp voltage or LED
        ' current.
        ToolTip1.SetToolTip(NUDlampVoltage, NUDlampVoltageText)
        ' The two AO calibration check boxes get texts that differ only in the target current, 4
        ' mA or 20 mA.
        ToolTip1.SetToolTip(CBXsetAO_4mA, CBXsetAO_4mAText)
        ToolTip1.SetToolTip(CBXsetAO_20mA, CBXsetAO_20mAText)
        ToolTip1.SetToolTip(LBLlampVoltage1, LBLlampVoltage1Text)
        ToolTip1.SetToolTip(RDB_VisLamp, RDB_VisLampText)
        ' RDB_IrLed, RDB_0to20 and RDB_4to20 only get tooltips in this method. None of the
        ' language blocks sets their captions, so those keep their designer text in every
        ' language.
        ToolTip1.SetToolTip(RDB_IrLed, RDB_IrLedText)
        ToolTip1.SetToolTip(RDB_0to20, RDB_0to20Text)
        ToolTip1.SetToolTip(RDB_4to20, RDB_4to20Text)
        ' The three AO error radio buttons get texts that differ only in the current named: 2, 20
        ' or 22 mA.
        ToolTip1.SetToolTip(RDB_AOonError2mA, RDB_AOonError2mAText)
        ToolTip1.SetToolTip(RDB_AOonError20mA, RDB_AOonError20mAText)
        ToolTip1.SetToolTip(RDB_AOonError22mA, RDB_AOonError22mAText)
        ' A tooltip set on TableLayoutPanel7 appears only while the pointer is over the panel's
        ' own surface. Child controls placed in the panel do not inherit it.
        ToolTip1.SetToolTip(TableLayoutPanel7, TableLayoutPanel7Text)
        ' The transmission check box is registered apart from the AU check box. Its field,
        ' CHBXmeasureTransmissionText, follows the control name exactly, unlike the field used for
        ' the AU check box.
        ToolTip1.SetToolTip(CHBXmeasureTransmission, CHBXmeasureTransmissionText)
        ' The relay function tooltip fields use the lower-case name RDBsysFailText, while the
        ' radio button is named RDBSysFail. Visual Basic ignores case, so both spellings refer to
        ' the same field.
        ToolTip1.SetToolTip(RDBSysFail, RDBsysFailText)
        ' RDBcleaning's text, like RDBSysFail's, names relay 2 as the relay being configured.
        ToolTip1.SetToolTip(RDBcleaning, RDBcleaningText)
        ' The cleaning delay, interval and duration tooltips are registered in a different order
        ' than their texts are assigned. Order has no effect here, because each call names its
        ' control directly.
        ToolTip1.SetToolTip(NUDcleaningDelay, NUDcleaningDelayText)
        ToolTip1.SetToolTip(NUDcleaningIntervall, NUDcleaningIntervallText)
        ToolTip1.SetToolTip(NUDcleaningDuration, NUDcleaningDurationText)
        ' The erase button's tooltip quotes the apply button's caption. It is a fixed string, so
        ' if that caption is reworded, the name quoted in this tooltip does not change with it.
        ToolTip1.SetToolTip(CMDeraseEEprom, CMDeraseEEpromText)
        ' ChBX_AOtest, CMDhardwareTest and CMDreturnHardwareSettings are the hardware test
        ' controls. Only the return button's text states that relays and output go back to normal
        ' operation on leaving the test.
        ToolTip1.SetToolTip(ChBX_AOtest, ChBX_AOtestText)
        ToolTip1.SetToolTip(CMDhardwareTest, CMDhardwareTestText)
        ToolTip1.SetToolTip(CMDreturnHardwareSettings, CMDreturnHardwareSettingsText)
        ' NUD_SetErrorMeasAU is still hidden here and still holds the 5 set at the top of this
        ' method. Its tooltip is the last one registered.
        ToolTip1.SetToolTip(NUD_SetErrorMeasAU, NUD_SetErrorMeasAUText)

        ' This copies the language choice as it stands at load time. If Start.LanguagePointer
        ' changes afterwards, the change does not reach this copy or the texts set above unless
        ' this method runs again.
        LanguagePointerII = Start.LanguagePointer

        ' The Try covers only the folder check and creation. Nothing earlier in this method is
        ' inside it, so an exception from a control property or from the NumericUpDown assignment
        ' at the top would not reach this Catch.
        Try
            ' Directory.CreateDirectory does nothing when the folder already exists. A missing
            ' drive or missing rights throws, and the Catch below handles that.
            If (Not System.IO.Directory.Exists("C:\Cylenix_C1\")) Then
                ' CreateDirectory also creates any missing parent folders on the path.
                ' Directory.Exists returns False not only when the folder is absent but also when
                ' the path cannot be checked, for example without the needed rights. In that case
                ' this call runs and may throw, and the Catch reports the error.
                System.IO.Directory.CreateDirectory("C:\Cylenix_C1\")
            End If
        Catch ex As Exception
            ' A failure here is only reported. Load carries on and the form still opens, so any
            ' later code that writes into this folder has to cope with it being absent. This
            ' message is in English whatever language was chosen.
            MsgBox("Cannot create folder   C:\Cylenix_C1 " & ex.Message)
        End Try

    End Sub

End Class
