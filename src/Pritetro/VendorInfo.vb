' Pairs a QuoteTool with a list of vendor integers, so both serialize together as one object.
Imports Expand.Data.Objects

Namespace Pritetro
    <Serializable()> _
    Public Class VendorInfo
        Public PRITETRO As QuoteTool
        Public Vendors As List(Of Integer)
        Public Sub New(ByVal thePRITETRO As QuoteTool, ByVal ParamArray theVendors() As Integer)
            Me.PRITETRO = thePRITETRO
            ' Copies the array, so later edits to the caller's array don't change Vendors; passing
            ' no vendors gives an empty list.
            Me.Vendors = New List(Of Integer)(theVendors)
        End Sub
    End Class
End Namespace
