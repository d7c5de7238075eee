Namespace Core

    ''' <summary>
    ''' A file kept for a tool: where it lies, remotely and locally, and how it is titled.
    ''' </summary>
    Public Interface IFileInfo
        ReadOnly Property Code As String
        Property RemoteFileName As String
        Function GetRelativePath() As String
        Function GetLocalRelativePath() As String
        Function GetTitle() As String
    End Interface

End Namespace
