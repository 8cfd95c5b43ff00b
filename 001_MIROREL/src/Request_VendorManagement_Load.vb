' A DataContract request that adds CompanyID to the members inherited from Request_Common.
Imports System.Runtime.Serialization
<DataContract()> _
Public Class Request_VendorManagement_Load
    Inherits Request_Common

    ''' <summary>
    ''' An explicit backing field behind a pass-through property; it starts at 0.
    ''' </summary>
    Private _CompanyID As Integer
    <DataMember()> _
    Public Property CompanyID As Integer
        Get
            Return _CompanyID
        End Get
        Set(ByVal value As Integer)
            _CompanyID = value
        End Set
    End Property
End Class
