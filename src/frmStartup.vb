''' <summary>
''' Shown on the first start of a version. PRIME_Main's tmrStartup waits while it runs, and its
''' tick box tells PRIME_Main whether the window may stop coming back.
''' </summary>
Public Class frmStartup
    Public frmStartupName As String
    Public frmStartupRunning As Boolean

    Private Sub frmStartup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frmStartupRunning = True
        lblName.Text = frmStartupName
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub frmStartup_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        PRIME_Main.frmStartupCkbTick = ckbTick.Checked
        frmStartupRunning = False
    End Sub
End Class
