' Holds the form's working state as class-level fields and declares a group of its controls; each
' field starts at its type default (zero for numbers, Nothing for strings and arrays) until
' something assigns it. Most numeric settings sit beside a pair or quartet of Byte fields named
' for their high and low parts, and a long run of String fields carries texts named after
' controls. The controls near the end are Friend WithEvents, so handlers in Form1 can attach to
' them with Handles clauses. The DesignerGenerated attribute marks the class for the Windows Forms
' designer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public a As Object()

    Dim CalibrationPointer As Integer
    ''' <summary>
    ''' Decimal holds values such as a range exactly in base ten; converting one into a Byte with
    ''' CByte rounds half to even and throws OverflowException for any result outside 0 to 255.
    ''' </summary>
    Dim MaximumRange As Decimal
    Dim Range As Decimal
    ''' <summary>
    ''' Range1 is an Integer beside the Decimal Range, and CInt also rounds half to even, so 2.5
    ''' becomes 2 and 3.5 becomes 4 when a Decimal is narrowed into it.
    ''' </summary>
    Dim Range1 As Integer
    Dim MaxRangeInAU As Decimal
    ''' <summary>
    ''' A Byte is unsigned and holds only 0 to 255, so a value must already lie in that range before
    ''' it is stored here.
    ''' </summary>
    Dim Damping As Byte
    Dim Offset As Decimal
    Dim Setpoint As Decimal
    ''' <summary>
    ''' Two Byte fields together cover 16 bits, 0 to 65535; for example 1000 splits as 1000 \ 256 =
    ''' 3 high and 1000 Mod 256 = 232 low, and 3 * 256 + 232 gives 1000 back.
    ''' </summary>
    Dim SetpointHighByte As Byte
    Dim SetpointLowByte As Byte
    Dim Hysterese As Decimal
    Dim LowByteOffset As Byte
    Dim HighByteOffset As Byte
    Dim LowByteHysterese As Byte
    Dim HighByteHysterese As Byte

    Dim ReceivedMeasuringValue As Decimal
    ''' <summary>
    ''' Unlike the Decimal beside it, Double is binary floating point, so a value such as 0.1 is not
    ''' held exactly and an equality test between the two can fail.
    ''' </summary>
    Dim ReceivedMeasuringValueII As Double
    Dim ReceivedRawMeasuringValue As Decimal
    Dim ReceivedRawMeasuringValueHighByte As Byte
    Dim ReceivedRawMeasuringValueLowByte As Byte
    Dim ReceivedRawMeasChSignal As Decimal
    Dim ReceivedRawMeasChSignalHighByte As Byte
    Dim ReceivedRawMeasChSignalLowByte As Byte
    Dim ReceivedRawRefChSignal As Decimal
    Dim ReceivedRawRefChSignalHighByte As Byte
    Dim ReceivedRawRefChSignalLowByte As Byte
    Dim AOselector As Byte
    Dim AOcalPointer As Byte
    Dim AOzero As Byte
    ''' <summary>
    ''' Integer is 32-bit signed, wider than the two bytes paired with it, so only values from 0 to
    ''' 65535 fit that pair without loss.
    ''' </summary>
    Dim AOspan As Integer
    Dim AOonError As Byte
    Dim MeasuringMode As Byte
    Dim GainLampVoltage As Integer
    Dim ReceivedLampVoltage As Decimal
    Dim ReceivedLampVoltageHighByte As Byte
    Dim ReceivedLampVoltageLowByte As Byte


    Dim ReceivedUnit As Integer
    Dim ReceivedUnitHighByte As Byte
    Dim ReceivedUnitLowByte As Byte

    Dim Sample1 As Decimal
    Dim Sample2 As Decimal
    Dim Sample3 As Decimal
    Dim Sample4 As Decimal

    Dim Concentration1 As Decimal
    Dim Concentration2 As Decimal
    Dim Concentration3 As Decimal
    Dim Concentration4 As Decimal

    ''' <summary>
    ''' Declared without a size, the array is Nothing until assigned, so indexing it first raises a
    ''' NullReferenceException.
    ''' </summary>
    Dim SettingsArray1() As String
    Dim Gain As Decimal
    Dim GainMeasChSignal As Byte
    Dim GainRefChSignal As Byte
    Dim LanguagePointerII As Byte
    Dim Passwort As String
    Dim Unit1 As Byte
    Dim Unit2 As Byte
    Dim Unit3 As Byte
    Dim Unit4 As Byte
    Dim TransferUnit As String
    Dim UnitComplete As String
    Dim DataTransfer As String
    Dim RefChannelZeroSignal As Integer
    Dim MeasChannelZeroSignal As Integer
    Dim RefChDarkCurrent As Integer
    Dim MeasChDarkCurrent As Integer
    Dim StopByte As Byte

    Dim CacheMaximumRange As Decimal
    Dim CacheRange As Decimal

    Dim RDB1 As Byte
    Dim RDB2 As Byte
    Dim RDB3 As Byte
    Dim RDB4 As Byte
    Dim RDB5 As Byte
    Dim RDB6 As Byte
    Dim RDB7 As Byte
    Dim RDB8 As Byte
    Dim CHBX1 As Byte
    Dim CHBX2 As Byte

    Dim MaxRangeInAUhighByte As Byte
    Dim MaxRangeInAUlowByte As Byte

    Dim MeasChDarkCurrentHighByte As Byte
    Dim MeasChDarkCurrentLowByte As Byte
    Dim RefChDarkCurrentHighByte As Byte
    Dim RefChDarkCurrentLowByte As Byte

    Dim MeasChannelZeroSignalLowByte As Byte
    Dim MeasChannelZeroSignalHighByte As Byte
    Dim RefChannelZeroSignalLowByte As Byte
    Dim RefChannelZeroSignalHighByte As Byte

    ''' <summary>
    ''' Four Byte fields can span 32 bits; read as high, medium-high, medium-low and low, 70000 is
    ''' 0, 1, 17 and 112, since 1 * 65536 + 17 * 256 + 112 = 70000.
    ''' </summary>
    Dim RangeHighByte As Byte
    Dim RangeLowByte As Byte
    Dim RangeMediumLowByte As Byte
    Dim RangeMediumHighByte As Byte

    Dim OffsetHighByte As Byte
    Dim OffsetLowByte As Byte
    Dim GainHighByte As Byte
    Dim GainLowByte As Byte

    Dim HystereseHighByte As Byte
    Dim HystereseLowByte As Byte
    Dim MaximumRangeHighByte As Byte
    Dim MaximumRangeLowByte As Byte


    ''' <summary>
    ''' Each sample and each concentration has its own separate pair of fields rather than an array,
    ''' so every one is set and read by its own name.
    ''' </summary>
    Dim Sample1HighByte As Byte
    Dim Sample1LowByte As Byte
    Dim Sample2HighByte As Byte
    Dim Sample2LowByte As Byte
    Dim Sample3HighByte As Byte
    Dim Sample3LowByte As Byte
    Dim Sample4HighByte As Byte
    Dim Sample4LowByte As Byte

    Dim Concentration1HighByte As Byte
    Dim Concentration1LowByte As Byte
    Dim Concentration2HighByte As Byte
    Dim Concentration2LowByte As Byte
    Dim Concentration3HighByte As Byte
    Dim Concentration3LowByte As Byte
    Dim Concentration4HighByte As Byte
    Dim Concentration4LowByte As Byte

    Dim GainLampVoltageHighByte As Byte
    Dim GainLampVoltageLowByte As Byte

    Dim AOspanHighByte As Byte
    Dim AOspanLowByte As Byte

    ''' <summary>
    ''' Each of these text fields is Nothing until assigned, and each is named after the control
    ''' whose wording it holds.
    ''' </summary>
    Dim ExitText As String
    Dim ConnectText As String
    Dim ComportText As String
    Dim DisconnectText As String

    Dim GetSettingsText As String
    Dim NUDsetRangeText As String
    Dim TBXmeasuringUnitText As String
    Dim NUDdampText As String
    Dim NUDoffsetText As String
    Dim NUDgainText As String
    Dim NUDsetpointText As String
    Dim NUDhystereseText As String
    Dim CMDapplySettingsText As String
    Dim CMDsafeToFileText As String
    Dim CMDreadFromFileText As String
    Dim TBXfactoryAccessCodeText As String
    Dim CMDfactoryAccessText As String
    Dim CMDbasicSettingsText As String
    Dim CMDcalMenuText As String
    Dim CMDhardwareSettingsText As String
    Dim NUDsetMaxRangeText As String
    Dim LBLmaxRangeAUText As String
    Dim LBLrawReadingDisplayText As String
    Dim LBLlampVoltage1Text As String
    Dim CMDreadSample1Text As String
    Dim CMDreadSample2Text As String
    Dim CMDreadSample3Text As String
    Dim CMDreadSample4Text As String
    Dim NUDconcentr1Text As String
    Dim NUDconcentr2Text As String
    Dim NUDconcentr3Text As String
    Dim NUDconcentr4Text As String
    Dim NUDsample1Text As String
    Dim NUDsample2Text As String
    Dim NUDsample3Text As String
    Dim NUDsample4Text As String
    Dim CBXmeasureAUText As String
    Dim RDBSingleWavelenghtText As String
    Dim RDBdualWavelengthText As String
    Dim RDBscatteredLightText As String
    Dim NUDadjustMeasChSignalText As String
    Dim NUDadjustRefChSignalText As String
    Dim NUDlampVoltageText As String
    Dim CBXsetAO_4mAText As String
    Dim CBXsetAO_20mAText As String
    Dim CMDsystemSetText As String
    Dim RDB_0to20Text As String
    Dim RDB_4to20Text As String
    Dim RDB_AOonError2mAText As String
    Dim RDB_AOonError20mAText As String
    Dim RDB_AOonError22mAText As String
    Dim TableLayoutPanel7Text As String


    Dim AOtestValue As Integer
    Dim LBLsystemFail_FailText As String
    Dim LBLsystemFail_OKText As String
    Dim LBLalarmStatus_OffText As String
    Dim LBLalarmStatus_OnText As String
    Dim LBLphotometryText As String
    Dim CHBXmeasureTransmissionText As String
    Dim RDB_VisLampText As String
    Dim RDB_IrLedText As String
    Dim ProceedText As String


    Dim MarkerSystemFailORcleaning As Byte
    Dim MarkerLedOrLamp As Byte
    Dim CleaningInterval As Integer
    Dim CleaningIntervalHighByte As Byte
    Dim CleaningIntervalLowByte As Byte
    Dim CleaningDuration As Integer
    Dim CleaningDurationHighByte As Byte
    Dim CleaningDurationLowByte As Byte
    Dim CleaningDelay As Integer
    Dim CleaningDelayHighByte As Byte
    Dim CleaningDelayLowByte As Byte
    Dim RDBcleaningText As String
    Dim RDBsysFailText As String
    Dim NUDcleaningIntervallText As String
    Dim NUDcleaningDurationText As String
    Dim NUDcleaningDelayText As String
    Dim CMDeraseEEpromText As String
    Dim ChBX_AOtestText As String

    Dim CMDhardwareTestText As String

    Dim CMDreturnHardwareSettingsText As String
    Dim MarkerUpdateConcentrations As Byte

    Dim RangeSwitch As Byte
    Dim SampleSwitch1 As Byte
    Dim SampleSwitch2 As Byte
    Dim SampleSwitch3 As Byte
    Dim SampleSwitch4 As Byte

    Dim AutoRangeRRMV As Byte
    Dim ErrorLevelAUMeas As Decimal
    Dim TransmissionLowRef As Byte

    Dim NUD_SetErrorMeasAUText As String
    ' The bytes of a frame that has arrived only in part, kept until the rest arrives.
    Dim ReceivedFrame As New List(Of Byte)

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of the class handle these controls' events through Handles clauses,
    ''' and assigning a different control to one of these fields moves those handlers to it; Friend
    ''' makes the controls reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents TLPcleaningParameter As TableLayoutPanel
    Friend WithEvents NUDcleaningIntervall As NumericUpDown
    Friend WithEvents NUDcleaningDuration As NumericUpDown
    Friend WithEvents NUDcleaningDelay As NumericUpDown
    Friend WithEvents TBXsettings As TextBox
    Friend WithEvents ChBX_AOtest As CheckBox
    Friend WithEvents NUD_AOtestValue As NumericUpDown
    Friend WithEvents LBLch2Signal As Label
    Friend WithEvents LBLch1Signal As Label
    Friend WithEvents CMDeraseEEprom As Button
    Friend WithEvents CMDhardwareTest As Button
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents CMDreturnHardwareSettings As Button
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents ChBX_Rel_2_on As CheckBox
    Friend WithEvents ChBX_Rel_2_off As CheckBox
    Friend WithEvents ChBX_Rel_1_on As CheckBox
    Friend WithEvents ChBX_Rel_1_off As CheckBox
    Friend WithEvents RDB_AOonError20mA As RadioButton
    Friend WithEvents TableLayoutPanel11 As TableLayoutPanel
    Friend WithEvents RDB_VisLamp As RadioButton
    Friend WithEvents RDB_IrLed As RadioButton
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so it lines up with the Decimal concentration fields
    ''' directly, and setting it outside Minimum to Maximum throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents NUDconcentr1 As NumericUpDown
    Friend WithEvents NUDconcentr4 As NumericUpDown
    Friend WithEvents NUDconcentr3 As NumericUpDown
    Friend WithEvents NUDconcentr2 As NumericUpDown
    Friend WithEvents LBL_Unit1 As Label
    Friend WithEvents LBL_Unit4 As Label
    Friend WithEvents LBL_Unit3 As Label
    Friend WithEvents LBL_Unit2 As Label
    Friend WithEvents LBL_Concentrations As Label
    Friend WithEvents LBLzeroing As Label
    Friend WithEvents LBL_DataTransfer As Label
    Friend WithEvents NUD_SetErrorMeasAU As NumericUpDown
    Friend WithEvents LBL_ErrorLevelMeasAU As Label

End Class
