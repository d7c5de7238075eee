' Serializable record of one part with its sale and cost prices and its quantity.
Namespace Pritetro
    <Serializable>
    Public Class PartInfo

        Public Property PartNum As String
        Public Property Description As String
        Public Property SalePrice As Decimal
        Public Property CostPrice As Decimal
        Public Property Quantity As Integer

    End Class

End Namespace
