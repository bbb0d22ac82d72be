Option Strict Off
Option Explicit On

Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec

Namespace DataLists.Task

    ''' <summary>
    ''' The specification ID for the data list is <c>6b3a4ec0-4d7d-4704-83d2-07c6d0d4ad89</c>.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class TaskReferencedFeaturesList

        ''' <summary>
        ''' Private because every member is Shared.
        ''' </summary>
        Private Sub New()
            ' This ensures that no instances can be created.
        End Sub

        ''' <summary>
        ''' The specification ID for the data list is <c>6b3a4ec0-4d7d-4704-83d2-07c6d0d4ad89</c>.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Shared and ReadOnly; requests and column-count checks both use it.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("6b3a4ec0-4d7d-4704-83d2-07c6d0d4ad89")

        ''' <summary>
        ''' One raw row, one string per column in server order, becomes one
        ''' TaskReferencedFeaturesListRow.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As TaskReferencedFeaturesListRow
            Return New TaskReferencedFeaturesListRow(rowValues)
        End Function

        ''' <summary>
        ''' Constructs a <see cref="DataListLoadRequest" /> object that may be used to retrieve rows from the data list with specification ID of
        ''' <c>6b3a4ec0-4d7d-4704-83d2-07c6d0d4ad89</c>.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> instance.</param>
        ''' <returns>An initialized <see cref="DataListLoadRequest" /> instance that may be used to retrieve data list rows.</returns>
        ''' <seealso cref="TaskReferencedFeaturesList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest

            ' The request always targets this list; callers may add context or parameters before
            ' GetRows.
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)

        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list with specification ID of <c>6b3a4ec0-4d7d-4704-83d2-07c6d0d4ad89</c>
        ''' and returns the rows retrieved.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="recordID">The value that identifies the current record of the parent form. When a form is used to load the
        ''' data list and the data list definition specifies dependence on a parent record, <paramref name="recordID" /> is used as the
        ''' value of the context record ID property of the request. Context record IDs are used when a data list is dependent on a parent
        ''' form.</param>
        ''' <returns>Zero or more <see cref="TaskReferencedFeaturesListRow" /> objects.</returns>
        ''' <seealso cref="TaskReferencedFeaturesList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As TaskReferencedFeaturesListRow()
            ' Nothing and the empty string are rejected up front because this list is loaded for a
            ' parent record.
            If recordID Is Nothing OrElse recordID.Length = 0 Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            ' Sent unchanged; no format check is made on the ID here.
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list with specification ID of <c>6b3a4ec0-4d7d-4704-83d2-07c6d0d4ad89</c>
        ''' and returns the rows retrieved. This method allows you more control over the parameters that are passed to the data list's
        ''' load extension. To ensure you have the correct parameters, use the
        ''' <see cref="TaskReferencedFeaturesList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest</see> method to
        ''' create the <see cref="DataListLoadRequest" /> object used when calling this method.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="request">An initialized <see cref="DataListLoadRequest" /> object.</param>
        ''' <returns>Zero or more <see cref="TaskReferencedFeaturesListRow" /> objects.</returns>
        ''' <seealso cref="TaskReferencedFeaturesList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As TaskReferencedFeaturesListRow()
            ' Raw rows are converted by _rowFactoryDelegate; a row with a mismatched column count
            ' throws during conversion.
            Return DataListServices.GetListRows( _
                Of TaskReferencedFeaturesListRow)( _
                provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Created once and reused by every GetRows call.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of TaskReferencedFeaturesListRow) = _
        AddressOf TaskReferencedFeaturesList.CreateListRow

    End Class

    ''' <summary>
    ''' <p>
    ''' Represents the return type for the datalist <c>Task Referenced Features</c>,
    ''' which has the specification ID of <c>6b3a4ec0-4d7d-4704-83d2-07c6d0d4ad89</c>.
    ''' </p>
    ''' </summary>
    <System.Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class TaskReferencedFeaturesListRow

        Public Property ITEMTYPE() As Integer
            Get
                Return _ITEMTYPE
            End Get
            Set(ByVal value As Integer)
                _ITEMTYPE = value
            End Set
        End Property
        Private _ITEMTYPE As Integer

        Public Property ITEMID() As Guid
            Get
                Return _ITEMID
            End Get
            Set(ByVal value As Guid)
                _ITEMID = value
            End Set
        End Property
        Private _ITEMID As Guid

        Public Property ITEMTYPENAME() As String
            Get
                Return _ITEMTYPENAME
            End Get
            Set(ByVal value As String)
                _ITEMTYPENAME = value
            End Set
        End Property
        Private _ITEMTYPENAME As String

        Public Property ITEMNAME() As String
            Get
                Return _ITEMNAME
            End Get
            Set(ByVal value As String)
                _ITEMNAME = value
            End Set
        End Property
        Private _ITEMNAME As String

        Public Property ITEMIMAGEKEY() As String
            Get
                Return _ITEMIMAGEKEY
            End Get
            Set(ByVal value As String)
                _ITEMIMAGEKEY = value
            End Set
        End Property
        Private _ITEMIMAGEKEY As String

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
        ''' Fields default to 0, Guid.Empty, Nothing and False until assigned.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Friend, so only this assembly builds rows from raw values; the indices follow the
        ''' server's column order.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())

            MyBase.New()

            ' The count passed is the highest index read below, 5 for six values (0 to 5). Change
            ' both together when columns change.
            DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, TaskReferencedFeaturesList.SpecId)

            ' In this list the type comes before the ID, unlike the workflow activities list.
            _ITEMTYPE = DataListUtility.DataListStringValueToInt(dataListRowValues(0)) ' ITEMTYPE

            _ITEMID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1)) ' ITEMID

            ' The three name and key columns are text and are assigned without conversion.
            _ITEMTYPENAME = dataListRowValues(2) ' ITEMTYPENAME

            _ITEMNAME = dataListRowValues(3) ' ITEMNAME

            _ITEMIMAGEKEY = dataListRowValues(4) ' ITEMIMAGEKEY

            ' Last value, at index 5, which matches the count above.
            _INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(5)) ' INSTALLED

        End Sub

    End Class

End Namespace
