' Wraps five server data lists. Each list has three classes that work together: a static loader, a
' row type and a filter type. A caller fills a filter, and the loader's GetRows turns it into a
' DataFormItem with BuildDataFormItemForFilter. GetRows places that item on a request from
' CreateRequest and hands the request, together with a shared row factory delegate, to
' DataListServices.GetListRows. The factory passes each string array to the row type's Friend
' constructor, which assigns typed properties by column position. The loaders keep no per-call
' state; their only shared values are the SpecId and the factory delegate.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.TopLevel

#Region "ConstituentProfileDashboardMatchingGiftConditionsDatalist"

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardMatchingGiftConditionsDatalist
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardMatchingGiftConditionsDatalist
#Region "Members"
	
	''' <summary>
	''' Identifier of this list, read through SpecId both when a load request is created and when
	''' each row's column count is validated. Being Shared ReadOnly, it can only be assigned in its
	''' declaration or a Shared constructor.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid
	''' <summary>
	''' A single delegate to CreateListRow, created when the type initializes and reused by every
	''' GetRows call. It lets the generic GetListRows produce this row type even though the row's
	''' string-array constructor is Friend.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardMatchingGiftConditionsDatalistRow) = AddressOf CreateListRow

#End Region
	
#Region "Constructors"

	''' <summary>
	''' Private, so the class cannot be instantiated; every member is Shared and is reached through
	''' the type name.
	''' </summary>
	Private Sub New()
	End Sub
	
#End Region
	
#Region "Properties"
	
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

#End Region

#Region "Methods"

	' Convenience routine for converting row values, 
	' already loaded, to strongly typed list row
	Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardMatchingGiftConditionsDatalistRow
		' Called by GetListRows for each row it builds. This means the row constructor's
		' column-count check and conversions are applied to every row.
		Return New ConstituentProfileDashboardMatchingGiftConditionsDatalistRow(rowValues)
	End Function

	' Convenience routine for creating a request for this list 
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		' Callers can take this request, change it, and pass it to the request overload of GetRows
		' instead of supplying a filter.
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	' Convenience routine for loading rows, as strongly typed rows, with filter
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardMatchingGiftConditionsDatalistFilterData) As ConstituentProfileDashboardMatchingGiftConditionsDatalistRow()
		' A new request on every call, so parameters from an earlier call are never carried into
		' this one.
		Dim request As DataListLoadRequest = CreateRequest(provider)

		' With no filter, the request keeps whatever CreateRequest gave it. A literal Nothing as
		' the second argument matches both GetRows overloads and is an ambiguity error in Visual
		' Basic, so callers must pass a typed variable.
		If filter IsNot Nothing Then
			' BuildDataFormItemForFilter returns Nothing when its item ends up with no values. In
			' that case Parameters is assigned Nothing rather than being left untouched, for
			' example when CONSTITUENTID, ISVISIBLE and SELECTEDCURRENCYID are all unset.
			request.Parameters = filter.BuildDataFormItemForFilter
		End If

		' Funnels into the request overload, so loading and row conversion happen in one place for
		' both entry points.
		Return GetRows(provider, request)
	End Function

	' Convenience routine for loading rows, as strongly typed rows, with request
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardMatchingGiftConditionsDatalistRow()
		' The Of type argument fixes the element type of the returned array, and the shared
		' factory supplies the conversion from strings.
		Return DataListServices.GetListRows(Of ConstituentProfileDashboardMatchingGiftConditionsDatalistRow)(provider, _rowFactoryDelegate, request)
	End Function	
	
#End Region

End Class

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardMatchingGiftConditionsDatalistRow
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Serializable()> _
Public NotInheritable Class ConstituentProfileDashboardMatchingGiftConditionsDatalistRow
#Region "Members"
	
	''' <summary>
	''' Holds one row's converted values. String columns are stored exactly as received; numeric
	''' columns are converted once in the Friend constructor.
	''' </summary>
	Private _TYPE As System.String
	''' <summary>
	''' The five amount fields are plain Decimal, not Nullable, so a row cannot express "no value".
	''' Whatever DataListStringValueToDec returns for a cell is what gets stored.
	''' </summary>
	Private _MATCHINGFACTOR As System.Decimal
	Private _MINMATCHPERGIFT As System.Decimal
	Private _MAXMATCHPERGIFT As System.Decimal
	Private _MAXMATCHANNUAL As System.Decimal
	Private _MAXMATCHTOTAL As System.Decimal
	Private _NOTES As System.String
	Private _RELATIONSHIPS As System.String
	Private _MATCHTYPE As System.String

#End Region

