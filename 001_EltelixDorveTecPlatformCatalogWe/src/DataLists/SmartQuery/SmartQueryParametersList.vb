Option Strict Off
Option Explicit On

Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec

Namespace DataLists.SmartQuery

    ''' <summary>
    ''' The specification ID for the data list is <c>4e55fddc-3e57-43e5-bc47-b9c82f57c51a</c>.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SmartQueryParametersList

        ''' <summary>
        ''' Private because all members are Shared; no instance is ever needed.
        ''' </summary>
        Private Sub New()
            ' This ensures that no instances can be created.
        End Sub

        ''' <summary>
        ''' The specification ID for the data list is <c>4e55fddc-3e57-43e5-bc47-b9c82f57c51a</c>.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Shared and ReadOnly, so every request and column-count check here refers to the same
        ''' list.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("4e55fddc-3e57-43e5-bc47-b9c82f57c51a")

        ''' <summary>
        ''' One string per output column, in server order, becomes one SmartQueryParametersListRow.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As SmartQueryParametersListRow
            Return New SmartQueryParametersListRow(rowValues)
        End Function

        ''' <summary>
        ''' Constructs a <see cref="DataListLoadRequest" /> object that may be used to retrieve rows from the data list with specification ID of
        ''' <c>4e55fddc-3e57-43e5-bc47-b9c82f57c51a</c>.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> instance.</param>
        ''' <returns>An initialized <see cref="DataListLoadRequest" /> instance that may be used to retrieve data list rows.</returns>
        ''' <seealso cref="SmartQueryParametersList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest

            ' The request always targets this data list; callers may add context or parameters
            ' before GetRows.
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)

        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list with specification ID of <c>4e55fddc-3e57-43e5-bc47-b9c82f57c51a</c>
        ''' and returns the rows retrieved.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="recordID">The value that identifies the current record of the parent form. When a form is used to load the
        ''' data list and the data list definition specifies dependence on a parent record, <paramref name="recordID" /> is used as the
        ''' value of the context record ID property of the request. Context record IDs are used when a data list is dependent on a parent
        ''' form.</param>
        ''' <returns>Zero or more <see cref="SmartQueryParametersListRow" /> objects.</returns>
        ''' <seealso cref="SmartQueryParametersList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As SmartQueryParametersListRow()
            ' Nothing and the empty string both throw before any service call, because a parent
            ' record is required.
            If recordID Is Nothing OrElse recordID.Length = 0 Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            ' Sent unchanged; no format check is made here.
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list with specification ID of <c>4e55fddc-3e57-43e5-bc47-b9c82f57c51a</c>
        ''' and returns the rows retrieved. This method allows you more control over the parameters that are passed to the data list's
        ''' load extension. To ensure you have the correct parameters, use the
        ''' <see cref="SmartQueryParametersList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest</see> method to
        ''' create the <see cref="DataListLoadRequest" /> object used when calling this method.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="request">An initialized <see cref="DataListLoadRequest" /> object.</param>
        ''' <returns>Zero or more <see cref="SmartQueryParametersListRow" /> objects.</returns>
        ''' <seealso cref="SmartQueryParametersList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SmartQueryParametersListRow()
            ' Raw rows are turned into typed rows by _rowFactoryDelegate; a row with a mismatched
            ' column count throws during that step.
            Return DataListServices.GetListRows( _
                Of SmartQueryParametersListRow)( _
                provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Built once from CreateListRow and shared by all calls.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SmartQueryParametersListRow) = _
        AddressOf SmartQueryParametersList.CreateListRow

    End Class

    ''' <summary>
    ''' <p>
    ''' Represents the return type for the datalist <c>SmartQuery Parameters</c>,
    ''' which has the specification ID of <c>4e55fddc-3e57-43e5-bc47-b9c82f57c51a</c>.
    ''' </p>
    ''' </summary>
    <System.Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SmartQueryParametersListRow

        Public Property FIELDID() As String
            Get
                Return _FIELDID

            End Get
            Set(ByVal Value As String)

                _FIELDID = Value

            End Set
        End Property
        Private _FIELDID As String

        Public Property CAPTION() As String
            Get
                Return _CAPTION

            End Get
            Set(ByVal Value As String)

                _CAPTION = Value

            End Set
        End Property
        Private _CAPTION As String

        Public Property DATATYPE() As String
            Get
                Return _DATATYPE

            End Get
            Set(ByVal Value As String)

                _DATATYPE = Value

            End Set
        End Property
        Private _DATATYPE As String

        Public Property DESCRIPTOR() As String
            Get
                Return _DESCRIPTOR

            End Get
            Set(ByVal Value As String)

                _DESCRIPTOR = Value

            End Set
        End Property
        Private _DESCRIPTOR As String

        Public Property DESCRIPTORTYPE() As Byte
            Get
                Return _DESCRIPTORTYPE
            End Get
            Set(ByVal value As Byte)
                _DESCRIPTORTYPE = value
            End Set
        End Property
        Private _DESCRIPTORTYPE As Byte

        Public Property DESCRIPTORID() As Guid
            Get
                Return _DESCRIPTORID
            End Get
            Set(ByVal value As Guid)
                _DESCRIPTORID = value
            End Set
        End Property
        Private _DESCRIPTORID As Guid

        Public Property HIDDEN() As Boolean
            Get
                Return _HIDDEN
            End Get
            Set(ByVal value As Boolean)
                _HIDDEN = value
            End Set
        End Property
        Private _HIDDEN As Boolean

        Public Property REQUIRED() As Boolean
            Get
                Return _REQUIRED
            End Get
            Set(ByVal value As Boolean)
                _REQUIRED = value
            End Set
        End Property
        Private _REQUIRED As Boolean

        ''' <summary>
        ''' Bracketed because ReadOnly is a Visual Basic keyword; callers use it as a normal
        ''' property name.
        ''' </summary>
        Public Property [READONLY]() As Boolean
            Get
                Return _READONLY
            End Get
            Set(ByVal value As Boolean)
                _READONLY = value
            End Set
        End Property
        Private _READONLY As Boolean

        Public Property INSTALLEDPRODUCTSLIST() As String
            Get
                Return _INSTALLEDPRODUCTSLIST
            End Get
            Set(ByVal value As String)
                _INSTALLEDPRODUCTSLIST = value
            End Set
        End Property
        Private _INSTALLEDPRODUCTSLIST As String

        Public Property INSTALLED() As Boolean
            Get
                Return _INSTALLED
            End Get
            Set(ByVal value As Boolean)
                _INSTALLED = value
            End Set
        End Property
        Private _INSTALLED As Boolean

        ''' <summary>
        ''' All fields stay at their defaults (Nothing, 0, Guid.Empty, False) until assigned.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Friend, so only this assembly builds rows from raw values; the index order must match
        ''' the server's columns.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())

            MyBase.New()

            ' The count passed is the highest index read below, 10 for eleven values (0 to 10).
            ' This list has three more flag columns than the SmartField list, so its count is 10
            ' rather than 7. Update it together with the reads.
            DataListServices.ValidateDataListOutputColumnCount(10, dataListRowValues, SmartQueryParametersList.SpecId)

            ' Text columns are assigned without conversion.
            _FIELDID = dataListRowValues(0) ' FIELDID

            _CAPTION = dataListRowValues(1) ' CAPTION

            _DATATYPE = dataListRowValues(2) ' DATATYPE

            _DESCRIPTOR = dataListRowValues(3) ' DESCRIPTOR

            ' Byte and Guid columns are converted from text by DataListUtility.
            _DESCRIPTORTYPE = DataListUtility.DataListStringValueToByte(dataListRowValues(4)) ' DESCRIPTORTYPE

            _DESCRIPTORID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5)) ' DESCRIPTORID

            ' The three flags at indices 6 to 8 are each converted from text to Boolean.
            _HIDDEN = DataListUtility.DataListStringValueToBool(dataListRowValues(6)) ' HIDDEN

            _REQUIRED = DataListUtility.DataListStringValueToBool(dataListRowValues(7)) ' REQUIRED

            _READONLY = DataListUtility.DataListStringValueToBool(dataListRowValues(8)) ' READONLY

            ' Shifted to index 9 by the three flag columns before it.
            _INSTALLEDPRODUCTSLIST = dataListRowValues(9) ' INSTALLEDPRODUCTSLIST

            ' Last value, at index 10, which matches the count passed to the check.
            _INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(10)) ' INSTALLED

        End Sub

    End Class

End Namespace
