' Loads the correspondence output data list, which gives one row per constituent with address
' block parts, contact text and two Guid keys. GetRows with a filter creates a request from the
' provider and SpecId, applies the filter's parameters when a filter is given, and delegates to
' the request overload. That overload hands the shared row factory to
' DataListServices.GetListRows, and the factory calls the Friend row constructor. The constructor
' checks the column count, then reads eighteen positions, converting the first and the last to
' Guid.
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' -------------------------------------------------------------------------------------------------
	''' <summary>
	''' CorrespondenceOutputList
	''' </summary>
	''' -------------------------------------------------------------------------------------------------
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CorrespondenceOutputList
		''' <summary>
		''' Created once from CreateListRow and shared by every call. It lets GetListRows build
		''' CorrespondenceOutputListRow objects through the Friend constructor.
		''' </summary>
		Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of TopLevel.CorrespondenceOutputListRow) = AddressOf CreateListRow
		''' <exclude/>
		Private Sub New()

		End Sub
		''' <exclude/>
		Shared ReadOnly _specId As Global.System.Guid

		'final spec guid - do not change
		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				' Used both for the load request and for the column check in the row constructor,
				' keeping the two tied to one spec.
				Return _specId
			End Get
		End Property
		Private Shared Function CreateListRow(ByVal rowValues As String()) As TopLevel.CorrespondenceOutputListRow
			Return New TopLevel.CorrespondenceOutputListRow(rowValues)
		End Function
		''' <exclude/>
		Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			' Exposed so callers can build and adjust a request themselves before passing it to
			' the request overload of GetRows.
			Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
		''' <summary>
		''' Returns a collection of rows for the list.
		''' </summary>
		''' <param name="provider">The service provider.</param>
		''' <param name="filter">The filter.</param>
		Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As TopLevel.CorrespondenceOutputListFilterData) As TopLevel.CorrespondenceOutputListRow()
			' A Nothing filter leaves the request's Parameters as created. Otherwise Parameters
			' takes whatever the filter builds, which can be Nothing.
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			If filter IsNot Nothing Then
				request.Parameters = filter.BuildDataFormItemForFilter()
			End If
			Return GetRows(provider, request)
		End Function
		''' <exclude/>
		Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As TopLevel.CorrespondenceOutputListRow()
			' This overload does no work of its own; GetListRows receives the request unchanged,
			' together with the shared factory.
			Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of TopLevel.CorrespondenceOutputListRow)(provider, _rowFactoryDelegate, request)
		End Function
	End Class
	''' -------------------------------------------------------------------------------------------------
	''' <summary>
	''' CorrespondenceOutputListRow
	''' </summary>
	''' -------------------------------------------------------------------------------------------------
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Global.System.SerializableAttribute()> _
	Public NotInheritable Class CorrespondenceOutputListRow
		''' <summary>
		''' Filled from position 0 through DataListUtility's Guid conversion.
		''' </summary>
		Private _CONSTITUENTID As Global.System.Guid
		Public Property CONSTITUENTID() As Global.System.Guid
			Get
				Return _CONSTITUENTID
			End Get
			Set(ByVal value As Global.System.Guid)
				_CONSTITUENTID = value
			End Set
		End Property
		Private _CONSTITUENTNAME As String
		Public Property CONSTITUENTNAME() As String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set(ByVal value As String)
				_CONSTITUENTNAME = value
			End Set
		End Property
		Private _ADDRESSEE As String
		Public Property ADDRESSEE() As String
			Get
				Return _ADDRESSEE
			End Get
			Set(ByVal value As String)
				_ADDRESSEE = value
			End Set
		End Property
		Private _SALUTATION As String
		Public Property SALUTATION() As String
			Get
				Return _SALUTATION
			End Get
			Set(ByVal value As String)
				_SALUTATION = value
			End Set
		End Property
		Private _NICKNAME As String
		Public Property NICKNAME() As String
			Get
				Return _NICKNAME
			End Get
			Set(ByVal value As String)
				_NICKNAME = value
			End Set
		End Property
		''' <summary>
		''' This field and those after it, through POSITION, come from positions 5 to 16 as raw
		''' strings; address parts are kept separate and are not combined here.
		''' </summary>
		Private _CONTACTADDRESSEE As String
		Public Property CONTACTADDRESSEE() As String
			Get
				Return _CONTACTADDRESSEE
			End Get
			Set(ByVal value As String)
				_CONTACTADDRESSEE = value
			End Set
		End Property
		Private _ADDRESSBLOCK As String
		Public Property ADDRESSBLOCK() As String
			Get
				Return _ADDRESSBLOCK
			End Get
			Set(ByVal value As String)
				_ADDRESSBLOCK = value
			End Set
		End Property
		Private _CITY As String
		Public Property CITY() As String
			Get
				Return _CITY
			End Get
			Set(ByVal value As String)
				_CITY = value
			End Set
		End Property
		Private _STATE As String
		Public Property STATE() As String
			Get
				Return _STATE
			End Get
			Set(ByVal value As String)
				_STATE = value
			End Set
		End Property
		Private _POSTCODE As String
		Public Property POSTCODE() As String
			Get
				Return _POSTCODE
			End Get
			Set(ByVal value As String)
				_POSTCODE = value
			End Set
		End Property
		Private _COUNTRY As String
		Public Property COUNTRY() As String
			Get
				Return _COUNTRY
			End Get
			Set(ByVal value As String)
				_COUNTRY = value
			End Set
		End Property
		Private _NUMBER As String
		Public Property NUMBER() As String
			Get
				Return _NUMBER
			End Get
			Set(ByVal value As String)
				_NUMBER = value
			End Set
		End Property
		Private _WEBADDRESS As String
		Public Property WEBADDRESS() As String
			Get
				Return _WEBADDRESS
			End Get
			Set(ByVal value As String)
				_WEBADDRESS = value
			End Set
		End Property
		Private _SPOUSE As String
		Public Property SPOUSE() As String
			Get
				Return _SPOUSE
			End Get
			Set(ByVal value As String)
				_SPOUSE = value
			End Set
		End Property
		Private _PRIMARYEDUCATION As String
		Public Property PRIMARYEDUCATION() As String
			Get
				Return _PRIMARYEDUCATION
			End Get
			Set(ByVal value As String)
				_PRIMARYEDUCATION = value
			End Set
		End Property
		Private _PRIMARYBUSINESS As String
		Public Property PRIMARYBUSINESS() As String
			Get
				Return _PRIMARYBUSINESS
			End Get
			Set(ByVal value As String)
				_PRIMARYBUSINESS = value
			End Set
		End Property
		Private _POSITION As String
		Public Property POSITION() As String
			Get
				Return _POSITION
			End Get
			Set(ByVal value As String)
				_POSITION = value
			End Set
		End Property
		''' <summary>
		''' Filled from position 17, the last column, through the same Guid conversion used for
		''' CONSTITUENTID.
		''' </summary>
		Private _CONTACTID As Global.System.Guid
		Public Property CONTACTID() As Global.System.Guid
			Get
				Return _CONTACTID
			End Get
			Set(ByVal value As Global.System.Guid)
				_CONTACTID = value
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
			' The column check against this list's SpecId comes before any index is read.
			' Positions are fixed, so the assignment order must follow the list's output columns
			' exactly.
			Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(17, dataListRowValues, Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.CorrespondenceOutputList.SpecId)
			' Positions 0 and 17 are the only converted columns; everything between them is copied
			' as text.
			_CONSTITUENTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_CONSTITUENTNAME = dataListRowValues(1)
			_ADDRESSEE = dataListRowValues(2)
			_SALUTATION = dataListRowValues(3)
			_NICKNAME = dataListRowValues(4)
			_CONTACTADDRESSEE = dataListRowValues(5)
			_ADDRESSBLOCK = dataListRowValues(6)
			_CITY = dataListRowValues(7)
			_STATE = dataListRowValues(8)
			_POSTCODE = dataListRowValues(9)
			_COUNTRY = dataListRowValues(10)
			_NUMBER = dataListRowValues(11)
			_WEBADDRESS = dataListRowValues(12)
			_SPOUSE = dataListRowValues(13)
			_PRIMARYEDUCATION = dataListRowValues(14)
			_PRIMARYBUSINESS = dataListRowValues(15)
			_POSITION = dataListRowValues(16)
			' This is the highest index read. Adding a column before it would shift CONTACTID to a
			' new index, and the text field left at 17 would then be fed to the Guid conversion.
			_CONTACTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(17))
		End Sub
	End Class
End Namespace