#Region "Properties"

	''' <summary>
	''' Brackets let the reserved word Type serve as a property name.
	''' </summary>
	Public Property [TYPE] As System.String
		Get
			Return _TYPE
		End Get
		Set(ByVal value As System.String)
			_TYPE = value
		End Set
	End Property

	Public Property MATCHINGFACTOR As System.Decimal
		Get
			Return _MATCHINGFACTOR
		End Get
		Set(ByVal value As System.Decimal)
			_MATCHINGFACTOR = value
		End Set
	End Property

	Public Property MINMATCHPERGIFT As System.Decimal
		Get
			Return _MINMATCHPERGIFT
		End Get
		Set(ByVal value As System.Decimal)
			_MINMATCHPERGIFT = value
		End Set
	End Property

	Public Property MAXMATCHPERGIFT As System.Decimal
		Get
			Return _MAXMATCHPERGIFT
		End Get
		Set(ByVal value As System.Decimal)
			_MAXMATCHPERGIFT = value
		End Set
	End Property

	Public Property MAXMATCHANNUAL As System.Decimal
		Get
			Return _MAXMATCHANNUAL
		End Get
		Set(ByVal value As System.Decimal)
			_MAXMATCHANNUAL = value
		End Set
	End Property

	Public Property MAXMATCHTOTAL As System.Decimal
		Get
			Return _MAXMATCHTOTAL
		End Get
		Set(ByVal value As System.Decimal)
			_MAXMATCHTOTAL = value
		End Set
	End Property

	Public Property NOTES As System.String
		Get
			Return _NOTES
		End Get
		Set(ByVal value As System.String)
			_NOTES = value
		End Set
	End Property

	Public Property RELATIONSHIPS As System.String
		Get
			Return _RELATIONSHIPS
		End Get
		Set(ByVal value As System.String)
			_RELATIONSHIPS = value
		End Set
	End Property

	Public Property MATCHTYPE As System.String
		Get
			Return _MATCHTYPE
		End Get
		Set(ByVal value As System.String)
			_MATCHTYPE = value
		End Set
	End Property

#End Region

#Region "Constructors"

	''' <summary>
	''' Leaves strings as Nothing and amounts at 0, for callers that build a row by setting
	''' properties.
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>
	''' Values are read strictly by position, with nothing matched by column name. Index 0 is TYPE,
	''' 1 to 5 are the amounts in declaration order, and 6 to 8 are NOTES, RELATIONSHIPS and
	''' MATCHTYPE. Any change to the list's output column order must be mirrored here.
	''' </summary>
	Friend Sub New(ByVal dataListRowValues() As String)
		Const COLUMN_COUNT As Integer = 8
		' The column-count check runs before any index is read, and this list's SpecId is passed
		' along with the expected count.
		DataListServices.ValidateDataListOutputColumnCount(COLUMN_COUNT, dataListRowValues, ConstituentProfileDashboardMatchingGiftConditionsDatalist.SpecId)		
		_TYPE = dataListRowValues(0)
		' Only columns 1 to 5 go through a converter. The string columns are assigned without
		' trimming or null handling.
		_MATCHINGFACTOR = DataListUtility.DataListStringValueToDec(dataListRowValues(1))
		_MINMATCHPERGIFT = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
		_MAXMATCHPERGIFT = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
		_MAXMATCHANNUAL = DataListUtility.DataListStringValueToDec(dataListRowValues(4))
		_MAXMATCHTOTAL = DataListUtility.DataListStringValueToDec(dataListRowValues(5))
		_NOTES = dataListRowValues(6)
		_RELATIONSHIPS = dataListRowValues(7)
		_MATCHTYPE = dataListRowValues(8)
	End Sub
	
#End Region

End Class

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardMatchingGiftConditionsDatalistFilterData
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Serializable()> _
Public NotInheritable Class ConstituentProfileDashboardMatchingGiftConditionsDatalistFilterData
#Region "Members"
	
	''' <summary>
	''' Nullable, so an unset criterion can be told apart from a set one; only set values are
	''' offered to the DataFormItem.
	''' </summary>
	Private _CONSTITUENTID As System.Nullable(Of System.Guid)
	Private _ISVISIBLE As System.Nullable(Of System.Boolean)
	''' <summary>
	''' Only this filter has a third criterion; each of the other four filters has just
	''' CONSTITUENTID and ISVISIBLE.
	''' </summary>
	Private _SELECTEDCURRENCYID As System.Nullable(Of System.Guid)

#End Region

#Region "Constructors"

	<DebuggerNonUserCode()> _
	Public Sub New()
	End Sub

#End Region

#Region "Properties"

	Public Property CONSTITUENTID As System.Nullable(Of System.Guid)
		Get
			Return _CONSTITUENTID
		End Get
		Set(ByVal value As System.Nullable(Of System.Guid))
			_CONSTITUENTID = value
		End Set
	End Property

	Public Property ISVISIBLE As System.Nullable(Of System.Boolean)
		Get
			Return _ISVISIBLE
		End Get
		Set(ByVal value As System.Nullable(Of System.Boolean))
			_ISVISIBLE = value
		End Set
	End Property

	Public Property SELECTEDCURRENCYID As System.Nullable(Of System.Guid)
		Get
			Return _SELECTEDCURRENCYID
		End Get
		Set(ByVal value As System.Nullable(Of System.Guid))
			_SELECTEDCURRENCYID = value
		End Set
	End Property

#End Region

