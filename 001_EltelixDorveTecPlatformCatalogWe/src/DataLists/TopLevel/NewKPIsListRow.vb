Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' <summary>
	''' Defines outputs of section(s) of data list NewKPIsList.
	''' </summary>
	<Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class NewKPIsListRow

		''' <summary>
		''' Property column ID value associated with top level data list NewKPIsList.
		''' </summary>
		Public Property ID As System.Guid
		''' <summary>
		''' Property column NAME value associated with top level data list NewKPIsList.
		''' </summary>
		Public Property NAME As String
		''' <summary>
		''' Property column DESCRIPTION value associated with top level data list NewKPIsList.
		''' </summary>
		Public Property DESCRIPTION As String
		''' <summary>
		''' Property column AUTHOR value associated with top level data list NewKPIsList.
		''' </summary>
		Public Property AUTHOR As String
		''' <summary>
		''' Property column RECORDTYPE value associated with top level data list NewKPIsList.
		''' </summary>
		Public Property RECORDTYPE As String
		''' <summary>
		''' Property column DATEADDED value associated with top level data list NewKPIsList.
		''' </summary>
		Public Property DATEADDED As System.Nullable(Of Date)
		''' <summary>
		''' Property column INSTALLED value associated with top level data list NewKPIsList.
		''' </summary>
		Public Property INSTALLED As Boolean

		''' <summary>
		''' Every property stays at its type default, and nothing is read from the service.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of results row of NewKPIsList data list.
		''' </summary>
		Friend Sub New(dataListRowValues As String())
			' Validates the value array against this list by SpecId before indexing it.
			Call DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, NewKPIsList.SpecId)
			' Values map by position, so this order must follow the list's output columns, not the
			' order the properties are declared in.
			Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			Me.NAME = dataListRowValues(1)
			Me.DESCRIPTION = dataListRowValues(2)
			Me.AUTHOR = dataListRowValues(3)
			Me.RECORDTYPE = dataListRowValues(4)
			' DATEADDED may be empty. INSTALLED, a plain Boolean, cannot be.
			Me.DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
			Me.INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
		End Sub

	End Class
End Namespace
