''' <summary>
''' Uses xUnit facts to check two things: the scanner manager's dialog returns Cancel and leaves no
''' uploaded file info, and a completion delegate hands its event argument through.
''' </summary>
Public Class ScannerTests
    <Fact>
    Public Sub ShowDialogCancelsAndLeavesNoFile()
        Dim scanner As New ScannerManager("host")
        Assert.Equal(DialogResult.Cancel, scanner.ShowDialog())
        Assert.Null(scanner.UploadedFileInfo)
    End Sub

    <Fact>
    Public Sub HandlerReceivesTheEventItIsHanded()
        Dim received As UploadedFileInfoCompletedEvent = Nothing
        Dim handler As New UploadedFileInfoCompletedEventHandler(Sub(sender, e) received = e)
        Dim sent As New UploadedFileInfoCompletedEvent
        handler(Me, sent)
        ' Assert.Same compares references, so the lambda must have stored this exact instance.
        Assert.Same(sent, received)
    End Sub
End Class
