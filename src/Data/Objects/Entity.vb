Imports DevExpress.Xpo

Namespace Data.Objects

    ''' <summary>
    ''' The back end's client record, compared field by field with a quote-tool Client.
    ''' </summary>
    Public Class Entity
        Inherits XPLiteObject

        ''' <summary>
        ''' The session given here is the one XPO uses to track and save this object; Program passes
        ''' a new Session and never saves it.
        ''' </summary>
        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property TradingName As String
        Public Property LegalName As String
        Public Property ABN As String
        Public Property ACN As String
        Public Property CIDN As String
        Public Property AEEmail As String
        Public Property Website As String
        ''' <summary>
        ''' Integer, so an unset value reads as 0 rather than Nothing.
        ''' </summary>
        Public Property YearsEstablished As Integer
        Public Property Street As String
        Public Property Street2 As String
        Public Property Suburb As String
        Public Property State As String
        Public Property PostCode As String
        Public Property PostalAddress1 As String
        Public Property PostalAddress2 As String
        Public Property PostalSuburb As String
        Public Property PostalState As String
        Public Property PostalPostCode As String
        ''' <summary>
        ''' A flag kept beside the postal fields; nothing in this class clears PostalAddress1 to
        ''' PostalPostCode when it is True.
        ''' </summary>
        Public Property IsNoPostalAddress As Boolean
        Public Property Contact1FullName As String
        Public Property Contact1Phone As String
        Public Property Contact1Fax As String
        ''' <summary>
        ''' These three hold lookup objects, whereas the quote-tool Client keeps CompanyType and
        ''' BusinessUnit as strings.
        ''' </summary>
        Public Property CompanyType As EntityCompanyType
        Public Property SectorEltera As EntitySectorEltera
        Public Property ElteraBusinessUnit As EntityElteraBusinessUnit
    End Class

End Namespace
