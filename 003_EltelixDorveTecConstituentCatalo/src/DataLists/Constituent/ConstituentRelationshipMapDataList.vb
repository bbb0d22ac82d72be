' Loads the relationship map data list for one context record from the web service and turns each
' returned array of strings into a typed row object. ConstituentRelationshipMapDataList builds a
' DataListLoadRequest tagged with its SpecId and sets the context record. It can attach parameters
' from an optional ConstituentRelationshipMapDataListFilterData, then passes the request and a
' row-factory delegate to DataListServices.GetListRows. The delegate calls the Friend row
' constructor, which reads fixed positions into fields. The filter packs its nullable settings
' into a DataFormItem, or yields Nothing when that item ends up with no values.
Option Infer On

Imports System
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.DataFormWebServiceProxy

Namespace DataLists.Constituent
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentRelationshipMapDataList
		
		''' <summary>
		''' Private constructor, so the class is used only through its shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Fixed data list identifier; CreateRequest sends it with every request, and the row
		''' constructor passes it to the column-count check.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("a1072126-ac53-44a0-0002-000100000000")
		
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return ConstituentRelationshipMapDataList._specId
			End Get
		End Property
		
		''' <summary>
		''' Built once when the class is first used; GetListRows receives it so each string array
		''' the service returns becomes a row through CreateListRow.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentRelationshipMapDataListRow) = AddressOf ConstituentRelationshipMapDataList.CreateListRow
		
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentRelationshipMapDataListRow
			Return New ConstituentRelationshipMapDataListRow(rowValues)
		End Function
		
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
		
		''' <summary>
		''' Requires a record ID: Nothing or an empty string throws ArgumentException before any
		''' request is created, while the filter may be Nothing.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentRelationshipMapDataListFilterData) As ConstituentRelationshipMapDataListRow()
			If String.IsNullOrEmpty(recordID) Then
				Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			
			Dim request As DataListLoadRequest = ConstituentRelationshipMapDataList.CreateRequest(provider)
			request.ContextRecordID = recordID
			
			' With no filter, Parameters keeps whatever CreateRequest gave it; with a filter whose
			' item has no values, Nothing becomes the Parameters value.
			If filter IsNot Nothing Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			
			' Hands off to the overload below, so both entry points share one load path.
			Return ConstituentRelationshipMapDataList.GetRows(provider, request)
		End Function
		
		''' <summary>
		''' Sends a request the caller prepared from CreateRequest and may have changed; no record
		''' ID check is made on this path.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentRelationshipMapDataListRow()
			Return DataListServices.GetListRows(Of ConstituentRelationshipMapDataListRow)(provider, ConstituentRelationshipMapDataList._rowFactoryDelegate, request)
		End Function
	End Class
	
	<Serializable(),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentRelationshipMapDataListRow
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of ID.
		''' </summary>
		Private _ID As Guid
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of NAME.
		''' </summary>
		Private _NAME As String
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of DESCRIPTION.
		''' </summary>
		Private _DESCRIPTION As String
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of IMAGEKEY.
		''' </summary>
		Private _IMAGEKEY As String
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of STRENGTH.
		''' </summary>
		Private _STRENGTH As String
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of ISROOT.
		''' </summary>
		Private _ISROOT As Boolean
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of KEYNAME.
		''' </summary>
		Private _KEYNAME As String
		
		Public Property ID As Guid
			Get
				Return Me._ID
			End Get
			Set
				Me._ID = value
			End Set
		End Property
		
		Public Property NAME As String
			Get
				Return Me._NAME
			End Get
			Set
				Me._NAME = value
			End Set
		End Property
		
		Public Property DESCRIPTION As String
			Get
				Return Me._DESCRIPTION
			End Get
			Set
				Me._DESCRIPTION = value
			End Set
		End Property
		
		Public Property IMAGEKEY As String
			Get
				Return Me._IMAGEKEY
			End Get
			Set
				Me._IMAGEKEY = value
			End Set
		End Property
		
		Public Property STRENGTH As String
			Get
				Return Me._STRENGTH
			End Get
			Set
				Me._STRENGTH = value
			End Set
		End Property
		
		Public Property ISROOT As Boolean
			Get
				Return Me._ISROOT
			End Get
			Set
				Me._ISROOT = value
			End Set
		End Property
		
		Public Property KEYNAME As String
			Get
				Return Me._KEYNAME
			End Get
			Set
				Me._KEYNAME = value
			End Set
		End Property
		
		''' <summary>
		''' Leaves every field at its default: an empty Guid, Nothing strings and False.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Called only from CreateListRow. Fields are read by fixed position, so this order must
		''' match the columns the list returns: 0 ID, 1 NAME, 2 DESCRIPTION, 3 IMAGEKEY, 4 STRENGTH,
		''' 5 ISROOT, 6 KEYNAME.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues As String())
			MyBase.New
			' Runs before any value is read; the 6 passed is the highest index read below, and
			' SpecId names this list to the check.
			DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, ConstituentRelationshipMapDataList.SpecId)
			' Only ID and ISROOT are converted; every other column is stored as the raw string.
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._NAME = dataListRowValues(1)
			Me._DESCRIPTION = dataListRowValues(2)
			Me._IMAGEKEY = dataListRowValues(3)
			Me._STRENGTH = dataListRowValues(4)
			Me._ISROOT = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
			Me._KEYNAME = dataListRowValues(6)
		End Sub
	End Class
	
	<Serializable(),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentRelationshipMapDataListFilterData
		
		Private _ONLYCONTACTS As Boolean?
		
		Private _ONLYCURRENT As Boolean?
		
		Private _RECIPROCALTYPECODEID As Guid?
		
		''' <summary>
		''' The four SHOW flags start as True, so a new filter sends them unless the caller sets
		''' them to False or Nothing; the other four fields start as Nothing.
		''' </summary>
		Private _SHOWINDIVIDUALS As Boolean? = True
		
		Private _SHOWORGANIZATIONS As Boolean? = True
		
		Private _SHOWGROUPS As Boolean? = True
		
		Private _SHOWHOUSEHOLDS As Boolean? = True
		
		Private _ROOTID As Guid?
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Public Property ONLYCONTACTS As Boolean?
			Get
				Return Me._ONLYCONTACTS
			End Get
			Set
				Me._ONLYCONTACTS = value
			End Set
		End Property
		
		Public Property ONLYCURRENT As Boolean?
			Get
				Return Me._ONLYCURRENT
			End Get
			Set
				Me._ONLYCURRENT = value
			End Set
		End Property
		
		Public Property RECIPROCALTYPECODEID As Guid?
			Get
				Return Me._RECIPROCALTYPECODEID
			End Get
			Set
				Me._RECIPROCALTYPECODEID = value
			End Set
		End Property
		
		Public Property SHOWINDIVIDUALS As Boolean?
			Get
				Return Me._SHOWINDIVIDUALS
			End Get
			Set
				Me._SHOWINDIVIDUALS = value
			End Set
		End Property
		
		Public Property SHOWORGANIZATIONS As Boolean?
			Get
				Return Me._SHOWORGANIZATIONS
			End Get
			Set
				Me._SHOWORGANIZATIONS = value
			End Set
		End Property
		
		Public Property SHOWGROUPS As Boolean?
			Get
				Return Me._SHOWGROUPS
			End Get
			Set
				Me._SHOWGROUPS = value
			End Set
		End Property
		
		Public Property SHOWHOUSEHOLDS As Boolean?
			Get
				Return Me._SHOWHOUSEHOLDS
			End Get
			Set
				Me._SHOWHOUSEHOLDS = value
			End Set
		End Property
		
		Public Property ROOTID As Guid?
			Get
				Return Me._ROOTID
			End Get
			Set
				Me._ROOTID = value
			End Set
		End Property
		
		''' <summary>
		''' Called by GetRows only when a filter object is given.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim formItem As DataFormItem = New DataFormItem
			
			' Assigning a Boolean? or Guid? that has no value to this Object variable gives
			' Nothing. For example, a fresh filter passes Nothing for ONLYCONTACTS, ONLYCURRENT,
			' RECIPROCALTYPECODEID and ROOTID, and True for each SHOW flag.
			Dim fieldValue As Object = Nothing
			fieldValue = Me.ONLYCONTACTS
			formItem.SetValueIfNotNull("ONLYCONTACTS", fieldValue)
			
			fieldValue = Me.ONLYCURRENT
			formItem.SetValueIfNotNull("ONLYCURRENT", fieldValue)
			
			fieldValue = Me.RECIPROCALTYPECODEID
			formItem.SetValueIfNotNull("RECIPROCALTYPECODEID", fieldValue)
			
			fieldValue = Me.SHOWINDIVIDUALS
			formItem.SetValueIfNotNull("SHOWINDIVIDUALS", fieldValue)
			
			fieldValue = Me.SHOWORGANIZATIONS
			formItem.SetValueIfNotNull("SHOWORGANIZATIONS", fieldValue)
			
			fieldValue = Me.SHOWGROUPS
			formItem.SetValueIfNotNull("SHOWGROUPS", fieldValue)
			
			fieldValue = Me.SHOWHOUSEHOLDS
			formItem.SetValueIfNotNull("SHOWHOUSEHOLDS", fieldValue)
			
			fieldValue = Me.ROOTID
			formItem.SetValueIfNotNull("ROOTID", fieldValue)
			
			' An item with no values is returned as Nothing, so the request then carries no
			' parameter item at all.
			If ((formItem.Values Is Nothing)  _
						OrElse (formItem.Values.Count = 0)) Then
				Return Nothing
			Else
				Return formItem
			End If
		End Function
	End Class
End Namespace
