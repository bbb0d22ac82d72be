' A single search list that returns application user IDs. ApplicationUserSearch builds a
' SearchListLoadRequest keyed by its SpecId, and ApplicationUserSearchFilterData turns the
' criteria a caller sets into the request's Filter. Control runs from GetIDs(filter) through
' CreateRequest and BuildDataFormItemForFilter to GetIDs(request), which returns the array from
' SearchListServices. Each unset criterion is passed as Nothing. If no criterion yields a value,
' the builder returns Nothing, and that becomes the request's Filter.
Imports System.CodeDom.Compiler

Namespace SearchLists.ApplicationUser
    
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ApplicationUserSearch
		
		''' <summary>
		''' Read-only shared spec ID, which is the class's only state and keys every request from
		''' CreateRequest.
		''' </summary>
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

		Public Overloads Shared Function GetIDs(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As ApplicationUserSearchFilterData) As String()

			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
			' Skipping the assignment for a Nothing filter leaves the request exactly as
			' CreateRequest made it.
			If Not filter Is Nothing Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If

			Return GetIDs(provider, request)
		End Function

		Public Overloads Shared Function GetIDs(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest) As String()
            ' Any request can be passed in directly, for example one built by CreateRequest and
            ' then given a Filter by hand.
            Return Eltelix.DorveTec.WebAPI.SearchListServices.GetSearchResultIDs(provider, request)
        End Function
	End Class

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
    Public NotInheritable Class ApplicationUserSearchFilterData
		
		Private _LOGINNAME As String
		Private _DISPLAYNAME As String
		Private _CONSTITUENTNAME As String
		''' <summary>
		''' Nullable Boolean with three states. Unset boxes to Nothing, while False and True are
		''' both sent as values.
		''' </summary>
		Private _ISSYSADMIN As System.Nullable(Of Boolean)
		Private _CURRENCYSETID As System.Nullable(Of Guid)
		Private _EXACTMATCHONLY As System.Nullable(Of Boolean)
		Private _CUSTOMAUTHENTICATIONNAME As String
		
		Public Property LOGINNAME As String
			Get
				Return _LOGINNAME
			End Get
			Set 	
				_LOGINNAME = value		
			End Set
		End Property
		
		Public Property DISPLAYNAME As String
			Get
				Return _DISPLAYNAME
			End Get
			Set 	
				_DISPLAYNAME = value		
			End Set
		End Property
		
		Public Property CONSTITUENTNAME As String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set 	
				_CONSTITUENTNAME = value		
			End Set
		End Property
		
		Public Property ISSYSADMIN As System.Nullable(Of Boolean)
			Get
				Return _ISSYSADMIN
			End Get
			Set 	
				_ISSYSADMIN = value		
			End Set
		End Property
		
		Public Property CURRENCYSETID As System.Nullable(Of Guid)
			Get
				Return _CURRENCYSETID
			End Get
			Set 	
				_CURRENCYSETID = value		
			End Set
		End Property
		
		Public Property EXACTMATCHONLY As System.Nullable(Of Boolean)
			Get
				Return _EXACTMATCHONLY
			End Get
			Set 	
				_EXACTMATCHONLY = value		
			End Set
		End Property
		
		Public Property CUSTOMAUTHENTICATIONNAME As String
			Get
				Return _CUSTOMAUTHENTICATIONNAME
			End Get
			Set 	
				_CUSTOMAUTHENTICATIONNAME = value		
			End Set
		End Property
				
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim filter As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' The seven properties are boxed one after another into val. String properties left as
			' Nothing and Nullables without values are passed as Nothing.
			val = LOGINNAME
			filter.SetValueIfNotNull("LOGINNAME", val)
			val = DISPLAYNAME
			filter.SetValueIfNotNull("DISPLAYNAME", val)
			val = CONSTITUENTNAME
			filter.SetValueIfNotNull("CONSTITUENTNAME", val)
			val = ISSYSADMIN
			filter.SetValueIfNotNull("ISSYSADMIN", val)
			val = CURRENCYSETID
			filter.SetValueIfNotNull("CURRENCYSETID", val)
			val = EXACTMATCHONLY
			filter.SetValueIfNotNull("EXACTMATCHONLY", val)
			val = CUSTOMAUTHENTICATIONNAME
			filter.SetValueIfNotNull("CUSTOMAUTHENTICATIONNAME", val)

            ' If only LOGINNAME = "a" is set, LOGINNAME is the only non-Nothing value passed. With
            ' no property set at all, the check here yields Nothing.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If
            Return filter
        End Function
	End Class
End Namespace
