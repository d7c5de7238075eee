Namespace Pritetro

    ''' <summary>
    ''' The constructor from a company row is private, so only code inside Client can use it.
    ''' Every property stays at its default until assigned.
    ''' </summary>
    Partial Public Class Client
#Region "Properties"
        Public Property CompanyName As String

        Public Property ClientNum As Integer
        Public Property NumEmployees As Integer
        Public Property Contact As String
        Public Property PhoneNum As String
        Public Property EmailAddress As String
        Public Property CompanyType As String
        Public Property BusinessUnit As String
        Public Property SiteGoodsDesc As String
        Public Property IsActivityBased As Boolean
        Public Property ClearFolderLocalizationUsingLastInteger As Boolean
#End Region

#Region " Creation "
        Private Sub New(drrCompany As DataSets.dsClients.SQL_SPT_Company_TableRow)

        End Sub

#End Region


    End Class

End Namespace
