' Two search lists, each made of a static search class keyed by SpecId and a serializable filter
' class whose properties hold optional criteria. GetIDs with a filter first gets a
' SearchListLoadRequest from CreateRequest. If a filter is given, it replaces the request's Filter
' with the DataFormItem from BuildDataFormItemForFilter. It then calls the request overload, which
' returns the matching IDs from SearchListServices as a string array. Unset properties reach
' SetValueIfNotNull as Nothing. When the built item holds no values, the builder returns Nothing
' instead, so the request's Filter becomes Nothing.
Imports System.CodeDom.Compiler

Namespace SearchLists.AdHocQuery
    
	''' <summary>
	''' Static-only class. Its one piece of state is the read-only SpecId used by every request it
	''' creates.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AdHocQuerySearch
		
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
			' The request carries no filter criteria, so callers can set Filter or other fields
			' before passing it to the request overload of GetIDs.
			Return Eltelix.DorveTec.WebAPI.SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
		End Function

		Public Overloads Shared Function GetIDs(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As AdHocQuerySearchFilterData) As String()

			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
			' A Nothing filter skips the assignment and leaves Filter as CreateRequest returned
			' it. A filter with no properties set instead assigns Nothing, because
			' BuildDataFormItemForFilter returns Nothing in that case.
			If Not filter Is Nothing Then
				request.Filter = filter.BuildDataFormItemForFilter()
			End If

			Return GetIDs(provider, request)
		End Function

		Public Overloads Shared Function GetIDs(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest) As String()
            ' Returns the result of SearchListServices unchanged. This overload sends whatever
            ' request it is given and does not check which spec built it.
            Return Eltelix.DorveTec.WebAPI.SearchListServices.GetSearchResultIDs(provider, request)
        End Function
	End Class

	''' <summary>
	''' Every field starts as Nothing, so a new instance contributes no values until a property is
	''' set.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
    Public NotInheritable Class AdHocQuerySearchFilterData
		
		Private _NAME As String
		''' <summary>
		''' Nullable, so an unset value can be told apart from a real Guid. An unset value boxes to
		''' Nothing when it is assigned to val below.
		''' </summary>
		Private _RECORDTYPEID As System.Nullable(Of Guid)
		Private _EXACTMATCHONLY As System.Nullable(Of Boolean)
		Private _RECORDTYPES As String
		Private _QUERYVIEWCATALOGIDS As String
		
		Public Property NAME As String
			Get
				Return _NAME
			End Get
			Set 	
				_NAME = value		
			End Set
		End Property
		
		Public Property RECORDTYPEID As System.Nullable(Of Guid)
			Get
				Return _RECORDTYPEID
			End Get
			Set 	
				_RECORDTYPEID = value		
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
		
		Public Property RECORDTYPES As String
			Get
				Return _RECORDTYPES
			End Get
			Set 	
				_RECORDTYPES = value		
			End Set
		End Property
		
		Public Property QUERYVIEWCATALOGIDS As String
			Get
				Return _QUERYVIEWCATALOGIDS
			End Get
			Set 	
				_QUERYVIEWCATALOGIDS = value		
			End Set
		End Property
				
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim filter As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' Each property is boxed into the Object val. A Nothing String and a Nullable with no
			' value both become Nothing, while set values such as False or an empty string do not.
			val = NAME
			filter.SetValueIfNotNull("NAME", val)
			val = RECORDTYPEID
			' Example: with only NAME = "x" and EXACTMATCHONLY = False set, those two keys get
			' non-Nothing values, while RECORDTYPEID, RECORDTYPES and QUERYVIEWCATALOGIDS are
			' passed as Nothing.
			filter.SetValueIfNotNull("RECORDTYPEID", val)
			val = EXACTMATCHONLY
			filter.SetValueIfNotNull("EXACTMATCHONLY", val)
			val = RECORDTYPES
			filter.SetValueIfNotNull("RECORDTYPES", val)
			val = QUERYVIEWCATALOGIDS
			filter.SetValueIfNotNull("QUERYVIEWCATALOGIDS", val)

            ' The Nothing check guards against Values never having been created. In either case,
            ' an item with no values is reported as Nothing, and GetIDs then assigns that to
            ' request.Filter.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If
            Return filter
        End Function
	End Class
	
	''' <summary>
	''' Same pattern as AdHocQuerySearch, keyed by its own SpecId and paired with
	''' QueryTreeViewFieldFinderSearchFilterData.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class QueryTreeViewFieldFinderSearch
		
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

		Public Overloads Shared Function GetIDs(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, filter As QueryTreeViewFieldFinderSearchFilterData) As String()

			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = CreateRequest(provider)
			If Not filter Is Nothing Then
				' The same rules apply as above: a Nothing filter leaves Filter untouched, and a
				' filter with nothing set writes Nothing into it.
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
    Public NotInheritable Class QueryTreeViewFieldFinderSearchFilterData
		
		Private _SEARCHSTRING As String
		Private _NODEPATH As String
		''' <summary>
		''' Nullable Integer, so 0 is a real value that gets sent and is distinct from leaving the
		''' property unset.
		''' </summary>
		Private _DIRECTION As System.Nullable(Of Integer)
		Private _MAXTREELEVEL As System.Nullable(Of Integer)
		
		Public Property SEARCHSTRING As String
			Get
				Return _SEARCHSTRING
			End Get
			Set 	
				_SEARCHSTRING = value		
			End Set
		End Property
		
		Public Property NODEPATH As String
			Get
				Return _NODEPATH
			End Get
			Set 	
				_NODEPATH = value		
			End Set
		End Property
		
		Public Property DIRECTION As System.Nullable(Of Integer)
			Get
				Return _DIRECTION
			End Get
			Set 	
				_DIRECTION = value		
			End Set
		End Property
		
		Public Property MAXTREELEVEL As System.Nullable(Of Integer)
			Get
				Return _MAXTREELEVEL
			End Get
			Set 	
				_MAXTREELEVEL = value		
			End Set
		End Property
				
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim filter As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			val = SEARCHSTRING
			filter.SetValueIfNotNull("SEARCHSTRING", val)
			val = NODEPATH
			filter.SetValueIfNotNull("NODEPATH", val)
			' A DIRECTION or MAXTREELEVEL without a value boxes to Nothing. A set value, including
			' 0, does not.
			val = DIRECTION
			filter.SetValueIfNotNull("DIRECTION", val)
			val = MAXTREELEVEL
			filter.SetValueIfNotNull("MAXTREELEVEL", val)

            ' Returns Nothing when none of the four criteria produced a value, so an empty item
            ' never reaches the request.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If
            Return filter
        End Function
	End Class
End Namespace
