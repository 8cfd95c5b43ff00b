Imports System.Data.SqlClient
Imports MIROREL.CCCacheObjects.AutoSignup
Partial Public Class Feat_AutoSignUp_DCDataContext
    Inherits System.Data.Linq.DataContext

End Class
