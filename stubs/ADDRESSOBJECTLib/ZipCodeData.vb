Imports System.IO

''' <summary>
''' Stands in for ZipCodeData of ADDRESSOBJECTLib, the COM address-check and zip-code library,
''' which can't be had here. It answers from zipcodes.csv (zip,city,state,latitude,longitude) in
''' the data folder given to Initialize.
''' </summary>
Public Class ZipCodeData
    Private mstrLicense As String
    Private mcolZips As Dictionary(Of String, String())
    Private mstrRow As String() = {"", "", "", "", ""}

    ''' <summary>
    ''' The licence string is kept; the stand-in has no licence list to check it against.
    ''' </summary>
    Public Sub SetLicenseString(ByVal pstrLicense As String)
        mstrLicense = pstrLicense
    End Sub

    ''' <summary>
    ''' Only the data folder is read; the other two paths are the library's own working folders.
    ''' </summary>
    Public Sub Initialize(ByVal pstrDataPath As String, ByVal pstrIndexPath As String, ByVal pstrTempPath As String)
        mcolZips = fn_LoadZips(pstrDataPath)
    End Sub

    ''' <summary>
    ''' Returns the number of records found, 1 or 0, and makes that record current for Latitude,
    ''' Longitude and State; after a miss they read "". The second argument is the library's
    ''' search option, which the stand-in does not use.
    ''' </summary>
    Public Function FindZip(ByVal pstrZip As String, ByVal pintOption As Integer) As Integer
        If mcolZips.TryGetValue(pstrZip, mstrRow) Then Return 1
        mstrRow = {"", "", "", "", ""}
        Return 0
    End Function

    Public ReadOnly Property State As String
        Get
            Return mstrRow(2)
        End Get
    End Property

    Public ReadOnly Property Latitude As String
        Get
            Return mstrRow(3)
        End Get
    End Property

    Public ReadOnly Property Longitude As String
        Get
            Return mstrRow(4)
        End Get
    End Property

    ''' <summary>
    ''' Reads zipcodes.csv, keyed by zip. A relative folder is taken from the folder this assembly
    ''' was loaded from (its CodeBase, which ASP.NET's shadow copy leaves in bin).
    ''' </summary>
    Friend Shared Function fn_LoadZips(ByVal pstrDataPath As String) As Dictionary(Of String, String())
        Dim strFolder As String = Path.Combine(Path.GetDirectoryName(New Uri(GetType(ZipCodeData).Assembly.CodeBase).LocalPath), pstrDataPath)
        Dim colZips As New Dictionary(Of String, String())
        For Each strLine As String In File.ReadAllLines(Path.Combine(strFolder, "zipcodes.csv")).Skip(1)
            Dim strRow As String() = strLine.Split(","c)
            colZips(strRow(0)) = strRow
        Next
        Return colZips
    End Function
End Class
