' Wraps one data list that scores constituents against a set of search criteria. GetRows builds a
' load request from SpecId through CreateRequest and attaches the parameters produced by the
' filter class when a filter is given. It then hands the request and a shared row factory to
' DataListServices.GetListRows, which turns the returned string arrays into rows holding a
' constituent Guid, two name strings and a decimal match percentage. The filter class gathers
' search settings, name, address, phone, birth date, gender, lookup and title values into a
' DataFormItem, and returns Nothing when that item ends up with no values.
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

#Region "DataList Class: AutoMatchConstituentBySearchSettingsCriteriaDataList"

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AutoMatchConstituentBySearchSettingsCriteriaDataList
		Private Sub New()
		End Sub
		''' <summary>
		''' Read only through SpecId, which both request creation and the row constructor's column
		''' check use, so the two always refer to the same list.
		''' </summary>
		Private Shared ReadOnly _specId As Guid
		''' <summary>
		''' Created once per type and reused by every GetRows call; it points at CreateListRow, the
		''' only path in this class to the row's Friend constructor.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of AutoMatchConstituentBySearchSettingsCriteriaDataListRow) = AddressOf CreateListRow
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		Private Shared Function CreateListRow(ByVal rowValues As String()) As AutoMatchConstituentBySearchSettingsCriteriaDataListRow
			Return New AutoMatchConstituentBySearchSettingsCriteriaDataListRow(rowValues)
		End Function
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return CreateDataListLoadRequest(provider, SpecId)
		End Function
		''' <summary>
		''' Convenience overload. A Nothing filter leaves the request with whatever parameters
		''' CreateDataListLoadRequest set. A filter whose built item has no values sets Parameters
		''' to Nothing.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As AutoMatchConstituentBySearchSettingsCriteriaDataListFilterData) As AutoMatchConstituentBySearchSettingsCriteriaDataListRow()
			Dim request As DataListLoadRequest = CreateRequest(provider)
			If filter IsNot Nothing Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If

			Return GetRows(provider, request)
		End Function
		''' <summary>
		''' Use this overload when the request needs changes beyond the filter: take it from
		''' CreateRequest, edit it, then pass it here.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As AutoMatchConstituentBySearchSettingsCriteriaDataListRow()
			Return DataListServices.GetListRows(Of AutoMatchConstituentBySearchSettingsCriteriaDataListRow)(provider, _rowFactoryDelegate, request)
		End Function
	End Class

#End Region

#Region "DataList Output Row Class: AutoMatchConstituentBySearchSettingsCriteriaDataListRow"

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
	Public NotInheritable Class AutoMatchConstituentBySearchSettingsCriteriaDataListRow

		Public Sub New()
		End Sub
		''' <summary>
		''' Reads positions 0 through 3 in column order after the count check against the list's
		''' SpecId. CONSTITUENTID and MATCHPERCENTAGE are converted, while the two names are kept as
		''' returned.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues As String())
			Call DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, AutoMatchConstituentBySearchSettingsCriteriaDataList.SpecId)

			_CONSTITUENTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_FIRSTNAME = dataListRowValues(1)
			_KEYNAME = dataListRowValues(2)
			_MATCHPERCENTAGE = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
		End Sub
		Private _CONSTITUENTID As Guid
		Public Property CONSTITUENTID As Guid
			Get
				Return _CONSTITUENTID
			End Get
			Set(ByVal value As Guid)
				_CONSTITUENTID = value
			End Set
		End Property

		Private _FIRSTNAME As String
		Public Property FIRSTNAME As String
			Get
				Return _FIRSTNAME
			End Get
			Set(ByVal value As String)
				_FIRSTNAME = value
			End Set
		End Property

		Private _KEYNAME As String
		Public Property KEYNAME As String
			Get
				Return _KEYNAME
			End Get
			Set(ByVal value As String)
				_KEYNAME = value
			End Set
		End Property

		Private _MATCHPERCENTAGE As Decimal
		Public Property MATCHPERCENTAGE As Decimal
			Get
				Return _MATCHPERCENTAGE
			End Get
			Set(ByVal value As Decimal)
				_MATCHPERCENTAGE = value
			End Set
		End Property
	End Class

#End Region