#Region "Methods"

	' Very helpful routine for turning the filter data into a DataFormItem, 
	' which is what the server expects as a table parameter.
	' NOTE: Returns Nothing if no parameters were defined in filter object.
	Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' A new item on each call, so building twice from the same filter gives two independent
		' parameter sets.
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' Declared as Object so each Nullable property is boxed. An unset Nullable boxes to
		' Nothing, and a set one boxes to its plain Guid or Boolean, which is what
		' SetValueIfNotNull is given.
		Dim setValue As Object = Nothing

		setValue = CONSTITUENTID
		' The quoted keys name the parameters on the item; renaming a property does not change
		' them.
		dfi.SetValueIfNotNull("CONSTITUENTID", setValue)
		setValue = ISVISIBLE
		dfi.SetValueIfNotNull("ISVISIBLE", setValue)
		setValue = SELECTEDCURRENCYID
		dfi.SetValueIfNotNull("SELECTEDCURRENCYID", setValue)


		' A missing Values collection and an empty one are both treated as "no criteria". For
		' example, if every property is unset, each call above receives Nothing; if Values is then
		' empty, Nothing is returned instead of an empty item.
		If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then
			Return Nothing
		End If

		Return dfi
	End Function

#End Region

End Class

#End Region


#Region "ConstituentProfileDashboardMediaDatalist"

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardMediaDatalist
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardMediaDatalist
#Region "Members"
	
	''' <summary>
	''' Passed to CreateDataListLoadRequest and to the column-count check in the Media row
	''' constructor.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid
	''' <summary>
	''' Built once and shared across all loads, since CreateListRow is Shared and has no state of
	''' its own.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardMediaDatalistRow) = AddressOf CreateListRow

#End Region
	
#Region "Constructors"

	''' <summary>
	''' No instances: the loader exposes only Shared members.
	''' </summary>
	Private Sub New()
	End Sub
	
#End Region
	
#Region "Properties"
	
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

#End Region

#Region "Methods"

	' Convenience routine for converting row values, 
	' already loaded, to strongly typed list row
	Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardMediaDatalistRow
		' Invoked by GetListRows for each row, so position parsing stays inside the row type.
		Return New ConstituentProfileDashboardMediaDatalistRow(rowValues)
	End Function

	' Convenience routine for creating a request for this list 
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		' Callers can use this request directly with the request overload of GetRows when they
		' need to set parameters themselves.
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	' Convenience routine for loading rows, as strongly typed rows, with filter
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardMediaDatalistFilterData) As ConstituentProfileDashboardMediaDatalistRow()
		' Each GetRows call builds its own request.
		Dim request As DataListLoadRequest = CreateRequest(provider)

		' A null filter leaves the request as CreateRequest produced it.
		If filter IsNot Nothing Then
			' Can assign Nothing when neither CONSTITUENTID nor ISVISIBLE is set.
			request.Parameters = filter.BuildDataFormItemForFilter
		End If

		' Hands the prepared request to the overload that actually loads.
		Return GetRows(provider, request)
	End Function

	' Convenience routine for loading rows, as strongly typed rows, with request
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardMediaDatalistRow()
		' Returns the typed rows built by the shared factory for this list.
		Return DataListServices.GetListRows(Of ConstituentProfileDashboardMediaDatalistRow)(provider, _rowFactoryDelegate, request)
	End Function	
	
#End Region

End Class

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardMediaDatalistRow
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Serializable()> _
Public NotInheritable Class ConstituentProfileDashboardMediaDatalistRow
#Region "Members"
	
	''' <summary>
	''' String fields keep the raw service text; only DATEENTERED is converted.
	''' </summary>
	Private _DOCUMENTATIONTYPE As System.String
	Private _TYPE As System.String
	Private _TITLE As System.String
	''' <summary>
	''' Nullable, so a date can be absent. Callers should check HasValue before reading Value, which
	''' throws when the date is absent.
	''' </summary>
	Private _DATEENTERED As System.Nullable(Of System.DateTime)
	Private _AUTHOR As System.String

#End Region

#Region "Properties"

	Public Property DOCUMENTATIONTYPE As System.String
		Get
			Return _DOCUMENTATIONTYPE
		End Get
		Set(ByVal value As System.String)
			_DOCUMENTATIONTYPE = value
		End Set
	End Property

	''' <summary>
	''' Bracketed because Type is a reserved word in Visual Basic.
	''' </summary>
	Public Property [TYPE] As System.String
		Get
			Return _TYPE
		End Get
		Set(ByVal value As System.String)
			_TYPE = value
		End Set
	End Property

	Public Property TITLE As System.String
		Get
			Return _TITLE
		End Get
		Set(ByVal value As System.String)
			_TITLE = value
		End Set
	End Property

	Public Property DATEENTERED As System.Nullable(Of System.DateTime)
		Get
			Return _DATEENTERED
		End Get
		Set(ByVal value As System.Nullable(Of System.DateTime))
			_DATEENTERED = value
		End Set
	End Property

	Public Property AUTHOR As System.String
		Get
			Return _AUTHOR
		End Get
		Set(ByVal value As System.String)
			_AUTHOR = value
		End Set
	End Property

#End Region

#Region "Constructors"

	''' <summary>
	''' Leaves all fields at their defaults (Nothing), for hand-built rows.
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>
	''' Positional mapping: 0 DOCUMENTATIONTYPE, 1 TYPE, 2 TITLE, 3 DATEENTERED, 4 AUTHOR.
	''' </summary>
	Friend Sub New(ByVal dataListRowValues() As String)
		Const COLUMN_COUNT As Integer = 4
		' Validation happens before any field is read, and the Media list's SpecId goes with it.
		DataListServices.ValidateDataListOutputColumnCount(COLUMN_COUNT, dataListRowValues, ConstituentProfileDashboardMediaDatalist.SpecId)
		_DOCUMENTATIONTYPE = dataListRowValues(0)
		_TYPE = dataListRowValues(1)
		_TITLE = dataListRowValues(2)
		' The only converted column; its Nullable result is stored as is.
		_DATEENTERED = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
		_AUTHOR = dataListRowValues(4)
	End Sub
	
#End Region

End Class

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardMediaDatalistFilterData
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Serializable()> _
Public NotInheritable Class ConstituentProfileDashboardMediaDatalistFilterData
#Region "Members"
	
	''' <summary>
	''' Left unset unless the caller assigns it; only set values reach the request.
	''' </summary>
	Private _CONSTITUENTID As System.Nullable(Of System.Guid)
	Private _ISVISIBLE As System.Nullable(Of System.Boolean)

