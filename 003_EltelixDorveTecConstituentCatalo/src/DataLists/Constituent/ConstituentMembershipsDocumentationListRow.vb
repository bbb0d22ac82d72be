' Typed row for the membership documentation list, one object for each row array the server
' returns. The Friend constructor reads fifteen positions in order, converting Guid, Byte, date
' and Boolean columns through DataListUtility and copying text columns as they are. The public
' empty constructor and property setters allow a row to be built without server data.
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace DataLists.Constituent
    <Serializable()> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMembershipsDocumentationListRow
        Private _ID As Guid
        Private _ViewFormID As Guid
        Private _MEMBERID As Guid
        Private _MEMBERSHIPPROGRAM As String
        ''' <summary>
        ''' Kept as a raw Byte, not as the filter's DOCUMENTATIONTYPECODEVALUES enum.
        ''' </summary>
        Private _DOCUMENTATIONTYPECODE As Byte
        Private _Media_URL As String
        Private _File_Name As String
        Private _File_Field_ID As String
        Private _Documentation_type As String
        ''' <summary>
        ''' Nullable, so a row can carry no date.
        ''' </summary>
        Private _Date As Nullable(Of Date)
        Private _Type As String
        Private _Title As String
        Private _Author As String
        Private _ANNOTATIONEXISTS As Boolean
        Private _SITE As String

#Region "Properties"
        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As Guid)
                _ID = value
            End Set
        End Property
        Public Property ViewFormID() As Guid
            Get
                Return _ViewFormID
            End Get
            Set(ByVal value As Guid)
                _ViewFormID = value
            End Set
        End Property
        Public Property MEMBERID() As Guid
            Get
                Return _MEMBERID
            End Get
            Set(ByVal value As Guid)
                _MEMBERID = value
            End Set
        End Property
        Public Property MEMBERSHIPPROGRAM() As String
            Get
                Return _MEMBERSHIPPROGRAM
            End Get
            Set(ByVal value As String)
                _MEMBERSHIPPROGRAM = value
            End Set
        End Property
        Public Property DOCUMENTATIONTYPECODE() As Byte
            Get
                Return _DOCUMENTATIONTYPECODE
            End Get
            Set(ByVal value As Byte)
                _DOCUMENTATIONTYPECODE = value
            End Set
        End Property
        Public Property Media_URL() As String
            Get
                Return _Media_URL
            End Get
            Set(ByVal value As String)
                _Media_URL = value
            End Set
        End Property
        Public Property File_Name() As String
            Get
                Return _File_Name
            End Get
            Set(ByVal value As String)
                _File_Name = value
            End Set
        End Property
        Public Property File_Field_ID() As String
            Get
                Return _File_Field_ID
            End Get
            Set(ByVal value As String)
                _File_Field_ID = value
            End Set
        End Property
        Public Property Documentation_type() As String
            Get
                Return _Documentation_type
            End Get
            Set(ByVal value As String)
                _Documentation_type = value
            End Set
        End Property
        ''' <summary>
        ''' Bracketed because Date is a keyword; the constructor reaches it as Me.Date.
        ''' </summary>
        Public Property [Date]() As Nullable(Of Date)
            Get
                Return _Date
            End Get
            Set(ByVal value As Nullable(Of Date))
                _Date = value
            End Set
        End Property
        Public Property Type() As String
            Get
                Return _Type
            End Get
            Set(ByVal value As String)
                _Type = value
            End Set
        End Property
        Public Property Title() As String
            Get
                Return _Title
            End Get
            Set(ByVal value As String)
                _Title = value
            End Set
        End Property
        Public Property Author() As String
            Get
                Return _Author
            End Get
            Set(ByVal value As String)
                _Author = value
            End Set
        End Property
        Public Property ANNOTATIONEXISTS() As Boolean
            Get
                Return _ANNOTATIONEXISTS
            End Get
            Set(ByVal value As Boolean)
                _ANNOTATIONEXISTS = value
            End Set
        End Property
        Public Property SITE() As String
            Get
                Return _SITE
            End Get
            Set(ByVal value As String)
                _SITE = value
            End Set
        End Property
#End Region

#Region "Constructor"
        ''' <summary>
        ''' Leaves the Guids as Guid.Empty, the Byte as 0, the strings and the date as Nothing, and
        ''' the flag as False.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Maps the array by fixed position, from ID at index 0 to SITE at index 14. If the
        ''' server's columns change order, the properties after the change read shifted values.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            ' Runs before any column is read, using ConstituentMembershipsDocumentationList's spec
            ' Guid.
            DataListServices.ValidateDataListOutputColumnCount(14, dataListRowValues, ConstituentMembershipsDocumentationList.SpecId)

            Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            ' The first three columns are Guids: the row's own ID, the view form, and the member.
            Me.ViewFormID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
            Me.MEMBERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(2))
            Me.MEMBERSHIPPROGRAM = dataListRowValues(3)
            ' Column 4 is numeric text parsed into a Byte by DataListStringValueToByte.
            Me.DOCUMENTATIONTYPECODE = DataListUtility.DataListStringValueToByte(dataListRowValues(4))
            Me.Media_URL = dataListRowValues(5)
            Me.File_Name = dataListRowValues(6)
            Me.File_Field_ID = dataListRowValues(7)
            Me.Documentation_type = dataListRowValues(8)
            ' Column 9 is converted into the nullable Date property.
            Me.Date = DataListUtility.DataListStringValueToDate(dataListRowValues(9))
            Me.Type = dataListRowValues(10)
            Me.Title = dataListRowValues(11)
            Me.Author = dataListRowValues(12)
            ' Column 13 is converted from text into a Boolean.
            Me.ANNOTATIONEXISTS = DataListUtility.DataListStringValueToBool(dataListRowValues(13))
            ' SITE comes from index 14, the last position the constructor reads.
            Me.SITE = dataListRowValues(14)
        End Sub
#End Region

    End Class
End Namespace
