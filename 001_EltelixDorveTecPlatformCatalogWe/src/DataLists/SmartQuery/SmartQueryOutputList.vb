Option Strict Off
Option Explicit On

Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec

Namespace DataLists.SmartQuery

    ''' <summary>
    ''' The specification ID for the data list is <c>843edb13-4a49-4e05-966b-0d67c1fc7f17</c>.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SmartQueryOutputList

        ''' <summary>
        ''' Private because every member is Shared.
        ''' </summary>
        Private Sub New()
            ' This ensures that no instances can be created.
        End Sub

        ''' <summary>
        ''' The specification ID for the data list is <c>843edb13-4a49-4e05-966b-0d67c1fc7f17</c>.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Shared and ReadOnly; both the request and the column-count check use this value.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("843edb13-4a49-4e05-966b-0d67c1fc7f17")

        ''' <summary>
        ''' Turns one raw row, one string per column in server order, into a
        ''' SmartQueryOutputListRow.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As SmartQueryOutputListRow
            Return New SmartQueryOutputListRow(rowValues)
        End Function

        ''' <summary>
        ''' Constructs a <see cref="DataListLoadRequest" /> object that may be used to retrieve rows from the data list with specification ID of
        ''' <c>843edb13-4a49-4e05-966b-0d67c1fc7f17</c>.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> instance.</param>
        ''' <returns>An initialized <see cref="DataListLoadRequest" /> instance that may be used to retrieve data list rows.</returns>
        ''' <seealso cref="SmartQueryOutputList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest

            ' The request always targets this list; set context or parameters on it before calling
            ' GetRows if needed.
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)

        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list with specification ID of <c>843edb13-4a49-4e05-966b-0d67c1fc7f17</c>
        ''' and returns the rows retrieved.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="recordID">The value that identifies the current record of the parent form. When a form is used to load the
        ''' data list and the data list definition specifies dependence on a parent record, <paramref name="recordID" /> is used as the
        ''' value of the context record ID property of the request. Context record IDs are used when a data list is dependent on a parent
        ''' form.</param>
        ''' <returns>Zero or more <see cref="SmartQueryOutputListRow" /> objects.</returns>
        ''' <seealso cref="SmartQueryOutputList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As SmartQueryOutputListRow()
            ' Nothing and the empty string are both refused, since this list is loaded for a
            ' parent record.
            If recordID Is Nothing OrElse recordID.Length = 0 Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            ' Sent as given; no format check is made here.
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list with specification ID of <c>843edb13-4a49-4e05-966b-0d67c1fc7f17</c>
        ''' and returns the rows retrieved. This method allows you more control over the parameters that are passed to the data list's
        ''' load extension. To ensure you have the correct parameters, use the
        ''' <see cref="SmartQueryOutputList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest</see> method to
        ''' create the <see cref="DataListLoadRequest" /> object used when calling this method.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="request">An initialized <see cref="DataListLoadRequest" /> object.</param>
        ''' <returns>Zero or more <see cref="SmartQueryOutputListRow" /> objects.</returns>
        ''' <seealso cref="SmartQueryOutputList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SmartQueryOutputListRow()
            ' Each raw row is passed through _rowFactoryDelegate; a row with the wrong column
            ' count throws there.
            Return DataListServices.GetListRows( _
                Of SmartQueryOutputListRow)( _
                provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Created once and reused by every GetRows call.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SmartQueryOutputListRow) = _
        AddressOf SmartQueryOutputList.CreateListRow

    End Class

    ''' <summary>
    ''' <p>
    ''' Represents the return type for the datalist <c>SmartQuery Output</c>,
    ''' which has the specification ID of <c>843edb13-4a49-4e05-966b-0d67c1fc7f17</c>.
    ''' </p>
    ''' </summary>
    <System.Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SmartQueryOutputListRow

        Public Property NAME() As String
            Get
                Return _NAME

            End Get
            Set(ByVal Value As String)

                _NAME = Value

            End Set
        End Property
        Private _NAME As String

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

        Public Property HIDDEN() As Boolean
            Get
                Return _HIDDEN
            End Get
            Set(ByVal value As Boolean)
                _HIDDEN = value
            End Set
        End Property
        Private _HIDDEN As Boolean

        ''' <summary>
        ''' Fields default to Nothing and False until set.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Friend, so only this assembly builds rows from raw values; the indices follow the
        ''' server's column order.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())

            MyBase.New()

            ' The count passed is the highest index read below, 3 for four values (0 to 3). Change
            ' both together if the columns change.
            DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, SmartQueryOutputList.SpecId)

            ' The three text columns are stored as returned.
            _NAME = dataListRowValues(0) ' NAME

            _CAPTION = dataListRowValues(1) ' CAPTION

            _DATATYPE = dataListRowValues(2) ' DATATYPE

            ' Only converted column: text to Boolean, at index 3, which matches the count above.
            _HIDDEN = DataListUtility.DataListStringValueToBool(dataListRowValues(3)) ' HIDDEN

        End Sub

    End Class

End Namespace
