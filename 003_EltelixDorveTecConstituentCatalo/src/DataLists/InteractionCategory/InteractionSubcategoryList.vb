' Loads subcategory rows for one context record from a server-side data list, with an optional
' include-inactive filter. InteractionSubcategoryList validates the record ID, builds a request
' bound to its spec ID and sets the filter's DataFormItem as Parameters. It passes the request
' with a shared factory delegate to DataListServices.GetListRows. The row's Friend constructor
' converts the ID, active flag and sequence from strings through DataListUtility.
Imports System
Imports System.Collections.Generic
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace DataLists.InteractionCategory

''' <summary>
''' The private constructor and Shared members make this a call-only class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionSubcategoryList
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Spec ID that CreateRequest binds to each request for this list.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("0deab7ab-c1d3-4cd1-9979-127af5b9b2f3")

    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of InteractionSubcategoryListRow) = New DataListRowFactoryDelegate(Of InteractionSubcategoryListRow)(AddressOf CreateListRow)

    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    Private Shared Function CreateListRow(ByVal rowValues As String()) As InteractionSubcategoryListRow
        Return New InteractionSubcategoryListRow(rowValues)
    End Function

    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
        Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' A null or empty record ID throws ArgumentException; Nothing as the filter sends no
    ''' parameters.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As InteractionSubcategoryListFilterData) As InteractionSubcategoryListRow()
        If String.IsNullOrEmpty(recordID) Then
            Throw New ArgumentException("recordID is required for this datalist.", "recordID")
        End If
        Dim request As DataListLoadRequest = CreateRequest(provider)
        request.ContextRecordID = recordID
        ' Parameters are set only for a non-Nothing filter, and a Nothing result from
        ' BuildDataFormItemForFilter is assigned as is.
        If Not filter Is Nothing Then
            request.Parameters = filter.BuildDataFormItemForFilter
        End If
        Return GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Both paths end here; a request passed in directly gets no record ID check.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As InteractionSubcategoryListRow()
        Return DataListServices.GetListRows(Of InteractionSubcategoryListRow)(provider, _rowFactoryDelegate, request)
    End Function
End Class

''' <summary>
''' Row with a Guid ID, a name, an active flag and an integer sequence.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionSubcategoryListRow
    Private _ID As Guid
    Public Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Private _NAME As String
    Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal value As String)
            _NAME = value
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable, so the row always holds True or False after conversion.
    ''' </summary>
    Private _ISACTIVE As Boolean
    Public Property ISACTIVE() As Boolean
        Get
            Return _ISACTIVE
        End Get
        Set(ByVal value As Boolean)
            _ISACTIVE = value
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable Integer, so every row carries a sequence number.
    ''' </summary>
    Private _SEQUENCE As Integer
    Public Property SEQUENCE() As Integer
        Get
            Return _SEQUENCE
        End Get
        Set(ByVal value As Integer)
            _SEQUENCE = value
        End Set
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Reads positions 0 through 3, so four entries are needed or indexing throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues As String())
        DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, InteractionSubcategoryList.SpecId)
        _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        _NAME = dataListRowValues(1)
        ' Position 2 becomes a Boolean and position 3 an Integer; position 1 is copied as a
        ' string.
        _ISACTIVE = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
        _SEQUENCE = DataListUtility.DataListStringValueToInt(dataListRowValues(3))

    End Sub
End Class

''' <summary>
''' Allows the setting of filter parameters which will filter the rows
''' returned by the <see cref="InteractionSubcategoryList"/> data list.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionSubcategoryListFilterData
    ''' <summary>
    ''' The auto-property initializer makes a new filter default to True. The caller can set False,
    ''' or Nothing to leave the value out.
    ''' </summary>
    Public Property INCLUDEINACTIVE() As Nullable(Of Boolean) = True

    ''' <summary>
    ''' Builds the Parameters item from INCLUDEINACTIVE alone, returning Nothing when no value was
    ''' added.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem
        Dim filterItem As New DataFormItem
        Dim val As Object = Nothing
        ' A Nullable with no value boxes to Nothing, while True or False box to a Boolean object.
        val = INCLUDEINACTIVE
        filterItem.SetValueIfNotNull("INCLUDEINACTIVE", val)
        ' Returns Nothing rather than an empty item, and GetRows assigns that result to
        ' request.Parameters.
        If filterItem.Values Is Nothing OrElse filterItem.Values.Count = 0 Then Return Nothing
        Return filterItem
    End Function

End Class
End Namespace
