' Serializable record of a sale: its goods description, order number and the price, revenue,
' profit and maintenance amounts that go with it.
Namespace Pritetro

    <Serializable>
    Public Class SaleInfo

        Public Property GoodsDescription As String

        Public Property SalePrice As Decimal
        Public Property InstallPrice As Decimal
        Public Property GrossRevenue As Decimal
        Public Property GrossProfit As Decimal
        Public Property OEMRevenue As Decimal

        Public Property MaintenanceTotal As Decimal

        Public Property MaintenanceUpfrontCommission As Decimal

        Private fOrderID As Integer
        Public Property OrderID As Integer
            Get
                Return fOrderID
            End Get
            Set(value As Integer)
                fOrderID = value
            End Set
        End Property

    End Class

End Namespace
