' Exposes two LINQ to SQL entity tables as properties of one DataContext, so queries and tracked
' changes on both share the same context.
Partial Class CompanyServiceSettings_DCDataContext
    Inherits System.Data.Linq.DataContext

    Public ReadOnly Property tblCompanyServiceSetting_ALLs() As System.Data.Linq.Table(Of tblCompanyServiceSetting_ALL)
        Get
            ' GetTable maps the entity type to its table through this context.
            Return Me.GetTable(Of tblCompanyServiceSetting_ALL)()
        End Get
    End Property

    Public ReadOnly Property tblCompanyServiceSetting_Lists() As System.Data.Linq.Table(Of tblCompanyServiceSetting_List)
        Get
            Return Me.GetTable(Of tblCompanyServiceSetting_List)()
        End Get
    End Property
End Class
