' Loads the correspondence code data list through the web API and maps each returned row into a
' typed object. GetRows with a filter builds a load request from the provider and SpecId and
' attaches the filter's parameters. It then hands the request to the second GetRows, which passes
' the shared row factory to DataListServices.GetListRows. The factory calls the Friend row
' constructor, which checks the column count and converts columns by position. The filter carries
' an include-inactive flag and a site mode, both with defaults.
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' -------------------------------------------------------------------------------------------------
	''' <summary>
	''' CorrespondenceCodeList
	''' </summary>
	''' -------------------------------------------------------------------------------------------------
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CorrespondenceCodeList
		''' <summary>
		''' Created once for the type from CreateListRow. It maps one string array to one
		''' CorrespondenceCodeListRow, and it gives GetListRows a route to the Friend row
		''' constructor, which code outside this assembly cannot call.
		''' </summary>
		Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of TopLevel.CorrespondenceCodeListRow) = AddressOf CreateListRow
		''' <exclude/>
		Private Sub New()

		End Sub
		''' <exclude/>
		Shared ReadOnly _specId As Global.System.Guid

		'final spec guid - do not change
		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				' The same value serves as the spec for the load request in CreateRequest and for
				' the column check in the row constructor, so both always refer to one list.
				Return _specId
			End Get
		End Property
		''' <summary>
		''' Reached through the factory delegate; it adds nothing beyond calling the Friend
		''' constructor.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues As String()) As TopLevel.CorrespondenceCodeListRow
			Return New TopLevel.CorrespondenceCodeListRow(rowValues)
		End Function
		''' <exclude/>
		Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			' Callers who want custom parameters can build the request here, adjust it, and pass
			' it to the request overload of GetRows.
			Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
		''' <summary>
		''' Returns a collection of rows for the list.
		''' </summary>
		''' <param name="provider">The service provider.</param>
		''' <param name="filter">The filter.</param>
		Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As TopLevel.CorrespondenceCodeListFilterData) As TopLevel.CorrespondenceCodeListRow()
			' A Nothing filter leaves Parameters as CreateRequest produced them. A filter whose
			' built item is empty sets Parameters to Nothing.
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			If filter IsNot Nothing Then
				request.Parameters = filter.BuildDataFormItemForFilter()
			End If
			Return GetRows(provider, request)
		End Function
		''' <exclude/>
		Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As TopLevel.CorrespondenceCodeListRow()
			' Rows are fetched and built by GetListRows using the shared factory; this overload
			' sends the request exactly as given.
			Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of TopLevel.CorrespondenceCodeListRow)(provider, _rowFactoryDelegate, request)
		End Function
	End Class
	''' -------------------------------------------------------------------------------------------------
	''' <summary>
	''' CorrespondenceCodeListRow
	''' </summary>
	''' -------------------------------------------------------------------------------------------------
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Global.System.SerializableAttribute()> _
	Public NotInheritable Class CorrespondenceCodeListRow
		''' <summary>
		''' Filled from position 0 of the row array, converted to Guid.
		''' </summary>
		Private _ID As Global.System.Guid
		Public Property ID() As Global.System.Guid
			Get
				Return _ID
			End Get
			Set(ByVal value As Global.System.Guid)
				_ID = value
			End Set
		End Property
		Private _Name As String
		Public Property Name() As String
			Get
				Return _Name
			End Get
			Set(ByVal value As String)
				_Name = value
			End Set
		End Property
		Private _Description As String
		Public Property Description() As String
			Get
				Return _Description
			End Get
			Set(ByVal value As String)
				_Description = value
			End Set
		End Property
		''' <summary>
		''' Filled from position 3, converted with DataListStringValueToBool rather than stored as
		''' text.
		''' </summary>
		Private _Isactive As Boolean
		Public Property Isactive() As Boolean
			Get
				Return _Isactive
			End Get
			Set(ByVal value As Boolean)
				_Isactive = value
			End Set
		End Property
		Private _Category As String
		Public Property Category() As String
			Get
				Return _Category
			End Get
			Set(ByVal value As String)
				_Category = value
			End Set
		End Property
		Private _SITE As String
		Public Property SITE() As String
			Get
				Return _SITE
			End Get
			Set(ByVal value As String)
				_SITE = value
			End Set
		End Property
		''' -------------------------------------------------------------------------------------------------
		''' <summary>
		''' Creates a default instance; for use in generic constraints
		''' </summary>
		''' -------------------------------------------------------------------------------------------------
		Public Sub New()

		End Sub
		''' <exclude/>
		Friend Sub New(ByVal dataListRowValues As String())
			' After the column check, the constructor reads positions 0 through 5. Because columns
			' are matched by index, adding a column to the list output means shifting every later
			' index here.
			Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.CorrespondenceCodeList.SpecId)
			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_Name = dataListRowValues(1)
			_Description = dataListRowValues(2)
			_Isactive = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
			_Category = dataListRowValues(4)
			_SITE = dataListRowValues(5)
		End Sub
	End Class
	''' -------------------------------------------------------------------------------------------------
	''' <summary>
	''' CorrespondenceCodeListFilterData
	''' </summary>
	''' -------------------------------------------------------------------------------------------------
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Global.System.SerializableAttribute()> _
	Public NotInheritable Class CorrespondenceCodeListFilterData
		''' <exclude/>
		Public Enum SITEFILTERMODEVALUES
			''' <summary>
			''' Values 0 to 3 are explicit, and SITEFILTERMODE starts at All_Sites (0).
			''' </summary>
			All_Sites = 0
			My_Site = 1
			My_SiteS_Branch = 2
			Selected_Sites = 3
		End Enum
		''' <summary>
		''' Defaults to True, so an untouched filter offers INCLUDEINACTIVE as True. Setting it to
		''' Nothing makes the boxed value Nothing when it reaches SetValueIfNotNull.
		''' </summary>
		Private _INCLUDEINACTIVE As Global.System.Nullable(Of Boolean) = True
		Public Property INCLUDEINACTIVE() As Global.System.Nullable(Of Boolean)
			Get
				Return _INCLUDEINACTIVE
			End Get
			Set(ByVal value As Global.System.Nullable(Of Boolean))
				_INCLUDEINACTIVE = value
			End Set
		End Property
		Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites
		Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
			Get
				Return _SITEFILTERMODE
			End Get
			Set(ByVal value As SITEFILTERMODEVALUES)
				_SITEFILTERMODE = value
			End Set
		End Property
		Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim item As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim value As Object = Nothing
			' Each value is boxed before the call. INCLUDEINACTIVE with no value becomes Nothing,
			' while SITEFILTERMODE, an enum, never does. For example, a new filter offers
			' INCLUDEINACTIVE = True and SITEFILTERMODE = All_Sites (0).
			value = INCLUDEINACTIVE
			item.SetValueIfNotNull("INCLUDEINACTIVE", value)
			value = SITEFILTERMODE
			item.SetValueIfNotNull("SITEFILTERMODE", value)
			' An empty item is turned into Nothing, so GetRows assigns Nothing to Parameters
			' rather than an empty item.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing

			End If
			Return item
		End Function
	End Class
End Namespace
