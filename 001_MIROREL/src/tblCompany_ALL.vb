' Maps one row of the dbo.tblCompany table to an object that LINQ to SQL can query, materialize
' and track. Each column is backed by a private field named in its ColumnAttribute Storage
' setting, and each public property wraps that field with a setter that does nothing when the new
' value equals the old one. When the value differs, the setter raises PropertyChanging through
' SendPropertyChanging, writes the field, and then raises PropertyChanged through
' SendPropertyChanged with the property's name. That order lets a change tracker see the object
' before the write and lets bindings see it after. Rows read from the database fill the fields
' directly through Storage, so loading raises no events; only assignments through the properties
' do.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


''' <summary>
''' The table name here is what LINQ to SQL puts in generated SELECT, INSERT, UPDATE and DELETE
''' statements, so the class name can differ from the table name without effect. The class declares
''' no association members, so related rows such as states, countries or locations are reachable
''' only through the plain integer ID properties below and must be looked up separately.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCompany")> _
Public Class tblCompany_ALL
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty property name serves every PropertyChanging raise,
    ''' for every property of every tblCompany_ALL object. It holds nothing but that empty name, so
    ''' reusing it avoids one allocation per setter call. The cost is that PropertyChanging handlers
    ''' cannot tell which property is about to change. They learn only that the object is about to
    ''' change, and must wait for PropertyChanged to get the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Starts at 0 until assigned. The key column is not marked as database-generated, so LINQ to
    ''' SQL sends whatever this field holds in the INSERT. A new object inserted without setting
    ''' lCompanyID therefore tries to store key 0.
    ''' </summary>
    Private _lCompanyID As Integer

    ''' <summary>
    ''' Nullable fields map Nothing to SQL NULL in both directions. A loaded row whose column is
    ''' NULL leaves HasValue False here rather than storing 0.
    ''' </summary>
    Private _lOCID As System.Nullable(Of Integer)

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As System.Nullable(Of Integer)

    ''' <summary>
    ''' Starts as Nothing even though the mapped column is NOT NULL, so a new object needs a company
    ''' name assigned before it is inserted.
    ''' </summary>
    Private _szCompanyName As String

    Private _lCompanyTypeID As Integer

    Private _lPrimaryLocationID As System.Nullable(Of Integer)

    Private _iDataEntryGuarantee As System.Nullable(Of Short)

    Private _iDispatchGuarantee As System.Nullable(Of Short)

    Private _iInitialUpdateGuarantee As System.Nullable(Of Short)

    Private _iUpdateGuarantee As System.Nullable(Of Short)

    Private _iRecoveryNotificationGuarantee As System.Nullable(Of Short)

    Private _iReportCompletionGuarantee As System.Nullable(Of Short)

    Private _iLocksmithServiceGuarantee As System.Nullable(Of Short)

    Private _iAuctionDeliveryGuarantee As System.Nullable(Of Short)

    Private _iStorageNotificationGuarantee As System.Nullable(Of Short)

    Private _iDeliveryNotificationGuarantee As System.Nullable(Of Short)

    Private _szURLName As String

    Private _szAddress1 As String

    Private _szAddress2 As String

    Private _szCity As String

    Private _lStateID As System.Nullable(Of Integer)

    Private _szCounty As String

    Private _lCountryID As System.Nullable(Of Integer)

    Private _szZipcode As String

    Private _szLatitude As String

    Private _szLongitude As String

    Private _sMainCountryCode As String

    Private _sMainAreaCode As String

    Private _sMainPhoneNumber As String

    Private _sFaxCountryCode As String

    Private _sFaxAreaCode As String

    Private _sFaxPhoneNumber As String

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Mapped as an ordinary nullable SmallInt column. Nothing in this class increments it or
    ''' compares it, so any versioning meaning it carries depends on code that assigns it through
    ''' the property.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    Private _lInvoiceTerms As System.Nullable(Of Integer)

    Private _lIntDefaultCR As System.Nullable(Of Integer)

    Private _bytLimitedUsers As System.Nullable(Of Byte)

    Private _lCompanyRestrictionTypeID As System.Nullable(Of Integer)

    Private _byt3rdPartyUpdates As System.Nullable(Of Byte)

    Private _byt3rdPartyAR As System.Nullable(Of Byte)

    Private _byt3rdPartyCR As System.Nullable(Of Byte)

    Private _byt3rdPartyInv As System.Nullable(Of Byte)

    Private _szInvoiceText As String

    Private _bytCreditInvoice As System.Nullable(Of Byte)

    Private _iDRNStatus As System.Nullable(Of Short)

    Private _byt3rdPartyAD As System.Nullable(Of Byte)

    Private _lMaxDays As System.Nullable(Of Integer)

    Private _lCompanyPaymentType As System.Nullable(Of Integer)

    Private _szRISCAllianceID As String

    Private _bytLPRExclusion As System.Nullable(Of Byte)

    Private _bytShowInvoiceNoteOnPrintedForm As System.Nullable(Of Byte)

    Private _bytBlackBook As System.Nullable(Of Byte)

    Private _bytContractedFee As System.Nullable(Of Byte)

    ''' <summary>
    ''' Leaves every field at its type default: 0 for the two non-nullable integers, Nothing for all
    ''' nullables and strings. LINQ to SQL needs this public parameterless constructor to create
    ''' objects before filling their fields from a result row.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' IsPrimaryKey makes this the identity LINQ to SQL uses to match objects to rows and to find
    ''' an already-tracked object for a row. Changing it on an object the DataContext is already
    ''' tracking is rejected by LINQ to SQL when changes are submitted. Set it only on new objects
    ''' before they are inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set(ByVal value As Integer)
            ' Non-nullable integers are compared with the value operator. Assigning the current
            ' value, for example 42 over 42, therefore raises no events and leaves the object
            ' unmarked. Assigning 43 over 42 runs the three steps below.
            If ((Me._lCompanyID = value) _
                        = False) Then
                ' Raised before the write so that a listener such as the LINQ to SQL change
                ' tracker can capture the object's state while the old value is still in the
                ' field. Moving this after the assignment would let the tracker record the new
                ' value as the original one.
                Me.SendPropertyChanging()
                ' Written between the two events. If a PropertyChanging handler throws, control
                ' never reaches this line, and the field keeps its old value.
                Me._lCompanyID = value
                ' The string must match the property name exactly, because bindings and other
                ' listeners match on it. Renaming the property without updating this literal
                ' leaves those listeners watching a name that is never raised.
                Me.SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int")>
    Public Property lOCID() As System.Nullable(Of Integer)
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two Nothing values as equal and Nothing versus any value as
            ' unequal. With _lOCID Nothing and value 5, Equals returns False and the events fire.
            ' With both Nothing, or both 5, the setter does nothing. Setting 5 back to Nothing
            ' also fires, because clearing a value counts as a change.
            If (Me._lOCID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lOLID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is VarChar(70) and NOT NULL. The setter checks neither the length nor Nothing, so
    ''' a name over 70 characters or a missing name is accepted here and only fails when the
    ''' database receives it on submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)>
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals is ordinal and case-sensitive, and it treats Nothing and the
            ' empty string as different. Changing "Acme" to "ACME" fires both events, and so does
            ' replacing Nothing with "". Assigning an identical string fires nothing.
            If (String.Equals(Me._szCompanyName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szCompanyName = value
                Me.SendPropertyChanged("szCompanyName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The second non-nullable column besides the key. An object created with New holds 0 here, and
    ''' LINQ to SQL writes that 0 on insert unless a type ID is assigned first.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")>
    Public Property lCompanyTypeID() As Integer
        Get
            Return Me._lCompanyTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCompanyTypeID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyTypeID = value
                Me.SendPropertyChanged("lCompanyTypeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPrimaryLocationID", DbType:="Int")>
    Public Property lPrimaryLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lPrimaryLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Holds only the integer ID. Because no association is declared, changing it does not
            ' load or validate a matching location row; the database's own constraints, if any,
            ' decide that on submit.
            If (Me._lPrimaryLocationID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lPrimaryLocationID = value
                Me.SendPropertyChanged("lPrimaryLocationID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt maps to Short, so each of these values ranges from -32768 to 32767, and Nothing
    ''' stands for NULL. The guarantee properties from here through iDeliveryNotificationGuarantee
    ''' all follow this same setter pattern, each raising PropertyChanged with its own name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iDataEntryGuarantee", DbType:="SmallInt")>
    Public Property iDataEntryGuarantee() As System.Nullable(Of Short)
        Get
            Return Me._iDataEntryGuarantee
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iDataEntryGuarantee.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iDataEntryGuarantee = value
                Me.SendPropertyChanged("iDataEntryGuarantee")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iDispatchGuarantee", DbType:="SmallInt")>
    Public Property iDispatchGuarantee() As System.Nullable(Of Short)
        Get
            Return Me._iDispatchGuarantee
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iDispatchGuarantee.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iDispatchGuarantee = value
                Me.SendPropertyChanged("iDispatchGuarantee")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iInitialUpdateGuarantee", DbType:="SmallInt")>
    Public Property iInitialUpdateGuarantee() As System.Nullable(Of Short)
        Get
            Return Me._iInitialUpdateGuarantee
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iInitialUpdateGuarantee.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iInitialUpdateGuarantee = value
                Me.SendPropertyChanged("iInitialUpdateGuarantee")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iUpdateGuarantee", DbType:="SmallInt")>
    Public Property iUpdateGuarantee() As System.Nullable(Of Short)
        Get
            Return Me._iUpdateGuarantee
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iUpdateGuarantee.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iUpdateGuarantee = value
                Me.SendPropertyChanged("iUpdateGuarantee")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iRecoveryNotificationGuarantee", DbType:="SmallInt")>
    Public Property iRecoveryNotificationGuarantee() As System.Nullable(Of Short)
        Get
            Return Me._iRecoveryNotificationGuarantee
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iRecoveryNotificationGuarantee.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iRecoveryNotificationGuarantee = value
                Me.SendPropertyChanged("iRecoveryNotificationGuarantee")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iReportCompletionGuarantee", DbType:="SmallInt")>
    Public Property iReportCompletionGuarantee() As System.Nullable(Of Short)
        Get
            Return Me._iReportCompletionGuarantee
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iReportCompletionGuarantee.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iReportCompletionGuarantee = value
                Me.SendPropertyChanged("iReportCompletionGuarantee")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iLocksmithServiceGuarantee", DbType:="SmallInt")>
    Public Property iLocksmithServiceGuarantee() As System.Nullable(Of Short)
        Get
            Return Me._iLocksmithServiceGuarantee
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iLocksmithServiceGuarantee.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iLocksmithServiceGuarantee = value
                Me.SendPropertyChanged("iLocksmithServiceGuarantee")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iAuctionDeliveryGuarantee", DbType:="SmallInt")>
    Public Property iAuctionDeliveryGuarantee() As System.Nullable(Of Short)
        Get
            Return Me._iAuctionDeliveryGuarantee
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iAuctionDeliveryGuarantee.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iAuctionDeliveryGuarantee = value
                Me.SendPropertyChanged("iAuctionDeliveryGuarantee")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iStorageNotificationGuarantee", DbType:="SmallInt")>
    Public Property iStorageNotificationGuarantee() As System.Nullable(Of Short)
        Get
            Return Me._iStorageNotificationGuarantee
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iStorageNotificationGuarantee.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iStorageNotificationGuarantee = value
                Me.SendPropertyChanged("iStorageNotificationGuarantee")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iDeliveryNotificationGuarantee", DbType:="SmallInt")>
    Public Property iDeliveryNotificationGuarantee() As System.Nullable(Of Short)
        Get
            Return Me._iDeliveryNotificationGuarantee
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iDeliveryNotificationGuarantee.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iDeliveryNotificationGuarantee = value
                Me.SendPropertyChanged("iDeliveryNotificationGuarantee")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(256) is the widest column except szInvoiceText. As with every string here, the
    ''' setter accepts any length and leaves enforcement to the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szURLName", DbType:="VarChar(256)")>
    Public Property szURLName() As String
        Get
            Return Me._szURLName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szURLName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szURLName = value
                Me.SendPropertyChanged("szURLName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress1", DbType:="VarChar(50)")>
    Public Property szAddress1() As String
        Get
            Return Me._szAddress1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAddress1, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAddress1 = value
                Me.SendPropertyChanged("szAddress1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress2", DbType:="VarChar(50)")>
    Public Property szAddress2() As String
        Get
            Return Me._szAddress2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAddress2, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAddress2 = value
                Me.SendPropertyChanged("szAddress2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCity", DbType:="VarChar(50)")>
    Public Property szCity() As String
        Get
            Return Me._szCity
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCity, value) = False) Then
                Me.SendPropertyChanging()
                Me._szCity = value
                Me.SendPropertyChanged("szCity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A bare integer reference with no association, so assigning it does not check that the state
    ''' exists. The same holds for lCountryID below.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStateID", DbType:="Int")>
    Public Property lStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lStateID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lStateID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lStateID = value
                Me.SendPropertyChanged("lStateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCounty", DbType:="VarChar(50)")>
    Public Property szCounty() As String
        Get
            Return Me._szCounty
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCounty, value) = False) Then
                Me.SendPropertyChanging()
                Me._szCounty = value
                Me.SendPropertyChanged("szCounty")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCountryID", DbType:="Int")>
    Public Property lCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lCountryID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCountryID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lCountryID = value
                Me.SendPropertyChanged("lCountryID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A VarChar(10) column stores the value as text, so leading zeros are kept; "02134"
    ''' round-trips unchanged, where an integer column would drop the zero.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szZipcode", DbType:="VarChar(10)")>
    Public Property szZipcode() As String
        Get
            Return Me._szZipcode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szZipcode, value) = False) Then
                Me.SendPropertyChanging()
                Me._szZipcode = value
                Me.SendPropertyChanged("szZipcode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Coordinates are stored as VarChar(20) text, and the setter does no numeric parsing. Any
    ''' string up to the column width is stored as given, so code that needs numbers must parse and
    ''' handle bad values itself.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLatitude", DbType:="VarChar(20)")>
    Public Property szLatitude() As String
        Get
            Return Me._szLatitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLatitude, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLatitude = value
                Me.SendPropertyChanged("szLatitude")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongitude", DbType:="VarChar(20)")>
    Public Property szLongitude() As String
        Get
            Return Me._szLongitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLongitude, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLongitude = value
                Me.SendPropertyChanged("szLongitude")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(3) is fixed width, so SQL Server pads shorter values with spaces to three characters.
    ''' If "1" is saved, the field holds "1  " after the row is loaded. Assigning "1" again then
    ''' differs under String.Equals and marks the property changed.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sMainCountryCode", DbType:="Char(3)")>
    Public Property sMainCountryCode() As String
        Get
            Return Me._sMainCountryCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sMainCountryCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._sMainCountryCode = value
                Me.SendPropertyChanged("sMainCountryCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sMainAreaCode", DbType:="Char(3)")>
    Public Property sMainAreaCode() As String
        Get
            Return Me._sMainAreaCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sMainAreaCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._sMainAreaCode = value
                Me.SendPropertyChanged("sMainAreaCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(7) pads the same way. A six-digit value reads back with one trailing space, so
    ''' comparisons against unpadded strings elsewhere need trimming.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sMainPhoneNumber", DbType:="Char(7)")>
    Public Property sMainPhoneNumber() As String
        Get
            Return Me._sMainPhoneNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sMainPhoneNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._sMainPhoneNumber = value
                Me.SendPropertyChanged("sMainPhoneNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sFaxCountryCode", DbType:="Char(3)")>
    Public Property sFaxCountryCode() As String
        Get
            Return Me._sFaxCountryCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sFaxCountryCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._sFaxCountryCode = value
                Me.SendPropertyChanged("sFaxCountryCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sFaxAreaCode", DbType:="Char(3)")>
    Public Property sFaxAreaCode() As String
        Get
            Return Me._sFaxAreaCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sFaxAreaCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._sFaxAreaCode = value
                Me.SendPropertyChanged("sFaxAreaCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sFaxPhoneNumber", DbType:="Char(7)")>
    Public Property sFaxPhoneNumber() As String
        Get
            Return Me._sFaxPhoneNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sFaxPhoneNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._sFaxPhoneNumber = value
                Me.SendPropertyChanged("sFaxPhoneNumber")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL Server DateTime stores time in steps of about 3.33 milliseconds, so a Date assigned with
    ''' finer precision comes back rounded after a save and reload. Nullable Equals then reports a
    ''' difference if the unrounded value is assigned again.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' With dtInsertDate, szLastUpdateID and dtLastUpdateDate, this is a plain mapped column. The
    ''' class fills none of them automatically, so callers must set each one explicitly when it
    ''' should be recorded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No ColumnAttribute in this class sets UpdateCheck or IsVersion. LINQ to SQL therefore
    ''' applies its default optimistic check, comparing the original values of the mapped columns
    ''' when it builds an UPDATE, and does not single out this column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInvoiceTerms", DbType:="Int")>
    Public Property lInvoiceTerms() As System.Nullable(Of Integer)
        Get
            Return Me._lInvoiceTerms
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lInvoiceTerms.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lInvoiceTerms = value
                Me.SendPropertyChanged("lInvoiceTerms")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIntDefaultCR", DbType:="Int")>
    Public Property lIntDefaultCR() As System.Nullable(Of Integer)
        Get
            Return Me._lIntDefaultCR
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lIntDefaultCR.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lIntDefaultCR = value
                Me.SendPropertyChanged("lIntDefaultCR")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, so values range from 0 to 255 with Nothing for NULL. The class does
    ''' not restrict them to 0 and 1, even where a column is used as a flag. The other byt
    ''' properties share this range.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytLimitedUsers", DbType:="TinyInt")>
    Public Property bytLimitedUsers() As System.Nullable(Of Byte)
        Get
            Return Me._bytLimitedUsers
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytLimitedUsers.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytLimitedUsers = value
                Me.SendPropertyChanged("bytLimitedUsers")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyRestrictionTypeID", DbType:="Int")>
    Public Property lCompanyRestrictionTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyRestrictionTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCompanyRestrictionTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyRestrictionTypeID = value
                Me.SendPropertyChanged("lCompanyRestrictionTypeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_byt3rdPartyUpdates", DbType:="TinyInt")>
    Public Property byt3rdPartyUpdates() As System.Nullable(Of Byte)
        Get
            Return Me._byt3rdPartyUpdates
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._byt3rdPartyUpdates.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._byt3rdPartyUpdates = value
                Me.SendPropertyChanged("byt3rdPartyUpdates")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_byt3rdPartyAR", DbType:="TinyInt")>
    Public Property byt3rdPartyAR() As System.Nullable(Of Byte)
        Get
            Return Me._byt3rdPartyAR
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._byt3rdPartyAR.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._byt3rdPartyAR = value
                Me.SendPropertyChanged("byt3rdPartyAR")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_byt3rdPartyCR", DbType:="TinyInt")>
    Public Property byt3rdPartyCR() As System.Nullable(Of Byte)
        Get
            Return Me._byt3rdPartyCR
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._byt3rdPartyCR.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._byt3rdPartyCR = value
                Me.SendPropertyChanged("byt3rdPartyCR")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_byt3rdPartyInv", DbType:="TinyInt")>
    Public Property byt3rdPartyInv() As System.Nullable(Of Byte)
        Get
            Return Me._byt3rdPartyInv
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._byt3rdPartyInv.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._byt3rdPartyInv = value
                Me.SendPropertyChanged("byt3rdPartyInv")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(1024) makes this the widest text column in the class. As with the others, only the
    ''' database enforces the limit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceText", DbType:="VarChar(1024)")>
    Public Property szInvoiceText() As String
        Get
            Return Me._szInvoiceText
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInvoiceText, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInvoiceText = value
                Me.SendPropertyChanged("szInvoiceText")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytCreditInvoice", DbType:="TinyInt")>
    Public Property bytCreditInvoice() As System.Nullable(Of Byte)
        Get
            Return Me._bytCreditInvoice
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytCreditInvoice.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytCreditInvoice = value
                Me.SendPropertyChanged("bytCreditInvoice")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iDRNStatus", DbType:="SmallInt")>
    Public Property iDRNStatus() As System.Nullable(Of Short)
        Get
            Return Me._iDRNStatus
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' A SmallInt like the guarantee columns, compared with Nullable Equals. Changing it
            ' from Nothing to 0 counts as a change and fires both events.
            If (Me._iDRNStatus.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iDRNStatus = value
                Me.SendPropertyChanged("iDRNStatus")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_byt3rdPartyAD", DbType:="TinyInt")>
    Public Property byt3rdPartyAD() As System.Nullable(Of Byte)
        Get
            Return Me._byt3rdPartyAD
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._byt3rdPartyAD.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._byt3rdPartyAD = value
                Me.SendPropertyChanged("byt3rdPartyAD")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMaxDays", DbType:="Int")>
    Public Property lMaxDays() As System.Nullable(Of Integer)
        Get
            Return Me._lMaxDays
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lMaxDays.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lMaxDays = value
                Me.SendPropertyChanged("lMaxDays")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyPaymentType", DbType:="Int")>
    Public Property lCompanyPaymentType() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyPaymentType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCompanyPaymentType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyPaymentType = value
                Me.SendPropertyChanged("lCompanyPaymentType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRISCAllianceID", DbType:="VarChar(50)")>
    Public Property szRISCAllianceID() As String
        Get
            Return Me._szRISCAllianceID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szRISCAllianceID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szRISCAllianceID = value
                Me.SendPropertyChanged("szRISCAllianceID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytLPRExclusion", DbType:="TinyInt")>
    Public Property bytLPRExclusion() As System.Nullable(Of Byte)
        Get
            Return Me._bytLPRExclusion
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytLPRExclusion.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytLPRExclusion = value
                Me.SendPropertyChanged("bytLPRExclusion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytShowInvoiceNoteOnPrintedForm", DbType:="TinyInt")>
    Public Property bytShowInvoiceNoteOnPrintedForm() As System.Nullable(Of Byte)
        Get
            Return Me._bytShowInvoiceNoteOnPrintedForm
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytShowInvoiceNoteOnPrintedForm.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytShowInvoiceNoteOnPrintedForm = value
                Me.SendPropertyChanged("bytShowInvoiceNoteOnPrintedForm")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytBlackBook", DbType:="TinyInt")>
    Public Property bytBlackBook() As System.Nullable(Of Byte)
        Get
            Return Me._bytBlackBook
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytBlackBook.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytBlackBook = value
                Me.SendPropertyChanged("bytBlackBook")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last mapped column. Adding a column means adding a field, a property whose Storage names
    ''' that field exactly, and a SendPropertyChanged literal matching the new property name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytContractedFee", DbType:="TinyInt")>
    Public Property bytContractedFee() As System.Nullable(Of Byte)
        Get
            Return Me._bytContractedFee
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytContractedFee.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytContractedFee = value
                Me.SendPropertyChanged("bytContractedFee")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised with the shared empty-name arguments before any field changes. LINQ to SQL subscribes
    ''' to this event on tracked objects to notice the first modification.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after the field holds its new value, carrying the name of the property that changed.
    ''' This is the event data binding listens to.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected and Overridable, so a derived class can intercept every pending change in one
    ''' place. An override that does not call the base method stops listeners from hearing about
    ''' changes, including the change tracker.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field that Visual Basic declares for the
        ' PropertyChanging event. It is Nothing while no handler is attached, and then nothing is
        ' raised.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Passes the same shared arguments for every property, so this call allocates nothing
            ' per change.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Called by every setter after the field is written, with the name of the property that
    ''' changed. A derived override can react to specific names, but it must call the base method to
    ''' keep notifying listeners.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' Testing the hidden PropertyChangedEvent field first skips creating a
        ' PropertyChangedEventArgs when no handler is attached, which is the usual case for
        ' objects that are not bound.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new arguments object is built for each raise because each one carries a different
            ' property name, unlike the shared PropertyChanging arguments.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
