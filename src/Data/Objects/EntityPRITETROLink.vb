Imports DevExpress.Xpo

Namespace Data.Objects

    ''' <summary>
    ''' Links a back-end entity to a quote-tool customer. A site link also names its head entity.
    ''' </summary>
    Public Class EntityPRITETROLink
        Inherits XPLiteObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property IsSite As Boolean
        Public Property Entity As Entity
        Public Property HeadEntity As Entity
        Public Property CustomerId As Integer
    End Class

End Namespace
