Imports DevExpress.Xpo

Namespace Data.Objects

    ''' <summary>
    ''' The key is text, as the quote-tool client stores the business unit.
    ''' </summary>
    Public Class EntityElteraBusinessUnit
        Inherits XPLiteObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Key> Public Property Id As String
    End Class

End Namespace
