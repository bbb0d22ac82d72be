Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI.SearchListServices
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.UIWidgetCatalog

#Region "Static Accessor Class"

	''' <summary>
	''' Represents a Search List for a single record type.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class UIWidgetSearch

		''' <summary>
		''' Shared and ReadOnly, so it can only be assigned at its declaration or in a Shared
		''' constructor.
		''' </summary>
		Private Shared ReadOnly _specId As Guid

		''' <summary>
		''' Private constructor: the class only groups Shared members and is never instantiated.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Gets the spec id for this type.
		''' </summary>
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Constructs a SearchListLoadRequest instance for this type.
		''' </summary>
		''' <param name="provider">DorveTecWebServiceProvider instance.</param>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As SearchListLoadRequest
			' The spec id decides which search list the request runs.
			Return CreateSearchListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Loads the search results.
		''' </summary>
		''' <param name="provider">DorveTecWebServiceProvider instance.</param>
		''' <param name="filter">UIWidgetSearchFilterData instance.</param>
		Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal filter As UIWidgetSearchFilterData) As String()
			' A fresh request per call, so a filter from one call never carries into the next.
			Dim request As SearchListLoadRequest = CreateRequest(provider)
			' With no filter object, request.Filter keeps what CreateRequest gave it. A filter
			' with every property unset assigns Nothing.
			If (Not (filter) Is Nothing) Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If
			' A literal Nothing as the second argument is ambiguous between the two overloads and
			' needs a typed cast.
			Return GetIDs(provider, request)
		End Function

		''' <summary>
		''' Loads the search results.
		''' </summary>
		''' <param name="provider">DorveTecWebServiceProvider instance.</param>
		''' <param name="request">SearchListLoadRequest instance.</param>
		Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider, ByVal request As SearchListLoadRequest) As String()
			Return GetSearchResultIDs(provider, request)
		End Function
	End Class

#End Region

#Region "Filter Class"
	<Serializable(), _
	CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class UIWidgetSearchFilterData

		Private _NAME As String
		Private _RECORDTYPEID As Guid?

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1044:PropertiesShouldNotBeWriteOnly")> _
		Public Property NAME As String
			Get
				Return _NAME
			End Get
			Set(ByVal value As String)
				_NAME = value
			End Set
		End Property
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1044:PropertiesShouldNotBeWriteOnly")> _
		Public Property RECORDTYPEID As Guid?
			Get
				Return _RECORDTYPEID
			End Get
			Set(ByVal value As Guid?)
				_RECORDTYPEID = value
			End Set
		End Property

		''' <summary>
		''' Builds DataFormItem from Filter values.
		''' Returns Nothing if no filter values are selected.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim searchFilter As DataFormItem = New DataFormItem()
			Dim val As Object = Nothing

			' Key strings are field names and do not follow property renames.
			val = NAME
			searchFilter.SetValueIfNotNull("NAME", val)

			' An unset RECORDTYPEID boxes to Nothing, not Guid.Empty.
			val = RECORDTYPEID
			searchFilter.SetValueIfNotNull("RECORDTYPEID", val)

			' Returns Nothing when no value was added.
			If searchFilter.Values Is Nothing OrElse searchFilter.Values.Count = 0 Then
				Return Nothing
			End If

			Return searchFilter
		End Function

	End Class

#End Region
End Namespace
