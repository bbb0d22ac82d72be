' Wraps a data list of automatic match criteria. GetRows creates a request from SpecId, attaches
' the filter's parameters when a filter is given, and lets DataListServices.GetListRows build rows
' through the shared CreateListRow factory. Each row carries an ID, a transaction type string, an
' integer LEFTPOSTCODECOUNT and a CONFIDENCELEVEL string. The filter sends a transaction type plus
' two enum-typed settings, and its builder returns Nothing only when the resulting item has no
' values.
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
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace DataLists.TopLevel

#Region "DataList Class: AutoMatchCriteriaDataList"

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AutoMatchCriteriaDataList
		Private Sub New()
		End Sub
		Private Shared ReadOnly _specId As Guid
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of AutoMatchCriteriaDataListRow) = AddressOf CreateListRow
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		Private Shared Function CreateListRow(ByVal rowValues As String()) As AutoMatchCriteriaDataListRow
			Return New AutoMatchCriteriaDataListRow(rowValues)
		End Function
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return CreateDataListLoadRequest(provider, SpecId)
		End Function
		''' <summary>
		''' With a filter, its BuildDataFormItemForFilter result replaces request.Parameters, even
		''' when that result is Nothing.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As AutoMatchCriteriaDataListFilterData) As AutoMatchCriteriaDataListRow()
			Dim request As DataListLoadRequest = CreateRequest(provider)
			If filter IsNot Nothing Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If

			Return GetRows(provider, request)
		End Function
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As AutoMatchCriteriaDataListRow()
			Return DataListServices.GetListRows(Of AutoMatchCriteriaDataListRow)(provider, _rowFactoryDelegate, request)
		End Function
	End Class

#End Region

#Region "DataList Output Row Class: AutoMatchCriteriaDataListRow"

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
	Public NotInheritable Class AutoMatchCriteriaDataListRow

		Public Sub New()
		End Sub
		''' <summary>
		''' Positions 0 to 3 are read in column order: position 0 is converted to a Guid and
		''' position 2 to an Integer, while positions 1 and 3 are kept as strings.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues As String())
			Call DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, AutoMatchCriteriaDataList.SpecId)

			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_TRANSACTIONTYPE = dataListRowValues(1)
			_LEFTPOSTCODECOUNT = DataListUtility.DataListStringValueToInt(dataListRowValues(2))
			_CONFIDENCELEVEL = dataListRowValues(3)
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

		Private _TRANSACTIONTYPE As String
		Public Property TRANSACTIONTYPE As String
			Get
				Return _TRANSACTIONTYPE
			End Get
			Set(ByVal value As String)
				_TRANSACTIONTYPE = value
			End Set
		End Property

		Private _LEFTPOSTCODECOUNT As Integer
		Public Property LEFTPOSTCODECOUNT As Integer
			Get
				Return _LEFTPOSTCODECOUNT
			End Get
			Set(ByVal value As Integer)
				_LEFTPOSTCODECOUNT = value
			End Set
		End Property

		Private _CONFIDENCELEVEL As String
		Public Property CONFIDENCELEVEL As String
			Get
				Return _CONFIDENCELEVEL
			End Get
			Set(ByVal value As String)
				_CONFIDENCELEVEL = value
			End Set
		End Property
	End Class

#End Region

#Region "DataList Filter Class: AutoMatchCriteriaDataListFilterData"

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
	Public NotInheritable Class AutoMatchCriteriaDataListFilterData

		Private _TRANSACTIONTYPE As String
		Public Property TRANSACTIONTYPE As String
			Get
				Return _TRANSACTIONTYPE
			End Get
			Set(ByVal value As String)
				_TRANSACTIONTYPE = value
			End Set
		End Property

		''' <summary>
		''' A new filter holds 0 here, which is not one of the named members 1 through 9. It is
		''' still boxed and passed to the item, because an enum is never Nothing.
		''' </summary>
		Private _LEFTPOSTCODECOUNT As LEFTPOSTCODECOUNTVALUES
		Public Property LEFTPOSTCODECOUNT As LEFTPOSTCODECOUNTVALUES
			Get
				Return _LEFTPOSTCODECOUNT
			End Get
			Set(ByVal value As LEFTPOSTCODECOUNTVALUES)
				_LEFTPOSTCODECOUNT = value
			End Set
		End Property

		''' <summary>
		''' Also defaults to 0, outside the named values 70, 80, 90 and 100.
		''' </summary>
		Private _OVERALLMATCHTHRESHOLD As OVERALLMATCHTHRESHOLDVALUES
		Public Property OVERALLMATCHTHRESHOLD As OVERALLMATCHTHRESHOLDVALUES
			Get
				Return _OVERALLMATCHTHRESHOLD
			End Get
			Set(ByVal value As OVERALLMATCHTHRESHOLDVALUES)
				_OVERALLMATCHTHRESHOLD = value
			End Set
		End Property

		''' <summary>
		''' TRANSACTIONTYPE is a string and can be Nothing, while the two enum properties are value
		''' types and always box to a value.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As New DataFormItem
			Dim value As Object = Nothing
			value = TRANSACTIONTYPE
			item.SetValueIfNotNull("TRANSACTIONTYPE", value)
			value = LEFTPOSTCODECOUNT
			item.SetValueIfNotNull("LEFTPOSTCODECOUNT", value)
			value = OVERALLMATCHTHRESHOLD
			item.SetValueIfNotNull("OVERALLMATCHTHRESHOLD", value)
			' An item with no values is returned as Nothing, so GetRows sets Parameters to Nothing
			' instead of sending an empty item.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing
			Else
				Return item
			End If
		End Function

		''' <summary>
		''' Member names begin with an underscore because an identifier cannot start with a digit;
		''' each member's value equals its number, for example _3 = 3.
		''' </summary>
		Public Enum LEFTPOSTCODECOUNTVALUES As Integer
			_1 = 1
			_2 = 2
			_3 = 3
			_4 = 4
			_5 = 5
			_6 = 6
			_7 = 7
			_8 = 8
			_9 = 9
		End Enum

		''' <summary>
		''' Converting a member to Integer gives its listed number; for example,
		''' CInt(OVERALLMATCHTHRESHOLDVALUES.High) is 90.
		''' </summary>
		Public Enum OVERALLMATCHTHRESHOLDVALUES As Integer
			Low = 70
			Medium = 80
			High = 90
			Exact = 100
		End Enum
	End Class

#End Region

End Namespace
