' Wraps several server-side data lists behind typed classes, so that callers get arrays of row
' objects instead of raw string columns. Each list class keeps a fixed spec Guid and a shared row
' factory. CreateRequest builds a load request for that spec, and the recordID overload of GetRows
' checks the id, sets it as context and, where a filter class exists, attaches the filter's
' parameters. It then hands off to the request overload, which calls DataListServices.GetListRows
' with the factory. Each row class's Friend constructor checks the column count against its list's
' spec id, then fills fields by position. Columns are kept as strings or converted through
' DataListUtility.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.Constituent

	''' <summary>
	''' Typed row for the affiliated education history list; it has no list class beside it here,
	''' but its Friend constructor checks column counts against
	''' AffiliatedEducationHistoryList.SpecId.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class AffiliatedEducationHistoryListRow
		''' <summary>
		''' Each backing field is filled by position from the row's string array, in the order the
		''' fields are declared: ID comes from column 0 and DEGREE from column 4.
		''' </summary>
		Private _ID As Guid
		Private _NAME As String
		Private _EDUCATIONALHISTORYSTATUS As String
		Private _PROGRAM As String
		Private _DEGREE As String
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
		Public Property EDUCATIONALHISTORYSTATUS() As String
			Get
				Return Me._EDUCATIONALHISTORYSTATUS
			End Get
			Set(ByVal value As String)
				Me._EDUCATIONALHISTORYSTATUS = value
			End Set
		End Property
		Public Property PROGRAM() As String
			Get
				Return Me._PROGRAM
			End Get
			Set(ByVal value As String)
				Me._PROGRAM = value
			End Set
		End Property
		Public Property DEGREE() As String
			Get
				Return Me._DEGREE
			End Get
			Set(ByVal value As String)
				Me._DEGREE = value
			End Set
		End Property
		''' <summary>
		''' Leaves every field at its default (Guid.Empty for ID, Nothing for the strings) so a row
		''' can be built empty and filled through the properties.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>
		''' Maps one raw result row to typed fields; the array order must match the list's output
		''' columns, since values are taken by index and never by column name.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues As String())
			' The number passed here is 4, which equals the highest index read below; the
			' constructor then reads five values, at indices 0 through 4.
			DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, AffiliatedEducationHistoryList.SpecId)
			' Only ID goes through a conversion; its text is turned into a Guid by
			' DataListUtility, while the other four columns are stored exactly as received.
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._NAME = dataListRowValues(1)
			Me._EDUCATIONALHISTORYSTATUS = dataListRowValues(2)
			Me._PROGRAM = dataListRowValues(3)
			Me._DEGREE = dataListRowValues(4)
		End Sub
	End Class

	''' <summary>
	''' Static-only wrapper for the alias data list: a spec id, a row factory and the request and
	''' load helpers that tie them together.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AliasList
		''' <summary>
		''' Identifies this list on the server; CreateRequest passes it to DataListServices, and
		''' AliasListRow uses it in its column-count check.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = _
			New Guid("929ddf2d-4614-4173-8166-bc8ba874599a")
	
		''' <summary>
		''' Built once per type, it points at the private CreateListRow, so that the generic
		''' DataListServices.GetListRows can turn each raw string array into an AliasListRow.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of AliasListRow) = _
			New DataListRowFactoryDelegate(Of AliasListRow)(AddressOf AliasList.CreateListRow)
	
		''' <summary>
		''' Private so the class cannot be instantiated; all of its members are Shared.
		''' </summary>
		Private Sub New()
			MyBase.New()
		End Sub
	
		'''<summary>
		''' Spec Id of the datalist
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return AliasList._specId
			End Get
		End Property
	
		''' <summary>
		''' Target of the shared factory delegate; it just forwards the raw values to the row's
		''' Friend constructor, which does the validation and conversion.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues As String()) As AliasListRow
			Return New AliasListRow(rowValues)
		End Function
	
		'''<summary>
		''' Create a datalist load request object for loading this list for a specific list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <returns>Data list load request</returns>
		Public Shared Function CreateRequest( _
				ByVal provider As DorveTecWebServiceProvider _
		) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			' DirectCast throws InvalidCastException if CreateDataListLoadRequest returns an
			' object that is not a ServiceProxy.DataListLoadRequest, instead of returning Nothing.
			Return DirectCast( _
					Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest( _
							provider, _
							AliasList.SpecId _
					), _
					Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
			)
		End Function
	
		'''<summary>
		''' Gets a list with a list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <param name="recordID">Record id to evaluate list relative to.</param>
		''' <returns>List of AliasListRow objects</returns>
		Public Overloads Shared Function GetRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal recordID As String _
		) As AliasListRow()
			' Nothing and the empty string are both rejected before any request is built, so no
			' server call is made for them; a whitespace-only id is not caught here.
			If String.IsNullOrEmpty(recordID) Then
				    Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			' The request is created first and only then given the context record, so
			' CreateRequest itself carries no record id; callers using it directly must set
			' ContextRecordID themselves.
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = AliasList.CreateRequest(provider)
			request.ContextRecordID = recordID
			' Delegates to the request overload, so the load and row mapping happen in one place
			' for both entry points.
			Return AliasList.GetRows(provider, request)
		End Function
	
		'''<summary>
		''' Gets the results from the datalist containing a list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <param name="request">The data list load request</param>
		''' <returns>List of AliasListRow objects</returns>
		Public Overloads Shared Function GetRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
		) As AliasListRow()
			' Sends the request and builds one AliasListRow per result row through the shared
			' factory delegate; a column-count failure surfaces from the row constructor.
			Return DataListServices.GetListRows(Of AliasListRow)(provider, AliasList._rowFactoryDelegate, request)
		End Function
	
	End Class

	''' <summary>
	''' Row for the alias list, with four columns read in order: ID (as Guid), KEYNAME, NAME and
	''' TYPE.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class AliasListRow
		Private _ID As Guid
		Private _KEYNAME As String
		Private _NAME As String
		Private _TYPE As String
		Public Property ID() As Guid
			Get
				Return Me._ID
			End Get
			Set(ByVal value As Guid)
				Me._ID = value
			End Set
		End Property
		Public Property KEYNAME() As String
			Get
				Return Me._KEYNAME
			End Get
			Set(ByVal value As String)
				Me._KEYNAME = value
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
		Public Property TYPE() As String
			Get
				Return Me._TYPE
			End Get
			Set(ByVal value As String)
				Me._TYPE = value
			End Set
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
		Friend Sub New(ByVal dataListRowValues As String())
			' Passes 3 to the count check and then reads indices 0 to 3, which is four values.
			DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, AliasList.SpecId)
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._KEYNAME = dataListRowValues(1)
			Me._NAME = dataListRowValues(2)
			Me._TYPE = dataListRowValues(3)
		End Sub
	End Class

	''' <summary>
	''' Wrapper for the full correspondence list; it follows the same pattern as the other lists,
	''' but its recordID overload also takes an optional filter.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AllConstituentCorrespondenceList
		Private Shared ReadOnly _specId As Guid = _
			New Guid("f16ee3cb-c336-40f9-be07-19f555f8c755")
	
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of AllConstituentCorrespondenceListRow) = _
			New DataListRowFactoryDelegate(Of AllConstituentCorrespondenceListRow)(AddressOf AllConstituentCorrespondenceList.CreateListRow)
	
		Private Sub New()
			MyBase.New()
		End Sub
	
		'''<summary>
		''' Spec Id of the datalist
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return AllConstituentCorrespondenceList._specId
			End Get
		End Property
	
		Private Shared Function CreateListRow(ByVal rowValues As String()) As AllConstituentCorrespondenceListRow
			Return New AllConstituentCorrespondenceListRow(rowValues)
		End Function
	
		'''<summary>
		''' Create a datalist load request object for loading this list for a specific list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <returns>Data list load request</returns>
		Public Shared Function CreateRequest( _
				ByVal provider As DorveTecWebServiceProvider _
		) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			Return DirectCast( _
					Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest( _
							provider, _
							AllConstituentCorrespondenceList.SpecId _
					), _
					Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
			)
		End Function
	
		'''<summary>
		''' Gets a list with a list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <param name="recordID">Record id to evaluate list relative to.</param>
		''' <param name="filter">Datalist filter data</param>
		''' <returns>List of AllConstituentCorrespondenceListRow objects</returns>
		Public Overloads Shared Function GetRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal recordID As String, _
				ByVal filter As AllConstituentCorrespondenceListFilterData _
		) As AllConstituentCorrespondenceListRow()
			' The id check runs before the filter is looked at, so a missing id fails even when a
			' filter is supplied.
			If String.IsNullOrEmpty(recordID) Then
				    Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = AllConstituentCorrespondenceList.CreateRequest(provider)
			request.ContextRecordID = recordID
			' With no filter, Parameters is left as CreateRequest produced it, and the server's
			' defaults apply; with a filter, whatever BuildDataFormItemForFilter returns is
			' assigned, including Nothing.
			If (filter IsNot Nothing) Then
				    request.Parameters = filter.BuildDataFormItemForFilter()
			End If
			' Calls the request overload, so filtered and unfiltered loads share one path to
			' GetListRows.
			Return AllConstituentCorrespondenceList.GetRows(provider, request)
		End Function
	
		'''<summary>
		''' Gets the results from the datalist containing a list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <param name="request">The data list load request</param>
		''' <returns>List of AllConstituentCorrespondenceListRow objects</returns>
		Public Overloads Shared Function GetRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
		) As AllConstituentCorrespondenceListRow()
			' Builds the rows with this list's factory, so each result row must carry the
			' seventeen values the row constructor reads.
			Return DataListServices.GetListRows(Of AllConstituentCorrespondenceListRow)(provider, AllConstituentCorrespondenceList._rowFactoryDelegate, request)
		End Function
	
	End Class

	''' <summary>
	''' Row for the full correspondence list, holding seventeen columns; the mix of field types
	''' means several columns go through DataListUtility conversions rather than being stored as
	''' text.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class AllConstituentCorrespondenceListRow
		''' <summary>
		''' Unlike most rows in this namespace, ID here is kept as a String and is not parsed as a
		''' Guid.
		''' </summary>
		Private _ID As String
		''' <summary>
		''' Nullable, so a row can carry no sent date; the conversion of column 1 decides when that
		''' happens.
		''' </summary>
		Private _DATESENT As Nullable(Of Date)
		''' <summary>
		''' The numeric type code is converted to Short from column 2, while the text form of the
		''' same type comes separately from column 3.
		''' </summary>
		Private _CORRESPONDENCETYPECODE As Short
		Private _CORRESPONDENCETYPE As String
		Private _DETAILS As String
		Private _PROCESSOR As String
		Private _COMMENTS As String
		Private _RECORDID As String
		''' <summary>
		''' FINDERNUMBER is a Long, converted from column 8 rather than kept as text.
		''' </summary>
		Private _FINDERNUMBER As Long
		Private _CONSTITUENTID As Guid
		Private _HASRESPONSES As Boolean
		Private _PREVIEWDATAFORM As Guid
		Private _PREVIEWDATAFORMRECORDID As String
		Private _TIMEFRAMETEXT As String
		Private _TIMEFRAMEGROUPSORT As String
		Private _SITE As String
		Private _CHANNEL As String
		Public Property ID() As String
			Get
				Return Me._ID
			End Get
			Set(ByVal value As String)
				Me._ID = value
			End Set
		End Property
		Public Property DATESENT() As Nullable(Of Date)
			Get
				Return Me._DATESENT
			End Get
			Set(ByVal value As Nullable(Of Date))
				Me._DATESENT = value
			End Set
		End Property
		Public Property CORRESPONDENCETYPECODE() As Short
			Get
				Return Me._CORRESPONDENCETYPECODE
			End Get
			Set(ByVal value As Short)
				Me._CORRESPONDENCETYPECODE = value
			End Set
		End Property
		Public Property CORRESPONDENCETYPE() As String
			Get
				Return Me._CORRESPONDENCETYPE
			End Get
			Set(ByVal value As String)
				Me._CORRESPONDENCETYPE = value
			End Set
		End Property
		Public Property DETAILS() As String
			Get
				Return Me._DETAILS
			End Get
			Set(ByVal value As String)
				Me._DETAILS = value
			End Set
		End Property
		Public Property PROCESSOR() As String
			Get
				Return Me._PROCESSOR
			End Get
			Set(ByVal value As String)
				Me._PROCESSOR = value
			End Set
		End Property
		Public Property COMMENTS() As String
			Get
				Return Me._COMMENTS
			End Get
			Set(ByVal value As String)
				Me._COMMENTS = value
			End Set
		End Property
		Public Property RECORDID() As String
			Get
				Return Me._RECORDID
			End Get
			Set(ByVal value As String)
				Me._RECORDID = value
			End Set
		End Property
		Public Property FINDERNUMBER() As Long
			Get
				Return Me._FINDERNUMBER
			End Get
			Set(ByVal value As Long)
				Me._FINDERNUMBER = value
			End Set
		End Property
		Public Property CONSTITUENTID() As Guid
			Get
				Return Me._CONSTITUENTID
			End Get
			Set(ByVal value As Guid)
				Me._CONSTITUENTID = value
			End Set
		End Property
		Public Property HASRESPONSES() As Boolean
			Get
				Return Me._HASRESPONSES
			End Get
			Set(ByVal value As Boolean)
				Me._HASRESPONSES = value
			End Set
		End Property
		Public Property PREVIEWDATAFORM() As Guid
			Get
				Return Me._PREVIEWDATAFORM
			End Get
			Set(ByVal value As Guid)
				Me._PREVIEWDATAFORM = value
			End Set
		End Property
		Public Property PREVIEWDATAFORMRECORDID() As String
			Get
				Return Me._PREVIEWDATAFORMRECORDID
			End Get
			Set(ByVal value As String)
				Me._PREVIEWDATAFORMRECORDID = value
			End Set
		End Property
		Public Property TIMEFRAMETEXT() As String
			Get
				Return Me._TIMEFRAMETEXT
			End Get
			Set(ByVal value As String)
				Me._TIMEFRAMETEXT = value
			End Set
		End Property
		Public Property TIMEFRAMEGROUPSORT() As String
			Get
				Return Me._TIMEFRAMEGROUPSORT
			End Get
			Set(ByVal value As String)
				Me._TIMEFRAMEGROUPSORT = value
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
		Public Property CHANNEL() As String
			Get
				Return Me._CHANNEL
			End Get
			Set(ByVal value As String)
				Me._CHANNEL = value
			End Set
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
		Friend Sub New(ByVal dataListRowValues As String())
			' The count check is given 16, and the constructor reads indices 0 through 16,
			' seventeen values, so the server row must have at least that many entries.
			DataListServices.ValidateDataListOutputColumnCount(16, dataListRowValues, AllConstituentCorrespondenceList.SpecId)
			Me._ID = dataListRowValues(0)
			' Date, Short, Long, Guid and Boolean columns are converted by DataListUtility; the
			' remaining columns are assigned directly as strings.
			Me._DATESENT = DataListUtility.DataListStringValueToDate(dataListRowValues(1))
			Me._CORRESPONDENCETYPECODE = DataListUtility.DataListStringValueToShort(dataListRowValues(2))
			Me._CORRESPONDENCETYPE = dataListRowValues(3)
			Me._DETAILS = dataListRowValues(4)
			Me._PROCESSOR = dataListRowValues(5)
			Me._COMMENTS = dataListRowValues(6)
			Me._RECORDID = dataListRowValues(7)
			Me._FINDERNUMBER = DataListUtility.DataListStringValueToLong(dataListRowValues(8))
			Me._CONSTITUENTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(9))
			' HASRESPONSES is the only Boolean in this row and comes from column 10.
			Me._HASRESPONSES = DataListUtility.DataListStringValueToBool(dataListRowValues(10))
			' PREVIEWDATAFORM is parsed as a Guid, while its companion record id in column 12
			' stays a plain string.
			Me._PREVIEWDATAFORM = DataListUtility.DataListStringValueToGuid(dataListRowValues(11))
			Me._PREVIEWDATAFORMRECORDID = dataListRowValues(12)
			Me._TIMEFRAMETEXT = dataListRowValues(13)
			Me._TIMEFRAMEGROUPSORT = dataListRowValues(14)
			Me._SITE = dataListRowValues(15)
			Me._CHANNEL = dataListRowValues(16)
		End Sub
	End Class

	''' <summary>
	''' Filter values for the full correspondence list. Each property is an enum, and
	''' BuildDataFormItemForFilter turns them into the parameters that GetRows attaches to the
	''' request.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class AllConstituentCorrespondenceListFilterData
		Private _DATEFILTER As AllConstituentCorrespondenceListFilterData.DATEFILTERVALUES
		Private _CORRESPONDENCETYPECODE As AllConstituentCorrespondenceListFilterData.CORRESPONDENCETYPECODEVALUES
		Private _SITEFILTERMODE As AllConstituentCorrespondenceListFilterData.SITEFILTERMODEVALUES
		Private _CHANNEL As AllConstituentCorrespondenceListFilterData.CHANNELVALUES
		''' <summary>
		''' A new filter narrows by date to the last 12 months and leaves type, site and channel at
		''' their "all" values, so passing a default instance differs from passing Nothing only by
		''' that date window.
		''' </summary>
		Public Sub New()
			Me._DATEFILTER = AllConstituentCorrespondenceListFilterData.DATEFILTERVALUES.Last_12_Months
			Me._CORRESPONDENCETYPECODE = AllConstituentCorrespondenceListFilterData.CORRESPONDENCETYPECODEVALUES.All
			Me._SITEFILTERMODE = AllConstituentCorrespondenceListFilterData.SITEFILTERMODEVALUES.All_Sites
			Me._CHANNEL = AllConstituentCorrespondenceListFilterData.CHANNELVALUES.All
		End Sub
		Public Property DATEFILTER() As AllConstituentCorrespondenceListFilterData.DATEFILTERVALUES
			Get
				Return Me._DATEFILTER
			End Get
			Set(ByVal value As AllConstituentCorrespondenceListFilterData.DATEFILTERVALUES)
				Me._DATEFILTER = value
			End Set
		End Property
		Public Property CORRESPONDENCETYPECODE() As AllConstituentCorrespondenceListFilterData.CORRESPONDENCETYPECODEVALUES
			Get
				Return Me._CORRESPONDENCETYPECODE
			End Get
			Set(ByVal value As AllConstituentCorrespondenceListFilterData.CORRESPONDENCETYPECODEVALUES)
				Me._CORRESPONDENCETYPECODE = value
			End Set
		End Property
		Public Property SITEFILTERMODE() As AllConstituentCorrespondenceListFilterData.SITEFILTERMODEVALUES
			Get
				Return Me._SITEFILTERMODE
			End Get
			Set(ByVal value As AllConstituentCorrespondenceListFilterData.SITEFILTERMODEVALUES)
				Me._SITEFILTERMODE = value
			End Set
		End Property
		Public Property CHANNEL() As AllConstituentCorrespondenceListFilterData.CHANNELVALUES
			Get
				Return Me._CHANNEL
			End Get
			Set(ByVal value As AllConstituentCorrespondenceListFilterData.CHANNELVALUES)
				Me._CHANNEL = value
			End Set
		End Property
		''' <summary>
		''' Copies the four enum properties into a DataFormItem under keys that match the property
		''' names; the resulting item becomes the request's Parameters.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim filterDataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			' Each enum is boxed into this Object variable before being handed to
			' SetValueIfNotNull, and the variable is reused for all four fields.
			Dim fieldValue As Object = Nothing
			fieldValue = Me.DATEFILTER
			filterDataFormItem.SetValueIfNotNull("DATEFILTER", fieldValue)
			fieldValue = Me.CORRESPONDENCETYPECODE
			filterDataFormItem.SetValueIfNotNull("CORRESPONDENCETYPECODE", fieldValue)
			fieldValue = Me.SITEFILTERMODE
			filterDataFormItem.SetValueIfNotNull("SITEFILTERMODE", fieldValue)
			fieldValue = Me.CHANNEL
			filterDataFormItem.SetValueIfNotNull("CHANNEL", fieldValue)
			' When no value ended up in the item (Values is Nothing or empty), Nothing is
			' returned, so GetRows sets Parameters to Nothing instead of sending an empty item.
			If ((filterDataFormItem.Values Is Nothing) _
						OrElse (filterDataFormItem.Values.Count = 0)) Then
				Return Nothing
			End If
			Return filterDataFormItem
		End Function
		''' <summary>
		''' The members carry explicit values that do not follow their listing order; for example,
		''' Last_12_Months is 9 although it is listed after Previous_Month (7), and All is 10.
		''' </summary>
		Public Enum DATEFILTERVALUES
			All = 10
			Current_Fiscal_Year = 11
			Previous_Fiscal_Year = 12
			Current_Month = 6
			Previous_Month = 7
			Last_12_Months = 9
			Last_30_Days = 5
		End Enum
		''' <summary>
		''' All is 99, apart from the real codes 0 through 8 and 11, so it cannot collide with a
		''' specific correspondence type.
		''' </summary>
		Public Enum CORRESPONDENCETYPECODEVALUES
			All = 99
			General_Correspondences = 0
			Acknowledgements = 1
			Receipts = 2
			Reminders = 3
			Planned_Gift_Acknowledgements = 4
			Event_Invitations = 5
			Appeal_Mailings = 6
			Tribute_Acknowledgements = 7
			Membership_Renewals = 8
			Online_Confirmations = 11
		End Enum
		''' <summary>
		''' The site modes run in order from 0 to 3, with All_Sites as 0 and the constructor's
		''' default.
		''' </summary>
		Public Enum SITEFILTERMODEVALUES
			All_Sites = 0
			My_Site = 1
			My_SiteS_Branch = 2
			Selected_Sites = 3
		End Enum
		''' <summary>
		''' All is 99 here as well, kept apart from the channel codes Mail (0) and Email (1).
		''' </summary>
		Public Enum CHANNELVALUES
			All = 99
			Mail = 0
			Email = 1
		End Enum
	End Class

	''' <summary>
	''' Wrapper for the alternate lookup ID list; it takes only a context record and no filter.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AlternateLookupIDList
		Private Shared ReadOnly _specId As Guid = _
			New Guid("5c7e2fb2-b110-4c7d-9c0c-b1be5fa1bbb3")
	
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of AlternateLookupIDListRow) = _
			New DataListRowFactoryDelegate(Of AlternateLookupIDListRow)(AddressOf AlternateLookupIDList.CreateListRow)
	
		Private Sub New()
			MyBase.New()
		End Sub
	
		'''<summary>
		''' Spec Id of the datalist
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return AlternateLookupIDList._specId
			End Get
		End Property
	
		Private Shared Function CreateListRow(ByVal rowValues As String()) As AlternateLookupIDListRow
			Return New AlternateLookupIDListRow(rowValues)
		End Function
	
		'''<summary>
		''' Create a datalist load request object for loading this list for a specific list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <returns>Data list load request</returns>
		Public Shared Function CreateRequest( _
				ByVal provider As DorveTecWebServiceProvider _
		) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			Return DirectCast( _
					Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest( _
							provider, _
							AlternateLookupIDList.SpecId _
					), _
					Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
			)
		End Function
	
		'''<summary>
		''' Gets a list with a list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <param name="recordID">Record id to evaluate list relative to.</param>
		''' <returns>List of AlternateLookupIDListRow objects</returns>
		Public Overloads Shared Function GetRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal recordID As String _
		) As AlternateLookupIDListRow()
			' An empty or missing record id stops the call with ArgumentException before the
			' provider is used.
			If String.IsNullOrEmpty(recordID) Then
				    Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = AlternateLookupIDList.CreateRequest(provider)
			request.ContextRecordID = recordID
			Return AlternateLookupIDList.GetRows(provider, request)
		End Function
	
		'''<summary>
		''' Gets the results from the datalist containing a list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <param name="request">The data list load request</param>
		''' <returns>List of AlternateLookupIDListRow objects</returns>
		Public Overloads Shared Function GetRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
		) As AlternateLookupIDListRow()
			' Each result row is mapped through the shared factory into an
			' AlternateLookupIDListRow.
			Return DataListServices.GetListRows(Of AlternateLookupIDListRow)(provider, AlternateLookupIDList._rowFactoryDelegate, request)
		End Function
	
	End Class

	''' <summary>
	''' Row of three columns: ID parsed as a Guid, then TYPE and ALTERNATELOOKUPID as plain strings.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class AlternateLookupIDListRow
		Private _ID As Guid
		Private _TYPE As String
		Private _ALTERNATELOOKUPID As String
		Public Property ID() As Guid
			Get
				Return Me._ID
			End Get
			Set(ByVal value As Guid)
				Me._ID = value
			End Set
		End Property
		Public Property TYPE() As String
			Get
				Return Me._TYPE
			End Get
			Set(ByVal value As String)
				Me._TYPE = value
			End Set
		End Property
		Public Property ALTERNATELOOKUPID() As String
			Get
				Return Me._ALTERNATELOOKUPID
			End Get
			Set(ByVal value As String)
				Me._ALTERNATELOOKUPID = value
			End Set
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
		Friend Sub New(ByVal dataListRowValues As String())
			' Passes 2 to the count check and reads indices 0 to 2, three values.
			DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, AlternateLookupIDList.SpecId)
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._TYPE = dataListRowValues(1)
			Me._ALTERNATELOOKUPID = dataListRowValues(2)
		End Sub
	End Class

	''' <summary>
	''' Wrapper for the constituency list; it has the same shape as the alias list, with its own
	''' spec id and row type.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituencyList
		Private Shared ReadOnly _specId As Guid = _
			New Guid("d696f171-033a-442c-b583-a6ca84d3e24f")
	
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituencyListRow) = _
			New DataListRowFactoryDelegate(Of ConstituencyListRow)(AddressOf ConstituencyList.CreateListRow)
	
		Private Sub New()
			MyBase.New()
		End Sub
	
		'''<summary>
		''' Spec Id of the datalist
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return ConstituencyList._specId
			End Get
		End Property
	
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituencyListRow
			Return New ConstituencyListRow(rowValues)
		End Function
	
		'''<summary>
		''' Create a datalist load request object for loading this list for a specific list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <returns>Data list load request</returns>
		Public Shared Function CreateRequest( _
				ByVal provider As DorveTecWebServiceProvider _
		) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			Return DirectCast( _
					Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest( _
							provider, _
							ConstituencyList.SpecId _
					), _
					Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
			)
		End Function
	
		'''<summary>
		''' Gets a list with a list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <param name="recordID">Record id to evaluate list relative to.</param>
		''' <returns>List of ConstituencyListRow objects</returns>
		Public Overloads Shared Function GetRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal recordID As String _
		) As ConstituencyListRow()
			If String.IsNullOrEmpty(recordID) Then
				    Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = ConstituencyList.CreateRequest(provider)
			request.ContextRecordID = recordID
			Return ConstituencyList.GetRows(provider, request)
		End Function
	
		'''<summary>
		''' Gets the results from the datalist containing a list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <param name="request">The data list load request</param>
		''' <returns>List of ConstituencyListRow objects</returns>
		Public Overloads Shared Function GetRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
		) As ConstituencyListRow()
			Return DataListServices.GetListRows(Of ConstituencyListRow)(provider, ConstituencyList._rowFactoryDelegate, request)
		End Function
	
	End Class

	''' <summary>
	''' Row for the constituency list; its property names are mixed case and match the field names
	''' one for one.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class ConstituencyListRow
		Private _ConstituencyID As Guid
		Private _ConstituencyTypeCode As Short
		Private _Description As String
		Private _Date_from As Nullable(Of Date)
		Private _Date_to As Nullable(Of Date)
		Public Property ConstituencyID() As Guid
			Get
				Return Me._ConstituencyID
			End Get
			Set(ByVal value As Guid)
				Me._ConstituencyID = value
			End Set
		End Property
		Public Property ConstituencyTypeCode() As Short
			Get
				Return Me._ConstituencyTypeCode
			End Get
			Set(ByVal value As Short)
				Me._ConstituencyTypeCode = value
			End Set
		End Property
		Public Property Description() As String
			Get
				Return Me._Description
			End Get
			Set(ByVal value As String)
				Me._Description = value
			End Set
		End Property
		Public Property Date_from() As Nullable(Of Date)
			Get
				Return Me._Date_from
			End Get
			Set(ByVal value As Nullable(Of Date))
				Me._Date_from = value
			End Set
		End Property
		Public Property Date_to() As Nullable(Of Date)
			Get
				Return Me._Date_to
			End Get
			Set(ByVal value As Nullable(Of Date))
				Me._Date_to = value
			End Set
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
		Friend Sub New(ByVal dataListRowValues As String())
			' Passes 4 to the count check and reads five values, at indices 0 through 4.
			DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, ConstituencyList.SpecId)
			Me._ConstituencyID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			' The type code is converted to Short, while Description in column 2 stays text.
			Me._ConstituencyTypeCode = DataListUtility.DataListStringValueToShort(dataListRowValues(1))
			Me._Description = dataListRowValues(2)
			' Both date bounds are nullable and converted separately, so either one can be missing
			' on its own.
			Me._Date_from = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
			Me._Date_to = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
		End Sub
	End Class

	''' <summary>
	''' Wrapper for the recent correspondence list, which needs a context record and takes no
	''' filter.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentCorrespondenceRecentDatalist
		Private Shared ReadOnly _specId As Guid = _
			New Guid("91c816ee-73ce-4013-b023-e39c4308ce7b")
	
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentCorrespondenceRecentDatalistRow) = _
			New DataListRowFactoryDelegate(Of ConstituentCorrespondenceRecentDatalistRow)(AddressOf ConstituentCorrespondenceRecentDatalist.CreateListRow)
	
		Private Sub New()
			MyBase.New()
		End Sub
	
		'''<summary>
		''' Spec Id of the datalist
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return ConstituentCorrespondenceRecentDatalist._specId
			End Get
		End Property
	
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentCorrespondenceRecentDatalistRow
			Return New ConstituentCorrespondenceRecentDatalistRow(rowValues)
		End Function
	
		'''<summary>
		''' Create a datalist load request object for loading this list for a specific list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <returns>Data list load request</returns>
		Public Shared Function CreateRequest( _
				ByVal provider As DorveTecWebServiceProvider _
		) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			Return DirectCast( _
					Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest( _
							provider, _
							ConstituentCorrespondenceRecentDatalist.SpecId _
					), _
					Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
			)
		End Function
	
		'''<summary>
		''' Gets a list with a list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <param name="recordID">Record id to evaluate list relative to.</param>
		''' <returns>List of ConstituentCorrespondenceRecentDatalistRow objects</returns>
		Public Overloads Shared Function GetRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal recordID As String _
		) As ConstituentCorrespondenceRecentDatalistRow()
			If String.IsNullOrEmpty(recordID) Then
				    Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = ConstituentCorrespondenceRecentDatalist.CreateRequest(provider)
			request.ContextRecordID = recordID
			Return ConstituentCorrespondenceRecentDatalist.GetRows(provider, request)
		End Function
	
		'''<summary>
		''' Gets the results from the datalist containing a list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <param name="request">The data list load request</param>
		''' <returns>List of ConstituentCorrespondenceRecentDatalistRow objects</returns>
		Public Overloads Shared Function GetRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
		) As ConstituentCorrespondenceRecentDatalistRow()
			' Uses this list's factory, so every result row becomes a
			' ConstituentCorrespondenceRecentDatalistRow.
			Return DataListServices.GetListRows(Of ConstituentCorrespondenceRecentDatalistRow)(provider, ConstituentCorrespondenceRecentDatalist._rowFactoryDelegate, request)
		End Function
	
	End Class

	''' <summary>
	''' Compact correspondence row: ID (as Guid), DATE, TYPE and DETAILS, taken from columns 0 to 3.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class ConstituentCorrespondenceRecentDatalistRow
		Private _ID As Guid
		Private _DATE As Nullable(Of Date)
		Private _TYPE As String
		Private _DETAILS As String
		Public Property ID() As Guid
			Get
				Return Me._ID
			End Get
			Set(ByVal value As Guid)
				Me._ID = value
			End Set
		End Property
		''' <summary>
		''' The brackets escape the Visual Basic keyword Date, so the property can keep the column's
		''' name.
		''' </summary>
		Public Property [DATE]() As Nullable(Of Date)
			Get
				Return Me._DATE
			End Get
			Set(ByVal value As Nullable(Of Date))
				Me._DATE = value
			End Set
		End Property
		Public Property TYPE() As String
			Get
				Return Me._TYPE
			End Get
			Set(ByVal value As String)
				Me._TYPE = value
			End Set
		End Property
		Public Property DETAILS() As String
			Get
				Return Me._DETAILS
			End Get
			Set(ByVal value As String)
				Me._DETAILS = value
			End Set
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
		Friend Sub New(ByVal dataListRowValues As String())
			' Passes 3 to the count check and reads indices 0 to 3; only ID and DATE are
			' converted.
			DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, ConstituentCorrespondenceRecentDatalist.SpecId)
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._DATE = DataListUtility.DataListStringValueToDate(dataListRowValues(1))
			Me._TYPE = dataListRowValues(2)
			Me._DETAILS = dataListRowValues(3)
		End Sub
	End Class

	''' <summary>
	''' Wrapper for the documentation list; like the full correspondence list, its recordID overload
	''' accepts an optional filter object.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDocumentationList
		Private Shared ReadOnly _specId As Guid = _
			New Guid("c514e66a-794e-40dd-8a3f-451d188876c0")
	
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentDocumentationListRow) = _
			New DataListRowFactoryDelegate(Of ConstituentDocumentationListRow)(AddressOf ConstituentDocumentationList.CreateListRow)
	
		Private Sub New()
			MyBase.New()
		End Sub
	
		'''<summary>
		''' Spec Id of the datalist
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return ConstituentDocumentationList._specId
			End Get
		End Property
	
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentDocumentationListRow
			Return New ConstituentDocumentationListRow(rowValues)
		End Function
	
		'''<summary>
		''' Create a datalist load request object for loading this list for a specific list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <returns>Data list load request</returns>
		Public Shared Function CreateRequest( _
				ByVal provider As DorveTecWebServiceProvider _
		) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			Return DirectCast( _
					Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest( _
							provider, _
							ConstituentDocumentationList.SpecId _
					), _
					Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
			)
		End Function
	
		'''<summary>
		''' Gets a list with a list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <param name="recordID">Record id to evaluate list relative to.</param>
		''' <param name="filter">Datalist filter data</param>
		''' <returns>List of ConstituentDocumentationListRow objects</returns>
		Public Overloads Shared Function GetRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal recordID As String, _
				ByVal filter As ConstituentDocumentationListFilterData _
		) As ConstituentDocumentationListRow()
			If String.IsNullOrEmpty(recordID) Then
				    Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = ConstituentDocumentationList.CreateRequest(provider)
			request.ContextRecordID = recordID
			' A Nothing filter leaves the request's Parameters as CreateRequest made them;
			' otherwise the filter's own builder supplies them.
			If (filter IsNot Nothing) Then
				    request.Parameters = filter.BuildDataFormItemForFilter()
			End If
			Return ConstituentDocumentationList.GetRows(provider, request)
		End Function
	
		'''<summary>
		''' Gets the results from the datalist containing a list of column values.
		''' </summary>
		''' <param name="provider">Web service provider to query against</param>
		''' <param name="request">The data list load request</param>
		''' <returns>List of ConstituentDocumentationListRow objects</returns>
		Public Overloads Shared Function GetRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
		) As ConstituentDocumentationListRow()
			Return DataListServices.GetListRows(Of ConstituentDocumentationListRow)(provider, ConstituentDocumentationList._rowFactoryDelegate, request)
		End Function
	
	End Class

	''' <summary>
	''' Row for the documentation list, with thirteen columns that mix Guids, a Byte code, a date, a
	''' Boolean and text.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Serializable()> _
	Public NotInheritable Class ConstituentDocumentationListRow
		Private _ID As Guid
		Private _ViewFormID As Guid
		''' <summary>
		''' The documentation type code is stored as a Byte, converted from column 2, while its text
		''' form comes from column 6.
		''' </summary>
		Private _DocumentationTypeCode As Byte
		Private _Media_URL As String
		Private _File_Name As String
		Private _File_Field_ID As String
		Private _DOCUMENTATIONTYPE As String
		Private _DATE As Nullable(Of Date)
		Private _TYPE As String
		Private _TITLE As String
		Private _Author As String
		Private _RSSID As String
		Private _ANNOTATIONEXISTS As Boolean
		Public Property ID() As Guid
			Get
				Return Me._ID
			End Get
			Set(ByVal value As Guid)
				Me._ID = value
			End Set
		End Property
		Public Property ViewFormID() As Guid
			Get
				Return Me._ViewFormID
			End Get
			Set(ByVal value As Guid)
				Me._ViewFormID = value
			End Set
		End Property
		Public Property DocumentationTypeCode() As Byte
			Get
				Return Me._DocumentationTypeCode
			End Get
			Set(ByVal value As Byte)
				Me._DocumentationTypeCode = value
			End Set
		End Property
		Public Property Media_URL() As String
			Get
				Return Me._Media_URL
			End Get
			Set(ByVal value As String)
				Me._Media_URL = value
			End Set
		End Property
		Public Property File_Name() As String
			Get
				Return Me._File_Name
			End Get
			Set(ByVal value As String)
				Me._File_Name = value
			End Set
		End Property
		Public Property File_Field_ID() As String
			Get
				Return Me._File_Field_ID
			End Get
			Set(ByVal value As String)
				Me._File_Field_ID = value
			End Set
		End Property
		Public Property DOCUMENTATIONTYPE() As String
			Get
				Return Me._DOCUMENTATIONTYPE
			End Get
			Set(ByVal value As String)
				Me._DOCUMENTATIONTYPE = value
			End Set
		End Property
		Public Property [DATE]() As Nullable(Of Date)
			Get
				Return Me._DATE
			End Get
			Set(ByVal value As Nullable(Of Date))
				Me._DATE = value
			End Set
		End Property
		Public Property TYPE() As String
			Get
				Return Me._TYPE
			End Get
			Set(ByVal value As String)
				Me._TYPE = value
			End Set
		End Property
		Public Property TITLE() As String
			Get
				Return Me._TITLE
			End Get
			Set(ByVal value As String)
				Me._TITLE = value
			End Set
		End Property
		Public Property Author() As String
			Get
				Return Me._Author
			End Get
			Set(ByVal value As String)
				Me._Author = value
			End Set
		End Property
		Public Property RSSID() As String
			Get
				Return Me._RSSID
			End Get
			Set(ByVal value As String)
				Me._RSSID = value
			End Set
		End Property
		Public Property ANNOTATIONEXISTS() As Boolean
			Get
				Return Me._ANNOTATIONEXISTS
			End Get
			Set(ByVal value As Boolean)
				Me._ANNOTATIONEXISTS = value
			End Set
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
		Friend Sub New(ByVal dataListRowValues As String())
			' Passes 12 to the count check and reads indices 0 through 12, which is thirteen
			' values.
			DataListServices.ValidateDataListOutputColumnCount(12, dataListRowValues, ConstituentDocumentationList.SpecId)
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._ViewFormID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			' Only columns 0, 1, 2, 7 and 12 are converted; Media_URL, the file columns, TYPE,
			' TITLE, Author and RSSID are stored as raw strings.
			Me._DocumentationTypeCode = DataListUtility.DataListStringValueToByte(dataListRowValues(2))
			Me._Media_URL = dataListRowValues(3)
			Me._File_Name = dataListRowValues(4)
			Me._File_Field_ID = dataListRowValues(5)
			Me._DOCUMENTATIONTYPE = dataListRowValues(6)
			Me._DATE = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
			Me._TYPE = dataListRowValues(8)
			Me._TITLE = dataListRowValues(9)
			Me._Author = dataListRowValues(10)
			Me._RSSID = dataListRowValues(11)
			' ANNOTATIONEXISTS, the last column, is converted to Boolean by DataListUtility.
			Me._ANNOTATIONEXISTS = DataListUtility.DataListStringValueToBool(dataListRowValues(12))
		End Sub
	End Class

End Namespace
