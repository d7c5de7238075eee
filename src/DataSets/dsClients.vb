Namespace DataSets

    ''' <summary>
    ''' Typed DataSet of the quote tool's companies.
    ''' </summary>
    Partial Public Class dsClients
        Inherits DataSet

        Public Class SQL_SPT_Company_TableRow
            Inherits DataRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub
        End Class
    End Class

End Namespace
