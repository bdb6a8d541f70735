''' <summary>
''' Secondary form that holds the main form's reference; closing it only hides it and re-enables the
''' main form.
''' </summary>
Public Class FormPFC
    Private m_refFormMain As frmMain = Nothing
    Public Sub New(ByRef refFormMain As frmMain)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        m_refFormMain = refFormMain
    End Sub
    'PFC form, close button hide.
    Private Sub FormPFC_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling the close keeps this instance alive so it can be shown again later.
        e.Cancel = True
        Me.Hide()
        m_refFormMain.Enabled = True
    End Sub

    Private Sub FormPFC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
