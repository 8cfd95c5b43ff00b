Option Strict On

Imports System.Data.Linq.Mapping
Imports System.Data.Linq

#Region "viewAssignmentUser_All"
''' <summary>
''' Three classes in this file map dbo.viewAssignmentUsers, each with a different set of columns.
''' None marks a primary key, so LINQ to SQL treats all three as read-only. This one maps every
''' column, including sPassword and all notification flags, so any DataContext reading it through
''' GetTable(Of viewAssignmentUser_All) fetches them all.
''' </summary>
<Table(Name:="dbo.viewAssignmentUsers")> _
Public Class viewAssignmentUser_All
    ''' <summary>
    ''' Char(36) is fixed width. Shorter values come back padded with trailing spaces, and the
    ''' setters compare with String.Equals, which counts those spaces.
    ''' </summary>
    Private _sAssignmentUsersID As String
    ''' <summary>
    ''' Starts at 0 when New() builds the object. Until a row fills it, 0 cannot be told apart from
    ''' a real ID of 0. The same holds for lOLID and lCompanyTypeID below.
    ''' </summary>
    Private _lOCID As Integer
    Private _lOLID As Integer
    ''' <summary>
    ''' Char(36), like sAssignmentUsersID. A 36-character value fills the column exactly and comes
    ''' back unpadded. A 32-character value would come back with 4 trailing spaces, so trim before
    ''' comparing it to a value from elsewhere.
    ''' </summary>
    Private _sAssignmentID As String
    Private _lCompanyTypeID As Integer
    ''' <summary>
    ''' TinyInt maps to Byte, 0 to 255. With Option Strict On, a Nullable(Of Byte) cannot be used
    ''' directly as a condition, so compare it to a number. A comparison with Nothing yields
    ''' Nothing, which If treats as False.
    ''' </summary>
    Private _bytPrimary As System.Nullable(Of Byte)
    ''' <summary>
    ''' Nothing here stands for a NULL in the view.
    ''' </summary>
    Private _dtShareUntilDate As System.Nullable(Of Date)
    ''' <summary>
    ''' Unlike the Int NOT NULL columns above, the user ID can be Nothing. Check HasValue first,
    ''' because Value throws InvalidOperationException when it is empty.
    ''' </summary>
    Private _lUsersID As System.Nullable(Of Integer)
    Private _dtLastLoginDate As System.Nullable(Of Date)
    ''' <summary>
    ''' The name parts are VarChar, so unlike the Char(36) IDs they come back without padding. A
    ''' 5-character first name in VarChar(25) stays 5 characters long.
    ''' </summary>
    Private _szFirstName As String
    Private _szMiddleName As String
    Private _szLastName As String
    ''' <summary>
    ''' Mapped in all three classes, but only viewAssignmentUser_FullName declares it
    ''' CanBeNull:=False. Through this class and viewAssignmentUser_Info, a NULL full name comes
    ''' back as Nothing.
    ''' </summary>
    Private _szFullName As String
    ''' <summary>
    ''' VarChar(50), so the login comes back without padding. Comparisons through the setters are
    ''' case-sensitive, so "Admin" and "admin" count as different values.
    ''' </summary>
    Private _szLoginID As String
    ''' <summary>
    ''' Every query through this class selects this column. viewAssignmentUser_Info and
    ''' viewAssignmentUser_FullName do not map it, so queries through them never fetch it.
    ''' </summary>
    Private _sPassword As String
    ''' <summary>
    ''' Uses the same Nullable(Of Date) pattern as dtLastLoginDate. Nothing means no password date
    ''' is stored for the row.
    ''' </summary>
    Private _dtPasswordDate As System.Nullable(Of Date)
    ''' <summary>
    ''' SmallInt maps to Short, so the range is -32768 to 32767. iMaxAssignments below has the same
    ''' limits.
    ''' </summary>
    Private _iPasswordDuration As System.Nullable(Of Short)
    Private _szEmailAddress As String
    ''' <summary>
    ''' Each Nullable(Of Byte) flag from here on has three states: Nothing for NULL, 0, or a value
    ''' from 1 to 255. A test that looks only for 1 treats 2 and Nothing alike.
    ''' </summary>
    Private _bytPasswordNeverExpires As System.Nullable(Of Byte)
    Private _bytUserDisabled As System.Nullable(Of Byte)
    Private _bytPasswordMustChangeAtLogin As System.Nullable(Of Byte)
    ''' <summary>
    ''' The five Email flags and the five FAX flags that follow share one type and one setter
    ''' pattern. A change to one setter's rule has to be repeated across all ten to keep them
    ''' consistent.
    ''' </summary>
    Private _bytEmailNotes As System.Nullable(Of Byte)
    Private _bytEmailRecovery As System.Nullable(Of Byte)
    Private _bytEmailStatus As System.Nullable(Of Byte)
    Private _bytEmailUpdates As System.Nullable(Of Byte)
    Private _bytEmailAttachments As System.Nullable(Of Byte)
    Private _bytFAXNotes As System.Nullable(Of Byte)
    Private _bytFAXRecovery As System.Nullable(Of Byte)
    Private _bytFAXStatus As System.Nullable(Of Byte)
    Private _bytFAXUpdates As System.Nullable(Of Byte)
    Private _bytFAXAttachments As System.Nullable(Of Byte)
    ''' <summary>
    ''' Same SmallInt range as iPasswordDuration. A value above 32767 cannot be held in this field
    ''' at all.
    ''' </summary>
    Private _iMaxAssignments As System.Nullable(Of Short)
    Private _dtInsertDate As System.Nullable(Of Date)
    Private _bytPermShare As System.Nullable(Of Byte)
    ''' <summary>
    ''' Nullable, unlike lCompanyTypeID, so a row whose user type is NULL still loads. The Integer
    ''' company type would fail on such a row.
    ''' </summary>
    Private _lUserTypeID As System.Nullable(Of Integer)

    ''' <summary>
    ''' LINQ to SQL builds each row's object through this parameterless constructor and then writes
    ''' the Storage fields, so removing it or giving it required parameters stops rows from loading.
    ''' Until a row fills it, each field holds its type's default: 0, Nothing or an empty Nullable.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' CanBeNull:=False tells LINQ to SQL that the column never holds NULL. The view must keep it
    ''' that way for every row read through this class.
    ''' </summary>
    <Column(Storage:="_sAssignmentUsersID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sAssignmentUsersID() As String
        Get
            ' Returns the field unchanged, so any Char padding read from the view is passed
            ' through as is.
            Return Me._sAssignmentUsersID
        End Get
        Set(value As String)
            ' The shared String.Equals compares ordinally and case-sensitively, and it accepts
            ' Nothing on either side without throwing. Unlike the Visual Basic = operator, it
            ' treats Nothing and "" as different, so assigning "" to a field holding Nothing does
            ' store "". "ABC" and "abc" also differ, so that assignment happens too.
            If (String.Equals(Me._sAssignmentUsersID, value) = False) Then
                Me._sAssignmentUsersID = value
            End If
        End Set
    End Property


    ''' <summary>
    ''' Integer cannot hold Nothing. Reading a row whose value is NULL fails while the object is
    ''' being built, so this column must stay NOT NULL in the view.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            ' (a = b) = False is the same test as a <> b. With _lOCID at 5, assigning 5 gives True
            ' = False, which is False, so the field is left alone. Assigning 6 gives False =
            ' False, which is True, so 6 is stored.
            If ((Me._lOCID = value) _
                        = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Name is given, so LINQ to SQL uses the property name lOLID as the column name. Renaming
    ''' this property changes the column it reads unless a Name is added to the attribute.
    ''' </summary>
    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(value As Integer)
            If ((Me._lOLID = value) _
                        = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Storage must name the field exactly. A mismatch is not caught when the code compiles; it
    ''' fails only when LINQ to SQL maps the class.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me._sAssignmentID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int NOT NULL here and in viewAssignmentUser_Info. viewAssignmentUser_FullName maps the same
    ''' column with no DbType.
    ''' </summary>
    <Column(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")>
    Public Property lCompanyTypeID() As Integer
        Get
            Return Me._lCompanyTypeID
        End Get
        Set(value As Integer)
            If ((Me._lCompanyTypeID = value) _
                        = False) Then
                Me._lCompanyTypeID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check the range, because Byte itself rejects values outside 0 to 255.
    ''' CByte(300) throws OverflowException before the setter ever runs.
    ''' </summary>
    <Column(Storage:="_bytPrimary", DbType:="TinyInt")>
    Public Property bytPrimary() As System.Nullable(Of Byte)
        Get
            Return Me._bytPrimary
        End Get
        Set(value As System.Nullable(Of Byte))
            ' Nullable Equals treats Nothing as equal to Nothing and unequal to any value. Setting
            ' Nothing on an empty flag changes nothing.
            If (_bytPrimary.Equals(value) = False) Then
                Me._bytPrimary = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' An empty value is a NULL in the view, distinct from any real date.
    ''' </summary>
    <Column(Storage:="_dtShareUntilDate", DbType:="DateTime")>
    Public Property dtShareUntilDate() As System.Nullable(Of Date)
        Get
            Return Me._dtShareUntilDate
        End Get
        Set(value As System.Nullable(Of Date))
            ' Nullable(Of Date).Equals relies on DateTime.Equals, which compares ticks only and
            ' ignores Kind. A value with the same ticks but a different Kind counts as equal, so
            ' the old value and its Kind stay in the field.
            If (_dtShareUntilDate.Equals(value) = False) Then
                Me._dtShareUntilDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int without NOT NULL, matching the Nullable(Of Integer) field. This differs from the other
    ''' Int columns, which are declared NOT NULL.
    ''' </summary>
    <Column(Storage:="_lUsersID", DbType:="Int")>
    Public Property lUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lUsersID
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Nothing and 0 are unequal here. Assigning 0 to an empty lUsersID stores 0 and
            ' HasValue becomes True, while assigning Nothing when the field holds 7 clears it.
            If (_lUsersID.Equals(value) = False) Then
                Me._lUsersID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date and DateTime are the same type in Visual Basic. These Nullable(Of DateTime) properties
    ''' therefore match the Nullable(Of Date) fields without conversion.
    ''' </summary>
    <Column(Storage:="_dtLastLoginDate", DbType:="DateTime")>
    Public Property dtLastLoginDate() As System.Nullable(Of DateTime)
        Get
            Return Me._dtLastLoginDate
        End Get
        Set(value As System.Nullable(Of DateTime))
            ' Uses the same tick-only comparison as dtShareUntilDate, so a change of Kind alone is
            ' not stored.
            If (_dtLastLoginDate.Equals(value) = False) Then
                Me._dtLastLoginDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check the VarChar(25) limit. A 30-character string is stored in the
    ''' field exactly as given.
    ''' </summary>
    <Column(Storage:="_szFirstName", DbType:="VarChar(25)")>
    Public Property szFirstName() As String
        Get
            Return Me._szFirstName
        End Get
        Set(value As String)
            If (String.Equals(Me._szFirstName, value) = False) Then
                Me._szFirstName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Of the three classes, only this one maps szMiddleName.
    ''' </summary>
    <Column(Storage:="_szMiddleName", DbType:="VarChar(25)")>
    Public Property szMiddleName() As String
        Get
            Return Me._szMiddleName
        End Get
        Set(value As String)
            If (String.Equals(Me._szMiddleName, value) = False) Then
                Me._szMiddleName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(40), wider than the first and middle names. It is mapped here and in
    ''' viewAssignmentUser_Info, but not in viewAssignmentUser_FullName.
    ''' </summary>
    <Column(Storage:="_szLastName", DbType:="VarChar(40)")>
    Public Property szLastName() As String
        Get
            Return Me._szLastName
        End Get
        Set(value As String)
            If (String.Equals(Me._szLastName, value) = False) Then
                Me._szLastName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(100) here and in viewAssignmentUser_Info. viewAssignmentUser_FullName gives no
    ''' DbType for the same column.
    ''' </summary>
    <Column(Storage:="_szFullName", DbType:="VarChar(100)")>
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set(value As String)
            If (String.Equals(Me._szFullName, value) = False) Then
                Me._szFullName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Also mapped in viewAssignmentUser_Info, with the same VarChar(50) type.
    ''' </summary>
    <Column(Storage:="_szLoginID", DbType:="VarChar(50)")>
    Public Property szLoginID() As String
        Get
            Return Me._szLoginID
        End Get
        Set(value As String)
            If (String.Equals(Me._szLoginID, value) = False) Then
                Me._szLoginID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(40) is fixed width like the IDs, so a shorter value comes back padded. A 32-character
    ''' value gets 8 trailing spaces and compares unequal to the unpadded string under
    ''' String.Equals.
    ''' </summary>
    <Column(Storage:="_sPassword", DbType:="Char(40)")>
    Public Property sPassword() As String
        Get
            Return Me._sPassword
        End Get
        Set(value As String)
            If (String.Equals(Me._sPassword, value) = False) Then
                Me._sPassword = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing means no date is stored. Any arithmetic on it needs a HasValue check first.
    ''' </summary>
    <Column(Storage:="_dtPasswordDate", DbType:="DateTime")>
    Public Property dtPasswordDate() As System.Nullable(Of DateTime)
        Get
            Return Me._dtPasswordDate
        End Get
        Set(value As System.Nullable(Of DateTime))
            If (_dtPasswordDate.Equals(value) = False) Then
                Me._dtPasswordDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Under Option Strict On, an Integer cannot be assigned to Short implicitly, so callers
    ''' convert with CShort. CShort(40000) throws OverflowException, while -1 is accepted because
    ''' SmallInt is signed.
    ''' </summary>
    <Column(Storage:="_iPasswordDuration", DbType:="SmallInt")>
    Public Property iPasswordDuration() As System.Nullable(Of Short)
        Get
            Return Me._iPasswordDuration
        End Get
        Set(value As System.Nullable(Of Short))
            ' Nullable(Of Short).Equals treats Nothing and 0 as different, so setting 0 on an
            ' empty field stores it.
            If (_iPasswordDuration.Equals(value) = False) Then
                Me._iPasswordDuration = value
            End If
        End Set
    End Property

    <Column(Storage:="_szEmailAddress", DbType:="VarChar(50)")>
    Public Property szEmailAddress() As String
        Get
            Return Me._szEmailAddress
        End Get
        Set(value As String)
            If (String.Equals(Me._szEmailAddress, value) = False) Then
                Me._szEmailAddress = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A TinyInt flag with three states: Nothing, 0 or a nonzero value. Code reading it has to
    ''' decide how Nothing is treated.
    ''' </summary>
    <Column(Storage:="_bytPasswordNeverExpires", DbType:="TinyInt")>
    Public Property bytPasswordNeverExpires() As System.Nullable(Of Byte)
        Get
            Return Me._bytPasswordNeverExpires
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytPasswordNeverExpires.Equals(value) = False) Then
                Me._bytPasswordNeverExpires = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped in all three classes with the same TinyInt type, so a check on it behaves the same
    ''' whichever class loaded the row.
    ''' </summary>
    <Column(Storage:="_bytUserDisabled", DbType:="TinyInt")>
    Public Property bytUserDisabled() As System.Nullable(Of Byte)
        Get
            Return Me._bytUserDisabled
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytUserDisabled.Equals(value) = False) Then
                Me._bytUserDisabled = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytPasswordMustChangeAtLogin", DbType:="TinyInt")>
    Public Property bytPasswordMustChangeAtLogin() As System.Nullable(Of Byte)
        Get
            Return Me._bytPasswordMustChangeAtLogin
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytPasswordMustChangeAtLogin.Equals(value) = False) Then
                Me._bytPasswordMustChangeAtLogin = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of the five Email flags. Each is TinyInt and can be Nothing independently of the
    ''' others.
    ''' </summary>
    <Column(Storage:="_bytEmailNotes", DbType:="TinyInt")>
    Public Property bytEmailNotes() As System.Nullable(Of Byte)
        Get
            Return Me._bytEmailNotes
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytEmailNotes.Equals(value) = False) Then
                Me._bytEmailNotes = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytEmailRecovery", DbType:="TinyInt")>
    Public Property bytEmailRecovery() As System.Nullable(Of Byte)
        Get
            Return Me._bytEmailRecovery
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytEmailRecovery.Equals(value) = False) Then
                Me._bytEmailRecovery = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytEmailStatus", DbType:="TinyInt")>
    Public Property bytEmailStatus() As System.Nullable(Of Byte)
        Get
            Return Me._bytEmailStatus
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytEmailStatus.Equals(value) = False) Then
                Me._bytEmailStatus = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytEmailUpdates", DbType:="TinyInt")>
    Public Property bytEmailUpdates() As System.Nullable(Of Byte)
        Get
            Return Me._bytEmailUpdates
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytEmailUpdates.Equals(value) = False) Then
                Me._bytEmailUpdates = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytEmailAttachments", DbType:="TinyInt")>
    Public Property bytEmailAttachments() As System.Nullable(Of Byte)
        Get
            Return Me._bytEmailAttachments
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytEmailAttachments.Equals(value) = False) Then
                Me._bytEmailAttachments = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of the five FAX flags. They mirror the Email flags name for name: Notes, Recovery,
    ''' Status, Updates and Attachments.
    ''' </summary>
    <Column(Storage:="_bytFAXNotes", DbType:="TinyInt")>
    Public Property bytFAXNotes() As System.Nullable(Of Byte)
        Get
            Return Me._bytFAXNotes
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytFAXNotes.Equals(value) = False) Then
                Me._bytFAXNotes = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytFAXRecovery", DbType:="TinyInt")>
    Public Property bytFAXRecovery() As System.Nullable(Of Byte)
        Get
            Return Me._bytFAXRecovery
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytFAXRecovery.Equals(value) = False) Then
                Me._bytFAXRecovery = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytFAXStatus", DbType:="TinyInt")>
    Public Property bytFAXStatus() As System.Nullable(Of Byte)
        Get
            Return Me._bytFAXStatus
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytFAXStatus.Equals(value) = False) Then
                Me._bytFAXStatus = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytFAXUpdates", DbType:="TinyInt")>
    Public Property bytFAXUpdates() As System.Nullable(Of Byte)
        Get
            Return Me._bytFAXUpdates
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytFAXUpdates.Equals(value) = False) Then
                Me._bytFAXUpdates = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytFAXAttachments", DbType:="TinyInt")>
    Public Property bytFAXAttachments() As System.Nullable(Of Byte)
        Get
            Return Me._bytFAXAttachments
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytFAXAttachments.Equals(value) = False) Then
                Me._bytFAXAttachments = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A negative value fits in SmallInt. The setter does not reject it, since it compares values
    ''' only.
    ''' </summary>
    <Column(Storage:="_iMaxAssignments", DbType:="SmallInt")>
    Public Property iMaxAssignments() As System.Nullable(Of Short)
        Get
            Return Me._iMaxAssignments
        End Get
        Set(value As System.Nullable(Of Short))
            If (_iMaxAssignments.Equals(value) = False) Then
                Me._iMaxAssignments = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing means the view returned NULL for this row's insert date.
    ''' </summary>
    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (_dtInsertDate.Equals(value) = False) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property


    ''' <summary>
    ''' TinyInt, with the same three states as the other flags. Only this class maps it.
    ''' </summary>
    <Column(Storage:="_bytPermShare", DbType:="TinyInt")>
    Public Property bytPermShare() As System.Nullable(Of Byte)
        Get
            Return Me._bytPermShare
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytPermShare.Equals(value) = False) Then
                Me._bytPermShare = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped in this class and in viewAssignmentUser_FullName, but not in viewAssignmentUser_Info.
    ''' </summary>
    <Column(Storage:="_lUserTypeID", DbType:="Int")>
    Public Property lUserTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lUserTypeID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (_lUserTypeID.Equals(value) = False) Then
                Me._lUserTypeID = value
            End If
        End Set
    End Property

End Class
#End Region

#Region "viewAssignmentUser_Info"

''' <summary>
''' A narrower mapping of the same view. It keeps the key columns, names, login, email address and
''' disabled flag, and leaves out the password, password settings and notification flags.
''' </summary>
<Table(Name:="dbo.viewAssignmentUsers")> _
Public Class viewAssignmentUser_Info
    ''' <summary>
    ''' The field names match those in viewAssignmentUser_All, and each Storage string below must
    ''' name one of them exactly. Only the columns mapped in this class are selected through it.
    ''' </summary>
    Private _sAssignmentUsersID As String
    Private _lOCID As Integer
    Private _lOLID As Integer
    Private _sAssignmentID As String
    Private _lCompanyTypeID As Integer
    Private _bytPrimary As System.Nullable(Of Byte)
    Private _lUsersID As System.Nullable(Of Integer)
    Private _szLastName As String
    Private _szFullName As String
    Private _szLoginID As String
    Private _szEmailAddress As String
    Private _bytUserDisabled As System.Nullable(Of Byte)

    ''' <summary>
    ''' Same parameterless-constructor requirement as in viewAssignmentUser_All. The fields start at
    ''' their defaults until a row is read.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Storage fills _sAssignmentUsersID directly while rows are read. The setter runs only when
    ''' code assigns the property.
    ''' </summary>
    <Column(Storage:="_sAssignmentUsersID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssignmentUsersID() As String
        Get
            Return Me._sAssignmentUsersID
        End Get
        Set(value As String)
            If (String.Equals(Me._sAssignmentUsersID, value) = False) Then
                Me._sAssignmentUsersID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Integer NOT NULL, as in viewAssignmentUser_All, so a NULL in this column fails the read here
    ''' too.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            If ((Me._lOCID = value) _
                        = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(value As Integer)
            If ((Me._lOLID = value) _
                        = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same fixed-width Char(36) behaviour as in viewAssignmentUser_All: shorter values come back
    ''' with trailing spaces.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me._sAssignmentID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")> _
    Public Property lCompanyTypeID() As Integer
        Get
            Return Me._lCompanyTypeID
        End Get
        Set(value As Integer)
            If ((Me._lCompanyTypeID = value) _
                        = False) Then
                Me._lCompanyTypeID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same Nullable Equals rule applies as in viewAssignmentUser_All: Nothing equals only
    ''' Nothing.
    ''' </summary>
    <Column(Storage:="_bytPrimary", DbType:="TinyInt")> _
    Public Property bytPrimary() As System.Nullable(Of Byte)
        Get
            Return Me._bytPrimary
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytPrimary.Equals(value) = False) Then
                Me._bytPrimary = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable as in viewAssignmentUser_All, so check HasValue before reading Value here as well.
    ''' </summary>
    <Column(Storage:="_lUsersID", DbType:="Int")> _
    Public Property lUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lUsersID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (_lUsersID.Equals(value) = False) Then
                Me._lUsersID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This class maps the last and full names but not the first or middle name. Code that needs
    ''' szFirstName must read through viewAssignmentUser_All or viewAssignmentUser_FullName.
    ''' </summary>
    <Column(Storage:="_szLastName", DbType:="VarChar(40)")> _
    Public Property szLastName() As String
        Get
            Return Me._szLastName
        End Get
        Set(value As String)
            If (String.Equals(Me._szLastName, value) = False) Then
                Me._szLastName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szFullName", DbType:="VarChar(100)")> _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set(value As String)
            If (String.Equals(Me._szFullName, value) = False) Then
                Me._szFullName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szLoginID", DbType:="VarChar(50)")> _
    Public Property szLoginID() As String
        Get
            Return Me._szLoginID
        End Get
        Set(value As String)
            If (String.Equals(Me._szLoginID, value) = False) Then
                Me._szLoginID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(50) with no NOT NULL, so the address can come back as Nothing.
    ''' </summary>
    <Column(Storage:="_szEmailAddress", DbType:="VarChar(50)")> _
    Public Property szEmailAddress() As String
        Get
            Return Me._szEmailAddress
        End Get
        Set(value As String)
            If (String.Equals(Me._szEmailAddress, value) = False) Then
                Me._szEmailAddress = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same column and type as in the other two classes.
    ''' </summary>
    <Column(Storage:="_bytUserDisabled", DbType:="TinyInt")> _
    Public Property bytUserDisabled() As System.Nullable(Of Byte)
        Get
            Return Me._bytUserDisabled
        End Get
        Set(value As System.Nullable(Of Byte))
            If (_bytUserDisabled.Equals(value) = False) Then
                Me._bytUserDisabled = value
            End If
        End Set
    End Property

End Class
#End Region

#Region "viewAssignmentUser_FullName"

''' <summary>
''' The smallest mapping of the view. sAssignmentID is its only identifier column, next to the type
''' IDs, names, email address and flags used for display.
''' </summary>
<Table(Name:="dbo.viewAssignmentUsers")>
Public Class viewAssignmentUser_FullName
    ''' <summary>
    ''' There are no sAssignmentUsersID, lOCID, lOLID or lUsersID fields here, so rows read through
    ''' this class carry none of those values.
    ''' </summary>
    Private _sAssignmentID As String
    Private _bytPrimary As Nullable(Of Byte)
    Private _szFirstName As String
    Private _szEmailAddress As String
    Private _bytUserDisabled As Nullable(Of Byte)
    Private _lUserTypeID As Nullable(Of Integer)
    ''' <summary>
    ''' A plain Integer, so a NULL company type fails the read here just as in the other classes.
    ''' </summary>
    Private _lCompanyTypeID As Integer
    Private _szFullName As String

    ''' <summary>
    ''' LINQ to SQL needs this parameterless constructor to build rows, as in the other two classes.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Written without Me, but it reads and writes the same field. The attribute and setter behave
    ''' as in the other classes.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sAssignmentID As String
        Get
            Return _sAssignmentID
        End Get
        Set(value As String)
            If (String.Equals(_sAssignmentID, value) = False) Then
                _sAssignmentID = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytPrimary", DbType:="TinyInt")>
    Public Property bytPrimary As Nullable(Of Byte)
        Get
            Return _bytPrimary
        End Get
        Set(value As Nullable(Of Byte))
            If (_bytPrimary.Equals(value) = False) Then
                _bytPrimary = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped here and in viewAssignmentUser_All, but not in viewAssignmentUser_Info.
    ''' </summary>
    <Column(Storage:="_szFirstName", DbType:="VarChar(25)")>
    Public Property szFirstName As String
        Get
            Return _szFirstName
        End Get
        Set(value As String)
            If (String.Equals(_szFirstName, value) = False) Then
                _szFirstName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szEmailAddress", DbType:="VarChar(50)")>
    Public Property szEmailAddress As String
        Get
            Return _szEmailAddress
        End Get
        Set(value As String)
            If (String.Equals(_szEmailAddress, value) = False) Then
                _szEmailAddress = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytUserDisabled", DbType:="TinyInt")>
    Public Property bytUserDisabled As Nullable(Of Byte)
        Get
            Return _bytUserDisabled
        End Get
        Set(value As Nullable(Of Byte))
            If (_bytUserDisabled.Equals(value) = False) Then
                _bytUserDisabled = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Integer) without the System prefix is the same type as System.Nullable(Of
    ''' Integer) in the other classes.
    ''' </summary>
    <Column(Storage:="_lUserTypeID", DbType:="Int")>
    Public Property lUserTypeID() As Nullable(Of Integer)
        Get
            Return Me._lUserTypeID
        End Get
        Set(value As Nullable(Of Integer))
            If (_lUserTypeID.Equals(value) = False) Then
                Me._lUserTypeID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' There is no DbType, so LINQ to SQL infers the SQL type from Integer. viewAssignmentUser_All
    ''' maps this column as Int NOT NULL. A non-nullable Integer here still needs a value in every
    ''' row.
    ''' </summary>
    <Column(Storage:="_lCompanyTypeID")>
    Public Property lCompanyTypeID() As Integer
        Get
            ' Returns 0 on an object created with New() that no row has filled.
            Return Me._lCompanyTypeID
        End Get
        Set(value As Integer)
            ' The <> test has the same effect as the "= False" checks in the other setters.
            If _lCompanyTypeID <> value Then
                ' Stores the value only when it differs. With 3 stored, assigning 3 changes
                ' nothing.
                Me._lCompanyTypeID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' There is no DbType, so the SQL type is inferred from String. CanBeNull:=False declares to
    ''' LINQ to SQL that the column never holds NULL for rows read through this class.
    ''' </summary>
    <Column(Storage:="_szFullName", CanBeNull:=False)>
    Public Property szFullName As String
        Get
            ' Any Nothing read from the view arrives here despite CanBeNull:=False, which is a
            ' declaration to LINQ to SQL and not a check made by the getter.
            Return Me._szFullName
        End Get
        Set(value As String)
            ' The setter still accepts Nothing, because CanBeNull:=False does not stop code from
            ' assigning it.
            If (String.Equals(Me._szFullName, value) = False) Then
                Me._szFullName = value
            End If
        End Set
    End Property

End Class
#End Region
