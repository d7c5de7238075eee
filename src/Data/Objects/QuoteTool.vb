Imports DevExpress.Xpo

Namespace Data.Objects

    Public Class QuoteToolInfo
        Inherits XPLiteObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property FolderLocation As String
    End Class

    ''' <summary>
    ''' Adds no members, so FolderLocation comes from QuoteToolInfo; GetDealerVendorList uses that
    ''' value as its dictionary key.
    ''' </summary>
    Public Class QuoteTool
        Inherits QuoteToolInfo

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub
    End Class

End Namespace
