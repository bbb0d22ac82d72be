Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' <summary>
	''' Defines outputs of section(s) of data list NewCodeTablesList.
	''' </summary>
	<Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class NewCodeTablesListRow

		''' <summary>
		''' Property column ID value associated with top level data list NewCodeTablesList.
		''' </summary>
		Public Property ID As System.Guid
		''' <summary>
		''' Property column NAME value associated with top level data list NewCodeTablesList.
		''' </summary>
		Public Property NAME As String
		''' <summary>
		''' Property column DESCRIPTION value associated with top level data list NewCodeTablesList.
		''' </summary>
		Public Property DESCRIPTION As String
		''' <summary>
		''' Property column AUTHOR value associated with top level data list NewCodeTablesList.
		''' </summary>
		Public Property AUTHOR As String
		''' <summary>
		''' Property column CATEGORY value associated with top level data list NewCodeTablesList.
		''' </summary>
		Public Property CATEGORY As String
		''' <summary>
		''' Property column DATEADDED value associated with top level data list NewCodeTablesList.
		''' </summary>
		Public Property DATEADDED As System.Nullable(Of Date)
		''' <summary>
		''' Property column INSTALLED value associated with top level data list NewCodeTablesList.
		''' </summary>
		Public Property INSTALLED As Boolean

		''' <summary>
		''' Gives a row with every property at its type default. Nothing is read from the service.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of results row of NewCodeTablesList data list.
		''' </summary>
		Friend Sub New(dataListRowValues As String())
			' Checks the value array against the list, named by SpecId, before any position is
			' read.
			Call DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, NewCodeTablesList.SpecId)
			' Values map by position, so this order follows the list's output columns, not the
			' order the properties are declared in.
			Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me.NAME = dataListRowValues(1)
			Me.DESCRIPTION = dataListRowValues(2)
			Me.AUTHOR = dataListRowValues(3)
			Me.CATEGORY = dataListRowValues(4)
			' DATEADDED is nullable, so only the date can be left without a value. INSTALLED is a
			' plain Boolean.
			Me.DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
			Me.INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
		End Sub

	End Class
End Namespace
