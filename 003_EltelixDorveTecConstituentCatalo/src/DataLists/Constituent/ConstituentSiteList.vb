' Loads the site list for one context record and turns each returned array of strings into a
' ConstituentSiteListRow holding an ID and a name. ConstituentSiteList tags a new
' DataListLoadRequest with its SpecId, sets the context record, and hands the request plus a
' row-factory delegate to DataListServices.GetListRows. This list takes no filter.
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
	Public NotInheritable Class ConstituentSiteList
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("a1072129-983d-4cd3-002a-000100000000")
		
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return ConstituentSiteList._specId
			End Get
		End Property
		
		''' <summary>
		''' Created once and given to GetListRows, which builds each row from its string values
		''' through CreateListRow.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentSiteListRow) = AddressOf ConstituentSiteList.CreateListRow
		
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentSiteListRow
			Return New ConstituentSiteListRow(rowValues)
		End Function
		
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
		
		''' <summary>
		''' Nothing or an empty record ID throws ArgumentException before any request is built; with
		''' no filter parameter, Parameters stays as CreateRequest left it.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentSiteListRow()
			If String.IsNullOrEmpty(recordID) Then
				Throw New ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			
			Dim request As DataListLoadRequest = ConstituentSiteList.CreateRequest(provider)
			request.ContextRecordID = recordID
			
			Return ConstituentSiteList.GetRows(provider, request)
		End Function
		
		''' <summary>
		''' Takes a caller-prepared request as it is, without the record ID check.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentSiteListRow()
			Return DataListServices.GetListRows(Of ConstituentSiteListRow)(provider, ConstituentSiteList._rowFactoryDelegate, request)
		End Function
	End Class
	
	<Serializable(),  _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentSiteListRow
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of ID.
		''' </summary>
		Private _ID As Guid
		
		''' <summary>
		'''Gets or sets a strongly typed DataListRowValue with a column name of NAME.
		''' </summary>
		Private _NAME As String
		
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
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Reads position 0 as a Guid ID and position 1 as the raw NAME string; the 1 passed to the
		''' count check is the highest index read.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues As String())
			MyBase.New
			DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, ConstituentSiteList.SpecId)
			Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me._NAME = dataListRowValues(1)
		End Sub
	End Class
End Namespace
