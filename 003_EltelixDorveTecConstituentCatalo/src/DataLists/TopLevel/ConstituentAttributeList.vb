' Wraps an attribute data list whose rows use the same column layout as AddressAttributeListRow:
' an ID, an attribute category ID, category, value, key and comment strings, start and end dates,
' and an attribute group. GetRows takes no filter. It builds a request from SpecId and lets
' DataListServices.GetListRows build rows through CreateListRow. Each row's constructor checks its
' column count against ConstituentAttributeList.SpecId before converting any value.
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

#Region "DataList Class: ConstituentAttributeList"

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAttributeList
		Private Sub New()
		End Sub
		''' <summary>
		''' Exposed through SpecId; the same value identifies the list in CreateRequest and in the
		''' row constructor's column check.
		''' </summary>
		Private Shared ReadOnly _specId As Guid
		''' <summary>
		''' Held in a shared field, so one delegate to CreateListRow serves every GetRows call.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentAttributeListRow) = AddressOf CreateListRow
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentAttributeListRow
			Return New ConstituentAttributeListRow(rowValues)
		End Function
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return CreateDataListLoadRequest(provider, SpecId)
		End Function
		''' <summary>
		''' Sends the request unchanged from CreateRequest; this list has no filter type.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As ConstituentAttributeListRow()
			Dim request As DataListLoadRequest = CreateRequest(provider)
			Return GetRows(provider, request)
		End Function
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentAttributeListRow()
			Return DataListServices.GetListRows(Of ConstituentAttributeListRow)(provider, _rowFactoryDelegate, request)
		End Function
	End Class

#End Region

#Region "DataList Output Row Class: ConstituentAttributeListRow"

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
	Public NotInheritable Class ConstituentAttributeListRow

		''' <summary>
		''' Leaves every property at its type default for callers that fill the row themselves.
		''' </summary>
		Public Sub New()
		End Sub
		''' <summary>
		''' Positions 0 and 1 become Guids, positions 2 to 5 are stored as the returned strings, 6
		''' and 7 become nullable dates, and 8 is the attribute group string. This order must match
		''' the list's output columns.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues As String())
			Call DataListServices.ValidateDataListOutputColumnCount(8, dataListRowValues, ConstituentAttributeList.SpecId)

			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_ATTRIBUTECATEGORYID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			_CATEGORY = dataListRowValues(2)
			_VALUE = dataListRowValues(3)
			_ATTRIBUTEKEY = dataListRowValues(4)
			_COMMENT = dataListRowValues(5)
			' Date columns are stored in Nullable(Of Date), so a row can carry no start or end
			' date.
			_STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
			_ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
			_ATTRIBUTEGROUP = dataListRowValues(8)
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

		Private _ATTRIBUTECATEGORYID As Guid
		Public Property ATTRIBUTECATEGORYID As Guid
			Get
				Return _ATTRIBUTECATEGORYID
			End Get
			Set(ByVal value As Guid)
				_ATTRIBUTECATEGORYID = value
			End Set
		End Property

		Private _CATEGORY As String
		Public Property CATEGORY As String
			Get
				Return _CATEGORY
			End Get
			Set(ByVal value As String)
				_CATEGORY = value
			End Set
		End Property

		Private _VALUE As String
		Public Property VALUE As String
			Get
				Return _VALUE
			End Get
			Set(ByVal value As String)
				_VALUE = value
			End Set
		End Property

		Private _ATTRIBUTEKEY As String
		Public Property ATTRIBUTEKEY As String
			Get
				Return _ATTRIBUTEKEY
			End Get
			Set(ByVal value As String)
				_ATTRIBUTEKEY = value
			End Set
		End Property

		Private _COMMENT As String
		Public Property COMMENT As String
			Get
				Return _COMMENT
			End Get
			Set(ByVal value As String)
				_COMMENT = value
			End Set
		End Property

		Private _STARTDATE As Nullable(Of Date)
		Public Property STARTDATE As Nullable(Of Date)
			Get
				Return _STARTDATE
			End Get
			Set(ByVal value As Nullable(Of Date))
				_STARTDATE = value
			End Set
		End Property

		Private _ENDDATE As Nullable(Of Date)
		Public Property ENDDATE As Nullable(Of Date)
			Get
				Return _ENDDATE
			End Get
			Set(ByVal value As Nullable(Of Date))
				_ENDDATE = value
			End Set
		End Property

		Private _ATTRIBUTEGROUP As String
		Public Property ATTRIBUTEGROUP As String
			Get
				Return _ATTRIBUTEGROUP
			End Get
			Set(ByVal value As String)
				_ATTRIBUTEGROUP = value
			End Set
		End Property
	End Class

#End Region

End Namespace