#End Region

#Region "Constructors"

	<DebuggerNonUserCode()> _
	Public Sub New()
	End Sub

#End Region

#Region "Properties"

	Public Property CONSTITUENTID As System.Nullable(Of System.Guid)
		Get
			Return _CONSTITUENTID
		End Get
		Set(ByVal value As System.Nullable(Of System.Guid))
			_CONSTITUENTID = value
		End Set
	End Property

	Public Property ISVISIBLE As System.Nullable(Of System.Boolean)
		Get
			Return _ISVISIBLE
		End Get
		Set(ByVal value As System.Nullable(Of System.Boolean))
			_ISVISIBLE = value
		End Set
	End Property

#End Region

#Region "Methods"

	' Very helpful routine for turning the filter data into a DataFormItem, 
	' which is what the server expects as a table parameter.
	' NOTE: Returns Nothing if no parameters were defined in filter object.
	Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' A fresh item, so the filter object itself is never changed by building parameters.
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' Object-typed so that an unset Nullable boxes to Nothing before reaching
		' SetValueIfNotNull.
		Dim setValue As Object = Nothing

		setValue = CONSTITUENTID
		' The key string is the parameter name sent with the request, independent of the property
		' name.
		dfi.SetValueIfNotNull("CONSTITUENTID", setValue)
		setValue = ISVISIBLE
		dfi.SetValueIfNotNull("ISVISIBLE", setValue)


		' Treats a null or empty Values collection as "no criteria" and signals that by returning
		' Nothing.
		If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then
			Return Nothing
		End If

		Return dfi
	End Function

#End Region

End Class

#End Region


#Region "ConstituentProfileDashboardMembershipsDataList"

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardMembershipsDataList
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardMembershipsDataList
#Region "Members"
	
	''' <summary>
	''' Passed to request creation and row validation for the memberships list.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid
	''' <summary>
	''' Shared, read-only delegate reused by every load of this list.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardMembershipsDataListRow) = AddressOf CreateListRow

#End Region
	
#Region "Constructors"

	''' <summary>
	''' Private, so only the Shared members are usable.
	''' </summary>
	Private Sub New()
	End Sub
	
#End Region
	
#Region "Properties"
	
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

#End Region

#Region "Methods"

	' Convenience routine for converting row values, 
	' already loaded, to strongly typed list row
	Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardMembershipsDataListRow
		' Applied by GetListRows to each row so that the counts and dates are converted in one
		' place.
		Return New ConstituentProfileDashboardMembershipsDataListRow(rowValues)
	End Function

	' Convenience routine for creating a request for this list 
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		' The request is bound to this list through SpecId; filters are attached later by GetRows.
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	' Convenience routine for loading rows, as strongly typed rows, with filter
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardMembershipsDataListFilterData) As ConstituentProfileDashboardMembershipsDataListRow()
		' New request per call.
		Dim request As DataListLoadRequest = CreateRequest(provider)

		' Skipped for a null filter, keeping CreateRequest's parameters.
		If filter IsNot Nothing Then
			' Nothing here when neither filter property is set.
			request.Parameters = filter.BuildDataFormItemForFilter
		End If

		' Same loading path as callers who build their own request.
		Return GetRows(provider, request)
	End Function

	' Convenience routine for loading rows, as strongly typed rows, with request
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardMembershipsDataListRow()
		' Loads and converts all rows for the memberships list.
		Return DataListServices.GetListRows(Of ConstituentProfileDashboardMembershipsDataListRow)(provider, _rowFactoryDelegate, request)
	End Function	
	
#End Region

End Class

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardMembershipsDataListRow
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Serializable()> _
Public NotInheritable Class ConstituentProfileDashboardMembershipsDataListRow
#Region "Members"
	
	''' <summary>
	''' MEMBERSHIPID is kept as a string exactly as delivered, not converted to a Guid.
	''' </summary>
	Private _MEMBERSHIPID As System.String
	Private _STATUS As System.String
	Private _MEMBERSHIPNAME As System.String
	''' <summary>
	''' The three date fields are Nullable, so absent dates are possible; check HasValue before
	''' reading Value.
	''' </summary>
	Private _EXPIRATIONDATE As System.Nullable(Of System.DateTime)
	Private _JOINDATE As System.Nullable(Of System.DateTime)
	Private _TERM As System.String
	Private _LASTRENEWEDON As System.Nullable(Of System.DateTime)
	Private _COMMENTS As System.String
	Private _TYPE As System.String
	''' <summary>
	''' The two counts are plain Int32, so a row cannot tell a missing count from whatever value
	''' DataListStringValueToInt substitutes.
	''' </summary>
	Private _NUMBERMEMBERS As System.Int32
	Private _OTHERMEMBERS As System.String
	Private _NUMBERCHILDREN As System.Int32

