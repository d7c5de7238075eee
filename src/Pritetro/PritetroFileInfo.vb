' Adapts a quote tool's folder location and a file name to IFileInfo. The folder location acts as
' the code, and it is used in the title and in the relative path under "pritetro".
Imports Expand.Core

Namespace Pritetro


    Public Class PritetroFileInfo
        Implements IFileInfo
        Private fCode As String
        Private fFileName As String
        Sub New(Tool As Data.Objects.QuoteToolInfo, filename As String)
            ' The folder location is read once here, so later changes to the tool are not picked
            ' up.
            fCode = Tool.FolderLocation
            fFileName = filename
        End Sub

        ReadOnly Property Code As String Implements IFileInfo.Code
            Get
                Return fCode
            End Get
        End Property

        ''' <summary>
        ''' Changing this also changes the paths returned by GetRelativePath and
        ''' GetLocalRelativePath.
        ''' </summary>
        Public Property RemoteFileName As String Implements IFileInfo.RemoteFileName
            Get
                Return fFileName
            End Get
            Set(value As String)
                fFileName = value
            End Set
        End Property

        Public Function GetRelativePath() As String Implements IFileInfo.GetRelativePath
            ' For example, folder "ABC" and file "q.nx1" give "pritetro\ABC\q.nx1" on Windows.
            Return IO.Path.Combine("pritetro", Me.Code, Me.RemoteFileName)
        End Function

        Function GetLocalRelativePath() As String Implements IFileInfo.GetLocalRelativePath
            ' The local and remote relative paths are always identical.
            Return Me.GetRelativePath
        End Function

        Public Function GetTitle() As String Implements IFileInfo.GetTitle

            ' Folder "ABC" gives the title "PRITETRO ABC".
            Return "PRITETRO " & Me.Code
        End Function

    End Class

End Namespace
