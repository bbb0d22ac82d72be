Option Infer On

Imports System
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.DataFormWebServiceProxy

Namespace DataLists.Constituent
	
	''' <summary>
	''' Static-only client for the revenue documentation data list. It returns one
	''' ConstituentRevenueDocumentationListRow per documentation entry.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentRevenueDocumentationList
		
		''' <summary>
		''' Private so the class cannot be instantiated; every member is Shared.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' The same id is used for the load request and for the column-count check in the row
		''' constructor.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("a1072128-9885-4824-0025-000100000000")
		
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return ConstituentRevenueDocumentationList._specId
			End Get
		End Property
		
		''' <summary>
		''' Built once and reused on every load. GetListRows uses it to build typed rows from string
		''' arrays.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentRevenueDocumentationListRow) = AddressOf ConstituentRevenueDocumentationList.CreateListRow
		
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentRevenueDocumentationListRow
			Return New ConstituentRevenueDocumentationListRow(rowValues)
		End Function
		
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
		
		''' <summary>
		''' Null or empty recordID throws ArgumentException before any call. If the filter is
		''' Nothing, no filter values are applied to the request.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentRevenueDocumentationListFilterData) As ConstituentRevenueDocumentationListRow()
			If String.IsNullOrEmpty(recordID) Then
				Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			
			Dim request As DataListLoadRequest = ConstituentRevenueDocumentationList.CreateRequest(provider)
			request.ContextRecordID = recordID
			
			If filter IsNot Nothing Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			
			Return ConstituentRevenueDocumentationList.GetRows(provider, request)
		End Function
		
		''' <summary>
		''' The caller must set ContextRecordID on the request itself, because this overload does
		''' not check it.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentRevenueDocumentationListRow()
			Return DataListServices.GetListRows(Of ConstituentRevenueDocumentationListRow)(provider, ConstituentRevenueDocumentationList._rowFactoryDelegate, request)
		End Function
	End Class
	
	<Serializable(),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentRevenueDocumentationListRow
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of ID.
		''' </summary>
		Private _ID As Guid
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of REVENUEDATE.
		''' </summary>
		Private _REVENUEDATE As DateTime?
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of TRANSACTIONTYPE.
		''' </summary>
		Private _TRANSACTIONTYPE As String
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of AMOUNT.
		''' </summary>
		Private _AMOUNT As Decimal
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of ViewFormID.
		''' </summary>
		Private _ViewFormID As Guid
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of DocumentationTypeCode.
		''' </summary>
		Private _DocumentationTypeCode As Byte
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of Media_URL.
		''' </summary>
		Private _Media_URL As String
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of File_Name.
		''' </summary>
		Private _File_Name As String
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of File_Field_ID.
		''' </summary>
		Private _File_Field_ID As String
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of DOCUMENTATIONTYPE.
		''' </summary>
		Private _DOCUMENTATIONTYPE As String
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of Date.
		''' </summary>
		Private _Date As DateTime?
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of Type.
		''' </summary>
		Private _Type As String
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of Title.
		''' </summary>
		Private _Title As String
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of Author.
		''' </summary>
		Private _Author As String
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of REVENUEID.
		''' </summary>
		Private _REVENUEID As Guid
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of ANNOTATIONEXISTS.
		''' </summary>
		Private _ANNOTATIONEXISTS As Boolean
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of SITES.
		''' </summary>
		Private _SITES As String
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of BASECURRENCYID.
		''' </summary>
		Private _BASECURRENCYID As Guid
		
		Public Property ID As Guid
			Get
				Return Me._ID
			End Get
			Set
				Me._ID = value
			End Set
		End Property
		
		Public Property REVENUEDATE As DateTime?
			Get
				Return Me._REVENUEDATE
			End Get
			Set
				Me._REVENUEDATE = value
			End Set
		End Property
		
		Public Property TRANSACTIONTYPE As String
			Get
				Return Me._TRANSACTIONTYPE
			End Get
			Set
				Me._TRANSACTIONTYPE = value
			End Set
		End Property
		
		Public Property AMOUNT As Decimal
			Get
				Return Me._AMOUNT
			End Get
			Set
				Me._AMOUNT = value
			End Set
		End Property
		
		Public Property ViewFormID As Guid
			Get
				Return Me._ViewFormID
			End Get
			Set
				Me._ViewFormID = value
			End Set
		End Property
		
		Public Property DocumentationTypeCode As Byte
			Get
				Return Me._DocumentationTypeCode
			End Get
			Set
				Me._DocumentationTypeCode = value
			End Set
		End Property
		
		Public Property Media_URL As String
			Get
				Return Me._Media_URL
			End Get
			Set
				Me._Media_URL = value
			End Set
		End Property
		
		Public Property File_Name As String
			Get
				Return Me._File_Name
			End Get
			Set
				Me._File_Name = value
			End Set
		End Property
		
		Public Property File_Field_ID As String
			Get
				Return Me._File_Field_ID
			End Get
			Set
				Me._File_Field_ID = value
			End Set
		End Property
		
		Public Property DOCUMENTATIONTYPE As String
			Get
				Return Me._DOCUMENTATIONTYPE
			End Get
			Set
				Me._DOCUMENTATIONTYPE = value
			End Set
		End Property
		
		''' <summary>
		''' Bracketed because Date is a Visual Basic keyword, so the property is written [Date] when
		''' called from Visual Basic.
		''' </summary>
		Public Property [Date] As DateTime?
			Get
				Return Me._Date
			End Get
			Set
				Me._Date = value
			End Set
		End Property
		
		Public Property Type As String
			Get
				Return Me._Type
			End Get
			Set
				Me._Type = value
			End Set
		End Property
		
		Public Property Title As String
			Get
				Return Me._Title
			End Get
			Set
				Me._Title = value
			End Set
		End Property
		
		Public Property Author As String
			Get
				Return Me._Author
			End Get
			Set
				Me._Author = value
			End Set
		End Property
		
		Public Property REVENUEID As Guid
			Get
				Return Me._REVENUEID
			End Get
			Set
				Me._REVENUEID = value
			End Set
		End Property
		
		Public Property ANNOTATIONEXISTS As Boolean
			Get
				Return Me._ANNOTATIONEXISTS
			End Get
			Set
				Me._ANNOTATIONEXISTS = value
			End Set
		End Property
		
		Public Property SITES As String
			Get
				Return Me._SITES
			End Get
			Set
				Me._SITES = value
			End Set
		End Property
		
		Public Property BASECURRENCYID As Guid
			Get
				Return Me._BASECURRENCYID
			End Get
			Set
				Me._BASECURRENCYID = value
			End Set
		End Property
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Friend Sub New(ByVal dataListRowValues As String())
			MyBase.New
			' The count passed equals the highest index read below: 17 for indexes 0 to 17, which
			' is eighteen values. Adding or removing a column means updating both.
			DataListServices.ValidateDataListOutputColumnCount(17, dataListRowValues, ConstituentRevenueDocumentationList.SpecId)
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			' This list has two date columns. Index 1 fills REVENUEDATE and index 10 fills Date,
			' and both are nullable.
			Me._REVENUEDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(1))
			Me._TRANSACTIONTYPE = dataListRowValues(2)
			' AMOUNT is a non-nullable Decimal, unlike the two date columns.
			Me._AMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
			Me._ViewFormID = DataListUtility.DataListStringValueToGuid(dataListRowValues(4))
			' This is read as a raw Byte. The filter's DOCUMENTATIONTYPECODEVALUES enum (0 to 2)
			' is not applied to it.
			Me._DocumentationTypeCode = DataListUtility.DataListStringValueToByte(dataListRowValues(5))
			Me._Media_URL = dataListRowValues(6)
			Me._File_Name = dataListRowValues(7)
			Me._File_Field_ID = dataListRowValues(8)
			Me._DOCUMENTATIONTYPE = dataListRowValues(9)
			Me._Date = DataListUtility.DataListStringValueToDate(dataListRowValues(10))
			Me._Type = dataListRowValues(11)
			Me._Title = dataListRowValues(12)
			Me._Author = dataListRowValues(13)
			Me._REVENUEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(14))
			Me._ANNOTATIONEXISTS = DataListUtility.DataListStringValueToBool(dataListRowValues(15))
			Me._SITES = dataListRowValues(16)
			Me._BASECURRENCYID = DataListUtility.DataListStringValueToGuid(dataListRowValues(17))
		End Sub
	End Class
	
	<Serializable(),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentRevenueDocumentationListFilterData
		
		''' <summary>
		''' This is a non-nullable enum, so it starts as Note (0) rather than unset.
		''' </summary>
		Private _DOCUMENTATIONTYPECODE As ConstituentRevenueDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES
		
		Private _TITLE As String
		
		''' <summary>
		''' Defaults to All_Sites, so an untouched filter asks for every site.
		''' </summary>
		Private _SITEFILTERMODE As ConstituentRevenueDocumentationListFilterData.SITEFILTERMODEVALUES = ConstituentRevenueDocumentationListFilterData.SITEFILTERMODEVALUES.All_Sites
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Keep the numbering, because the boxed enum value is what goes into the form item.
		''' </summary>
		Public Enum DOCUMENTATIONTYPECODEVALUES
			
			Note = 0
			
			Link = 1
			
			Attachment = 2
		End Enum
		
		Public Enum SITEFILTERMODEVALUES
			
			All_Sites = 0
			
			My_Site = 1
			
			My_SiteS_Branch = 2
			
			Selected_Sites = 3
		End Enum
		
		Public Property DOCUMENTATIONTYPECODE As ConstituentRevenueDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES
			Get
				Return Me._DOCUMENTATIONTYPECODE
			End Get
			Set
				Me._DOCUMENTATIONTYPECODE = value
			End Set
		End Property
		
		Public Property TITLE As String
			Get
				Return Me._TITLE
			End Get
			Set
				Me._TITLE = value
			End Set
		End Property
		
		Public Property SITEFILTERMODE As ConstituentRevenueDocumentationListFilterData.SITEFILTERMODEVALUES
			Get
				Return Me._SITEFILTERMODE
			End Get
			Set
				Me._SITEFILTERMODE = value
			End Set
		End Property
		
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim formItem As DataFormItem = New DataFormItem
			
			Dim fieldValue As Object = Nothing
			' Enums never box to Nothing, so DOCUMENTATIONTYPECODE and SITEFILTERMODE are always
			' added. An untouched filter still asks for Note and All_Sites.
			fieldValue = Me.DOCUMENTATIONTYPECODE
			formItem.SetValueIfNotNull("DOCUMENTATIONTYPECODE", fieldValue)
			
			' A Nothing TITLE is left out of the form item.
			fieldValue = Me.TITLE
			formItem.SetValueIfNotNull("TITLE", fieldValue)
			
			fieldValue = Me.SITEFILTERMODE
			formItem.SetValueIfNotNull("SITEFILTERMODE", fieldValue)
			
			' Since both enum fields are always added, the form item returned here always holds at
			' least two values.
			If ((formItem.Values Is Nothing)  _
						OrElse (formItem.Values.Count = 0)) Then
				Return Nothing
			Else
				Return formItem
			End If
		End Function
	End Class
End Namespace