#Region "DataList Filter Class: AutoMatchConstituentBySearchSettingsCriteriaDataListFilterData"

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
	Public NotInheritable Class AutoMatchConstituentBySearchSettingsCriteriaDataListFilterData

		''' <summary>
		''' Nullable, so an unset value boxes to Nothing in BuildDataFormItemForFilter rather than
		''' to a default Guid.
		''' </summary>
		Private _SEARCHSETTINGSID As Nullable(Of Guid)
		Public Property SEARCHSETTINGSID As Nullable(Of Guid)
			Get
				Return _SEARCHSETTINGSID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_SEARCHSETTINGSID = value
			End Set
		End Property

		''' <summary>
		''' Starts with a value, so a new filter passes this transaction type to the form item
		''' unless a caller assigns another string or Nothing.
		''' </summary>
		Private _TRANSACTIONTYPE As String = "FAF Registration"
		Public Property TRANSACTIONTYPE As String
			Get
				Return _TRANSACTIONTYPE
			End Get
			Set(ByVal value As String)
				_TRANSACTIONTYPE = value
			End Set
		End Property

		Private _EMAILADDRESS As String
		Public Property EMAILADDRESS As String
			Get
				Return _EMAILADDRESS
			End Get
			Set(ByVal value As String)
				_EMAILADDRESS = value
			End Set
		End Property

		Private _FIRSTNAME As String
		Public Property FIRSTNAME As String
			Get
				Return _FIRSTNAME
			End Get
			Set(ByVal value As String)
				_FIRSTNAME = value
			End Set
		End Property

		Private _KEYNAME As String
		Public Property KEYNAME As String
			Get
				Return _KEYNAME
			End Get
			Set(ByVal value As String)
				_KEYNAME = value
			End Set
		End Property

		Private _MAIDENNAME As String
		Public Property MAIDENNAME As String
			Get
				Return _MAIDENNAME
			End Get
			Set(ByVal value As String)
				_MAIDENNAME = value
			End Set
		End Property

		Private _MIDDLENAME As String
		Public Property MIDDLENAME As String
			Get
				Return _MIDDLENAME
			End Get
			Set(ByVal value As String)
				_MIDDLENAME = value
			End Set
		End Property

		Private _ADDRESSBLOCK As String
		Public Property ADDRESSBLOCK As String
			Get
				Return _ADDRESSBLOCK
			End Get
			Set(ByVal value As String)
				_ADDRESSBLOCK = value
			End Set
		End Property

		Private _CITY As String
		Public Property CITY As String
			Get
				Return _CITY
			End Get
			Set(ByVal value As String)
				_CITY = value
			End Set
		End Property

		Private _COUNTRYID As Nullable(Of Guid)
		Public Property COUNTRYID As Nullable(Of Guid)
			Get
				Return _COUNTRYID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_COUNTRYID = value
			End Set
		End Property

		Private _STATEID As Nullable(Of Guid)
		Public Property STATEID As Nullable(Of Guid)
			Get
				Return _STATEID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_STATEID = value
			End Set
		End Property

		Private _POSTCODE As String
		Public Property POSTCODE As String
			Get
				Return _POSTCODE
			End Get
			Set(ByVal value As String)
				_POSTCODE = value
			End Set
		End Property

		Private _PHONENUMBER As String
		Public Property PHONENUMBER As String
			Get
				Return _PHONENUMBER
			End Get
			Set(ByVal value As String)
				_PHONENUMBER = value
			End Set
		End Property

		Private _BIRTHDATE As Nullable(Of Date)
		Public Property BIRTHDATE As Nullable(Of Date)
			Get
				Return _BIRTHDATE
			End Get
			Set(ByVal value As Nullable(Of Date))
				_BIRTHDATE = value
			End Set
		End Property

		''' <summary>
		''' A value-type enum, so it is never Nothing; a new filter holds Unknown (0).
		''' </summary>
		Private _GENDERCODE As GENDERCODEVALUES
		Public Property GENDERCODE As GENDERCODEVALUES
			Get
				Return _GENDERCODE
			End Get
			Set(ByVal value As GENDERCODEVALUES)
				_GENDERCODE = value
			End Set
		End Property

		Private _LOOKUPID As String
		Public Property LOOKUPID As String
			Get
				Return _LOOKUPID
			End Get
			Set(ByVal value As String)
				_LOOKUPID = value
			End Set
		End Property

		Private _TITLECODEID As Nullable(Of Guid)
		Public Property TITLECODEID As Nullable(Of Guid)
			Get
				Return _TITLECODEID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_TITLECODEID = value
			End Set
		End Property

		''' <summary>
		''' Copies each property into the item under a key equal to its name. The key strings are
		''' the parameter names the request carries, so renaming a property leaves its parameter
		''' unchanged but editing a key changes it.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As New DataFormItem
			' One Object variable is reused for every property, so strings, Guids, dates and enums
			' are all boxed into it; a Nullable with no value boxes to Nothing.
			Dim value As Object = Nothing
			value = SEARCHSETTINGSID
			item.SetValueIfNotNull("SEARCHSETTINGSID", value)
			value = TRANSACTIONTYPE
			item.SetValueIfNotNull("TRANSACTIONTYPE", value)
			value = EMAILADDRESS
			item.SetValueIfNotNull("EMAILADDRESS", value)
			value = FIRSTNAME
			item.SetValueIfNotNull("FIRSTNAME", value)
			value = KEYNAME
			item.SetValueIfNotNull("KEYNAME", value)
			value = MAIDENNAME
			item.SetValueIfNotNull("MAIDENNAME", value)
			value = MIDDLENAME
			item.SetValueIfNotNull("MIDDLENAME", value)
			value = ADDRESSBLOCK
			item.SetValueIfNotNull("ADDRESSBLOCK", value)
			value = CITY
			item.SetValueIfNotNull("CITY", value)
			value = COUNTRYID
			item.SetValueIfNotNull("COUNTRYID", value)
			value = STATEID
			item.SetValueIfNotNull("STATEID", value)
			value = POSTCODE
			item.SetValueIfNotNull("POSTCODE", value)
			value = PHONENUMBER
			item.SetValueIfNotNull("PHONENUMBER", value)
			value = BIRTHDATE
			item.SetValueIfNotNull("BIRTHDATE", value)
			' Even when left unset, GENDERCODE boxes to Unknown rather than Nothing, so it reaches
			' SetValueIfNotNull as a real value on every call.
			value = GENDERCODE
			item.SetValueIfNotNull("GENDERCODE", value)
			value = LOOKUPID
			item.SetValueIfNotNull("LOOKUPID", value)
			value = TITLECODEID
			item.SetValueIfNotNull("TITLECODEID", value)
			' Returning Nothing instead of an empty item means the caller's request gets no
			' parameters rather than an empty set. Values is tested for Nothing first, so Count is
			' never read on a missing collection.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing
			Else
				Return item
			End If
		End Function

		''' <summary>
		''' Unknown is 0, the value a new filter's GENDERCODE field holds.
		''' </summary>
		Public Enum GENDERCODEVALUES As Integer
			Unknown = 0
			Male = 1
			Female = 2
		End Enum
	End Class

#End Region

End Namespace
