' Holds one serializable order record with finance, vendor and price details.
Namespace Pritetro

    <Serializable>
    Public Class Order

        ReadOnly Property OrderTitle As String
            Get
                ' OrderID 12 and SeqID 3 give "12-3".
                Return Me.OrderID & "-" & Me.SeqID

            End Get
        End Property

        Public Property ID As Integer
        Public Property FinanceType As String

        Public Property LeaseType As String

        Public Property Vendor As String

        Public Property SalePrice As Decimal


        Public Property OrderID As Integer
        Public Property SeqID As Integer

    End Class
End Namespace
