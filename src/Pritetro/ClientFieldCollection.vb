' Wraps one BMS entity and one PRITETRO client as a bindable list of ClientField items, one for
' each value that Enum.GetValues returns for ClientFieldType. Each field gets this collection as
' its owner, so it can reach both records through the two Friend fields. Callers look fields up by
' type with the default property, check HasDifference, and then push values one way, either for
' all fields or for each field by its own FieldSelection.
Imports System.ComponentModel
Namespace Pritetro


    Public Class ClientFieldCollection
        Inherits BindingList(Of ClientField)
        Friend BMSClient As Data.Objects.Entity
        Friend PRITETROClient As Client
#Region " GetDifferences "

        Public Function HasDifference() As Boolean
            ' Returns True as soon as one field's selection is not Equal, and an empty list gives
            ' False.
            Return Me.Any(Function(o) o.FieldSelection <> PRITETROFieldSelection.Equal)
        End Function

#End Region
#Region " Creation "

        Public Sub New(BMSClient As Data.Objects.Entity, PRITETROClient As Client)
            Me.BMSClient = BMSClient
            Me.PRITETROClient = PRITETROClient
            ' The fields are added in the order GetValues returns them, which is sorted by
            ' underlying value.
            For Each fieldType As ClientFieldType In [Enum].GetValues(GetType(ClientFieldType))
                Add(New ClientField(fieldType, Me))
            Next
        End Sub

#End Region
        Default Public ReadOnly Property Field(ByVal fieldType As ClientFieldType) As ClientField
            Get
                ' Gives Nothing if no field of that type is in the list, for example after one is
                ' removed through the BindingList.
                Return Me.FirstOrDefault(Function(o) o.Field = fieldType)
            End Get
        End Property
        ''' <summary>
        ''' Copies every field's BMS value over the PRITETRO value, whatever its FieldSelection.
        ''' </summary>
        Sub UpdateValuesUsingBmsValues()
            For Each item As ClientField In Me
                item.PRITETROValue = item.BMSValue
            Next
        End Sub
        ''' <summary>
        ''' Works the other way, copying every PRITETRO value into BMS for all fields.
        ''' </summary>
        Sub UpdateValuesUsingPritetroValues()
            For Each item As ClientField In Me
                item.BMSValue = item.PRITETROValue
            Next
        End Sub


        ''' <summary>
        ''' BMSValue copies the BMS value into PRITETRO and PRITETROValue copies the PRITETRO value into BMS.
        ''' Equal matches no branch, so that field is left unchanged.
        ''' </summary>
        Sub UpdateValuesUsingFieldSelection()
            For Each item As ClientField In Me
                If item.FieldSelection = PRITETROFieldSelection.BMSValue Then
                    item.PRITETROValue = item.BMSValue
                ElseIf item.FieldSelection = PRITETROFieldSelection.PRITETROValue Then
                    item.BMSValue = item.PRITETROValue
                End If
            Next
        End Sub
    End Class
End Namespace
