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
	''' Generates a formatted constituent name.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentFormattedNameDataList
		''' <summary>
		''' The constructor is private because the class is used only through its shared members.
		''' </summary>
		Private Sub New()
		End Sub
		
		''' <summary>
		''' Unique identifier of the <see cref="ConstituentFormattedNameDataList"/> list.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		Private Shared ReadOnly _specId As System.Guid
		
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentFormattedNameDataListRow
			Return New ConstituentFormattedNameDataListRow(rowValues)
		End Function
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentFormattedNameDataListRow) = AddressOf CreateListRow
		
		''' <summary>
		''' Creates an DorveTecWebService request to load <see cref="ConstituentFormattedNameDataListRow"/> rows.
		''' </summary>
		''' <returns>
		''' The request can be passed into the web service's 
		'''   <see cref="DorveTecWebService.LoadDataList"/> method.
		''' The service call will return <see cref="ConstituentFormattedNameDataListRow"/> objects
		'''   in its Tag property.
		''' </returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
		
		''' <summary>
		''' Returns the specified rows from this list.
		''' </summary>
		''' <returns>An array of <see cref="ConstituentFormattedNameDataListRow"/> objects</returns>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentFormattedNameDataListFilterData) As ConstituentFormattedNameDataListRow()
			Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			' Without a filter, or with NAMEFORMATFUNCTIONID left at Nothing, Parameters ends up
			' unset or Nothing.
			If (Not (filter) Is Nothing) Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			Return GetRows(provider, request)
		End Function
		
		''' <summary>
		''' Returns the specified rows from this list.
		''' </summary>
		''' <returns>An array of ConstituentFormattedNameDataListRow objects</returns>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentFormattedNameDataListRow()
			Return DataListServices.GetListRows(Of ConstituentFormattedNameDataListRow)(provider, _rowFactoryDelegate, request)
		End Function
		
	End Class
	''' <summary>
	''' Row data returned by the <see cref="ConstituentFormattedNameDataList"/> list.
	''' </summary>
	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentFormattedNameDataListRow
		''' <summary>
		''' Initializes an empty instance of the <see cref="ConstituentFormattedNameDataListRow"/> class.
		''' </summary>
		Public Sub New()
			'Does Nothing.
		End Sub
		
		''' <summary>
		''' Initializes an instance of the <see cref="ConstituentFormattedNameDataListRow"/> class from
		'''   a raw string array containing data returned by the server.
		''' </summary>
		''' <param name="dataListRowValues">Array of raw data.</param>
		Friend Sub New(ByVal dataListRowValues As String())
			' The count passed is the last index read, which is 0 for the single column.
			DataListServices.ValidateDataListOutputColumnCount(0, dataListRowValues, ConstituentFormattedNameDataList.SpecId)
			' The formatted name is stored exactly as the server returned it.
			_FORMATTEDNAME = dataListRowValues(0)
		End Sub
		
		Public Property FORMATTEDNAME() As String
			Get
				Return _FORMATTEDNAME
			End Get
			Set(ByVal Value As String)
				_FORMATTEDNAME = Value
			End Set
		End Property
		Private _FORMATTEDNAME As String
		
	End Class
	''' <summary>
	''' Filter that applies to the <see cref="ConstituentFormattedNameDataList"/> list.
	''' </summary>
	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentFormattedNameDataListFilterData
		''' <summary>
		''' NAMEFORMATFUNCTIONID is the only filter value. Leaving it at Nothing makes
		''' BuildDataFormItemForFilter return Nothing.
		''' </summary>
		Public Property NAMEFORMATFUNCTIONID() As System.Nullable(Of System.Guid)
			Get
				Return _NAMEFORMATFUNCTIONID
			End Get
			Set(ByVal Value As System.Nullable(Of System.Guid))
				_NAMEFORMATFUNCTIONID = Value
			End Set
		End Property
		Private _NAMEFORMATFUNCTIONID As System.Nullable(Of System.Guid)
		
		''' <summary>
		''' Builds a data form item using entity attributes to represent the runtime parameters.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As DataFormItem = New DataFormItem
			Dim value As Object = Nothing
			value = Me.NAMEFORMATFUNCTIONID
			item.SetValueIfNotNull("NAMEFORMATFUNCTIONID", value)
			' Nothing here means the request is sent with no parameters, the same as passing no
			' filter.
			If ((item.Values Is Nothing) OrElse (item.Values.Count = 0)) Then
				Return Nothing
			End If
			Return item
		End Function
	End Class
End Namespace
