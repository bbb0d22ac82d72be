' Loads rows of a server-side data list, fixed by one spec ID, for a single context record and
' maps each returned string array into a typed row object. ConstituentInteractionDocumentationList
' builds a DataListLoadRequest from the provider and sets ContextRecordID. It can also attach
' parameters built by ConstituentInteractionDocumentationListFilterData. It then passes the
' request to DataListServices.GetListRows together with a shared row factory delegate. That
' delegate calls the row's Friend constructor, which reads values by position and converts the
' GUID, byte and date columns through DataListUtility. The column order in that constructor must
' therefore match the order in which the list returns its columns.
Imports System
Imports System.Collections.Generic
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace DataLists.ConstituentInteraction

''' <summary>
''' The class only serves calls: the private constructor stops instances, and every member is
''' Shared.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionDocumentationList
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Spec ID that CreateRequest binds to every request; InteractionDocumentationList uses the
    ''' same Guid value.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("88b1e986-d822-45ad-9a77-c63c45400f50")

    ''' <summary>
    ''' Built once for the class and handed to GetListRows, so rows can be created through
    ''' CreateListRow without exposing the Friend row constructor.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentInteractionDocumentationListRow) = New DataListRowFactoryDelegate(Of ConstituentInteractionDocumentationListRow)(AddressOf CreateListRow)

    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Target of the row factory delegate; all count checking and column parsing happen in the
    ''' row's Friend constructor.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentInteractionDocumentationListRow
        Return New ConstituentInteractionDocumentationListRow(rowValues)
    End Function

    ''' <summary>
    ''' Returns a new request bound to this list's spec ID; callers may set ContextRecordID and
    ''' Parameters on it before passing it to the request overload of GetRows.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
        Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' A null or empty record ID throws ArgumentException before CreateRequest is called; otherwise
    ''' it becomes the request's ContextRecordID.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentInteractionDocumentationListRow()
        If String.IsNullOrEmpty(recordID) Then
            Throw New ArgumentException("recordID is required for this datalist.", "recordID")
        End If
        Dim request As DataListLoadRequest = CreateRequest(provider)
        request.ContextRecordID = recordID
        Return GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Works like the record-only overload, but a Nothing filter leaves Parameters untouched. The
    ''' result of BuildDataFormItemForFilter is assigned as returned, even when that result is
    ''' Nothing.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentInteractionDocumentationListFilterData) As ConstituentInteractionDocumentationListRow()
        If String.IsNullOrEmpty(recordID) Then
            Throw New ArgumentException("recordID is required for this datalist.", "recordID")
        End If
        Dim request As DataListLoadRequest = CreateRequest(provider)
        request.ContextRecordID = recordID
        If filter IsNot Nothing Then
            request.Parameters = filter.BuildDataFormItemForFilter()
        End If
        Return GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Every other overload ends here; a request passed in directly gets no record ID check.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentInteractionDocumentationListRow()
        Return DataListServices.GetListRows(Of ConstituentInteractionDocumentationListRow)(provider, _rowFactoryDelegate, request)
    End Function
End Class