#End Region

#Region "Properties"

	Public Property MEMBERSHIPID As System.String
		Get
			Return _MEMBERSHIPID
		End Get
		Set(ByVal value As System.String)
			_MEMBERSHIPID = value
		End Set
	End Property

	''' <summary>
	''' Bracketed as written; the brackets do not change the property's name.
	''' </summary>
	Public Property [STATUS] As System.String
		Get
			Return _STATUS
		End Get
		Set(ByVal value As System.String)
			_STATUS = value
		End Set
	End Property

	Public Property MEMBERSHIPNAME As System.String
		Get
			Return _MEMBERSHIPNAME
		End Get
		Set(ByVal value As System.String)
			_MEMBERSHIPNAME = value
		End Set
	End Property

	Public Property EXPIRATIONDATE As System.Nullable(Of System.DateTime)
		Get
			Return _EXPIRATIONDATE
		End Get
		Set(ByVal value As System.Nullable(Of System.DateTime))
			_EXPIRATIONDATE = value
		End Set
	End Property

	Public Property JOINDATE As System.Nullable(Of System.DateTime)
		Get
			Return _JOINDATE
		End Get
		Set(ByVal value As System.Nullable(Of System.DateTime))
			_JOINDATE = value
		End Set
	End Property

	Public Property TERM As System.String
		Get
			Return _TERM
		End Get
		Set(ByVal value As System.String)
			_TERM = value
		End Set
	End Property

	Public Property LASTRENEWEDON As System.Nullable(Of System.DateTime)
		Get
			Return _LASTRENEWEDON
		End Get
		Set(ByVal value As System.Nullable(Of System.DateTime))
			_LASTRENEWEDON = value
		End Set
	End Property

	Public Property COMMENTS As System.String
		Get
			Return _COMMENTS
		End Get
		Set(ByVal value As System.String)
			_COMMENTS = value
		End Set
	End Property

	''' <summary>
	''' Bracketed because Type is a reserved word.
	''' </summary>
	Public Property [TYPE] As System.String
		Get
			Return _TYPE
		End Get
		Set(ByVal value As System.String)
			_TYPE = value
		End Set
	End Property

	Public Property NUMBERMEMBERS As System.Int32
		Get
			Return _NUMBERMEMBERS
		End Get
		Set(ByVal value As System.Int32)
			_NUMBERMEMBERS = value
		End Set
	End Property

	Public Property OTHERMEMBERS As System.String
		Get
			Return _OTHERMEMBERS
		End Get
		Set(ByVal value As System.String)
			_OTHERMEMBERS = value
		End Set
	End Property

	Public Property NUMBERCHILDREN As System.Int32
		Get
			Return _NUMBERCHILDREN
		End Get
		Set(ByVal value As System.Int32)
			_NUMBERCHILDREN = value
		End Set
	End Property

#End Region

#Region "Constructors"

	''' <summary>
	''' Leaves strings and dates as Nothing and counts at 0.
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>
	''' Positional mapping: 0 MEMBERSHIPID, 1 STATUS, 2 MEMBERSHIPNAME, 3 EXPIRATIONDATE, 4
	''' JOINDATE, 5 TERM, 6 LASTRENEWEDON, 7 COMMENTS, 8 TYPE, 9 NUMBERMEMBERS, 10 OTHERMEMBERS, 11
	''' NUMBERCHILDREN.
	''' </summary>
	Friend Sub New(ByVal dataListRowValues() As String)
		Const COLUMN_COUNT As Integer = 11
		' The count check precedes all reads and receives the memberships list's SpecId.
		DataListServices.ValidateDataListOutputColumnCount(COLUMN_COUNT, dataListRowValues, ConstituentProfileDashboardMembershipsDataList.SpecId)
		_MEMBERSHIPID = dataListRowValues(0)
		_STATUS = dataListRowValues(1)
		_MEMBERSHIPNAME = dataListRowValues(2)
		' Columns 3, 4 and 6 use the date converter; the results are stored in Nullable fields.
		_EXPIRATIONDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
		_JOINDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
		_TERM = dataListRowValues(5)
		_LASTRENEWEDON = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
		_COMMENTS = dataListRowValues(7)
		_TYPE = dataListRowValues(8)
		' Columns 9 and 11 use the integer converter; the values between them stay strings.
		_NUMBERMEMBERS = DataListUtility.DataListStringValueToInt(dataListRowValues(9))
		_OTHERMEMBERS = dataListRowValues(10)
		_NUMBERCHILDREN = DataListUtility.DataListStringValueToInt(dataListRowValues(11))
	End Sub
	
