' Fetches the prospect plan documentation entries of one data list for a context record and maps
' each row of strings to a typed object. Each object has fourteen fields: plan name and ID,
' documentation kind, file or link details, date, author and sites. GetRows requires a record ID
' and builds a request from the fixed spec ID. It attaches an optional filter's parameter item and
' passes the request with a cached row factory to DataListServices.GetListRows. The filter narrows
' by documentation type code, title and site mode, sending each as a named value.
Imports System
Imports System.Runtime.CompilerServices

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.Constituent
    ''' <summary>
    ''' Offers only Shared members. The private constructor prevents instances, and the type
    ''' initializer sets the spec ID and factory delegate once.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProspectPlanDocumentationList
        
        ''' <summary>
        ''' Sent with each request from CreateRequest and passed to the column-count check in the
        ''' row constructor.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        
        ''' <summary>
        ''' Bound once in the type initializer and reused by every load.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProspectPlanDocumentationListRow)
        
        ''' <summary>
        ''' Runs before any Shared member is first used, so neither field is read unset.
        ''' </summary>
        Shared Sub New()
            _specId = New Guid("{c0b032ed-bfe2-41da-808a-346e83f72c5b}")
            _rowFactoryDelegate = AddressOf CreateListRow
        End Sub
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        
        Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProspectPlanDocumentationListRow
            Return New ConstituentProspectPlanDocumentationListRow(rowValues)
        End Function
        
        ''' <summary>
        ''' Returns a request tied only to the spec ID. Context record and parameters are added
        ''' afterwards by the recordID overload or by the caller.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        ''' <summary>
        ''' Nothing or an empty recordID throws ArgumentException before any service call. A Nothing
        ''' filter leaves Parameters as created. Otherwise Parameters is the filter's item, or
        ''' Nothing when the filter produced no values.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentProspectPlanDocumentationListFilterData) As ConstituentProspectPlanDocumentationListRow()
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            If (Not (filter) Is Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return GetRows(provider, request)
        End Function
        
        ''' <summary>
        ''' Passes the request straight to GetListRows with no validation, together with the cached
        ''' factory.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProspectPlanDocumentationListRow()
            Return DataListServices.GetListRows(Of ConstituentProspectPlanDocumentationListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
    
    ''' <summary>
    ''' One typed documentation row. Fields come from the service's strings by position in the
    ''' Friend constructor, or stay at defaults with the public constructor.
    ''' </summary>
    <SerializableAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProspectPlanDocumentationListRow
        
        Private _ID As Guid
        Private _PROSPECTPLAN As String
        Private _ViewFormID As Guid
        ''' <summary>
        ''' Read from column 3 as a Byte. It is not converted to or from the filter's
        ''' DOCUMENTATIONTYPECODEVALUES enum anywhere in this file.
        ''' </summary>
        Private _DocumentationTypeCode As Byte
        Private _Media_URL As String
        Private _File_Name As String
        Private _File_Field_ID As String
        Private _DOCUMENTATIONTYPE As String
        ''' <summary>
        ''' Nullable, so a row can have no date rather than a default Date value.
        ''' </summary>
        Private _Date As Nullable(Of Date)
        Private _Type As String
        Private _Title As String
        Private _Author As String
        Private _PROSPECTPLANID As Guid
        Private _SITES As String
        
        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set
                _ID = value
            End Set
        End Property
        
        Public Property PROSPECTPLAN() As String
            Get
                Return _PROSPECTPLAN
            End Get
            Set
                _PROSPECTPLAN = value
            End Set
        End Property
        
        Public Property ViewFormID() As Guid
            Get
                Return _ViewFormID
            End Get
            Set
                _ViewFormID = value
            End Set
        End Property
        
        Public Property DocumentationTypeCode() As Byte
            Get
                Return _DocumentationTypeCode
            End Get
            Set
                _DocumentationTypeCode = value
            End Set
        End Property
        
        Public Property Media_URL() As String
            Get
                Return _Media_URL
            End Get
            Set
                _Media_URL = value
            End Set
        End Property
        
        Public Property File_Name() As String
            Get
                Return _File_Name
            End Get
            Set
                _File_Name = value
            End Set
        End Property
        
        Public Property File_Field_ID() As String
            Get
                Return _File_Field_ID
            End Get
            Set
                _File_Field_ID = value
            End Set
        End Property
        
        Public Property DOCUMENTATIONTYPE() As String
            Get
                Return _DOCUMENTATIONTYPE
            End Get
            Set
                _DOCUMENTATIONTYPE = value
            End Set
        End Property
        
        Public Property [Date]() As Nullable(Of Date)
            Get
                Return _Date
            End Get
            Set
                _Date = value
            End Set
        End Property
        
        Public Property Type() As String
            Get
                Return _Type
            End Get
            Set
                _Type = value
            End Set
        End Property
        
        Public Property Title() As String
            Get
                Return _Title
            End Get
            Set
                _Title = value
            End Set
        End Property
        
        Public Property Author() As String
            Get
                Return _Author
            End Get
            Set
                _Author = value
            End Set
        End Property
        
        Public Property PROSPECTPLANID() As Guid
            Get
                Return _PROSPECTPLANID
            End Get
            Set
                _PROSPECTPLANID = value
            End Set
        End Property
        
        Public Property SITES() As String
            Get
                Return _SITES
            End Get
            Set
                _SITES = value
            End Set
        End Property
        
        ''' <summary>
        ''' Leaves all fourteen fields at their type defaults.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Passes 13 and the spec ID to the column-count check, then reads positions 0 to 13.
        ''' Positions 0, 2 and 12 become GUIDs, 3 becomes a Byte and 8 becomes a nullable Date, and
        ''' the rest stay as text. Compared with ConstituentPlannedGiftDocumentationListRow there is
        ''' no amount or currency column, so, for example, Date is element 8 here instead of 9.
        ''' Columns are matched only by index, so reordering these lines would misassign values.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            DataListServices.ValidateDataListOutputColumnCount(13, dataListRowValues, ConstituentProspectPlanDocumentationList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._PROSPECTPLAN = dataListRowValues(1)
            Me._ViewFormID = DataListUtility.DataListStringValueToGuid(dataListRowValues(2))
            Me._DocumentationTypeCode = DataListUtility.DataListStringValueToByte(dataListRowValues(3))
            Me._Media_URL = dataListRowValues(4)
            Me._File_Name = dataListRowValues(5)
            Me._File_Field_ID = dataListRowValues(6)
            Me._DOCUMENTATIONTYPE = dataListRowValues(7)
            Me._Date = DataListUtility.DataListStringValueToDate(dataListRowValues(8))
            Me._Type = dataListRowValues(9)
            Me._Title = dataListRowValues(10)
            Me._Author = dataListRowValues(11)
            Me._PROSPECTPLANID = DataListUtility.DataListStringValueToGuid(dataListRowValues(12))
            Me._SITES = dataListRowValues(13)
        End Sub
    End Class
    
    ''' <summary>
    ''' Optional parameters for the list. A new filter has SITEFILTERMODE set to All_Sites,
    ''' DOCUMENTATIONTYPECODE at its first member and TITLE as Nothing.
    ''' </summary>
    <SerializableAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProspectPlanDocumentationListFilterData
        
        ''' <summary>
        ''' Has no initializer, so it defaults to Note, the enum's first member, and Note is what
        ''' BuildDataFormItemForFilter hands on unless the caller changes it.
        ''' </summary>
        Private _DOCUMENTATIONTYPECODE As DOCUMENTATIONTYPECODEVALUES
        Private _TITLE As String
        Private _SITEFILTERMODE As SITEFILTERMODEVALUES
        
        Public Enum DOCUMENTATIONTYPECODEVALUES
            
            Note
            
            Link
            
            Attachment
        End Enum
        
        Public Enum SITEFILTERMODEVALUES
            
            All_Sites
            
            My_Site
            
            My_SiteS_Branch
            
            Selected_Sites
        End Enum
        
        ''' <summary>
        ''' Only the site mode is set explicitly. The other two fields keep the defaults the
        ''' language gives them.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me._SITEFILTERMODE = SITEFILTERMODEVALUES.All_Sites
        End Sub
        
        Public Property DOCUMENTATIONTYPECODE() As DOCUMENTATIONTYPECODEVALUES
            Get
                Return _DOCUMENTATIONTYPECODE
            End Get
            Set
                _DOCUMENTATIONTYPECODE = value
            End Set
        End Property
        
        Public Property TITLE() As String
            Get
                Return _TITLE
            End Get
            Set
                _TITLE = value
            End Set
        End Property
        
        Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
            Get
                Return _SITEFILTERMODE
            End Get
            Set
                _SITEFILTERMODE = value
            End Set
        End Property
        
        ''' <summary>
        ''' Adds DOCUMENTATIONTYPECODE, TITLE and SITEFILTERMODE in that order through
        ''' SetValueIfNotNull, reusing one Object variable. TITLE may be Nothing; the enums are
        ''' boxed. If the value collection is Nothing or empty, Nothing is returned so the request
        ''' carries no parameter item.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim retVal As DataFormItem = New DataFormItem
            Dim value As Object = Nothing
            value = _DOCUMENTATIONTYPECODE
            retVal.SetValueIfNotNull("DOCUMENTATIONTYPECODE", value)
            value = _TITLE
            retVal.SetValueIfNotNull("TITLE", value)
            value = _SITEFILTERMODE
            retVal.SetValueIfNotNull("SITEFILTERMODE", value)
            If ((retVal.Values Is Nothing)  _
                        OrElse (retVal.Values.Count = 0)) Then
                Return Nothing
            Else
                Return retVal
            End If
        End Function
    End Class
End Namespace
