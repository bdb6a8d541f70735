'*****************************************************************************************
'* Module  : frmAlarms.vb
'*
'* Purpose : Form for reporting the system alarms
'*****************************************************************************************

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAlarms
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label208 As System.Windows.Forms.Label
    ''' <summary>
    ''' Fields prefixed lbLight_ and the numbered LabelNNN fields share the Label type, so code that
    ''' picks controls by type catches both, and only the field name tells them apart.
    ''' </summary>
    Friend WithEvents lbLight_None_Above2 As System.Windows.Forms.Label
    Friend WithEvents lbLight_CML2 As System.Windows.Forms.Label
    Friend WithEvents lbLight_Temperature2 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents lbLight_Undervoltage2 As System.Windows.Forms.Label
    Friend WithEvents lbLight_Overcurrent2 As System.Windows.Forms.Label
    Friend WithEvents lbLight_Overvoltage2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Until an instance is assigned, each of these fields holds Nothing, and reading or setting a
    ''' property through it then raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents lbLight_OFF2 As System.Windows.Forms.Label
    Friend WithEvents lbLight_Busy2 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents Label224 As System.Windows.Forms.Label
    ''' <summary>
    ''' A GroupBox is a container: any control added to its Controls collection is hidden or
    ''' disabled along with it, since Windows Forms passes Visible and Enabled on to child controls.
    ''' </summary>
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The order of these declarations sets nothing about where a control appears on screen,
    ''' because layout comes from each control's Parent, Location and Size, not from field order.
    ''' </summary>
    Friend WithEvents lbLight_FirstALERT As System.Windows.Forms.Label
    Friend WithEvents lbLight_O_ORingFault As System.Windows.Forms.Label
    Friend WithEvents lbLight_IB_ORingFault As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents lbLight_IA_ORingFault As System.Windows.Forms.Label
    Friend WithEvents lbLight_IB_FCBFault As System.Windows.Forms.Label
    Friend WithEvents lbLight_IA_FCBFault As System.Windows.Forms.Label
    ''' <summary>
    ''' Two of this group's indicators are named as reserved positions rather than as conditions.
    ''' </summary>
    Friend WithEvents lbLight_OTHER_Reserved6 As System.Windows.Forms.Label
    Friend WithEvents lbLight_OTHER_Reserved7 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The fan 1/2 names follow the fan 3/4 group, except that the airflow warning has no STATUS
    ''' part.
    ''' </summary>
    Friend WithEvents lbLight_AirflowWarn_FANS_1_2 As System.Windows.Forms.Label
    Friend WithEvents lbLight_AirflowFault_FANS_1_2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Fault, warning and over-speed indicators have one field per fan (Fan1, Fan2), while each
    ''' airflow field covers fans 1 and 2 together, so a per-fan update must treat the airflow pair
    ''' separately.
    ''' </summary>
    Friend WithEvents lbLight_Fan2_OverSpeed As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents lbLight_Fan1_OverSpeed As System.Windows.Forms.Label
    Friend WithEvents lbLight_Fan2Warn As System.Windows.Forms.Label
    Friend WithEvents lbLight_Fan1Warn As System.Windows.Forms.Label
    Friend WithEvents lbLight_Fan2Fault As System.Windows.Forms.Label
    Friend WithEvents lbLight_Fan1Fault As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' As in GroupBox2, this group mixes numbered lbLight_ fields (177, 178, 179, 183) with named
    ''' ones.
    ''' </summary>
    Friend WithEvents lbLight_Label177 As System.Windows.Forms.Label
    ''' <summary>
    ''' Renaming a WithEvents field breaks every Handles clause that names it, so the numbered
    ''' lbLight_Label names should be changed only together with all their references.
    ''' </summary>
    Friend WithEvents lbLight_Label178 As System.Windows.Forms.Label
    Friend WithEvents lbLight_Label179 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents lbLight_Label183 As System.Windows.Forms.Label
    Friend WithEvents lbLight_DCDC_OLP As System.Windows.Forms.Label
    Friend WithEvents lbLight_AC_BROWNOUT As System.Windows.Forms.Label
    Friend WithEvents lbLight_AC_LOSS As System.Windows.Forms.Label
    ''' <summary>
    ''' These labels are Friend, so other forms or modules in the same assembly can also update
    ''' them, and a rename must cover those references too.
    ''' </summary>
    Friend WithEvents lbLight_IOUTMaxMin As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    ''' <summary>
    ''' btnExit is the only Button field here, and as a WithEvents field its Click event can be
    ''' handled by a method that declares Handles btnExit.Click.
    ''' </summary>
    Friend WithEvents btnExit As System.Windows.Forms.Button

    '====================================
    ' Class Variable
    '====================================
    Private m_refAppCmdSet As AppCmdSet

End Class
'*****************************************************************************************
'* End of Module : frmAlarms.vb
'*****************************************************************************************
