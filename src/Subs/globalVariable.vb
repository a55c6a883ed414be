Namespace Subs

    ''' <summary>
    ''' Values shared between the main window and the download dialogs.
    ''' </summary>
    Public Module globalVariable
        Public Const EN_ENABLE As Boolean = True
        Public Const EN_DISABLE As Boolean = False

        ' frmDownload: the firmware image and its version file.
        Public frmDownloadRemoteFile1 As String
        Public frmDownloadRemoteFile2 As String
        Public frmDownloadLocalFile1 As String
        Public frmDownloadLocalFile2 As String
        Public frmDownloadCancelFlag As Boolean

        ' frmDownload2: up to 11 software files, as many as a server version file lists.
        Public frmDownload2RemoteFile(10) As String
        Public frmDownload2LocalFile(10) As String
        Public frmDownload2FileTotal As Integer
        Public frmDownload2CancelFlag As Boolean
    End Module

End Namespace
