' Stand-in for DevExpress XPO (DevExpress.Xpo and DevExpress.Data.Filtering), which no registry
' here serves: an in-memory Session holding the objects made with it, looked up by key or by a
' BinaryOperator Equal test evaluated against the objects' properties.
Namespace DevExpress.Xpo

    ''' <summary>Marks the property that GetObjectByKey matches.</summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public Class KeyAttribute
        Inherits Attribute
    End Class

    ''' <summary>Holds every persistent object built with it, in the order they were made.</summary>
    Public Class Session
        Private ReadOnly fObjects As New List(Of Object)

        Friend Sub Add(obj As Object)
            fObjects.Add(obj)
        End Sub

        Public Function GetObjectByKey(Of T As Class)(key As Object) As T
            For Each obj In fObjects.OfType(Of T)()
                Dim keyProperty = obj.GetType().GetProperties().FirstOrDefault(Function(p) p.IsDefined(GetType(KeyAttribute), True))
                If keyProperty IsNot Nothing AndAlso key IsNot Nothing AndAlso
                   Equals(keyProperty.GetValue(obj), Convert.ChangeType(key, keyProperty.PropertyType)) Then
                    Return obj
                End If
            Next
            Return Nothing
        End Function

        Public Function FindObject(Of T As Class)(criteria As Data.Filtering.CriteriaOperator) As T
            Return fObjects.OfType(Of T)().FirstOrDefault(Function(obj) Equals(criteria.Evaluate(obj), True))
        End Function
    End Class

    ''' <summary>The persistent base class: an object built with a session joins it.</summary>
    Public MustInherit Class XPLiteObject
        Public Sub New(session As Session)
            Me.Session = session
            session.Add(Me)
        End Sub

        Public ReadOnly Property Session As Session
    End Class

End Namespace

Namespace DevExpress.Data.Filtering

    Public Enum BinaryOperatorType
        Equal
    End Enum

    Public MustInherit Class CriteriaOperator
        Friend MustOverride Function Evaluate(obj As Object) As Object
    End Class

    Public Class OperandProperty
        Inherits CriteriaOperator
        Private ReadOnly fPropertyName As String

        Public Sub New(propertyName As String)
            fPropertyName = propertyName
        End Sub

        Friend Overrides Function Evaluate(obj As Object) As Object
            Return obj.GetType().GetProperty(fPropertyName).GetValue(obj)
        End Function
    End Class

    Public Class OperandValue
        Inherits CriteriaOperator
        Private ReadOnly fValue As Object

        Public Sub New(value As Object)
            fValue = value
        End Sub

        Friend Overrides Function Evaluate(obj As Object) As Object
            Return fValue
        End Function
    End Class

    Public Class BinaryOperator
        Inherits CriteriaOperator
        Private ReadOnly fLeft, fRight As CriteriaOperator

        ''' <summary>Equal is the only operator type there is.</summary>
        Public Sub New(left As CriteriaOperator, right As CriteriaOperator, type As BinaryOperatorType)
            fLeft = left
            fRight = right
        End Sub

        Friend Overrides Function Evaluate(obj As Object) As Object
            Dim leftValue = fLeft.Evaluate(obj), rightValue = fRight.Evaluate(obj)
            If leftValue Is Nothing OrElse rightValue Is Nothing Then Return leftValue Is rightValue
            Return Equals(leftValue, Convert.ChangeType(rightValue, leftValue.GetType()))
        End Function
    End Class

End Namespace
