' Loads a server data list of export definitions, picked out by a fixed spec Guid, and turns each
' returned row into an ExportDefinitionDataListRow. Callers pass either an
' ExportDefinitionDataListFilterData, whose values become the request parameters, or a
' DataListLoadRequest they built with CreateRequest. Both reach DataListServices.GetListRows with
' the shared factory delegate. The delegate calls the Friend row constructor, which maps ten
' positions onto fields in a fixed order and hands the same spec Guid to its column check.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebApi.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel


	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ExportDefinitionDataList
		''' <summary>
		''' Sent with every request that CreateRequest builds and passed to the row constructor's
		''' column check.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("36e80bba-8149-45e3-bbc8-345ae96e2e3a")
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ExportDefinitionDataListRow) = AddressOf CreateListRow

		Private Sub New()
			'Constructor should not be Public to disallow instantiating this class.
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Private Shared Function CreateListRow(ByVal rowValues() As String) As ExportDefinitionDataListRow
			Return New ExportDefinitionDataListRow(rowValues)
		End Function

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' A Nothing filter leaves request.Parameters as CreateRequest set it. Otherwise Parameters
		''' is replaced by the filter's form, which is Nothing when that form holds no values.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ExportDefinitionDataListFilterData) As ExportDefinitionDataListRow()
			Dim request As DataListLoadRequest = CreateRequest(provider)
			If ((Not (filter) Is Nothing)) Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			Return ExportDefinitionDataList.GetRows(provider, request)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ExportDefinitionDataListRow()
			Return DataListServices.GetListRows(Of ExportDefinitionDataListRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class 'ExportDefinitionDataList

	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ExportDefinitionDataListRow

		Private _ID As Guid

		Private _NAME As String

		Private _DESCRIPTION As String

		Private _ADDEDBY As String

		Private _CHANGEDBY As String

		''' <summary>
		''' DATEADDED and DATECHANGED are Nullable, so a row can carry no date. USERCANEDIT is a
		''' plain Boolean and always holds True or False.
		''' </summary>
		Private _DATEADDED As Nullable(Of DateTime)

		Private _DATECHANGED As Nullable(Of DateTime)

		Private _USERCANEDIT As Boolean

		Private _RECORDTYPE As String

		Private _SITE As String

		Public Property ID() As Guid
			Get
				Return Me._ID
			End Get
			Set(ByVal value As Guid)
				Me._ID = value
			End Set
		End Property

		Public Property NAME() As String
			Get
				Return Me._NAME
			End Get
			Set(ByVal value As String)
				Me._NAME = value
			End Set
		End Property

		Public Property DESCRIPTION() As String
			Get
				Return Me._DESCRIPTION
			End Get
			Set(ByVal value As String)
				Me._DESCRIPTION = value
			End Set
		End Property

		Public Property ADDEDBY() As String
			Get
				Return Me._ADDEDBY
			End Get
			Set(ByVal value As String)
				Me._ADDEDBY = value
			End Set
		End Property

		Public Property CHANGEDBY() As String
			Get
				Return Me._CHANGEDBY
			End Get
			Set(ByVal value As String)
				Me._CHANGEDBY = value
			End Set
		End Property

		Public Property DATEADDED() As Nullable(Of DateTime)
			Get
				Return Me._DATEADDED
			End Get
			Set(ByVal value As Nullable(Of DateTime))
				Me._DATEADDED = value
			End Set
		End Property

		Public Property DATECHANGED() As Nullable(Of DateTime)
			Get
				Return Me._DATECHANGED
			End Get
			Set(ByVal value As Nullable(Of DateTime))
				Me._DATECHANGED = value
			End Set
		End Property

		Public Property USERCANEDIT() As Boolean
			Get
				Return Me._USERCANEDIT
			End Get
			Set(ByVal value As Boolean)
				Me._USERCANEDIT = value
			End Set
		End Property

		Public Property RECORDTYPE() As String
			Get
				Return Me._RECORDTYPE
			End Get
			Set(ByVal value As String)
				Me._RECORDTYPE = value
			End Set
		End Property

		Public Property SITE() As String
			Get
				Return Me._SITE
			End Get
			Set(ByVal value As String)
				Me._SITE = value
			End Set
		End Property

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Positions are 0 ID as a Guid, 1 to 4 strings, 5 and 6 dates, 7 a Boolean, and 8 and 9
		''' strings. Ten reads mean the array needs at least ten entries, or the first missing index
		''' throws IndexOutOfRangeException. The check run first is given 9 and the spec Guid.
		''' Adding a column means adding a field, a property and an assignment at its position here.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues() As String)
			MyBase.New()
			DataListServices.ValidateDataListOutputColumnCount(9, dataListRowValues, ExportDefinitionDataList.SpecId)
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._NAME = dataListRowValues(1)
			Me._DESCRIPTION = dataListRowValues(2)
			Me._ADDEDBY = dataListRowValues(3)
			Me._CHANGEDBY = dataListRowValues(4)
			Me._DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
			Me._DATECHANGED = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
			Me._USERCANEDIT = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
			Me._RECORDTYPE = dataListRowValues(8)
			Me._SITE = dataListRowValues(9)
		End Sub

	End Class 'ExportDefinitionDataListRow

End Namespace
