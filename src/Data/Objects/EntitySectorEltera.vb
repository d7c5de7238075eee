Imports DevExpress.Xpo

Namespace Data.Objects

    Public Class EntitySectorEltera
        Inherits XPLiteObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' ID carries the Key attribute, so XPO identifies each stored sector by it.
        ''' </summary>
        <Key> Public Property ID As Integer
        Public Property Title As String
    End Class

End Namespace
