Option Strict Off
Option Explicit On

Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec

Namespace DataLists.SmartField

    ''' <summary>
    ''' The specification ID for the data list is <c>f2443dc0-b851-4d54-aed3-64d5e4ab3470</c>.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SmartFieldParametersList

        ''' <summary>
        ''' Private because every member is Shared; the class only groups the spec ID, the request
        ''' builder and the row readers.
        ''' </summary>
        Private Sub New()
            ' This ensures that no instances can be created.
        End Sub

        ''' <summary>
        ''' The specification ID for the data list is <c>f2443dc0-b851-4d54-aed3-64d5e4ab3470</c>.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Shared and ReadOnly, so requests and column-count checks always name this one data list.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("f2443dc0-b851-4d54-aed3-64d5e4ab3470")

        ''' <summary>
        ''' Matches the row factory delegate: one string per output column, in server order, becomes
        ''' one typed row.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As SmartFieldParametersListRow
            Return New SmartFieldParametersListRow(rowValues)
        End Function

        ''' <summary>
        ''' Constructs a <see cref="DataListLoadRequest" /> object that may be used to retrieve rows from the data list with specification ID of
        ''' <c>f2443dc0-b851-4d54-aed3-64d5e4ab3470</c>.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> instance.</param>
        ''' <returns>An initialized <see cref="DataListLoadRequest" /> instance that may be used to retrieve data list rows.</returns>
        ''' <seealso cref="SmartFieldParametersList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest

            ' Requests from this class always target this data list; set context or parameters on
            ' the result before calling GetRows.
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)

        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list with specification ID of <c>f2443dc0-b851-4d54-aed3-64d5e4ab3470</c>
        ''' and returns the rows retrieved.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="recordID">The value that identifies the current record of the parent form. When a form is used to load the
        ''' data list and the data list definition specifies dependence on a parent record, <paramref name="recordID" /> is used as the
        ''' value of the context record ID property of the request. Context record IDs are used when a data list is dependent on a parent
        ''' form.</param>
        ''' <returns>Zero or more <see cref="SmartFieldParametersListRow" /> objects.</returns>
        ''' <seealso cref="SmartFieldParametersList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As SmartFieldParametersListRow()
            ' Nothing and the empty string are both rejected up front, since this list needs a
            ' parent record as context.
            If recordID Is Nothing OrElse recordID.Length = 0 Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            ' Passed through unchanged; this code does no format check on the ID.
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list with specification ID of <c>f2443dc0-b851-4d54-aed3-64d5e4ab3470</c>
        ''' and returns the rows retrieved. This method allows you more control over the parameters that are passed to the data list's
        ''' load extension. To ensure you have the correct parameters, use the
        ''' <see cref="SmartFieldParametersList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest</see> method to
        ''' create the <see cref="DataListLoadRequest" /> object used when calling this method.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="request">An initialized <see cref="DataListLoadRequest" /> object.</param>
        ''' <returns>Zero or more <see cref="SmartFieldParametersListRow" /> objects.</returns>
        ''' <seealso cref="SmartFieldParametersList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SmartFieldParametersListRow()
            ' Every raw row is converted by _rowFactoryDelegate, so a row with the wrong column
            ' count throws during conversion.
            Return DataListServices.GetListRows( _
                Of SmartFieldParametersListRow)( _
                provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Created once from CreateListRow and reused by every GetRows call.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SmartFieldParametersListRow) = _
        AddressOf SmartFieldParametersList.CreateListRow

    End Class

    ''' <summary>
    ''' <p>
    ''' Represents the return type for the datalist <c>SmartField Parameters</c>,
    ''' which has the specification ID of <c>f2443dc0-b851-4d54-aed3-64d5e4ab3470</c>.
    ''' </p>
    ''' </summary>
    <System.Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SmartFieldParametersListRow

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
        ''' Fields keep their defaults (Nothing, 0, Guid.Empty, False) until set by hand.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Friend, so rows are built from raw values only inside this assembly; indices follow the
        ''' server's column order.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())

            MyBase.New()

            ' The count passed is the highest index read below, 7 for eight values. Change both
            ' together when the column set changes. Validation happens before any index is
            ' touched.
            DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, SmartFieldParametersList.SpecId)

            ' Text columns are stored as returned; the others are converted by DataListUtility.
            _FIELDID = dataListRowValues(0) ' FIELDID

            _CAPTION = dataListRowValues(1) ' CAPTION

            _DATATYPE = dataListRowValues(2) ' DATATYPE

            _DESCRIPTOR = dataListRowValues(3) ' DESCRIPTOR

            ' Byte column, converted from its text value.
            _DESCRIPTORTYPE = DataListUtility.DataListStringValueToByte(dataListRowValues(4)) ' DESCRIPTORTYPE

            _DESCRIPTORID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5)) ' DESCRIPTORID

            _INSTALLEDPRODUCTSLIST = dataListRowValues(6) ' INSTALLEDPRODUCTSLIST

            ' Eighth value, at index 7, which matches the count passed above.
            _INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(7)) ' INSTALLED

        End Sub

    End Class

End Namespace
