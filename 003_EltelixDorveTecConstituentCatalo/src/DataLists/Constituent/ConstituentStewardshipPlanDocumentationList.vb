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
	''' Static-only client for the stewardship plan documentation data list. Each row carries its
	''' STEWARDSHIPPLANID.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentStewardshipPlanDocumentationList
		
		''' <summary>
		''' Private so the class cannot be instantiated; every member is Shared.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' The same id is passed to request creation and to the row's column-count check.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("a107214f-fa72-4620-0027-000100000000")
		
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return ConstituentStewardshipPlanDocumentationList._specId
			End Get
		End Property
		
		''' <summary>
		''' Built once and reused on every load. GetListRows uses it to build each typed row.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentStewardshipPlanDocumentationListRow) = AddressOf ConstituentStewardshipPlanDocumentationList.CreateListRow
		
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentStewardshipPlanDocumentationListRow
			Return New ConstituentStewardshipPlanDocumentationListRow(rowValues)
		End Function
		
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
		
		''' <summary>
		''' Null or empty recordID throws before any request is made. If the filter is Nothing, no
		''' filter values are sent.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As ConstituentStewardshipPlanDocumentationListFilterData) As ConstituentStewardshipPlanDocumentationListRow()
			If String.IsNullOrEmpty(recordID) Then
				Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			
			Dim request As DataListLoadRequest = ConstituentStewardshipPlanDocumentationList.CreateRequest(provider)
			request.ContextRecordID = recordID
			
			If filter IsNot Nothing Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			
			Return ConstituentStewardshipPlanDocumentationList.GetRows(provider, request)
		End Function
		
		''' <summary>
		''' This overload does no recordID check, so ContextRecordID must already be on the request.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentStewardshipPlanDocumentationListRow()
			Return DataListServices.GetListRows(Of ConstituentStewardshipPlanDocumentationListRow)(provider, ConstituentStewardshipPlanDocumentationList._rowFactoryDelegate, request)
		End Function
	End Class
	
	<Serializable(),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentStewardshipPlanDocumentationListRow
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of ID.
		''' </summary>
		Private _ID As Guid
		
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
		'''Gets or sets a strongly typed DataListRowValue with a column name of STEWARDSHIPPLANID.
		''' </summary>
		Private _STEWARDSHIPPLANID As Guid
		
		Public Property ID As Guid
			Get
				Return Me._ID
			End Get
			Set
				Me._ID = value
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
		
		Public Property STEWARDSHIPPLANID As Guid
			Get
				Return Me._STEWARDSHIPPLANID
			End Get
			Set
				Me._STEWARDSHIPPLANID = value
			End Set
		End Property
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Friend Sub New(ByVal dataListRowValues As String())
			MyBase.New
			' The count passed equals the highest index read below: 11 for indexes 0 to 11, which
			' is twelve values. Keep the two in step.
			DataListServices.ValidateDataListOutputColumnCount(11, dataListRowValues, ConstituentStewardshipPlanDocumentationList.SpecId)
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._ViewFormID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			' This is read as a raw Byte, not as the filter's DOCUMENTATIONTYPECODEVALUES enum.
			Me._DocumentationTypeCode = DataListUtility.DataListStringValueToByte(dataListRowValues(2))
			Me._Media_URL = dataListRowValues(3)
			Me._File_Name = dataListRowValues(4)
			Me._File_Field_ID = dataListRowValues(5)
			Me._DOCUMENTATIONTYPE = dataListRowValues(6)
			' Only Date is nullable here. The Guid and Byte columns are not.
			Me._Date = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
			Me._Type = dataListRowValues(8)
			Me._Title = dataListRowValues(9)
			Me._Author = dataListRowValues(10)
			Me._STEWARDSHIPPLANID = DataListUtility.DataListStringValueToGuid(dataListRowValues(11))
		End Sub
	End Class
	
	<Serializable(),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentStewardshipPlanDocumentationListFilterData
		
		''' <summary>
		''' This is a non-nullable enum, so it starts as Note (0) and is never left unset. Unlike
		''' the revenue filter, this one has no site filter mode.
		''' </summary>
		Private _DOCUMENTATIONTYPECODE As ConstituentStewardshipPlanDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES
		
		Private _TITLE As String
		
		''' <summary>
		''' The debugger steps over this constructor.
		''' </summary>
		<System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub New()
			MyBase.New
		End Sub
		
		Public Enum DOCUMENTATIONTYPECODEVALUES
			
			Note = 0
			
			Link = 1
			
			Attachment = 2
		End Enum
		
		Public Property DOCUMENTATIONTYPECODE As ConstituentStewardshipPlanDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES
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
		
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim formItem As DataFormItem = New DataFormItem
			
			Dim fieldValue As Object = Nothing
			' The enum always boxes to a value, so DOCUMENTATIONTYPECODE is always sent. An
			' untouched filter asks for Note.
			fieldValue = Me.DOCUMENTATIONTYPECODE
			formItem.SetValueIfNotNull("DOCUMENTATIONTYPECODE", fieldValue)
			
			' A Nothing TITLE is left out.
			fieldValue = Me.TITLE
			formItem.SetValueIfNotNull("TITLE", fieldValue)
			
			' DOCUMENTATIONTYPECODE is always added, so this never returns Nothing in practice.
			If ((formItem.Values Is Nothing)  _
						OrElse (formItem.Values.Count = 0)) Then
				Return Nothing
			Else
				Return formItem
			End If
		End Function
	End Class
End Namespace
