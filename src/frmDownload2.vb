Imports System.Net

''' <summary>
''' Downloads frmDownload2FileTotal files, frmDownload2RemoteFile(i) to frmDownload2LocalFile(i),
''' one after another, as frmDownload does for two. Cancel, or a failed file, sets
''' frmDownload2CancelFlag.
''' </summary>
Public Class frmDownload2
    ''' <summary>
    ''' Index of the file in flight; it runs from 0 and equals frmDownload2FileTotal once all are
    ''' done.
    ''' </summary>
    Dim DownloadIndex As Integer
    Dim DownloadWebClient As WebClient

    Private Sub frmDownload2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TopMost = True
        MaximumSize = Size
        Label1.Text = ""
        DownloadIndex = 0
        DownloadNext()
    End Sub

    ''' <summary>
    ''' Starts the file at DownloadIndex or, once the index reaches frmDownload2FileTotal (at once
    ''' when the total is 0), closes the form one second later through tmrClose. A new WebClient is
    ''' made for each file, so DownloadWebClient is the one in flight that btnCancel_Click cancels.
    ''' </summary>
    Private Sub DownloadNext()
        If DownloadIndex >= globalVariable.frmDownload2FileTotal Then
            tmrClose.Interval = 1000
            tmrClose.Enabled = True
            Return
        End If
        DownloadWebClient = New WebClient
        AddHandler DownloadWebClient.DownloadProgressChanged, AddressOf Download_DownloadProgressChanged
        AddHandler DownloadWebClient.DownloadFileCompleted, AddressOf Download_DownloadFileCompleted
        DownloadWebClient.DownloadFileAsync(New Uri(globalVariable.frmDownload2RemoteFile(DownloadIndex)), globalVariable.frmDownload2LocalFile(DownloadIndex))
    End Sub

    Private Sub Download_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        pbDownloadStatus.Value = e.ProgressPercentage
        ' Example: the second of three files at 512 of 1024 bytes shows '2/3: Downloaded 512 of
        ' 1024 bytes. 50% complete...'.
        Label1.Text = (DownloadIndex + 1).ToString + "/" + globalVariable.frmDownload2FileTotal.ToString + ": " + "Downloaded " + e.BytesReceived.ToString + " of " + e.TotalBytesToReceive.ToString + " bytes. " + e.ProgressPercentage.ToString + "% complete..."
    End Sub

    Private Sub Download_DownloadFileCompleted(ByVal sender As Object, ByVal e As ComponentModel.AsyncCompletedEventArgs)
        ' A cancelled download ends here because btnCancel_Click has already set the flag and
        ' closed the form; a failed one sets the flag and closes without trying the remaining
        ' files.
        If e.Cancelled Then Return
        If e.Error IsNot Nothing Then
            globalVariable.frmDownload2CancelFlag = True
            Me.Close()
            Return
        End If
        DownloadIndex += 1
        DownloadNext()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If MsgBox("Do you want to cancel?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            globalVariable.frmDownload2CancelFlag = True
            ' Stopping tmrClose keeps its pending tick from closing the form again when the user
            ' cancels during the one-second wait after the last file.
            tmrClose.Enabled = False
            If DownloadWebClient IsNot Nothing Then DownloadWebClient.CancelAsync()
            Me.Close()
        End If
    End Sub

    Private Sub tmrClose_Tick(sender As Object, e As EventArgs) Handles tmrClose.Tick
        Me.Close()
    End Sub
End Class
