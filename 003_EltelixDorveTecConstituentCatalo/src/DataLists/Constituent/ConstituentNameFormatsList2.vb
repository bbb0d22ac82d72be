' Loads the rows of one server-side data list for a context record and turns each returned array
' of strings into a typed row. The list is named by a fixed spec GUID. A caller can call GetRows
' with a record ID and an optional filter. Or it can build a request with CreateRequest, adjust
' it, and pass it to the request overload of GetRows. Both paths end in
' DataListServices.GetListRows, which receives the cached factory delegate that builds one
' ConstituentNameFormatsList2Row per string array. The filter class turns its site filter mode
' into a DataFormItem that becomes the request's parameters.
Imports System
Imports System.Runtime.CompilerServices

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.Constituent
    ''' <summary>
    ''' Used only through Shared members. The private constructor blocks instances, and all state
    ''' lives in the two Shared ReadOnly fields set once in the type initializer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentNameFormatsList2
        
        ''' <summary>
        ''' Identifies this list to the service. It is used by every request built in CreateRequest
        ''' and is also handed to the column-count check in the row constructor.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        
        ''' <summary>
        ''' Bound once so that every GetRows call reuses the same delegate instead of binding
        ''' CreateListRow again.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentNameFormatsList2Row)
        
        ''' <summary>
        ''' The type initializer runs before the first use of any Shared member, so SpecId and the
        ''' delegate are set by the time GetRows or the row constructor reads them.
        ''' </summary>
        Shared Sub New()
            _specId = New Guid("{629B47A3-AC7F-4367-9DAA-9AA40C6F3D07}")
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
        ''' Has the shape GetListRows expects for its row factory. It only forwards to the Friend
        ''' row constructor, which code outside the assembly cannot call directly.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentNameFormatsList2Row
            Return New ConstituentNameFormatsList2Row(rowValues)
        End Function
        
        ''' <summary>
        ''' The returned request names this list but has no context record or parameters set by this
        ''' method. The request overload of GetRows does not check for them.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        ''' <summary>
        ''' Rejects Nothing or an empty recordID with ArgumentException before any service call. It
        ''' then sets the context record and attaches filter parameters. A Nothing filter leaves
        ''' Parameters as CreateRequest returned it. A filter whose item ends up with no values sets
        ''' Parameters to Nothing.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentNameFormatsList2FilterData) As ConstituentNameFormatsList2Row()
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
        ''' Does no validation of its own. The request goes to GetListRows unchanged, together with
        ''' the provider and the cached factory, and that call's array is returned as is.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentNameFormatsList2Row()
            Return DataListServices.GetListRows(Of ConstituentNameFormatsList2Row)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
    
    ''' <summary>
    ''' One typed row of the list. The Friend constructor fills it by position from the service's
    ''' strings; the public constructor leaves it at defaults for callers that build rows by hand.
    ''' </summary>
    <SerializableAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentNameFormatsList2Row
        
        Private _Name As String
        Private _Type As String
        Private _Sequence As Integer
        Private _Primary_addressee As Boolean
        Private _Primary_salutation As Boolean
        Private _ID As Guid
        Private _SITENAME As String
        Private _NAMEFORMATFUNCTIONID As Guid
        Private _NAMEFORMATTYPECODEID As Guid
        
        Public Property Name() As String
            Get
                Return _Name
            End Get
            Set
                _Name = value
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
        
        Public Property Sequence() As Integer
            Get
                Return _Sequence
            End Get
            Set
                _Sequence = value
            End Set
        End Property
        
        Public Property Primary_addressee() As Boolean
            Get
                Return _Primary_addressee
            End Get
            Set
                _Primary_addressee = value
            End Set
        End Property
        
        Public Property Primary_salutation() As Boolean
            Get
                Return _Primary_salutation
            End Get
            Set
                _Primary_salutation = value
            End Set
        End Property
        
        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set
                _ID = value
            End Set
        End Property
        
        Public Property SITENAME() As String
            Get
                Return _SITENAME
            End Get
            Set
                _SITENAME = value
            End Set
        End Property
        
        Public Property NAMEFORMATFUNCTIONID() As Guid
            Get
                Return _NAMEFORMATFUNCTIONID
            End Get
            Set
                _NAMEFORMATFUNCTIONID = value
            End Set
        End Property
        
        Public Property NAMEFORMATTYPECODEID() As Guid
            Get
                Return _NAMEFORMATTYPECODEID
            End Get
            Set
                _NAMEFORMATTYPECODEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' Every field keeps its type's default value until a property is set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Passes 8 and the spec ID to the shared column-count check before any element is read. It
        ''' then copies positions 0 to 8 in order. Name, Type and SITENAME stay as text, Sequence
        ''' goes through the integer converter, the two primary flags go through the boolean
        ''' converter, and the three ID columns go through the GUID converter. Columns are matched
        ''' only by position, so reordering these lines would assign values to the wrong fields.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            DataListServices.ValidateDataListOutputColumnCount(8, dataListRowValues, ConstituentNameFormatsList2.SpecId)
            Me._Name = dataListRowValues(0)
            Me._Type = dataListRowValues(1)
            Me._Sequence = DataListUtility.DataListStringValueToInt(dataListRowValues(2))
            Me._Primary_addressee = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
            Me._Primary_salutation = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5))
            Me._SITENAME = dataListRowValues(6)
            Me._NAMEFORMATFUNCTIONID = DataListUtility.DataListStringValueToGuid(dataListRowValues(7))
            Me._NAMEFORMATTYPECODEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(8))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the list's optional parameters. The only one is SITEFILTERMODE, which a new instance
    ''' sets to All_Sites.
    ''' </summary>
    <SerializableAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentNameFormatsList2FilterData
        
        Private _SITEFILTERMODE As SITEFILTERMODEVALUES
        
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
        
        Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
            Get
                Return _SITEFILTERMODE
            End Get
            Set
                _SITEFILTERMODE = value
            End Set
        End Property
        
        ''' <summary>
        ''' Builds the item sent as request.Parameters. The mode is boxed into an Object and stored
        ''' under the key SITEFILTERMODE through SetValueIfNotNull. If the resulting value
        ''' collection is Nothing or empty, Nothing is returned instead, so the request carries no
        ''' parameter item at all rather than an empty one.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim retVal As DataFormItem = New DataFormItem
            Dim value As Object = Nothing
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
