' Pairs one client attribute across two records, the BMS entity and the PRITETRO client, so the
' two values can be compared and either side can be overwritten from the other. Both records are
' read through the owning ClientFieldCollection, and each property switches on Field to reach the
' matching member on each side. Lookup fields are exposed as Title on both sides, or as the
' business-unit Id, so a value read from one side can be written straight into the other.
' FieldSelection compares the two values and reports Equal or the user's stored choice, and
' PropertyChanged lets bound views refresh. Option Strict Off lets Object values pass to typed
' members and String methods without explicit casts.
Option Strict Off

Imports DevExpress.Xpo
Imports Expand.Data.Objects
Imports Expand.Pritetro.Helpers

Imports DevExpress.Data.Filtering

Namespace Pritetro

''' <summary>
''' One instance exists per field, and it holds no copy of either record's data, so every read
''' reflects the current state of both clients.
''' </summary>
Public Class ClientField
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The owner supplies both client records. It must be set before any value property is read,
    ''' because every getter and setter dereferences it.
    ''' </summary>
    Private Collection As ClientFieldCollection

    Private _Field As ClientFieldType

    ''' <summary>
    ''' The initial selection is stored as BMSValue. The setter only stores it, so no values are
    ''' compared or normalised while the object is being built.
    ''' </summary>
    Sub New(ByVal FieldName As ClientFieldType, ByVal Collection As ClientFieldCollection)
        _Field = FieldName
        Me.Collection = Collection
        Me.FieldSelection = PRITETROFieldSelection.BMSValue
    End Sub

    ''' <summary>
    ''' This gets the BMS entity's value for this field. Lookup fields return Title or Id rather
    ''' than the entity, so they compare with PRITETROValue.
    ''' </summary>
    Public Property BMSValue As Object
        Get
            ' Any field without a case here reads as Nothing on this side.
            Select Case Field

                Case ClientFieldType.ABN
                    Return BMSClient.ABN

                Case ClientFieldType.ACN
                    Return BMSClient.ACN

                Case ClientFieldType.AEEmail
                    Return BMSClient.AEEmail

                Case ClientFieldType.BALine1
                    Return BMSClient.Street

                Case ClientFieldType.BALine2
                    Return BMSClient.Street2

                Case ClientFieldType.BAPostcode
                    Return BMSClient.PostCode

                Case ClientFieldType.BAState
                    Return BMSClient.State

                Case ClientFieldType.BASuburb
                    Return BMSClient.Suburb

                Case ClientFieldType.CIDN
                    Return BMSClient.CIDN

                Case ClientFieldType.CompanyTypeTitle
                    ' The null-conditional returns Nothing when no company type is assigned, so
                    ' that case compares like an empty text field.
                    Return BMSClient.CompanyType?.Title

                Case ClientFieldType.ContactFax
                    Return BMSClient.Contact1Fax

                Case ClientFieldType.ContactName
                    Return BMSClient.Contact1FullName

                Case ClientFieldType.ContactPhn
                    Return BMSClient.Contact1Phone

                Case ClientFieldType.IndustrySectorTitle
                    Return BMSClient.SectorEltera?.Title

                Case ClientFieldType.LegalName
                    Return BMSClient.LegalName

                Case ClientFieldType.PALine1
                    Return BMSClient.PostalAddress1

                Case ClientFieldType.PALine2
                    Return BMSClient.PostalAddress2

                Case ClientFieldType.PAPostcode
                    Return BMSClient.PostalPostCode

                Case ClientFieldType.PAState
                    Return BMSClient.PostalState

                Case ClientFieldType.PASuburb
                    Return BMSClient.PostalSuburb

                Case ClientFieldType.PAUseAddress
                    Return BMSClient.IsNoPostalAddress

                Case ClientFieldType.ElteraBusinessUnit
                    ' The Id is returned so it compares with the partner record's
                    ' ElteraBusinessUnit value.
                    Return BMSClient.ElteraBusinessUnit?.Id

                Case ClientFieldType.TradingName
                    Return BMSClient.TradingName

                Case ClientFieldType.WebAddress
                    Return BMSClient.Website

                Case ClientFieldType.YearsEstablished
                    Return BMSClient.YearsEstablished

                Case Else
                    Return Nothing

            End Select
        End Get
        Set(ByVal value As Object)
            ' Text and scalar fields are delegated to SetValue. The three lookup fields convert
            ' the incoming value into an entity of this session. A field with no case falls
            ' through without writing anything, but PropertyChanged is still raised.
            Select Case Field

                Case ClientFieldType.ABN
                    SetValue(BMSClient.ABN, value)
                Case ClientFieldType.ACN
                    SetValue(BMSClient.ACN, value)
                Case ClientFieldType.AEEmail
                    SetValue(BMSClient.AEEmail, value)
                Case ClientFieldType.BALine1
                    SetValue(BMSClient.Street, value)
                Case ClientFieldType.BALine2
                    SetValue(BMSClient.Street2, value)
                Case ClientFieldType.BAPostcode
                    SetValue(BMSClient.PostCode, value)
                Case ClientFieldType.BAState
                    SetValue(BMSClient.State, value)
                Case ClientFieldType.BASuburb
                    SetValue(BMSClient.Suburb, value)
                Case ClientFieldType.CIDN
                    SetValue(BMSClient.CIDN, value)
                Case ClientFieldType.CompanyTypeTitle
                    ' Both Nothing and "" clear the reference. FieldSelection writes "" here when
                    ' the other side has text, so clearing must be accepted quietly.
                    If value Is Nothing Then
                        BMSClient.CompanyType = Nothing
                    ElseIf TypeOf value Is String Then
                        If String.IsNullOrEmpty(value) Then
                            BMSClient.CompanyType = Nothing
                        Else
                            ' The lookup is by Title because the getter returns Title. This lets a
                            ' value read from PRITETROValue be assigned here directly. A title not
                            ' present in this session throws, and PropertyChanged is not raised.
                            Dim Entity = Me.BMSClient.Session.FindObject(Of EntityCompanyType)(New BinaryOperator(New OperandProperty("Title"), New OperandValue(value), BinaryOperatorType.Equal))

                            If Entity IsNot Nothing Then
                                BMSClient.CompanyType = Entity
                            Else
                                Throw New InvalidOperationException("CompanyType Value was not found")
                            End If
                        End If
                    ElseIf TypeOf value Is EntityCompanyType Then
                        BMSClient.CompanyType = value
                    Else
                        ' Any type other than Nothing, String or the entity is rejected before
                        ' anything is written.
                        Throw New InvalidOperationException("CompanyType Value was not valid")
                    End If
                Case ClientFieldType.ContactFax
                    SetValue(BMSClient.Contact1Fax, value)
                Case ClientFieldType.ContactName
                    SetValue(BMSClient.Contact1FullName, value)
                Case ClientFieldType.ContactPhn
                    SetValue(BMSClient.Contact1Phone, value)
                Case ClientFieldType.IndustrySectorTitle
                    If value Is Nothing Then
                        BMSClient.SectorEltera = Nothing
                    ElseIf TypeOf value Is String Then
                        If String.IsNullOrEmpty(value) Then
                            BMSClient.SectorEltera = Nothing
                        Else
                            ' The lookup uses the same Title query as CompanyTypeTitle, because
                            ' IndustrySectorTitle also reads back as Title. An unknown title
                            ' throws before PropertyChanged is raised.
                            Dim Entity = Me.BMSClient.Session.FindObject(Of EntitySectorEltera)(New BinaryOperator(New OperandProperty("Title"), New OperandValue(value), BinaryOperatorType.Equal))

                            If Entity IsNot Nothing Then
                                BMSClient.SectorEltera = Entity
                            Else
                                Throw New InvalidOperationException("SectorEltera Value was not found")
                            End If
                        End If
                    ElseIf TypeOf value Is EntitySectorEltera Then
                        BMSClient.SectorEltera = value
                    Else
                        Throw New InvalidOperationException("SectorEltera Value was not valid")
                    End If
                Case ClientFieldType.LegalName
                    SetValue(BMSClient.LegalName, value)
                Case ClientFieldType.PALine1
                    SetValue(BMSClient.PostalAddress1, value)
                Case ClientFieldType.PALine2
                    SetValue(BMSClient.PostalAddress2, value)
                Case ClientFieldType.PAPostcode
                    SetValue(BMSClient.PostalPostCode, value)
                Case ClientFieldType.PAState
                    SetValue(BMSClient.PostalState, value)
                Case ClientFieldType.PASuburb
                    SetValue(BMSClient.PostalSuburb, value)
                Case ClientFieldType.PAUseAddress
                    SetValue(BMSClient.IsNoPostalAddress, value)
                Case ClientFieldType.ElteraBusinessUnit
                    If value Is Nothing Then
                        BMSClient.ElteraBusinessUnit = Nothing
                    ElseIf TypeOf value Is String Then
                        If String.IsNullOrEmpty(value) Then
                            BMSClient.ElteraBusinessUnit = Nothing
                        Else
                            ' Unlike the two title fields, the string is used as the object key
                            ' here. This matches the getter, which returns Id. For example, an Id
                            ' read from PRITETROValue resolves back to the same business-unit
                            ' entity.
                            Dim Entity = Me.BMSClient.Session.GetObjectByKey(Of EntityElteraBusinessUnit)(value)

                            If Entity IsNot Nothing Then
                                BMSClient.ElteraBusinessUnit = Entity
                            Else
                                Throw New InvalidOperationException("ElteraBusinessUnit Value was not found")
                            End If
                        End If
                    ElseIf TypeOf value Is EntityElteraBusinessUnit Then
                        BMSClient.ElteraBusinessUnit = value
                    Else
                        Throw New InvalidOperationException("ElteraBusinessUnit Value was not valid")
                    End If
                Case ClientFieldType.TradingName
                    SetValue(BMSClient.TradingName, value)
                Case ClientFieldType.WebAddress
                    SetValue(BMSClient.Website, value)
                Case ClientFieldType.YearsEstablished
                    SetValue(BMSClient.YearsEstablished, value)
            End Select

            ' This event is reached only when no exception was thrown above, so listeners are
            ' never told about a write that failed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("BMSValue"))

        End Set
    End Property

    Public ReadOnly Property Field As ClientFieldType
        Get
            Return _Field
        End Get
    End Property

    ''' <summary>
    ''' This getter can write to both records. When one side is Nothing and the other side holds a
    ''' String, the Nothing side is set to "". Because Nothing and "" are both treated as empty, the
    ''' pair then compares as equal.
    ''' </summary>
    Public Property FieldSelection() As PRITETROFieldSelection
        Get
            If BMSValue Is Nothing Then
                ' Example: BMS Nothing and PRITETRO "Acme" sets BMSValue to "". Equals("", "Acme")
                ' is False, so the stored selection is returned.
                If PRITETROValue IsNot Nothing AndAlso TypeOf PRITETROValue Is String Then
                    BMSValue = ""
                End If
            End If

            If PRITETROValue Is Nothing Then
                ' This is the mirror case. BMS "Acme" and PRITETRO Nothing sets PRITETROValue to
                ' "", and the setter raises PropertyChanged for PRITETROValue.
                If BMSValue IsNot Nothing AndAlso TypeOf BMSValue Is String Then
                    PRITETROValue = ""
                End If
            End If

            ' This is the shared Object.Equals, which compares boxed values by value. Two Nothing
            ' values also count as Equal, so a field that is empty on both sides never reports the
            ' stored choice.
            If Equals(BMSValue, PRITETROValue) Then
                Return PRITETROFieldSelection.Equal
            Else
                Return fFieldSelection
            End If
        End Get
        Set(ByVal value As PRITETROFieldSelection)
            ' The setter only stores the choice. While the two values are equal, the getter keeps
            ' returning Equal regardless of what was stored here.
            fFieldSelection = value
        End Set
    End Property
    ''' <summary>
    ''' This holds the user's pick. It is consulted only when the two values differ.
    ''' </summary>
    Private fFieldSelection As PRITETROFieldSelection

    ''' <summary>
    ''' This is the Integer view of FieldSelection. Option Strict Off converts between the enum and
    ''' Integer in both directions.
    ''' </summary>
    Public Property FieldSelectionRaw() As Integer
        Get
            ' Reading this value runs the FieldSelection getter, so it can have the same
            ' normalising side effects on both records.
            Return FieldSelection
        End Get
        Set(ByVal value As Integer)
            FieldSelection = value

            ' Both names are raised because a binding may watch either the Integer view or the
            ' enum view of the same value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("FieldSelectionRaw"))
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("FieldSelection"))

        End Set
    End Property

    ''' <summary>
    ''' A display name is taken from FieldTitles when one exists. Otherwise the enum member name is
    ''' used, for example "ABN" for ClientFieldType.ABN.
    ''' </summary>
    Public ReadOnly Property FieldTitle As String
        Get
            If FieldTitles.ContainsKey(Field) Then
                Return FieldTitles(Field)
            Else
                Return [Enum].GetName(GetType(ClientFieldType), Field)
            End If
        End Get
    End Property
    ''' <summary>
    ''' PRITETRO holds plain values and ids, not entities. Lookup fields are therefore resolved
    ''' through the BMS session so that they read in the same form as BMSValue.
    ''' </summary>
    Public Property PRITETROValue As Object
        Get
            Select Case Field
                Case ClientFieldType.ABN
                    Return PRITETROClient.ABN
                Case ClientFieldType.ACN
                    Return PRITETROClient.ACN
                Case ClientFieldType.AEEmail
                    Return PRITETROClient.AEEmail
                Case ClientFieldType.BALine1
                    ' The business and postal address members are reached through nested address
                    ' objects, unlike the flat members on the BMS entity.
                    Return PRITETROClient.BusinessAddress.Line1
                Case ClientFieldType.BALine2
                    Return PRITETROClient.BusinessAddress.Line2
                Case ClientFieldType.BAPostcode
                    Return PRITETROClient.BusinessAddress.PostCode
                Case ClientFieldType.BAState
                    Return PRITETROClient.BusinessAddress.State
                Case ClientFieldType.BASuburb
                    Return PRITETROClient.BusinessAddress.Suburb
                Case ClientFieldType.CIDN
                    Return PRITETROClient.CIDN
                Case ClientFieldType.CompanyTypeTitle
                    ' The stored id is turned into a Title through the BMS session. If the lookup
                    ' returns Nothing, the null-conditional yields Nothing rather than throwing.
                    Return Me.BMSClient.Session.GetObjectByKey(Of EntityCompanyType)(PRITETROClient.CompanyTypeId)?.Title
                Case ClientFieldType.ContactFax
                    Return PRITETROClient.ContactFax
                Case ClientFieldType.ContactName
                    Return PRITETROClient.ContactName
                Case ClientFieldType.ContactPhn
                    Return PRITETROClient.ContactPhone
                Case ClientFieldType.IndustrySectorTitle
                    Return Me.BMSClient.Session.GetObjectByKey(Of EntitySectorEltera)(PRITETROClient.IndustrySectorId)?.Title
                Case ClientFieldType.LegalName
                    Return PRITETROClient.LegalName
                Case ClientFieldType.PALine1
                    Return PRITETROClient.PostalAddress.Line1
                Case ClientFieldType.PALine2
                    Return PRITETROClient.PostalAddress.Line2
                Case ClientFieldType.PAPostcode
                    Return PRITETROClient.PostalAddress.PostCode
                Case ClientFieldType.PAState
                    Return PRITETROClient.PostalAddress.State
                Case ClientFieldType.PASuburb
                    Return PRITETROClient.PostalAddress.Suburb
                Case ClientFieldType.PAUseAddress
                    ' This pairs with the BMS IsNoPostalAddress flag, so the two values compare
                    ' directly only when the flags mean the same thing.
                    Return PRITETROClient.UseBAforPostal
                Case ClientFieldType.ElteraBusinessUnit
                    ' This is returned as stored with no lookup, so it can be compared directly
                    ' against the Id that BMSValue returns for this field.
                    Return PRITETROClient.ElteraBusinessUnit
                Case ClientFieldType.TradingName
                    Return PRITETROClient.TradingName
                Case ClientFieldType.WebAddress
                    Return PRITETROClient.WebAddress
                Case ClientFieldType.YearsEstablished
                    Return PRITETROClient.YearsEstablished
                Case Else
                    Return Nothing
            End Select
        End Get
        Set(ByVal value As Object)
            ' The branches mirror the BMSValue setter, except that lookups store an id instead of
            ' an entity reference. A field with no case writes nothing but still raises
            ' PropertyChanged.
            Select Case Field

                Case ClientFieldType.ABN
                    SetValue(PRITETROClient.ABN, value)
                Case ClientFieldType.ACN
                    SetValue(PRITETROClient.ACN, value)
                Case ClientFieldType.AEEmail
                    SetValue(PRITETROClient.AEEmail, value)
                Case ClientFieldType.BALine1
                    SetValue(PRITETROClient.BusinessAddress.Line1, value)
                Case ClientFieldType.BALine2
                    SetValue(PRITETROClient.BusinessAddress.Line2, value)
                Case ClientFieldType.BAPostcode
                    SetValue(PRITETROClient.BusinessAddress.PostCode, value)
                Case ClientFieldType.BAState
                    SetValue(PRITETROClient.BusinessAddress.State, value)
                Case ClientFieldType.BASuburb
                    SetValue(PRITETROClient.BusinessAddress.Suburb, value)
                Case ClientFieldType.CIDN
                    SetValue(PRITETROClient.CIDN, value)
                Case ClientFieldType.CompanyTypeTitle
                    If value Is Nothing Then
                        ' In this branch and the empty-string branch, 0 is written as the id for
                        ' "no company type".
                        PRITETROClient.CompanyTypeId = 0
                    ElseIf TypeOf value Is String Then
                        If String.IsNullOrEmpty(value) Then
                            PRITETROClient.CompanyTypeId = 0
                        Else
                            ' A title is resolved through the BMS session, and the entity's ID is
                            ' stored. A title that has no entity throws before anything is
                            ' written.
                            Dim Entity = Me.BMSClient.Session.FindObject(Of EntityCompanyType)(New BinaryOperator(New OperandProperty("Title"), New OperandValue(value), BinaryOperatorType.Equal))

                            If Entity IsNot Nothing Then
                                PRITETROClient.CompanyTypeId = Entity.ID
                            Else
                                Throw New InvalidOperationException("CompanyType Value was not found")
                            End If
                        End If
                    ElseIf TypeOf value Is EntityCompanyType Then
                        ' An entity passed directly contributes only its ID. No session lookup is
                        ' needed.
                        PRITETROClient.CompanyTypeId = CType(value, EntityCompanyType).ID
                    Else
                        Throw New InvalidOperationException("CompanyType Value was not valid")
                    End If
                Case ClientFieldType.ContactFax
                    SetValue(PRITETROClient.ContactFax, value)
                Case ClientFieldType.ContactName
                    SetValue(PRITETROClient.ContactName, value)
                Case ClientFieldType.ContactPhn
                    SetValue(PRITETROClient.ContactPhone, value)
                Case ClientFieldType.IndustrySectorTitle
                    If value Is Nothing Then
                        ' As with company type, an empty value is stored as id 0.
                        PRITETROClient.IndustrySectorId = 0
                    ElseIf TypeOf value Is String Then
                        If String.IsNullOrEmpty(value) Then
                            PRITETROClient.IndustrySectorId = 0
                        Else
                            ' The same Title query is used as in the BMS setter, so a title copied
                            ' from BMSValue resolves to the same ID.
                            Dim Entity = Me.BMSClient.Session.FindObject(Of EntitySectorEltera)(New BinaryOperator(New OperandProperty("Title"), New OperandValue(value), BinaryOperatorType.Equal))

                            If Entity IsNot Nothing Then
                                PRITETROClient.IndustrySectorId = Entity.ID
                            Else
                                Throw New InvalidOperationException("SectorEltera Value was not found")
                            End If
                        End If
                    ElseIf TypeOf value Is EntitySectorEltera Then
                        PRITETROClient.IndustrySectorId = CType(value, EntitySectorEltera).ID
                    Else
                        Throw New InvalidOperationException("SectorEltera Value was not valid")
                    End If
                Case ClientFieldType.LegalName
                    SetValue(PRITETROClient.LegalName, value)
                Case ClientFieldType.PALine1
                    SetValue(PRITETROClient.PostalAddress.Line1, value)
                Case ClientFieldType.PALine2
                    SetValue(PRITETROClient.PostalAddress.Line2, value)
                Case ClientFieldType.PAPostcode
                    SetValue(PRITETROClient.PostalAddress.PostCode, value)
                Case ClientFieldType.PAState
                    SetValue(PRITETROClient.PostalAddress.State, value)
                Case ClientFieldType.PASuburb
                    SetValue(PRITETROClient.PostalAddress.Suburb, value)
                Case ClientFieldType.PAUseAddress
                    SetValue(PRITETROClient.UseBAforPostal, value)
                Case ClientFieldType.ElteraBusinessUnit
                    If value Is Nothing Then
                        Me.PRITETROClient.ElteraBusinessUnit = Nothing
                    ElseIf TypeOf value Is String Then
                        ' An empty string clears the value in the same way Nothing does.
                        If String.IsNullOrEmpty(value) Then
                            Me.PRITETROClient.ElteraBusinessUnit = Nothing
                        Else
                            ' A non-empty string is stored as given, with no lookup against the
                            ' session. This side therefore never throws for an unknown business
                            ' unit.
                            Me.PRITETROClient.ElteraBusinessUnit = value
                        End If
                    ElseIf TypeOf value Is EntityElteraBusinessUnit Then
                        ' An entity is reduced to its Id, which matches the form that the getter
                        ' returns.
                        Me.PRITETROClient.ElteraBusinessUnit = CType(value, EntityElteraBusinessUnit).Id
                    Else
                        Throw New InvalidOperationException("ElteraBusinessUnit Value was not valid")
                    End If
                Case ClientFieldType.TradingName
                    SetValue(PRITETROClient.TradingName, value)
                Case ClientFieldType.WebAddress
                    SetValue(PRITETROClient.WebAddress, value)
                Case ClientFieldType.YearsEstablished
                    SetValue(PRITETROClient.YearsEstablished, value)
            End Select

            ' As with BMSValue, this event fires only when every step above completed without an
            ' exception.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("PRITETROValue"))

        End Set
    End Property

    ''' <summary>
    ''' The record is read through the collection on every access, so the field always follows
    ''' whichever entity the collection currently holds.
    ''' </summary>
    Private ReadOnly Property BMSClient As Entity
        Get
            Return Collection.BMSClient
        End Get
    End Property

    ''' <summary>
    ''' This record supplies the PRITETRO values. Its lookup ids are interpreted only through
    ''' BMSClient.Session.
    ''' </summary>
    Private ReadOnly Property PRITETROClient As Client
        Get
            Return Collection.PRITETROClient
        End Get
    End Property
    ''' <summary>
    ''' Raised for BMSValue, PRITETROValue, FieldSelectionRaw and FieldSelection. It is not raised
    ''' when FieldSelection is set directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

End Class

End Namespace
