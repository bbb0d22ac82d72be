' Loads the rows of one server data list, picked out by a fixed spec Guid, and turns each row's
' string values into typed CommittedBatchesList2Row objects. A caller can pass a
' CommittedBatchesList2FilterData, whose values become the request parameters. A caller can
' instead build and adjust its own DataListLoadRequest through CreateRequest and pass that. Both
' paths end in DataListServices.GetListRows, which gets the shared row factory delegate. That
' delegate reaches the Friend row constructor, which maps array positions 0 to 15 onto fields in a
' fixed order. The request, the factory and the column check in the row constructor all use the
' same spec Guid.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebApi.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel


	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CommittedBatchesList2
		''' <summary>
		''' Identifies the data list on the server. CreateRequest sends it, and the row constructor
		''' passes it to the column-count check. If it is changed, the positions read in the row
		''' constructor must still match the columns the new list returns.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("68949fdb-40f1-45e4-acb0-e9fa7ac3efbd")
		''' <summary>
		''' Built once from the private CreateListRow. This lets GetListRows create rows through the
		''' Friend constructor, which code outside the assembly cannot call directly.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of CommittedBatchesList2Row) = AddressOf CreateListRow

		Private Sub New()
			'Constructor should not be Public to disallow instantiating this class.
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Matches the DataListRowFactoryDelegate signature and only passes the raw values on to
		''' the row constructor.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues() As String) As CommittedBatchesList2Row
			Return New CommittedBatchesList2Row(rowValues)
		End Function

		''' <summary>
		''' Returns a request tied to this list's spec Guid. No parameters are set here, so callers
		''' may set Parameters or other options before passing it to GetRows(provider, request).
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As CommittedBatchesList2FilterData) As CommittedBatchesList2Row()
			Dim request As DataListLoadRequest = CreateRequest(provider)
			' With a Nothing filter, request.Parameters stays as CreateRequest left it. A filter
			' whose form ends up with no values returns Nothing from BuildDataFormItemForFilter,
			' and that Nothing is assigned.
			If ((Not (filter) Is Nothing)) Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			Return CommittedBatchesList2.GetRows(provider, request)
		End Function

		''' <summary>
		''' Both loading paths meet here. The request is used as given, and each returned row is
		''' parsed with the fixed column layout of CommittedBatchesList2Row.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As CommittedBatchesList2Row()
			Return DataListServices.GetListRows(Of CommittedBatchesList2Row)(provider, _rowFactoryDelegate, request)
		End Function

	End Class 'CommittedBatchesList2

	''' <summary>
	''' Holds one row of the list as typed values. It is marked Serializable, so all of its fields
	''' take part in binary serialization. Until set, fields hold Guid.Empty, Nothing, False or 0.
	''' </summary>
	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CommittedBatchesList2Row

		Private _ID As Guid

		Private _BATCHNUMBER As String

		Private _DESCRIPTION As String

		Private _OWNER As String

		Private _STATUS As String

		Private _CATEGORY As String

		''' <summary>
		''' Nullable, so a row can carry no date. The Guid, Byte and Boolean fields have no such
		''' empty state.
		''' </summary>
		Private _DATECHANGED As Nullable(Of DateTime)

		Private _BATCHDELETERECORDOPERATIONID As Guid

		Private _STATUSCODE As Byte

		Private _CONTROLREPORTVISIBLE As Boolean

		Private _EXCEPTIONREPORTVISIBLE As Boolean

		Private _INEXCEPTIONCHAIN As Boolean

		Private _BATCHDESIGN As String

		Private _DATECOMMITTED As Nullable(Of DateTime)

		Private _ISCUSTOM As Boolean

		Private _BATCHTEMPLATESITE As String

		Public Property ID() As Guid
			Get
				Return Me._ID
			End Get
			Set(ByVal value As Guid)
				Me._ID = value
			End Set
		End Property

		Public Property BATCHNUMBER() As String
			Get
				Return Me._BATCHNUMBER
			End Get
			Set(ByVal value As String)
				Me._BATCHNUMBER = value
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

		Public Property OWNER() As String
			Get
				Return Me._OWNER
			End Get
			Set(ByVal value As String)
				Me._OWNER = value
			End Set
		End Property

		Public Property STATUS() As String
			Get
				Return Me._STATUS
			End Get
			Set(ByVal value As String)
				Me._STATUS = value
			End Set
		End Property

		Public Property CATEGORY() As String
			Get
				Return Me._CATEGORY
			End Get
			Set(ByVal value As String)
				Me._CATEGORY = value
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

		Public Property BATCHDELETERECORDOPERATIONID() As Guid
			Get
				Return Me._BATCHDELETERECORDOPERATIONID
			End Get
			Set(ByVal value As Guid)
				Me._BATCHDELETERECORDOPERATIONID = value
			End Set
		End Property

		Public Property STATUSCODE() As Byte
			Get
				Return Me._STATUSCODE
			End Get
			Set(ByVal value As Byte)
				Me._STATUSCODE = value
			End Set
		End Property

		Public Property CONTROLREPORTVISIBLE() As Boolean
			Get
				Return Me._CONTROLREPORTVISIBLE
			End Get
			Set(ByVal value As Boolean)
				Me._CONTROLREPORTVISIBLE = value
			End Set
		End Property

		Public Property EXCEPTIONREPORTVISIBLE() As Boolean
			Get
				Return Me._EXCEPTIONREPORTVISIBLE
			End Get
			Set(ByVal value As Boolean)
				Me._EXCEPTIONREPORTVISIBLE = value
			End Set
		End Property

		Public Property INEXCEPTIONCHAIN() As Boolean
			Get
				Return Me._INEXCEPTIONCHAIN
			End Get
			Set(ByVal value As Boolean)
				Me._INEXCEPTIONCHAIN = value
			End Set
		End Property

		Public Property BATCHDESIGN() As String
			Get
				Return Me._BATCHDESIGN
			End Get
			Set(ByVal value As String)
				Me._BATCHDESIGN = value
			End Set
		End Property

		Public Property DATECOMMITTED() As Nullable(Of DateTime)
			Get
				Return Me._DATECOMMITTED
			End Get
			Set(ByVal value As Nullable(Of DateTime))
				Me._DATECOMMITTED = value
			End Set
		End Property

		Public Property ISCUSTOM() As Boolean
			Get
				Return Me._ISCUSTOM
			End Get
			Set(ByVal value As Boolean)
				Me._ISCUSTOM = value
			End Set
		End Property

		Public Property BATCHTEMPLATESITE() As String
			Get
				Return Me._BATCHTEMPLATESITE
			End Get
			Set(ByVal value As String)
				Me._BATCHTEMPLATESITE = value
			End Set
		End Property

		''' <summary>
		''' Public parameterless constructor for building rows by hand; every field keeps its type's
		''' default value.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Maps the server's string values by position. Index 0 is ID, 1 to 5 are stored as
		''' received, and the others go through DataListUtility converters chosen by field type. The
		''' assignments follow column order, so inserting or removing a column means shifting every
		''' later index.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues() As String)
			MyBase.New()
			' Runs before any value is read and is given 15 and the spec Guid. The reads below use
			' indices 0 through 15, which needs an array of 16 entries. Any read past the end of
			' the array throws IndexOutOfRangeException.
			DataListServices.ValidateDataListOutputColumnCount(15, dataListRowValues, CommittedBatchesList2.SpecId)
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._BATCHNUMBER = dataListRowValues(1)
			Me._DESCRIPTION = dataListRowValues(2)
			Me._OWNER = dataListRowValues(3)
			Me._STATUS = dataListRowValues(4)
			Me._CATEGORY = dataListRowValues(5)
			Me._DATECHANGED = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
			Me._BATCHDELETERECORDOPERATIONID = DataListUtility.DataListStringValueToGuid(dataListRowValues(7))
			' STATUSCODE is typed Byte, so this row can only hold a status code from 0 to 255.
			Me._STATUSCODE = DataListUtility.DataListStringValueToByte(dataListRowValues(8))
			Me._CONTROLREPORTVISIBLE = DataListUtility.DataListStringValueToBool(dataListRowValues(9))
			Me._EXCEPTIONREPORTVISIBLE = DataListUtility.DataListStringValueToBool(dataListRowValues(10))
			Me._INEXCEPTIONCHAIN = DataListUtility.DataListStringValueToBool(dataListRowValues(11))
			Me._BATCHDESIGN = dataListRowValues(12)
			Me._DATECOMMITTED = DataListUtility.DataListStringValueToDate(dataListRowValues(13))
			Me._ISCUSTOM = DataListUtility.DataListStringValueToBool(dataListRowValues(14))
			Me._BATCHTEMPLATESITE = dataListRowValues(15)
		End Sub

	End Class 'CommittedBatchesList2Row

End Namespace
