' Loads one data list of completed interactions for a context record and converts each row of
' strings into a typed object. Each object holds an ID, an optional date, type text, details and a
' type code. The list takes no filter. GetRows only checks the record ID, builds a request from
' the fixed spec ID, and sets the context record. The request and a cached row factory then go to
' DataListServices.GetListRows, which calls the factory once per returned row.
Imports System
Imports System.Runtime.CompilerServices

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.Constituent
    ''' <summary>
    ''' Offers only Shared members. A private constructor blocks instances, and the type initializer
    ''' sets the spec ID and factory delegate once before either is read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentRecentCompletedInteractionDatalist
        
        Private Shared ReadOnly _specId As Guid
        
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentRecentCompletedInteractionDatalistRow)
        
        Shared Sub New()
            _specId = New Guid("{6b0da19d-3f47-41f8-a4ff-99229ab159a8}")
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
        
        Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentRecentCompletedInteractionDatalistRow
            Return New ConstituentRecentCompletedInteractionDatalistRow(rowValues)
        End Function
        
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        ''' <summary>
        ''' Nothing or an empty recordID throws ArgumentException before any service call. No filter
        ''' parameter exists for this list, so the request carries only the spec ID and context
        ''' record. A caller who needs more builds it with CreateRequest and uses the other
        ''' overload.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentRecentCompletedInteractionDatalistRow()
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function
        
        ''' <summary>
        ''' Forwards the request unchanged with the cached factory and does no validation of its
        ''' own.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentRecentCompletedInteractionDatalistRow()
            Return DataListServices.GetListRows(Of ConstituentRecentCompletedInteractionDatalistRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
    
    ''' <summary>
    ''' One typed interaction row. It is filled by position in the Friend constructor, or left at
    ''' defaults by the public constructor.
    ''' </summary>
    <SerializableAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentRecentCompletedInteractionDatalistRow
        
        Private _ID As Guid
        ''' <summary>
        ''' Nullable, so an interaction row can have no date rather than a default Date value.
        ''' </summary>
        Private _DATE As Nullable(Of Date)
        Private _TYPE As String
        Private _DETAILS As String
        Private _TYPECODE As Byte
        
        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set
                _ID = value
            End Set
        End Property
        
        Public Property [DATE]() As Nullable(Of Date)
            Get
                Return _DATE
            End Get
            Set
                _DATE = value
            End Set
        End Property
        
        Public Property TYPE() As String
            Get
                Return _TYPE
            End Get
            Set
                _TYPE = value
            End Set
        End Property
        
        Public Property DETAILS() As String
            Get
                Return _DETAILS
            End Get
            Set
                _DETAILS = value
            End Set
        End Property
        
        Public Property TYPECODE() As Byte
            Get
                Return _TYPECODE
            End Get
            Set
                _TYPECODE = value
            End Set
        End Property
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Passes 4 and the spec ID to the column-count check, then reads positions 0 to 4. ID is
        ''' converted to a GUID, DATE to a nullable Date, TYPE and DETAILS stay as text, and
        ''' TYPECODE is converted to a Byte. Values are matched only by index, so changing the order
        ''' of these lines would misassign columns.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ConstituentRecentCompletedInteractionDatalist.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._DATE = DataListUtility.DataListStringValueToDate(dataListRowValues(1))
            Me._TYPE = dataListRowValues(2)
            Me._DETAILS = dataListRowValues(3)
            Me._TYPECODE = DataListUtility.DataListStringValueToByte(dataListRowValues(4))
        End Sub
    End Class
End Namespace
