' Declares a scanner manager whose dialog always reports cancellation, plus event argument types
' and a delegate for scan and upload completion notifications.
Namespace ObvoNo
    Public Class ScannerManager

        Private hostName As String

        Public Sub New(ByVal hostName As String)
            Me.hostName = hostName
        End Sub

        Public UploadedFileInfo As UploadedFileInfo

        ''' <summary>
        ''' Returns Cancel regardless of hostName or any other state, and nothing here assigns
        ''' UploadedFileInfo.
        ''' </summary>
        Friend Function ShowDialog() As DialogResult
            Return DialogResult.Cancel
        End Function
    End Class

    Public Class UploadedFileInfo
    End Class
End Namespace

Namespace RensaLia
    ''' <summary>
    ''' Carries a scan's decoded text together with its barcode format name, both as plain strings.
    ''' </summary>
    Public Class QRScannedEventArgs
        Inherits System.EventArgs

        Public Property BarcodeFormat As String
        Public Property Text As String
    End Class
End Namespace

Namespace ObvoNo
    Public Delegate Sub UploadedFileInfoCompletedEventHandler(ByVal sender As Object, ByVal e As UploadedFileInfoCompletedEvent)

    Public Class UploadedFileInfoCompletedEvent
        Inherits System.EventArgs
    End Class
End Namespace
