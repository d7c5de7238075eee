' Serializable site record. ID, name and goods description are set through the constructor, while
' SalePrice keeps its default value until it is assigned.
Namespace Pritetro

    <Serializable>
    Public Class Site

        Public Sub New(ID As Integer, SiteName As String, GoodsDescription As String)
            Me.ID = ID
            Me.SiteName = SiteName
            Me.GoodsDescription = GoodsDescription
        End Sub


        Public Property ID As Integer

        Public Property SiteName As String

        Public Property GoodsDescription As String
        Public Property SalePrice As Decimal
    End Class

End Namespace
