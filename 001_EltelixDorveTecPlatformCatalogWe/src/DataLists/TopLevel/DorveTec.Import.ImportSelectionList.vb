Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

#Region "Containing class of static methods and properties"

	''' <summary>
	''' Entry point for the import selection list. It builds requests for one fixed spec ID and
	''' turns each returned string row into an ImportSelectionListRow.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportSelectionList

		Private Shared ReadOnly _specId As Guid
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ImportSelectionListRow)

		''' <summary>
		''' Runs once for the type before first use, so all requests and row checks in this class
		''' share one spec ID and one row factory.
		''' </summary>
		Shared Sub New()
			_specId = New Guid("8b085822-7f60-4afe-9876-20ebda5fd90c")
			_rowFactoryDelegate = New DataListRowFactoryDelegate(Of ImportSelectionListRow)(AddressOf CreateListRow)
		End Sub

		''' <summary>Private Constructor so this class cannot be instantiated</summary>
		Private Sub New()
		End Sub

		''' <summary>The Spec ID for this data list</summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Reached through the row factory delegate, once for each returned row.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues() As String) As ImportSelectionListRow
			Return New ImportSelectionListRow(rowValues)
		End Function

		''' <summary>Creates the initial request for this data list. Add filters, etc.
		''' to the request and pass it into GetRows to get the data</summary>
		Public Shared Function CreateRequest( _
		 ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) _
		 As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			' Each call builds a new request; parameters do not carry over between calls.
			Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>Runs the list with the provided filter data (can be Nothing)''' and returns the result rows.</summary>
		''' <param name="provider">The provider to use to run the list</param>
		''' <param name="filter">The filter to use or Nothing if no filter.</param>
		''' <returns>An array of list row objects</returns>
		Public Shared Function GetRows( _
		 ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		 ByVal filter As ImportSelectionListFilterData) As ImportSelectionListRow()
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			' With no filter, Parameters keeps whatever CreateRequest set. Otherwise it is
			' replaced by the filter's item, which may be Nothing.
			If Not filter Is Nothing Then request.Parameters = filter.BuildDataFormItemForFilter()
			Return GetRows(provider, request)
		End Function

		''' <summary>Runs the list with the provided request (and allows you to make changes 
		''' to the request) and returns the result rows.</summary>
		''' <param name="provider">The provider to use to run the list</param>
		''' <param name="request">The request to use</param>
		''' <returns>An array of list row objects</returns>
		Public Shared Function GetRows( _
		 ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		 ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) _
		 As ImportSelectionListRow()
			Return DataListServices.GetListRows(Of ImportSelectionListRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class

#End Region

#Region "Row class that represents a row within this list"

	''' <summary>
	''' One row of the import selection list. Guid, Boolean and Byte columns are converted; the rest
	''' are kept as the strings received.
	''' </summary>
	<Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportSelectionListRow

		Private _ID As Guid
		Private _NAME As String
		Private _RECORDTYPE As String
		Private _CATEGORY As String
		Private _USEINQUERYDESIGNER As Boolean
		Private _STATUSCODE As Byte
		Private _STATUS As String
		Private _DESCRIPTION As String
		Private _OWNERID As Guid
		Private _OWNER As String
		Private _SITE As String
		Private _IDSETREGISTERID As Guid

		''' <summary>
		''' Leaves every field at its type default.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>Helper to convert an array of strings into a data list row instance</summary>
		Friend Sub New(ByVal dataListRowValues() As String)

			' The check runs before any index is read and uses the containing list's spec ID.
			DataListServices.ValidateDataListOutputColumnCount(11, dataListRowValues, ImportSelectionList.SpecId)

			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_NAME = dataListRowValues(1)
			_RECORDTYPE = dataListRowValues(2)
			_CATEGORY = dataListRowValues(3)
			' USEINQUERYDESIGNER and STATUSCODE are converted to typed values, while STATUS at
			' index 6 stays text.
			_USEINQUERYDESIGNER = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
			' STATUSCODE is a Byte, so it can hold only 0 to 255.
			_STATUSCODE = DataListUtility.DataListStringValueToByte(dataListRowValues(5))
			_STATUS = dataListRowValues(6)
			_DESCRIPTION = dataListRowValues(7)
			_OWNERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(8))
			_OWNER = dataListRowValues(9)
			_SITE = dataListRowValues(10)
			' The last column is index 11. It goes through the same Guid converter as ID and
			' OWNERID.
			_IDSETREGISTERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(11))

		End Sub

		Public Property ID() As Guid

			Get
				Return _ID
			End Get

			Set(ByVal value As Guid)
				_ID = value
			End Set

		End Property

		Public Property NAME() As String

			Get
				Return _NAME
			End Get

			Set(ByVal value As String)
				_NAME = value
			End Set

		End Property

		Public Property RECORDTYPE() As String

			Get
				Return _RECORDTYPE
			End Get

			Set(ByVal value As String)
				_RECORDTYPE = value
			End Set

		End Property

		Public Property CATEGORY() As String

			Get
				Return _CATEGORY
			End Get

			Set(ByVal value As String)
				_CATEGORY = value
			End Set

		End Property

		Public Property USEINQUERYDESIGNER() As Boolean

			Get
				Return _USEINQUERYDESIGNER
			End Get

			Set(ByVal value As Boolean)
				_USEINQUERYDESIGNER = value
			End Set

		End Property

		Public Property STATUSCODE() As Byte

			Get
				Return _STATUSCODE
			End Get

			Set(ByVal value As Byte)
				_STATUSCODE = value
			End Set

		End Property

		Public Property [STATUS]() As String

			Get
				Return _STATUS
			End Get

			Set(ByVal value As String)
				_STATUS = value
			End Set

		End Property

		Public Property DESCRIPTION() As String

			Get
				Return _DESCRIPTION
			End Get

			Set(ByVal value As String)
				_DESCRIPTION = value
			End Set

		End Property

		Public Property OWNERID() As Guid

			Get
				Return _OWNERID
			End Get

			Set(ByVal value As Guid)
				_OWNERID = value
			End Set

		End Property

		Public Property OWNER() As String

			Get
				Return _OWNER
			End Get

			Set(ByVal value As String)
				_OWNER = value
			End Set

		End Property

		Public Property SITE() As String

			Get
				Return _SITE
			End Get

			Set(ByVal value As String)
				_SITE = value
			End Set

		End Property

		Public Property IDSETREGISTERID() As Guid

			Get
				Return _IDSETREGISTERID
			End Get

			Set(ByVal value As Guid)
				_IDSETREGISTERID = value
			End Set

		End Property

	End Class

#End Region

End Namespace
