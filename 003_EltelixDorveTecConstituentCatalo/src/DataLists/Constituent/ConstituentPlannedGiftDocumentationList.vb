' Fetches the documentation entries of one data list for a context record and maps each returned
' string array to a typed row of sixteen fields. These include the gift amount, documentation
' kind, file or link details, date and site. GetRows validates the record ID, builds a request
' from the fixed spec ID and, when a filter is given, attaches the item the filter builds. It then
' hands the request and a cached row factory to DataListServices.GetListRows. The filter can
' narrow by documentation type code, title and site mode, and all three are sent as named values.
Imports System
Imports System.Runtime.CompilerServices

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.Constituent
    ''' <summary>
    ''' Exposed only through Shared members. The private constructor prevents instances, and the
    ''' spec ID and row factory are set once by the type initializer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentPlannedGiftDocumentationList
        
        ''' <summary>
        ''' Names this list in every request from CreateRequest and is also passed to the
        ''' column-count check in the row constructor.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        
        ''' <summary>
        ''' Created once so that each load reuses the same factory delegate.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentPlannedGiftDocumentationListRow)
        
        Shared Sub New()
            _specId = New Guid("{e73dca86-8bd1-4bb5-a918-ea3fcd345701}")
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
        
        ''' <summary>
        ''' Has the factory shape GetListRows calls once per returned row. It simply forwards to the
        ''' Friend row constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentPlannedGiftDocumentationListRow
            Return New ConstituentPlannedGiftDocumentationListRow(rowValues)
        End Function
        
        ''' <summary>
        ''' Only the spec ID is tied to the request here. The recordID overload of GetRows sets the
        ''' context record and parameters afterwards, and direct callers set them themselves.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        ''' <summary>
        ''' Nothing or an empty recordID throws ArgumentException before any request is built. With
        ''' a Nothing filter, Parameters keeps whatever CreateRequest gave it. Otherwise Parameters
        ''' becomes the filter's item, or Nothing when that item holds no values.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentPlannedGiftDocumentationListFilterData) As ConstituentPlannedGiftDocumentationListRow()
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
        ''' Sends the request as given, with no checks, so a caller-built request must already carry
        ''' what the list needs.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentPlannedGiftDocumentationListRow()
            Return DataListServices.GetListRows(Of ConstituentPlannedGiftDocumentationListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
    
    ''' <summary>
    ''' One typed documentation row. The Friend constructor fills it by column position from the
    ''' service's strings, and the public constructor leaves every field at its default.
    ''' </summary>
    <SerializableAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentPlannedGiftDocumentationListRow
        
        Private _ID As Guid
        Private _PLANNEDGIFTVEHICLE As String
        ''' <summary>
        ''' Decimal, so the converted amount keeps its decimal places without binary rounding.
        ''' </summary>
        Private _GIFTAMOUNT As Decimal
        Private _ViewFormID As Guid
        ''' <summary>
        ''' Stored as a Byte read from column 4. The filter's DOCUMENTATIONTYPECODEVALUES enum is a
        ''' separate type and is not converted to or from this field here.
        ''' </summary>
        Private _DocumentationTypeCode As Byte
        Private _Media_URL As String
        Private _File_Name As String
        Private _File_Field_ID As String
        Private _DOCUMENTATIONTYPE As String
        ''' <summary>
        ''' Nullable, so a row can carry no date instead of a default Date value.
        ''' </summary>
        Private _Date As Nullable(Of Date)
        Private _Type As String
        Private _Title As String
        Private _Author As String
        Private _PLANNEDGIFTID As Guid
        Private _SITES As String
        Private _BASECURRENCYID As Guid
        
        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set
                _ID = value
            End Set
        End Property
        
        Public Property PLANNEDGIFTVEHICLE() As String
            Get
                Return _PLANNEDGIFTVEHICLE
            End Get
            Set
                _PLANNEDGIFTVEHICLE = value
            End Set
        End Property
        
        Public Property GIFTAMOUNT() As Decimal
            Get
                Return _GIFTAMOUNT
            End Get
            Set
                _GIFTAMOUNT = value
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
        
        Public Property PLANNEDGIFTID() As Guid
            Get
                Return _PLANNEDGIFTID
            End Get
            Set
                _PLANNEDGIFTID = value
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
        
        Public Property BASECURRENCYID() As Guid
            Get
                Return _BASECURRENCYID
            End Get
            Set
                _BASECURRENCYID = value
            End Set
        End Property
        
        ''' <summary>
        ''' Leaves all sixteen fields at type defaults, so GIFTAMOUNT is 0 and Date has no value
        ''' until set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Passes 15 and the spec ID to the column-count check, then reads positions 0 to 15 in a
        ''' fixed order. Positions 0, 3, 13 and 15 become GUIDs, 2 becomes a Decimal, 4 becomes a
        ''' Byte and 9 becomes a nullable Date; all other positions are kept as strings. For
        ''' example, element 4 fills DocumentationTypeCode and element 9 fills Date. Columns are
        ''' matched only by index, so reordering these lines would put values into the wrong fields.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            DataListServices.ValidateDataListOutputColumnCount(15, dataListRowValues, ConstituentPlannedGiftDocumentationList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._PLANNEDGIFTVEHICLE = dataListRowValues(1)
            Me._GIFTAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
            Me._ViewFormID = DataListUtility.DataListStringValueToGuid(dataListRowValues(3))
            Me._DocumentationTypeCode = DataListUtility.DataListStringValueToByte(dataListRowValues(4))
            Me._Media_URL = dataListRowValues(5)
            Me._File_Name = dataListRowValues(6)
            Me._File_Field_ID = dataListRowValues(7)
            Me._DOCUMENTATIONTYPE = dataListRowValues(8)
            Me._Date = DataListUtility.DataListStringValueToDate(dataListRowValues(9))
            Me._Type = dataListRowValues(10)
            Me._Title = dataListRowValues(11)
            Me._Author = dataListRowValues(12)
            Me._PLANNEDGIFTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(13))
            Me._SITES = dataListRowValues(14)
            Me._BASECURRENCYID = DataListUtility.DataListStringValueToGuid(dataListRowValues(15))
        End Sub
    End Class
    
    ''' <summary>
    ''' Optional parameters for the list. SITEFILTERMODE starts at All_Sites, DOCUMENTATIONTYPECODE
    ''' starts at its first member, and TITLE starts as Nothing.
    ''' </summary>
    <SerializableAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentPlannedGiftDocumentationListFilterData
        
        ''' <summary>
        ''' Has no initializer, so a new filter starts at the enum's first member, Note. Note is
        ''' handed to the parameter item unless the caller changes it.
        ''' </summary>
        Private _DOCUMENTATIONTYPECODE As DOCUMENTATIONTYPECODEVALUES
        ''' <summary>
        ''' Starts as Nothing and is still passed to SetValueIfNotNull, which decides whether a
        ''' Nothing title is stored.
        ''' </summary>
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
        ''' Offers three values to the item in a fixed order: DOCUMENTATIONTYPECODE, TITLE and
        ''' SITEFILTERMODE. One Object variable is reused for each. The two enums arrive boxed,
        ''' while TITLE may be Nothing. If the value collection ends up Nothing or empty, Nothing is
        ''' returned so the request gets no parameter item.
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
