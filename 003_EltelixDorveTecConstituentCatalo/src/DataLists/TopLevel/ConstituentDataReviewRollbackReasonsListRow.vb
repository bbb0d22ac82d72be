#If Not PocketPC Then
Imports System.Collections.Generic
#End If
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports System.Security.Permissions
Imports Eltelix.DorveTec.Security
Namespace DataLists.TopLevel
	''' <summary>
	''' Rows of Constituent Data Review rollback reasons.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDataReviewRollbackReasonsList
		''' <summary>
		''' The constructor is private because the class is used only through its shared members.
		''' </summary>
		Private Sub New()
		End Sub
		
		''' <summary>
		''' Unique identifier of the <see cref="ConstituentDataReviewRollbackReasonsList"/> list.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		Private Shared ReadOnly _specId As System.Guid
		
		''' <summary>
		''' Builds one typed row from the raw string values of a single server row.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentDataReviewRollbackReasonsListRow
			Return New ConstituentDataReviewRollbackReasonsListRow(rowValues)
		End Function
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentDataReviewRollbackReasonsListRow) = AddressOf CreateListRow
		
		''' <summary>
		''' Creates an DorveTecWebService request to load <see cref="ConstituentDataReviewRollbackReasonsListRow"/> rows.
		''' </summary>
		''' <returns>
		''' The request can be passed into the web service's 
		'''   <see cref="DorveTecWebService.LoadDataList"/> method.
		''' The service call will return <see cref="ConstituentDataReviewRollbackReasonsListRow"/> objects
		'''   in its Tag property.
		''' </returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
		
		''' <summary>
		''' Returns the specified rows from this list.
		''' </summary>
		''' <returns>An array of <see cref="ConstituentDataReviewRollbackReasonsListRow"/> objects</returns>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentDataReviewRollbackReasonsListFilterData) As ConstituentDataReviewRollbackReasonsListRow()
			' A Nothing filter leaves Parameters unset. A filter whose values are all Nothing also
			' sets Parameters to Nothing.
			Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			If (Not (filter) Is Nothing) Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			Return GetRows(provider, request)
		End Function
		
		''' <summary>
		''' Returns the specified rows from this list.
		''' </summary>
		''' <returns>An array of ConstituentDataReviewRollbackReasonsListRow objects</returns>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentDataReviewRollbackReasonsListRow()
			' This overload takes a request from CreateRequest, for when the request needs more
			' than a filter object can set.
			Return DataListServices.GetListRows(Of ConstituentDataReviewRollbackReasonsListRow)(provider, _rowFactoryDelegate, request)
		End Function
		
	End Class
	''' <summary>
	''' Row data returned by the <see cref="ConstituentDataReviewRollbackReasonsList"/> list.
	''' </summary>
	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDataReviewRollbackReasonsListRow
		''' <summary>
		''' Initializes an empty instance of the <see cref="ConstituentDataReviewRollbackReasonsListRow"/> class.
		''' </summary>
		Public Sub New()
			'Does Nothing.
		End Sub
		
		''' <summary>
		''' Initializes an instance of the <see cref="ConstituentDataReviewRollbackReasonsListRow"/> class from
		'''   a raw string array containing data returned by the server.
		''' </summary>
		''' <param name="dataListRowValues">Array of raw data.</param>
		Friend Sub New(ByVal dataListRowValues As String())
			' The count passed is the last index read (0 through 3, so four values). Reads are
			' positional and must follow the server's column order.
			DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, ConstituentDataReviewRollbackReasonsList.SpecId)
			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_CODE = dataListRowValues(1)
			_DESCRIPTION = dataListRowValues(2)
			' ACTIVE is the only column converted from text; CODE and DESCRIPTION stay as sent.
			_ACTIVE = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
		End Sub
		
		''' <summary>
		''' Identifier of the rollback reason.
		''' </summary>
		Public Property ID() As System.Guid
			Get
				Return _ID
			End Get
			Set(ByVal Value As System.Guid)
				_ID = Value
			End Set
		End Property
		Private _ID As System.Guid
		
		''' <summary>
		''' Abbreviated name of the rollback reason.
		''' </summary>
		Public Property CODE() As String
			Get
				Return _CODE
			End Get
			Set(ByVal Value As String)
				_CODE = Value
			End Set
		End Property
		Private _CODE As String
		
		''' <summary>
		''' Descriptive name of the rollback reason.
		''' </summary>
		Public Property DESCRIPTION() As String
			Get
				Return _DESCRIPTION
			End Get
			Set(ByVal Value As String)
				_DESCRIPTION = Value
			End Set
		End Property
		Private _DESCRIPTION As String
		
		''' <summary>
		''' Flag indicating if the rollback reason has been previously used by the client.
		''' </summary>
		Public Property ACTIVE() As Boolean
			Get
				Return _ACTIVE
			End Get
			Set(ByVal Value As Boolean)
				_ACTIVE = Value
			End Set
		End Property
		Private _ACTIVE As Boolean
		
	End Class
	''' <summary>
	''' Filter that applies to the <see cref="ConstituentDataReviewRollbackReasonsList"/> list.
	''' </summary>
	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDataReviewRollbackReasonsListFilterData
		''' <summary>
		''' INCLUDEINACTIVE starts as False rather than Nothing, so a new filter always sends it.
		''' Set it to Nothing to leave it out of the request.
		''' </summary>
		Public Sub New()
			Me._INCLUDEINACTIVE = CType(false,System.Nullable(Of Boolean))
		End Sub
		
		''' <summary>
		''' Specifies the status of the rollback reason that needs to be displayed.
		''' </summary>
		Public Property INCLUDEINACTIVE() As System.Nullable(Of Boolean)
			Get
				Return _INCLUDEINACTIVE
			End Get
			Set(ByVal Value As System.Nullable(Of Boolean))
				_INCLUDEINACTIVE = Value
			End Set
		End Property
		Private _INCLUDEINACTIVE As System.Nullable(Of Boolean)
		
		''' <summary>
		''' Builds a data form item using entity attributes to represent the runtime parameters.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As DataFormItem = New DataFormItem
			Dim value As Object = Nothing
			' A Nullable with a value, including False, boxes to a non-Nothing Object, so it is
			' passed on.
			value = Me.INCLUDEINACTIVE
			item.SetValueIfNotNull("INCLUDEINACTIVE", value)
			' Nothing is returned only when INCLUDEINACTIVE was set to Nothing; the request then
			' has no parameters.
			If ((item.Values Is Nothing) OrElse (item.Values.Count = 0)) Then
				Return Nothing
			End If
			Return item
		End Function
	End Class
End Namespace
