Namespace Pritetro

    ''' <summary>
    ''' Serializable allows binary serialization; all five properties are strings that default to
    ''' Nothing.
    ''' </summary>
    <Serializable>
    Public Class Address
        Public Property Line1 As String
        Public Property Line2 As String
        Public Property Suburb As String
        Public Property State As String
        Public Property PostCode As String
    End Class

End Namespace
