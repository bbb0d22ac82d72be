Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.WorkflowInstanceInfo

    ''' <summary>
    ''' Wrapper for the business activities of one workflow instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInstanceBusinessActivityDataList

        ''' <summary>
        ''' Spec id that CreateRequest sends; the row constructor also passes it to the column count
        ''' check.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("46b0e6c7-2a1c-4bd8-888e-01977155f5ba")

        ''' <summary>
        ''' Shared factory given to GetListRows; it maps one row's strings to a
        ''' WorkflowInstanceBusinessActivityDataListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of WorkflowInstanceBusinessActivityDataListRow) = AddressOf CreateListRow

        ''' <summary>
        ''' Private constructor; every member is shared.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Delegate target and this class's path to the row's Friend constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues() As String) As WorkflowInstanceBusinessActivityDataListRow
            Return New WorkflowInstanceBusinessActivityDataListRow(rowValues)
        End Function

        ''' <summary>
        ''' Public so a caller can adjust the request before using the request overload of GetRows.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Needs a record ID; the filter may be Nothing, and then only the record ID is set.
        ''' </summary>
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As WorkflowInstanceBusinessActivityDataListFilterData) As WorkflowInstanceBusinessActivityDataListRow()
            ' Nothing and "" throw before a request exists; whitespace is not rejected.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = WorkflowInstanceBusinessActivityDataList.CreateRequest(provider)
            ' The record context and the filter parameters are independent fields on the request,
            ' so the order of these two steps does not affect the result.
            request.ContextRecordID = recordID
            ' Parameters are set only when a filter object is given.
            If (filter IsNot Nothing) Then
                ' Becomes Nothing when both detail flags are unset, because
                ' BuildDataFormItemForFilter then returns Nothing.
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return WorkflowInstanceBusinessActivityDataList.GetRows(provider, request)
        End Function

        ''' <summary>
        ''' A request built by hand skips the recordID check, so its ContextRecordID is the caller's
        ''' responsibility.
        ''' </summary>
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As WorkflowInstanceBusinessActivityDataListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of WorkflowInstanceBusinessActivityDataListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowInstanceBusinessActivityDataListRow

        ''' <summary>
        ''' Guid.Empty until it is assigned.
        ''' </summary>
        Private _ID As System.Guid

        Public Sub New()
            MyBase.New
        End Sub

        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' Keyed by this list's SpecId and run before index 0 is read.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(0, dataListRowValues, WorkflowInstanceBusinessActivityDataList.SpecId)
            ' The first value is parsed to the row's Guid.
            _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        End Sub

        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set
                _ID = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Serializable()> _
    Public NotInheritable Class WorkflowInstanceBusinessActivityDataListFilterData

        ''' <summary>
        ''' Both flags are Nullable, so an unset flag boxes to Nothing while an explicit False
        ''' remains a value.
        ''' </summary>
        Private _INCLUDE_MEDIUM_LEVEL_DETAILS As System.Nullable(Of Boolean)
        Private _INCLUDE_LOW_LEVEL_DETAILS As System.Nullable(Of Boolean)

        Public Property INCLUDE_MEDIUM_LEVEL_DETAILS() As System.Nullable(Of Boolean)
            Get
                Return Me._INCLUDE_MEDIUM_LEVEL_DETAILS
            End Get
            Set
                Me._INCLUDE_MEDIUM_LEVEL_DETAILS = value
            End Set
        End Property

        Public Property INCLUDE_LOW_LEVEL_DETAILS() As System.Nullable(Of Boolean)
            Get
                Return Me._INCLUDE_LOW_LEVEL_DETAILS
            End Get
            Set
                Me._INCLUDE_LOW_LEVEL_DETAILS = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the form item sent as request parameters. It returns Nothing, not an empty item,
        ''' when no filter value was set.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            ' Gathers only the flags that are set.
            Dim filter As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            ' Example: with medium set to True and low unset, this line boxes True, and the
            ' low-level line below passes Nothing.
            objValue = Me.INCLUDE_MEDIUM_LEVEL_DETAILS
            filter.SetValueIfNotNull("INCLUDE_MEDIUM_LEVEL_DETAILS", objValue)
            objValue = Me.INCLUDE_LOW_LEVEL_DETAILS
            ' Because SetValueIfNotNull receives Nothing for an unset flag, that flag is the one
            ' meant to be left out of the item.
            filter.SetValueIfNotNull("INCLUDE_LOW_LEVEL_DETAILS", objValue)
            ' An empty item becomes Nothing, so the server sees no filter rather than an empty one.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If
            Return filter
        End Function

    End Class
End Namespace