''' <summary>
''' A row built by hand uses the public constructor and setters, while rows from the service come
''' through the Friend constructor.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionDocumentationListRow
    Private _ID As Guid
    Public Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Private _ViewFormID As Guid
    Public Property ViewFormID() As Guid
        Get
            Return _ViewFormID
        End Get
        Set(ByVal value As Guid)
            _ViewFormID = value
        End Set
    End Property

    Private _DocumentationTypeCode As Byte
    Public Property DocumentationTypeCode() As Byte
        Get
            Return _DocumentationTypeCode
        End Get
        Set(ByVal value As Byte)
            _DocumentationTypeCode = value
        End Set
    End Property

    Private _Media_URL As String
    Public Property Media_URL() As String
        Get
            Return _Media_URL
        End Get
        Set(ByVal value As String)
            _Media_URL = value
        End Set
    End Property

    Private _File_Name As String
    Public Property File_Name() As String
        Get
            Return _File_Name
        End Get
        Set(ByVal value As String)
            _File_Name = value
        End Set
    End Property

    Private _File_Field_ID As String
    Public Property File_Field_ID() As String
        Get
            Return _File_Field_ID
        End Get
        Set(ByVal value As String)
            _File_Field_ID = value
        End Set
    End Property

    Private _Documentation_type As String
    Public Property Documentation_type() As String
        Get
            Return _Documentation_type
        End Get
        Set(ByVal value As String)
            _Documentation_type = value
        End Set
    End Property

    Private _Date As Nullable(Of DateTime)
    Public Property [Date]() As Nullable(Of DateTime)
        Get
            Return _Date
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            _Date = value
        End Set
    End Property

    Private _Type As String
    Public Property [Type]() As String
        Get
            Return _Type
        End Get
        Set(ByVal value As String)
            _Type = value
        End Set
    End Property

    Private _Title As String
    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal value As String)
            _Title = value
        End Set
    End Property

    Private _Author As String
    Public Property Author() As String
        Get
            Return _Author
        End Get
        Set(ByVal value As String)
            _Author = value
        End Set
    End Property

    Private _Entered_by As String
    Public Property Entered_by() As String
        Get
            Return _Entered_by
        End Get
        Set(ByVal value As String)
            _Entered_by = value
        End Set
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Reads positions 0 through 11, so dataListRowValues needs at least twelve entries or indexing
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
        ' The count check runs before any position is read or converted.
        DataListServices.ValidateDataListOutputColumnCount(11, dataListRowValues, ConstituentInteractionDocumentationList.SpecId)
        _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        _ViewFormID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
        ' Kept as a raw Byte; it is not cast to DOCUMENTATIONTYPECODEVALUES here.
        _DocumentationTypeCode = DataListUtility.DataListStringValueToByte(dataListRowValues(2))
        ' Positions 3 through 6 and 8 through 11 are copied as strings with no conversion or
        ' trimming.
        _Media_URL = dataListRowValues(3)
        _File_Name = dataListRowValues(4)
        _File_Field_ID = dataListRowValues(5)
        _Documentation_type = dataListRowValues(6)
        ' Stored as Nullable(Of DateTime), so a row can hold no date at all.
        _Date = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
        _Type = dataListRowValues(8)
        _Title = dataListRowValues(9)
        _Author = dataListRowValues(10)
        _Entered_by = dataListRowValues(11)

    End Sub
End Class

''' <summary>
''' Allows the setting of filter parameters which will filter the rows
''' returned by the <see cref="ConstituentInteractionDocumentationList"/> data list.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionDocumentationListFilterData
    ''' <summary>
    ''' A non-nullable enum, so an instance whose property was never set holds Note (0), not
    ''' Nothing.
    ''' </summary>
    Public Property DOCUMENTATIONTYPECODE() As ConstituentInteractionDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES

    ''' <summary>
    ''' Nothing unless the caller sets a title.
    ''' </summary>
    Public Property TITLE() As String

    ''' <summary>
    ''' Builds the Parameters item for GetRows. Each property is boxed into val and offered under
    ''' its parameter name, and an item left with no values turns into Nothing.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem
        Dim filterItem As New DataFormItem
        Dim val As Object = Nothing
        ' Boxing a non-nullable enum never gives Nothing, so this property is offered on every
        ' call, as Note (0) when never set.
        val = DOCUMENTATIONTYPECODE
        filterItem.SetValueIfNotNull("DOCUMENTATIONTYPECODE", val)
        val = TITLE
        filterItem.SetValueIfNotNull("TITLE", val)
        ' Returns Nothing instead of an empty item when Values is missing or empty, so GetRows
        ' then assigns Nothing to request.Parameters.
        If filterItem.Values Is Nothing OrElse filterItem.Values.Count = 0 Then Return Nothing
        Return filterItem
    End Function

#Region "Value Enums"

    ''' <summary>
    ''' Choices for the DOCUMENTATIONTYPECODE filter; the property's default is the member with
    ''' value 0, Note.
    ''' </summary>
    Public Enum DOCUMENTATIONTYPECODEVALUES

        Note = 0
        Link = 1
        Attachment = 2
    End Enum

#End Region

End Class
End Namespace
