' Defines serializable key and value pairs and a container with three lists of them: company
' types, business units and industry sectors.
Namespace Pritetro


    <Serializable>
    Public Class PRITETROLookupItem
        Public Sub New(Key As String, Value As String)
            Me.Key = Key
            Me.Value = Value
        End Sub

        ''' <summary>
        ''' The integer key is stored as text, so 7 becomes "7".
        ''' </summary>
        Sub New(Key As Integer, Value As String)
            Me.Key = Key
            Me.Value = Value
        End Sub

        Public Sub New()

        End Sub

        Public Property Key As String
        Public Property Value As String
    End Class
    <Serializable>
    Public Class PRITETROLookups

        ''' <summary>
        ''' Each list starts out empty rather than Nothing, so items can be added straight away.
        ''' </summary>
        Public Property CompanyTypes As List(Of PRITETROLookupItem) = New List(Of PRITETROLookupItem)
        Public Property BusinessUnits As List(Of PRITETROLookupItem) = New List(Of PRITETROLookupItem)
        Public Property IndustrySectors As List(Of PRITETROLookupItem) = New List(Of PRITETROLookupItem)

    End Class

End Namespace
