Imports DevExpress.Xpo

Namespace Data.Objects

    Public Class Dealer
        Inherits XPLiteObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public ReadOnly Property Vendors As New List(Of DealerVendor)
    End Class

    ''' <summary>
    ''' One of a dealer's vendors: the quote tool it is sold through and its manufacturer.
    ''' </summary>
    Public Class DealerVendor
        Inherits XPLiteObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property PRITETRO As QuoteTool
        Public Property Manufacturer As Manufacturer
    End Class

    Public Class Manufacturer
        Inherits XPLiteObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property TBSVendorID As Integer
    End Class

End Namespace
