' Loads the rows of a constituency data list that takes no filter. GetRows(provider) builds the
' request from SpecId and passes it, with the shared row factory, to DataListServices.GetListRows.
' The row constructor checks the column count against the same SpecId and converts five positions
' into an ID, two strings, an integer sequence and a boolean.
#Region "Option Statements"

Option Explicit On
Option Infer Off
Option Strict On

#End Region

#Region "Imports"

Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.DataListServices
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region

Namespace DataLists.TopLevel

#Region "DataList Class: ConstituencyAllDataList"

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituencyAllDataList
		Private Sub New()
		End Sub
		Private Shared ReadOnly _specId As Guid
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituencyAllDataListRow) = AddressOf CreateListRow
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituencyAllDataListRow
			Return New ConstituencyAllDataListRow(rowValues)
		End Function
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return CreateDataListLoadRequest(provider, SpecId)
		End Function
		''' <summary>
		''' No filter overload exists, so this always sends the request exactly as
		''' CreateDataListLoadRequest produced it.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As ConstituencyAllDataListRow()
			Dim request As DataListLoadRequest = CreateRequest(provider)
			Return GetRows(provider, request)
		End Function
		''' <summary>
		''' Callers who need to adjust the request, for example its parameters, get one from
		''' CreateRequest and pass it here.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituencyAllDataListRow()
			Return DataListServices.GetListRows(Of ConstituencyAllDataListRow)(provider, _rowFactoryDelegate, request)
		End Function
	End Class

#End Region

#Region "DataList Output Row Class: ConstituencyAllDataListRow"

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
	Public NotInheritable Class ConstituencyAllDataListRow

		Public Sub New()
		End Sub
		''' <summary>
		''' Reads positions 0 through 4 in column order. Moving an assignment to another index would
		''' put one column's text into another property or hand a converter the wrong column.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues As String())
			Call DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ConstituencyAllDataList.SpecId)

			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_DESCRIPTION = dataListRowValues(1)
			_DISPLAYNAME = dataListRowValues(2)
			' SEQUENCE and ISSYSTEMCONSTITUENCY are parsed with the integer and boolean
			' converters, so their columns must hold text those converters accept.
			_SEQUENCE = DataListUtility.DataListStringValueToInt(dataListRowValues(3))
			_ISSYSTEMCONSTITUENCY = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
		End Sub
		Private _ID As Guid
		Public Property ID As Guid
			Get
				Return _ID
			End Get
			Set(ByVal value As Guid)
				_ID = value
			End Set
		End Property

		Private _DESCRIPTION As String
		Public Property DESCRIPTION As String
			Get
				Return _DESCRIPTION
			End Get
			Set(ByVal value As String)
				_DESCRIPTION = value
			End Set
		End Property

		Private _DISPLAYNAME As String
		Public Property DISPLAYNAME As String
			Get
				Return _DISPLAYNAME
			End Get
			Set(ByVal value As String)
				_DISPLAYNAME = value
			End Set
		End Property

		Private _SEQUENCE As Integer
		Public Property SEQUENCE As Integer
			Get
				Return _SEQUENCE
			End Get
			Set(ByVal value As Integer)
				_SEQUENCE = value
			End Set
		End Property

		Private _ISSYSTEMCONSTITUENCY As Boolean
		Public Property ISSYSTEMCONSTITUENCY As Boolean
			Get
				Return _ISSYSTEMCONSTITUENCY
			End Get
			Set(ByVal value As Boolean)
				_ISSYSTEMCONSTITUENCY = value
			End Set
		End Property
	End Class

#End Region

End Namespace
