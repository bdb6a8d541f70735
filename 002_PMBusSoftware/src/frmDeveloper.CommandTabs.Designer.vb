Partial Class frmDeveloper
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents gbManCmd As System.Windows.Forms.GroupBox
    Friend WithEvents btnManCmdSend As System.Windows.Forms.Button
    Friend WithEvents tbCmdDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents tbData As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents tbCmd As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents tbAddr As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents btnSendGpCmd As System.Windows.Forms.Button
    Friend WithEvents cbCmdType As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents gbWriteProtect As System.Windows.Forms.GroupBox
    Friend WithEvents btnWriteProtect As System.Windows.Forms.Button
    Friend WithEvents gbMemory As System.Windows.Forms.GroupBox
    Friend WithEvents btnRESTORE_DEFAULT_ALL As System.Windows.Forms.Button
    Friend WithEvents btnSTORE_DEFAULT_ALL As System.Windows.Forms.Button
    Friend WithEvents cbWriteProtect As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents btnRESTORE_USER_CODE As System.Windows.Forms.Button
    Friend WithEvents btnSTORE_USER_CODE As System.Windows.Forms.Button
    Friend WithEvents btnRESTORE_USER_ALL As System.Windows.Forms.Button
    Friend WithEvents btnSTORE_USER_ALL As System.Windows.Forms.Button
    Friend WithEvents btnRESTORE_DEFAULT_CODE As System.Windows.Forms.Button
    Friend WithEvents btnSTORE_DEFAULT_CODE As System.Windows.Forms.Button
    Friend WithEvents txtRESTORE_USER_CODE As System.Windows.Forms.TextBox
    Friend WithEvents txtSTORE_USER_CODE As System.Windows.Forms.TextBox
    Friend WithEvents txtRESTORE_DEFAULT_CODE As System.Windows.Forms.TextBox
    Friend WithEvents txtSTORE_DEFAULT_CODE As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClearLog As System.Windows.Forms.Button
    Friend WithEvents txtManCmdLog As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnSend_PASSWORD As System.Windows.Forms.Button
    Friend WithEvents btnMANUFACTURER_Read As System.Windows.Forms.Button

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button

    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
End Class
