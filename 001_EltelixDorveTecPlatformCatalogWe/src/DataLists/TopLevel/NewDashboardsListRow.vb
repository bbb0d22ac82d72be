Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' <summary>
	''' Defines outputs of section(s) of data list NewDashboardsList.
	''' </summary>
	<Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class NewDashboardsListRow

		''' <summary>
		''' Property column ID value associated with top level data list NewDashboardsList.
		''' </summary>
		Public Property ID As System.Guid
		''' <summary>
		''' Property column NAME value associated with top level data list NewDashboardsList.
		''' </summary>
		Public Property NAME As String
		''' <summary>
		''' Property column DESCRIPTION value associated with top level data list NewDashboardsList.
		''' </summary>
		Public Property DESCRIPTION As String
		''' <summary>
		''' Property column AUTHOR value associated with top level data list NewDashboardsList.
		''' </summary>
		Public Property AUTHOR As String
		''' <summary>
		''' Property column CONTEXTRECORDTYPE value associated with top level data list NewDashboardsList.
		''' </summary>
		Public Property CONTEXTRECORDTYPE As String
		''' <summary>
		''' Property column DATEADDED value associated with top level data list NewDashboardsList.
		''' </summary>
		Public Property DATEADDED As System.Nullable(Of Date)
		''' <summary>
		''' Property column INSTALLED value associated with top level data list NewDashboardsList.
		''' </summary>
		Public Property INSTALLED As Boolean

		''' <summary>
		''' Leaves every property at its type default and reads nothing from the service.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of results row of NewDashboardsList data list.
		''' </summary>
		Friend Sub New(dataListRowValues As String())
			' Validates the value array against this list, identified by SpecId, before indexing
			' it.
			Call DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, NewDashboardsList.SpecId)
			' Values map by position, so this order must follow the list's output columns, not the
			' order the properties are declared in.
			Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me.NAME = dataListRowValues(1)
			Me.DESCRIPTION = dataListRowValues(2)
			Me.AUTHOR = dataListRowValues(3)
			' The column holds the context record type as text. It is not the Guid that the filter
			' takes.
			Me.CONTEXTRECORDTYPE = dataListRowValues(4)
			' Only DATEADDED is nullable. INSTALLED, a plain Boolean, always holds True or False.
			Me.DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
			Me.INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
		End Sub

	End Class
End Namespace
