' Lists the parameters of one business process record and converts each raw string row into a
' BusinessProcessParametersListRow describing one field: caption, data type, descriptor details
' and the hidden, required, read-only and installed flags. GetRows with a record ID rejects a null
' or empty ID, builds a request through CreateRequest, sets ContextRecordID and passes it to the
' request overload. That overload calls DataListServices.GetListRows with the shared factory. The
' factory calls the Friend row constructor, which converts positions 0 to 10 in a fixed order.
Option Strict Off
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.BusinessProcess
    ''' <summary>
    ''' Holds only shared members; the private constructor prevents instances.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BusinessProcessParametersList
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("{56fa3c6e-2bf5-4ccf-9b1b-8032454e65eb}")
        ''' <summary>
        ''' A single delegate, reused across calls, that connects GetListRows to the Friend row
        ''' constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As WebAPI.DataListRowFactoryDelegate(Of BusinessProcessParametersListRow) = AddressOf CreateListRow

        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return BusinessProcessParametersList._specId
            End Get
        End Property

        Private Shared Function CreateListRow(ByVal rowValues As String()) As BusinessProcessParametersListRow
            Return New BusinessProcessParametersListRow(rowValues)
        End Function

        ''' <summary>
        ''' Returns a request bound to this list's SpecId. Further options can be set on it before
        ''' it is passed to the request overload.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataListLoadRequest
            Return WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As BusinessProcessParametersListRow()
            ' Null or "" throws ArgumentException before a request is built. An ID made only of
            ' spaces passes.
            If String.IsNullOrEmpty(recordID) Then Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            Dim request As WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Sends the request unchanged, so a request built by the caller must set ContextRecordID
        ''' itself.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataListLoadRequest) As BusinessProcessParametersListRow()
            Return WebAPI.DataListServices.GetListRows(Of BusinessProcessParametersListRow)(provider, BusinessProcessParametersList._rowFactoryDelegate, request)
        End Function

    End Class

    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BusinessProcessParametersListRow
        Private _FIELDID As String
        Private _CAPTION As String
        Private _DATATYPE As String
        Private _DESCRIPTOR As String
        ''' <summary>
        ''' A Byte holds only 0 to 255. It is read from position 4, next to DESCRIPTORID in position
        ''' 5.
        ''' </summary>
        Private _DESCRIPTORTYPE As Byte
        Private _DESCRIPTORID As System.Guid
        Private _HIDDEN As Boolean
        Private _REQUIRED As Boolean
        Private _READONLY As Boolean
        ''' <summary>
        ''' Kept as one raw string from position 9; it is not split into separate product entries
        ''' here.
        ''' </summary>
        Private _INSTALLEDPRODUCTSLIST As String
        Private _INSTALLED As Boolean

        Public Property FIELDID() As String
            Get
                Return _FIELDID
            End Get
            Set(ByVal value As String)
                _FIELDID = value
            End Set
        End Property

        Public Property CAPTION() As String
            Get
                Return _CAPTION
            End Get
            Set(ByVal value As String)
                _CAPTION = value
            End Set
        End Property

        Public Property DATATYPE() As String
            Get
                Return _DATATYPE
            End Get
            Set(ByVal value As String)
                _DATATYPE = value
            End Set
        End Property

        Public Property DESCRIPTOR() As String
            Get
                Return _DESCRIPTOR
            End Get
            Set(ByVal value As String)
                _DESCRIPTOR = value
            End Set
        End Property

        Public Property DESCRIPTORTYPE() As Byte
            Get
                Return _DESCRIPTORTYPE
            End Get
            Set(ByVal value As Byte)
                _DESCRIPTORTYPE = value
            End Set
        End Property

        Public Property DESCRIPTORID() As System.Guid
            Get
                Return _DESCRIPTORID
            End Get
            Set(ByVal value As System.Guid)
                _DESCRIPTORID = value
            End Set
        End Property

        Public Property HIDDEN() As Boolean
            Get
                Return _HIDDEN
            End Get
            Set(ByVal value As Boolean)
                _HIDDEN = value
            End Set
        End Property

        Public Property REQUIRED() As Boolean
            Get
                Return _REQUIRED
            End Get
            Set(ByVal value As Boolean)
                _REQUIRED = value
            End Set
        End Property

        ''' <summary>
        ''' The name is in brackets because ReadOnly is a reserved word in Visual Basic; the
        ''' brackets let the property keep the name READONLY.
        ''' </summary>
        Public Property [READONLY]() As Boolean
            Get
                Return _READONLY
            End Get
            Set(ByVal value As Boolean)
                _READONLY = value
            End Set
        End Property

        Public Property INSTALLEDPRODUCTSLIST() As String
            Get
                Return _INSTALLEDPRODUCTSLIST
            End Get
            Set(ByVal value As String)
                _INSTALLEDPRODUCTSLIST = value
            End Set
        End Property

        Public Property INSTALLED() As Boolean
            Get
                Return _INSTALLED
            End Get
            Set(ByVal value As Boolean)
                _INSTALLED = value
            End Set
        End Property


        ''' <summary>
        ''' Leaves all fields at their defaults, with every flag False, for rows built by hand.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The mapping is position 0 FIELDID, 1 CAPTION, 2 DATATYPE, 3 DESCRIPTOR, 4
        ''' DESCRIPTORTYPE, 5 DESCRIPTORID, 6 HIDDEN, 7 REQUIRED, 8 READONLY, 9
        ''' INSTALLEDPRODUCTSLIST and 10 INSTALLED. The array needs at least 11 elements, or reading
        ''' index 10 raises IndexOutOfRangeException.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            MyBase.New()
            ' Runs before any field is assigned, so a failed check leaves the caller with no row.
            WebAPI.DataListServices.ValidateDataListOutputColumnCount(10, dataListRowValues, BusinessProcessParametersList.SpecId)
            Me._FIELDID = dataListRowValues(0)
            Me._CAPTION = dataListRowValues(1)
            Me._DATATYPE = dataListRowValues(2)
            Me._DESCRIPTOR = dataListRowValues(3)
            ' From here on, the typed columns go through DataListUtility converters, which decide
            ' how empty or malformed values are treated. The string columns between them are
            ' stored as received.
            Me._DESCRIPTORTYPE = DataListUtility.DataListStringValueToByte(dataListRowValues(4))
            Me._DESCRIPTORID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5))
            Me._HIDDEN = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
            Me._REQUIRED = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
            Me._READONLY = DataListUtility.DataListStringValueToBool(dataListRowValues(8))
            Me._INSTALLEDPRODUCTSLIST = dataListRowValues(9)
            Me._INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(10))

        End Sub

    End Class

End Namespace