#End Region

End Class

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardMembershipsDataListFilterData
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Serializable()> _
Public NotInheritable Class ConstituentProfileDashboardMembershipsDataListFilterData
#Region "Members"
	
	''' <summary>
	''' Unset by default; set it to restrict the list to one constituent's rows, as the key name
	''' implies.
	''' </summary>
	Private _CONSTITUENTID As System.Nullable(Of System.Guid)
	Private _ISVISIBLE As System.Nullable(Of System.Boolean)

#End Region

#Region "Constructors"

	<DebuggerNonUserCode()> _
	Public Sub New()
	End Sub

#End Region

#Region "Properties"

	Public Property CONSTITUENTID As System.Nullable(Of System.Guid)
		Get
			Return _CONSTITUENTID
		End Get
		Set(ByVal value As System.Nullable(Of System.Guid))
			_CONSTITUENTID = value
		End Set
	End Property

	Public Property ISVISIBLE As System.Nullable(Of System.Boolean)
		Get
			Return _ISVISIBLE
		End Get
		Set(ByVal value As System.Nullable(Of System.Boolean))
			_ISVISIBLE = value
		End Set
	End Property

#End Region

#Region "Methods"

	' Very helpful routine for turning the filter data into a DataFormItem, 
	' which is what the server expects as a table parameter.
	' NOTE: Returns Nothing if no parameters were defined in filter object.
	Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' Built fresh each call.
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' Object-typed so each Nullable boxes to either Nothing or its underlying value.
		Dim setValue As Object = Nothing

		setValue = CONSTITUENTID
		' The quoted key, not the property name, identifies the parameter.
		dfi.SetValueIfNotNull("CONSTITUENTID", setValue)
		setValue = ISVISIBLE
		dfi.SetValueIfNotNull("ISVISIBLE", setValue)


		' No values means no filter, and the caller then stores Nothing as the request parameters.
		If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then
			Return Nothing
		End If

		Return dfi
	End Function

#End Region

End Class

#End Region


#Region "ConstituentProfileDashboardNameFormatsDatalist"

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardNameFormatsDatalist
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardNameFormatsDatalist
#Region "Members"
	
	''' <summary>
	''' Identifies the name formats list for both CreateRequest and the row constructor's check.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid
	''' <summary>
	''' One delegate instance, created at type initialization.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardNameFormatsDatalistRow) = AddressOf CreateListRow

#End Region
	
#Region "Constructors"

	''' <summary>
	''' Prevents instances; the class acts only as a Shared loader.
	''' </summary>
	Private Sub New()
	End Sub
	
#End Region
	
#Region "Properties"
	
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

#End Region

#Region "Methods"

	' Convenience routine for converting row values, 
	' already loaded, to strongly typed list row
	Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardNameFormatsDatalistRow
		' Runs per row, so the boolean conversions happen as each row is built.
		Return New ConstituentProfileDashboardNameFormatsDatalistRow(rowValues)
	End Function

	' Convenience routine for creating a request for this list 
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		' Returns a request tied to this list; pass it to the request overload after any changes.
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	' Convenience routine for loading rows, as strongly typed rows, with filter
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardNameFormatsDatalistFilterData) As ConstituentProfileDashboardNameFormatsDatalistRow()
		' Each call starts from its own request.
		Dim request As DataListLoadRequest = CreateRequest(provider)

		' A null filter leaves the request untouched.
		If filter IsNot Nothing Then
			' May set Parameters to Nothing if the filter has no values.
			request.Parameters = filter.BuildDataFormItemForFilter
		End If

		' Reuses the request-based overload for loading.
		Return GetRows(provider, request)
	End Function

	' Convenience routine for loading rows, as strongly typed rows, with request
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardNameFormatsDatalistRow()
		' Produces an array of typed name format rows.
		Return DataListServices.GetListRows(Of ConstituentProfileDashboardNameFormatsDatalistRow)(provider, _rowFactoryDelegate, request)
	End Function	
	
#End Region

End Class

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardNameFormatsDatalistRow
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Serializable()> _
Public NotInheritable Class ConstituentProfileDashboardNameFormatsDatalistRow
#Region "Members"
	
	Private _FORMATTEDNAME As System.String
	Private _TYPE As System.String
	''' <summary>
	''' Plain Boolean, so an empty cell still yields true or false according to
	''' DataListStringValueToBool; there is no third state.
	''' </summary>
	Private _PRIMARYADDRESSEE As System.Boolean
	Private _PRIMARYSALUTATION As System.Boolean
	Private _SITE As System.String

#End Region

#Region "Properties"

	Public Property FORMATTEDNAME As System.String
		Get
			Return _FORMATTEDNAME
		End Get
		Set(ByVal value As System.String)
			_FORMATTEDNAME = value
		End Set
	End Property

	''' <summary>
	''' Bracketed because Type is a reserved word.
	''' </summary>
	Public Property [TYPE] As System.String
		Get
			Return _TYPE
		End Get
		Set(ByVal value As System.String)
			_TYPE = value
		End Set
	End Property

	Public Property PRIMARYADDRESSEE As System.Boolean
		Get
			Return _PRIMARYADDRESSEE
		End Get
		Set(ByVal value As System.Boolean)
			_PRIMARYADDRESSEE = value
		End Set
	End Property

	Public Property PRIMARYSALUTATION As System.Boolean
		Get
			Return _PRIMARYSALUTATION
		End Get
		Set(ByVal value As System.Boolean)
			_PRIMARYSALUTATION = value
		End Set
	End Property

	Public Property SITE As System.String
		Get
			Return _SITE
		End Get
		Set(ByVal value As System.String)
			_SITE = value
		End Set
	End Property

