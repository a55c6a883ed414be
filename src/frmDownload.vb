' Downloads two remote files one after the other into local paths taken from globalVariable, and
' shows the progress of each in pbDownloadStatus and Label1. Loading the form starts the first
' transfer. When its progress reaches 100%, the first handler starts the second transfer on a new
' WebClient. The second transfer's 100% arms tmrClose, which closes the form. Both clients share
' one completion handler. A failure or the Cancel button sets globalVariable.frmDownloadCancelFlag
' before closing.
Imports System.Net

Public Class frmDownload
    ''' <summary>
    ''' Each flag is set once its transfer's first 100% event is handled, so later 100% events only
    ''' update the bar instead of repeating the finish step.
    ''' </summary>
    Dim DownloadFinish1 As Boolean
    Dim DownloadFinish2 As Boolean
    Dim DownloadCount As Integer
    Dim DownloadWebClient1 As WebClient
    Dim DownloadWebClient2 As WebClient

    Public Sub Download2_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        ' The flag makes the finish step run once; And evaluates both sides. Example: if two
        ' events arrive at 100% in a row, the second falls to the Else branch and only sets the
        ' bar to 100.
        If e.ProgressPercentage = 100 And Not (DownloadFinish2) Then
            DownloadFinish2 = True
            tmrDownload.Enabled = False
            tmrClose.Interval = 1000
            tmrClose.Enabled = True
        Else
            pbDownloadStatus.Value = e.ProgressPercentage
            Label1.Text = "2/2: " + "Downloaded " + e.BytesReceived.ToString + " of " + e.TotalBytesToReceive.ToString + " bytes. " + e.ProgressPercentage.ToString + "% complete..."
        End If

    End Sub

    Public Sub Download1_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        If e.ProgressPercentage = 100 And Not (DownloadFinish1) Then
            DownloadFinish1 = True
            ' The second client is created only here, so it stays Nothing until the first file
            ' reports 100%; btnCancel_Click checks for that.
            DownloadWebClient2 = New WebClient

            AddHandler DownloadWebClient2.DownloadProgressChanged, AddressOf Download2_DownloadProgressChanged
            AddHandler DownloadWebClient2.DownloadFileCompleted, AddressOf Download_DownloadFileCompleted
            Try
                Dim URL As New Uri(globalVariable.frmDownloadRemoteFile2)
                DownloadFinish2 = False
                ' The local path is passed as user state so that the shared completion handler
                ' knows which partial file to delete.
                DownloadWebClient2.DownloadFileAsync(URL, globalVariable.frmDownloadLocalFile2, globalVariable.frmDownloadLocalFile2)


            Catch ex As Exception
                DownloadFailed(ex.Message)
            End Try
        Else
            pbDownloadStatus.Value = e.ProgressPercentage
            Label1.Text = "1/2: " + "Downloaded " + e.BytesReceived.ToString + " of " + e.TotalBytesToReceive.ToString + " bytes. " + e.ProgressPercentage.ToString + "% complete..."
        End If

    End Sub

    ''' <summary>
    ''' A cancelled or failed transfer leaves a partial file, which is deleted. A failure ends the
    ''' download as a cancel does.
    ''' </summary>
    Private Sub Download_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' Both clients use this handler, so the client that finished is found through sender and
        ' disposed.
        CType(sender, WebClient).Dispose()
        If e.Cancelled Or e.Error IsNot Nothing Then
            If IO.File.Exists(CStr(e.UserState)) Then IO.File.Delete(CStr(e.UserState))
            If Not e.Cancelled Then DownloadFailed(e.Error.Message)
        End If
    End Sub

    ''' <summary>
    ''' Tells the user why the download stopped and closes the form as cancelled.
    ''' </summary>
    Private Sub DownloadFailed(ByVal message As String)
        MsgBox(message)
        globalVariable.frmDownloadCancelFlag = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reactivating on every loss of focus, together with TopMost set at load, keeps the form in
    ''' front until it closes.
    ''' </summary>
    Private Sub frmDownload_LostFocus(sender As Object, e As EventArgs) Handles MyBase.LostFocus
        Activate()
    End Sub
    Private Sub frmDownload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Focus()
        Me.BringToFront()
        TopMost = True
        ' Capping MaximumSize at the size at load stops the user from enlarging the window.
        MaximumSize = Size

        tmrDownload.Interval = 10
        DownloadCount = 0
        Label1.Text = ""
        DownloadWebClient1 = New WebClient
        AddHandler DownloadWebClient1.DownloadProgressChanged, AddressOf Download1_DownloadProgressChanged
        AddHandler DownloadWebClient1.DownloadFileCompleted, AddressOf Download_DownloadFileCompleted

        Try
            Dim URL As New Uri(globalVariable.frmDownloadRemoteFile1)
            DownloadFinish1 = False
            DownloadFinish2 = False

            DownloadWebClient1.DownloadFileAsync(URL, globalVariable.frmDownloadLocalFile1, globalVariable.frmDownloadLocalFile1)
            tmrDownload.Enabled = True
        Catch ex As Exception
            DownloadFailed(ex.Message)
        End Try

    End Sub

    Private Sub tmrDownload_Tick(sender As Object, e As EventArgs) Handles tmrDownload.Tick
        ' The first tick raises the 10 ms interval set at load to 200 ms; later ticks change
        ' nothing.
        If tmrDownload.Interval < 100 Then
            tmrDownload.Interval = 200
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If MsgBox("Do you want to cancel?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            ' With both flags set, any later 100% event falls through to the progress update. No
            ' second download starts and no close timer is armed. The transfers stop, and each
            ' deletes its partial file when it completes as cancelled.
            DownloadFinish1 = True
            DownloadFinish2 = True
            tmrDownload.Enabled = False
            If DownloadWebClient1 IsNot Nothing Then DownloadWebClient1.CancelAsync()
            If DownloadWebClient2 IsNot Nothing Then DownloadWebClient2.CancelAsync()
            globalVariable.frmDownloadCancelFlag = True
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Only the second transfer's 100% event arms this timer, with a 1000 ms interval, so the form
    ''' closes about a second later without setting the cancel flag.
    ''' </summary>
    Private Sub tmrClose_Tick(sender As Object, e As EventArgs) Handles tmrClose.Tick
        Me.Close()

    End Sub
End Class
