' Stand-in for the EnterpriseDT.Net.Ftp library (edtFTPnet), which no registry serves.
' It holds only the members that DirectExplore's forms call, and hands the work on to FluentFTP.
Imports FluentFTP

Public Enum FTPTransferType
    BINARY
End Enum

Public Class FTPConnection
    Private client As FtpClient

    Public Property ServerAddress As String
    Public Property UserName As String
    Public Property Password As String

    Public WriteOnly Property TransferType As FTPTransferType
        Set(value As FTPTransferType)
            client.Config.DownloadDataType = FtpDataType.Binary
            client.Config.UploadDataType = FtpDataType.Binary
        End Set
    End Property

    Public Sub Connect()
        client = New FtpClient(ServerAddress, UserName, Password)
        client.Connect()
    End Sub

    ' Closes the connection; a connection that never connected has nothing to close.
    Public Sub Close()
        client?.Disconnect()
    End Sub

    Public Sub DownloadFile(localPath As String, remoteFile As String)
        Check(client.DownloadFile(localPath, remoteFile) = FtpStatus.Success, remoteFile)
    End Sub

    Public Sub UploadFile(localPath As String, remoteFile As String)
        Check(client.UploadFile(localPath, remoteFile) = FtpStatus.Success, remoteFile)
    End Sub

    Public Sub DeleteFile(remoteFile As String)
        client.DeleteFile(remoteFile)
    End Sub

    Public Function DirectoryExists(directory As String) As Boolean
        Return client.DirectoryExists(directory)
    End Function

    Public Sub CreateDirectory(directory As String)
        client.CreateDirectory(directory)
    End Sub

    Public Sub DeleteDirectory(directory As String)
        client.DeleteDirectory(directory)
    End Sub

    Private Shared Sub Check(done As Boolean, remoteFile As String)
        If Not done Then Throw New Exceptions.FtpException("Transfer failed: " & remoteFile)
    End Sub
End Class
