Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' <summary>
	''' Defines outputs of section(s) of data list NewDataListsList.
	''' </summary>
	<Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class NewDataListsListRow

		''' <summary>
		''' Property column ID value associated with top level data list NewDataListsList.
		''' </summary>
		Public Property ID As System.Guid
		''' <summary>
		''' Property column NAME value associated with top level data list NewDataListsList.
		''' </summary>
		Public Property NAME As String
		''' <summary>
		''' Property column DESCRIPTION value associated with top level data list NewDataListsList.
		''' </summary>
		Public Property DESCRIPTION As String
		''' <summary>
		''' Property column AUTHOR value associated with top level data list NewDataListsList.
		''' </summary>
		Public Property AUTHOR As String
		''' <summary>
		''' Property column RECORDTYPE value associated with top level data list NewDataListsList.
		''' </summary>
		Public Property RECORDTYPE As String
		''' <summary>
		''' Property column DATEADDED value associated with top level data list NewDataListsList.
		''' </summary>
		Public Property DATEADDED As System.Nullable(Of Date)
		''' <summary>
		''' Property column INSTALLED value associated with top level data list NewDataListsList.
		''' </summary>
		Public Property INSTALLED As Boolean

		''' <summary>
		''' Every property keeps its type default, and no service data is read.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of results row of NewDataListsList data list.
		''' </summary>
		Friend Sub New(dataListRowValues As String())
			' Validates the value array against this list by SpecId before any index is read.
			Call DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, NewDataListsList.SpecId)
			' Values map by position, so this order follows the list's output columns, whatever
			' the order of the property declarations.
			Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me.NAME = dataListRowValues(1)
			Me.DESCRIPTION = dataListRowValues(2)
			Me.AUTHOR = dataListRowValues(3)
			' RECORDTYPE is text here, unlike the RECORDTYPEID Guid that the filter sends.
			Me.RECORDTYPE = dataListRowValues(4)
			' Only the date is nullable. INSTALLED is a plain Boolean.
			Me.DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
			Me.INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
		End Sub

	End Class
End Namespace