#End Region

#Region "Constructors"

	''' <summary>
	''' Leaves the two flags false and the strings Nothing.
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>
	''' Positional mapping: 0 FORMATTEDNAME, 1 TYPE, 2 PRIMARYADDRESSEE, 3 PRIMARYSALUTATION, 4
	''' SITE.
	''' </summary>
	Friend Sub New(ByVal dataListRowValues() As String)
		Const COLUMN_COUNT As Integer = 4
		' The check runs with this list's SpecId before any column is read.
		DataListServices.ValidateDataListOutputColumnCount(COLUMN_COUNT, dataListRowValues, ConstituentProfileDashboardNameFormatsDatalist.SpecId)
		_FORMATTEDNAME = dataListRowValues(0)
		_TYPE = dataListRowValues(1)
		' Columns 2 and 3 use the boolean converter; the rest are copied as strings.
		_PRIMARYADDRESSEE = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
		_PRIMARYSALUTATION = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
		_SITE = dataListRowValues(4)
	End Sub
	
#End Region

End Class

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardNameFormatsDatalistFilterData
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Serializable()> _
Public NotInheritable Class ConstituentProfileDashboardNameFormatsDatalistFilterData
#Region "Members"
	
	''' <summary>
	''' Nullable so that "not set" stays distinct from a set Guid.
	''' </summary>
	Private _CONSTITUENTID As System.Nullable(Of System.Guid)
	Private _ISVISIBLE As System.Nullable(Of System.Boolean)

#End Region

#Region "Constructors"

	<DebuggerNonUserCode()> _
	Public Sub New()
	End Sub

#End Region

#Region "Properties"

	Public Property CONSTITUENTID As System.Nullable(Of System.Guid)
		Get
			Return _CONSTITUENTID
		End Get
		Set(ByVal value As System.Nullable(Of System.Guid))
			_CONSTITUENTID = value
		End Set
	End Property

	Public Property ISVISIBLE As System.Nullable(Of System.Boolean)
		Get
			Return _ISVISIBLE
		End Get
		Set(ByVal value As System.Nullable(Of System.Boolean))
			_ISVISIBLE = value
		End Set
	End Property

#End Region

#Region "Methods"

	' Very helpful routine for turning the filter data into a DataFormItem, 
	' which is what the server expects as a table parameter.
	' NOTE: Returns Nothing if no parameters were defined in filter object.
	Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' A new parameter item for each call.
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' Boxing through Object turns an unset Nullable into Nothing.
		Dim setValue As Object = Nothing

		setValue = CONSTITUENTID
		' The key string is fixed and does not follow property renames.
		dfi.SetValueIfNotNull("CONSTITUENTID", setValue)
		setValue = ISVISIBLE
		dfi.SetValueIfNotNull("ISVISIBLE", setValue)


		' An empty or missing Values collection yields Nothing rather than an item with no values.
		If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then
			Return Nothing
		End If

		Return dfi
	End Function

#End Region

End Class

#End Region


#Region "ConstituentProfileDashboardNotesDatalist"

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardNotesDatalist
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardNotesDatalist
#Region "Members"
	
	''' <summary>
	''' Used by CreateRequest and by the notes row's column-count check.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid
	''' <summary>
	''' Built once and shared by every GetRows call for notes.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardNotesDatalistRow) = AddressOf CreateListRow

#End Region
	
