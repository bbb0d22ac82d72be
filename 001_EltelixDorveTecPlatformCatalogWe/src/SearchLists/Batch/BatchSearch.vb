' Three search lists for batches, batch templates and batch types. Each uses the same static
' pattern: CreateRequest builds a SearchListLoadRequest from SpecId, GetIDs(filter) attaches the
' filter's DataFormItem when a filter is given, and GetIDs(request) returns the IDs from
' SearchListServices. The filter classes differ in one way. BatchSearchFilterData starts with
' STATUSCODE set to Uncommitted and CREDITCARDPROCESSING set to False, so those two are passed to
' SetValueIfNotNull as real values even when the caller sets nothing. The template and type
' filters start empty.
Imports System.CodeDom.Compiler

Namespace SearchLists.Batch
    
	''' <summary>
	''' Static-only search class keyed by its read-only SpecId.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchSearch
		
		Private Shared ReadOnly _specId As Guid

		Private Sub New()
        End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates a search request with no filter.
		''' </summary>
		Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest
			Return Eltelix.DorveTec.WebAPI.SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
		End Function

		Public Overloads Shared Function GetIDs(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As BatchSearchFilterData) As String()

			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
			If Not filter Is Nothing Then
				' A new BatchSearchFilterData already holds two non-Nothing defaults, so it is not
				' the same as passing no filter. Pass Nothing to leave Filter as CreateRequest
				' built it.
				request.Filter = filter.BuildDataFormItemForFilter()
			End If

			Return GetIDs(provider, request)
		End Function

		Public Overloads Shared Function GetIDs(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest) As String()
            Return Eltelix.DorveTec.WebAPI.SearchListServices.GetSearchResultIDs(provider, request)
        End Function
	End Class

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
    Public NotInheritable Class BatchSearchFilterData
		
		Private _BATCHNUMBER As String
		Private _DESCRIPTION As String
		Private _CREATEDBY As String
		''' <summary>
		''' Nullable DateTime, so an unset date boxes to Nothing instead of passing
		''' DateTime.MinValue.
		''' </summary>
		Private _DATECREATED As System.Nullable(Of DateTime)
		''' <summary>
		''' A plain enum, not Nullable, starting at Uncommitted. A caller cannot clear it, only
		''' change it to another member.
		''' </summary>
		Private _STATUSCODE As STATUSCODEVALUES = STATUSCODEVALUES.Uncommitted
		Private _CATEGORY As String
		Private _BATCHTYPE As System.Nullable(Of Guid)
		Private _EFTFILECREATED As System.Nullable(Of Boolean)
		''' <summary>
		''' Nullable but initialised to False, so a new instance passes False unless the caller sets
		''' the property to Nothing.
		''' </summary>
		Private _CREDITCARDPROCESSING As System.Nullable(Of Boolean) = False
		
		Public Property BATCHNUMBER As String
			Get
				Return _BATCHNUMBER
			End Get
			Set 	
				_BATCHNUMBER = value		
			End Set
		End Property
		
		Public Property DESCRIPTION As String
			Get
				Return _DESCRIPTION
			End Get
			Set 	
				_DESCRIPTION = value		
			End Set
		End Property
		
		Public Property CREATEDBY As String
			Get
				Return _CREATEDBY
			End Get
			Set 	
				_CREATEDBY = value		
			End Set
		End Property
		
		Public Property DATECREATED As System.Nullable(Of DateTime)
			Get
				Return _DATECREATED
			End Get
			Set 	
				_DATECREATED = value		
			End Set
		End Property
		
		''' <summary>
		''' The members carry explicit values 0, 1 and 2, so the order of declaration does not
		''' decide what number each one stands for.
		''' </summary>
		Public Enum STATUSCODEVALUES
			Uncommitted = 0
            Committed = 1
            Deleted = 2
		End Enum
		
		''' <summary>
		''' Cannot hold Nothing. Any STATUSCODEVALUES member, including the default Uncommitted, is
		''' a real value.
		''' </summary>
		Public Property STATUSCODE As STATUSCODEVALUES
			Get
				Return _STATUSCODE
			End Get
			Set 	
				_STATUSCODE = value		
			End Set
		End Property
		
		Public Property CATEGORY As String
			Get
				Return _CATEGORY
			End Get
			Set 	
				_CATEGORY = value		
			End Set
		End Property
		
		Public Property BATCHTYPE As System.Nullable(Of Guid)
			Get
				Return _BATCHTYPE
			End Get
			Set 	
				_BATCHTYPE = value		
			End Set
		End Property
		
		Public Property EFTFILECREATED As System.Nullable(Of Boolean)
			Get
				Return _EFTFILECREATED
			End Get
			Set 	
				_EFTFILECREATED = value		
			End Set
		End Property
		
		Public Property CREDITCARDPROCESSING As System.Nullable(Of Boolean)
			Get
				Return _CREDITCARDPROCESSING
			End Get
			Set 	
				_CREDITCARDPROCESSING = value		
			End Set
		End Property
				
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim filter As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' Example: a new instance with only BATCHNUMBER = "B1" passes three non-Nothing values
			' (BATCHNUMBER, STATUSCODE as Uncommitted, and CREDITCARDPROCESSING as False). The
			' other six are passed as Nothing.
			val = BATCHNUMBER
			filter.SetValueIfNotNull("BATCHNUMBER", val)
			val = DESCRIPTION
			filter.SetValueIfNotNull("DESCRIPTION", val)
			val = CREATEDBY
			filter.SetValueIfNotNull("CREATEDBY", val)
			val = DATECREATED
			filter.SetValueIfNotNull("DATECREATED", val)
			' The boxed enum is never Nothing, so STATUSCODE is always passed as a value.
			val = STATUSCODE
			filter.SetValueIfNotNull("STATUSCODE", val)
			val = CATEGORY
			filter.SetValueIfNotNull("CATEGORY", val)
			val = BATCHTYPE
			filter.SetValueIfNotNull("BATCHTYPE", val)
			val = EFTFILECREATED
			filter.SetValueIfNotNull("EFTFILECREATED", val)
			' Passed as False by default. Only setting the property to Nothing passes Nothing
			' here.
			val = CREDITCARDPROCESSING
			filter.SetValueIfNotNull("CREDITCARDPROCESSING", val)

            ' For this class, val for STATUSCODE is never Nothing, so whether Nothing comes back
            ' depends on what SetValueIfNotNull stored.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If
            Return filter
        End Function
	End Class
	
	''' <summary>
	''' Same pattern as BatchSearch, paired with BatchTemplateSearchFilterData and keyed by its own
	''' SpecId.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchTemplateSearch
		
		Private Shared ReadOnly _specId As Guid

		Private Sub New()
        End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates a search request with no filter.
		''' </summary>
		Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest
			Return Eltelix.DorveTec.WebAPI.SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
		End Function

		Public Overloads Shared Function GetIDs(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As BatchTemplateSearchFilterData) As String()

			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
			If Not filter Is Nothing Then
				' Both template criteria start as Nothing, so a new filter object with nothing set
				' writes Nothing into Filter.
				request.Filter = filter.BuildDataFormItemForFilter()
			End If

			Return GetIDs(provider, request)
		End Function

		Public Overloads Shared Function GetIDs(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest) As String()
            Return Eltelix.DorveTec.WebAPI.SearchListServices.GetSearchResultIDs(provider, request)
        End Function
	End Class

	''' <summary>
	''' Two optional String criteria with no defaults. A new instance contributes no values.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
    Public NotInheritable Class BatchTemplateSearchFilterData
		
		Private _NAME As String
		Private _DESCRIPTION As String
		
		Public Property NAME As String
			Get
				Return _NAME
			End Get
			Set 	
				_NAME = value		
			End Set
		End Property
		
		Public Property DESCRIPTION As String
			Get
				Return _DESCRIPTION
			End Get
			Set 	
				_DESCRIPTION = value		
			End Set
		End Property
				
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim filter As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' Each String is passed as it stands, so only a Nothing value is passed as Nothing,
			' not an empty string.
			val = NAME
			filter.SetValueIfNotNull("NAME", val)
			val = DESCRIPTION
			filter.SetValueIfNotNull("DESCRIPTION", val)

            ' Setting neither NAME nor DESCRIPTION yields Nothing here.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If
            Return filter
        End Function
	End Class
	
	''' <summary>
	''' Same pattern again, keyed by its own SpecId and paired with BatchTypeSearchFilterData.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchTypeSearch
		
		Private Shared ReadOnly _specId As Guid

		Private Sub New()
        End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates a search request with no filter.
		''' </summary>
		Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest
			Return Eltelix.DorveTec.WebAPI.SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
		End Function

		Public Overloads Shared Function GetIDs(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As BatchTypeSearchFilterData) As String()

			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
			If Not filter Is Nothing Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If

			Return GetIDs(provider, request)
		End Function

		Public Overloads Shared Function GetIDs(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest) As String()
            Return Eltelix.DorveTec.WebAPI.SearchListServices.GetSearchResultIDs(provider, request)
        End Function
	End Class

	''' <summary>
	''' The same two String criteria as the template filter, with no defaults.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
    Public NotInheritable Class BatchTypeSearchFilterData
		
		Private _NAME As String
		Private _DESCRIPTION As String
		
		Public Property NAME As String
			Get
				Return _NAME
			End Get
			Set 	
				_NAME = value		
			End Set
		End Property
		
		Public Property DESCRIPTION As String
			Get
				Return _DESCRIPTION
			End Get
			Set 	
				_DESCRIPTION = value		
			End Set
		End Property
				
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim filter As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' NAME and DESCRIPTION are passed in this order. Each is passed as Nothing when unset.
			val = NAME
			filter.SetValueIfNotNull("NAME", val)
			val = DESCRIPTION
			filter.SetValueIfNotNull("DESCRIPTION", val)

            ' The result is Nothing when neither criterion produced a value.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If
            Return filter
        End Function
	End Class	
End Namespace
