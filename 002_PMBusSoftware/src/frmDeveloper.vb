' Imported so that types from the PMBus_Middleware namespace can be named without qualification
' anywhere in this class.
Imports PMBus_Middleware

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDeveloper
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents means any Handles clause on one of these fields is
    ''' attached automatically whenever the field is assigned a control, and Friend lets other code
    ''' in the assembly reach them.
    ''' </summary>
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents txtMFR_TAMBIENT_MIN As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes these fields Private, so every method of this partial class shares
    ''' them; CMD and the strings start as Nothing until some method assigns them.
    ''' </summary>
    Dim CMD As C_Command
    Dim HexToSend As String
    Dim CRC_L As String
    Dim CRC_H As String

    ''' <summary>
    ''' Both flags start as False until a method of this class sets them.
    ''' </summary>
    Dim bHaveDataLenByte As Boolean
    Dim bHaveDataByte As Boolean

End Class