#Region "Constructors"

	''' <summary>
	''' No instances; all members are Shared.
	''' </summary>
	Private Sub New()
	End Sub
	
#End Region
	
#Region "Properties"
	
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

#End Region

#Region "Methods"

	' Convenience routine for converting row values, 
	' already loaded, to strongly typed list row
	Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardNotesDatalistRow
		' Applied to each row, with the single date conversion done in the row constructor.
		Return New ConstituentProfileDashboardNotesDatalistRow(rowValues)
	End Function

	' Convenience routine for creating a request for this list 
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		' The request starts bound only to this list; GetRows may add filter parameters.
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	' Convenience routine for loading rows, as strongly typed rows, with filter
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardNotesDatalistFilterData) As ConstituentProfileDashboardNotesDatalistRow()
		' Fresh request per call.
		Dim request As DataListLoadRequest = CreateRequest(provider)

		' A null filter keeps CreateRequest's parameters.
		If filter IsNot Nothing Then
			' Assigns Nothing if neither filter property is set.
			request.Parameters = filter.BuildDataFormItemForFilter
		End If

		' Same path as the request overload.
		Return GetRows(provider, request)
	End Function

	' Convenience routine for loading rows, as strongly typed rows, with request
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardNotesDatalistRow()
		' Returns typed note rows built by the shared factory.
		Return DataListServices.GetListRows(Of ConstituentProfileDashboardNotesDatalistRow)(provider, _rowFactoryDelegate, request)
	End Function	
	
#End Region

End Class

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardNotesDatalistRow
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Serializable()> _
Public NotInheritable Class ConstituentProfileDashboardNotesDatalistRow
#Region "Members"
	
	''' <summary>
	''' TEXTNOTE, AUTHOR and the other strings are stored verbatim; only DATEENTERED is converted.
	''' </summary>
	Private _TITLE As System.String
	''' <summary>
	''' May lack a value; check HasValue before reading Value.
	''' </summary>
	Private _DATEENTERED As System.Nullable(Of System.DateTime)
	Private _TEXTNOTE As System.String
	Private _AUTHOR As System.String
	Private _TYPE As System.String

#End Region

#Region "Properties"

	Public Property TITLE As System.String
		Get
			Return _TITLE
		End Get
		Set(ByVal value As System.String)
			_TITLE = value
		End Set
	End Property

	Public Property DATEENTERED As System.Nullable(Of System.DateTime)
		Get
			Return _DATEENTERED
		End Get
		Set(ByVal value As System.Nullable(Of System.DateTime))
			_DATEENTERED = value
		End Set
	End Property

	Public Property TEXTNOTE As System.String
		Get
			Return _TEXTNOTE
		End Get
		Set(ByVal value As System.String)
			_TEXTNOTE = value
		End Set
	End Property

	Public Property AUTHOR As System.String
		Get
			Return _AUTHOR
		End Get
		Set(ByVal value As System.String)
			_AUTHOR = value
		End Set
	End Property

	''' <summary>
	''' Bracketed because Type is a reserved word.
	''' </summary>
	Public Property [TYPE] As System.String
		Get
			Return _TYPE
		End Get
		Set(ByVal value As System.String)
			_TYPE = value
		End Set
	End Property

#End Region

#Region "Constructors"

	''' <summary>
	''' Leaves every field as Nothing.
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>
	''' Positional mapping: 0 TITLE, 1 DATEENTERED, 2 TEXTNOTE, 3 AUTHOR, 4 TYPE. This order differs
	''' from the media row, where the date sits at index 3.
	''' </summary>
	Friend Sub New(ByVal dataListRowValues() As String)
		Const COLUMN_COUNT As Integer = 4
		' Validation with this list's SpecId precedes all reads.
		DataListServices.ValidateDataListOutputColumnCount(COLUMN_COUNT, dataListRowValues, ConstituentProfileDashboardNotesDatalist.SpecId)
		_TITLE = dataListRowValues(0)
		' The only converted column in this row.
		_DATEENTERED = DataListUtility.DataListStringValueToDate(dataListRowValues(1))
		_TEXTNOTE = dataListRowValues(2)
		_AUTHOR = dataListRowValues(3)
		_TYPE = dataListRowValues(4)
	End Sub
	
#End Region

End Class

'----------------------------------------------------------
'
' Class: ConstituentProfileDashboardNotesDatalistFilterData
'
'----------------------------------------------------------
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Serializable()> _
Public NotInheritable Class ConstituentProfileDashboardNotesDatalistFilterData
#Region "Members"
	
	''' <summary>
	''' Unset unless the caller assigns it; only set values become parameters.
	''' </summary>
	Private _CONSTITUENTID As System.Nullable(Of System.Guid)
	Private _ISVISIBLE As System.Nullable(Of System.Boolean)

#End Region

#Region "Constructors"

	<DebuggerNonUserCode()> _
	Public Sub New()
	End Sub

#End Region

#Region "Properties"

	Public Property CONSTITUENTID As System.Nullable(Of System.Guid)
		Get
			Return _CONSTITUENTID
		End Get
		Set(ByVal value As System.Nullable(Of System.Guid))
			_CONSTITUENTID = value
		End Set
	End Property

	Public Property ISVISIBLE As System.Nullable(Of System.Boolean)
		Get
			Return _ISVISIBLE
		End Get
		Set(ByVal value As System.Nullable(Of System.Boolean))
			_ISVISIBLE = value
		End Set
	End Property

#End Region

#Region "Methods"

	' Very helpful routine for turning the filter data into a DataFormItem, 
	' which is what the server expects as a table parameter.
	' NOTE: Returns Nothing if no parameters were defined in filter object.
	Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' A new item, so the filter object is not changed.
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' Object-typed so an unset Nullable reaches SetValueIfNotNull as Nothing.
		Dim setValue As Object = Nothing

		setValue = CONSTITUENTID
		' The key string names the parameter on the item.
		dfi.SetValueIfNotNull("CONSTITUENTID", setValue)
		setValue = ISVISIBLE
		dfi.SetValueIfNotNull("ISVISIBLE", setValue)


		' Returns Nothing when no criteria were added, so GetRows stores Nothing as the
		' parameters.
		If dfi.Values Is Nothing OrElse dfi.Values.Count = 0 Then
			Return Nothing
		End If

		' Returned only when at least one value is present on the item.
		Return dfi
	End Function

#End Region

End Class

#End Region

End Namespace
