Partial Public Class frmAlarms
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every indicator to the idle colour and nothing else: it does not change the caption
    ''' or read any device state. All 104 lights declared in the designer files are listed here. A
    ''' new light must also be added here, or it keeps whatever colour it last had when Init runs
    ''' again.
    ''' </summary>
    Public Sub Init()
        ' Kept in one local so the idle colour can be changed in a single place for all lights.
        Dim colorGray As Color = Color.Gray

        ' This first group follows the names of the summary lights, then their second copies. The
        ' groups below run in a different order from the declarations, so search by name when
        ' matching a light to its reset line.
        lbLight_None_Above.BackColor = colorGray
        lbLight_CML.BackColor = colorGray
        lbLight_Temperature.BackColor = colorGray
        lbLight_Undervoltage.BackColor = colorGray
        lbLight_Overcurrent.BackColor = colorGray
        lbLight_Overvoltage.BackColor = colorGray
        lbLight_OFF.BackColor = colorGray
        lbLight_Busy.BackColor = colorGray
        lbLight_Unknown.BackColor = colorGray
        lbLight_Other.BackColor = colorGray
        lbLight_FANS.BackColor = colorGray
        lbLight_POWER_GOOD.BackColor = colorGray
        lbLight_MFR.BackColor = colorGray
        lbLight_INPUT.BackColor = colorGray
        lbLight_IOUT.BackColor = colorGray
        lbLight_VOUT.BackColor = colorGray
        lbLight_None_Above2.BackColor = colorGray
        lbLight_CML2.BackColor = colorGray
        lbLight_Temperature2.BackColor = colorGray
        lbLight_Undervoltage2.BackColor = colorGray
        lbLight_Overcurrent2.BackColor = colorGray
        lbLight_Overvoltage2.BackColor = colorGray
        lbLight_OFF2.BackColor = colorGray
        lbLight_Busy2.BackColor = colorGray
        lbLight_Unknown2.BackColor = colorGray
        lbLight_Other2.BackColor = colorGray
        lbLight_FANS2.BackColor = colorGray
        lbLight_POWER_GOOD2.BackColor = colorGray
        lbLight_MFR2.BackColor = colorGray
        lbLight_INPUT2.BackColor = colorGray
        lbLight_IOUT2.BackColor = colorGray
        lbLight_VOUT2.BackColor = colorGray

        ' This block mixes output voltage, output current, output power, input and temperature
        ' lights, plus the numbered Label lights. Those take the same grey reset as the named
        ' ones.
        lbLight_ErrorTrack.BackColor = colorGray
        lbLight_TOFF_MAXFault.BackColor = colorGray
        lbLight_TON_MAXFault.BackColor = colorGray
        lbLight_VOUT_MAXWarn.BackColor = colorGray
        lbLight_UVFault_VOUT.BackColor = colorGray
        lbLight_UVWarn_VOUT.BackColor = colorGray
        lbLight_OVWarn_VOUT.BackColor = colorGray
        lbLight_OVFault_VOUT.BackColor = colorGray
        lbLight_POUT_OVWarn.BackColor = colorGray
        lbLight_POUT_OPFault.BackColor = colorGray
        lbLight_PowerLimiting.BackColor = colorGray
        lbLight_CurrentShareF.BackColor = colorGray
        lbLight_UCFault.BackColor = colorGray
        lbLight_OCWarn.BackColor = colorGray
        lbLight_OCLowVolt.BackColor = colorGray
        lbLight_OCFault.BackColor = colorGray
        lbLight_PIN_OPWarn.BackColor = colorGray
        lbLight_IIN_OCWarn.BackColor = colorGray
        lbLight_IIN_OCFault.BackColor = colorGray
        lbLight_OFF_Insufficient.BackColor = colorGray
        lbLight_UVFault_INPUT.BackColor = colorGray
        lbLight_UVWarn_INPUT.BackColor = colorGray
        lbLight_OVWarn_INPUT.BackColor = colorGray
        lbLight_OVFault_INPUT.BackColor = colorGray
        lbLight_Label17.BackColor = colorGray
        lbLight_Label18.BackColor = colorGray
        lbLight_Label19.BackColor = colorGray
        lbLight_Label23.BackColor = colorGray
        lbLight_UTFault.BackColor = colorGray
        lbLight_UTWarn.BackColor = colorGray
        lbLight_OTWarn.BackColor = colorGray
        lbLight_OTFault.BackColor = colorGray
        lbLight_OtherMemFaults.BackColor = colorGray
        lbLight_OtherCommFaults.BackColor = colorGray
        lbLight_Label3.BackColor = colorGray
        lbLight_ProcessorFault.BackColor = colorGray
        lbLight_NVMFault.BackColor = colorGray
        lbLight_PEC_Failed.BackColor = colorGray
        lbLight_InvalidData.BackColor = colorGray
        lbLight_InvalidCmd.BackColor = colorGray
        lbLight_Label177.BackColor = colorGray
        lbLight_Label178.BackColor = colorGray
        lbLight_Label179.BackColor = colorGray
        lbLight_Label183.BackColor = colorGray
        lbLight_DCDC_OLP.BackColor = colorGray
        lbLight_AC_BROWNOUT.BackColor = colorGray
        lbLight_AC_LOSS.BackColor = colorGray
        lbLight_IOUTMaxMin.BackColor = colorGray

        ' Fan lights come in pairs for fan 1 and fan 2, then fan 3 and fan 4. FirstALERT is reset
        ' with this group, not with the summary lights above.
        lbLight_AirflowWarn_FANS_1_2.BackColor = colorGray
        lbLight_AirflowFault_FANS_1_2.BackColor = colorGray
        lbLight_Fan2_OverSpeed.BackColor = colorGray
        lbLight_Fan1_OverSpeed.BackColor = colorGray
        lbLight_Fan2Warn.BackColor = colorGray
        lbLight_Fan1Warn.BackColor = colorGray
        lbLight_Fan2Fault.BackColor = colorGray
        lbLight_Fan1Fault.BackColor = colorGray
        lbLight_AirflowWarn_STATUS_FANS_3_4.BackColor = colorGray
        lbLight_AirflowFault_FANS_3_4.BackColor = colorGray
        lbLight_Fan4_OverSpeed.BackColor = colorGray
        lbLight_Fan3_OverSpeed.BackColor = colorGray
        lbLight_Fan4Warn.BackColor = colorGray
        lbLight_Fan3Warn.BackColor = colorGray
        lbLight_Fan4Fault.BackColor = colorGray
        lbLight_Fan3Fault.BackColor = colorGray
        lbLight_FirstALERT.BackColor = colorGray

        ' The two reserved lights are still reset, so they always start grey like the rest.
        lbLight_O_ORingFault.BackColor = colorGray
        lbLight_IB_ORingFault.BackColor = colorGray
        lbLight_IA_ORingFault.BackColor = colorGray
        lbLight_IB_FCBFault.BackColor = colorGray
        lbLight_IA_FCBFault.BackColor = colorGray
        lbLight_OTHER_Reserved6.BackColor = colorGray
        lbLight_OTHER_Reserved7.BackColor = colorGray
    End Sub

    ''' <summary>
    ''' Load runs once per form instance, before it is first shown. The caption is therefore fixed
    ''' at that moment, and changing iModuleClickedForPage or iModuleClickedForPhase later does not
    ''' update an open window.
    ''' </summary>
    Private Sub frmAlarms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs before the caption is set, so the title is assigned after whatever this call does.
        miAlarmsInit()

        ' ToString on both values gives their plain numbers. For example, 2 and 1 give " Alarm -
        ' Channel 2 Output 1", including the leading space.
        Me.Text = " Alarm - Channel " & iModuleClickedForPage.ToString & " Output " & iModuleClickedForPhase.ToString

    End Sub
End Class
