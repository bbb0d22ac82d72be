' Wraps the five-year recognitions summary data list for the constituent profile dashboard as two
' workflow activities that share one filter object.
' ConstituentProfileDashboard5YearRecognitionsDatalistFilterAssignValues copies up to three
' workflow arguments onto a ConstituentProfileDashboard5YearRecognitionsDatalistFilterData:
' constituent ID, dashboard visibility and currency code.
' ConstituentProfileDashboard5YearRecognitionsDatalistLoad reads that object from FilterData and
' passes it, with the web service provider, to
' ConstituentProfileDashboard5YearRecognitionsDatalist.GetRows. Because the load activity only
' forwards the filter, every value the data list sees comes from whatever populated the object
' beforehand.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

	''' <summary>
	''' Returns a summary of the constituent's last 5 years of recognitions.
	''' </summary>
	<Designer(GetType(DataListLoadDesigner))>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboard5YearRecognitionsDatalist (Load)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProfileDashboard5YearRecognitionsDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboard5YearRecognitionsDatalistRow)

		''' <summary>
		''' Filter Data (Type: ConstituentProfileDashboard5YearRecognitionsDatalist_FilterData)
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentProfileDashboard5YearRecognitionsDatalistFilterData)

		''' <summary>
		''' Overrides the base class hook for fetching rows. The provider comes in from the base
		''' class, and the filter comes from this activity's own argument.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboard5YearRecognitionsDatalistRow()
			' Reading FilterData needs the CodeActivityContext of the current execution. The same
			' activity instance can therefore pass different filter objects on different runs.
			Dim filterDataValue As ConstituentProfileDashboard5YearRecognitionsDatalistFilterData = Me.FilterData.Get(activityContext)

			' The rows from GetRows are returned as they are, with no extra filtering by
			' constituent or currency in this method.
			Dim results As ConstituentProfileDashboard5YearRecognitionsDatalistRow() = ConstituentProfileDashboard5YearRecognitionsDatalist.GetRows(provider, filterDataValue)

			Return results

		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Profile Dashboard 5 Year Recognitions Datalist"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				' Repeats the class summary text, so edit both together.
				Return "Returns a summary of the constituent's last 5 years of recognitions."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

	End Class

	''' <summary>
	''' Sets properties on a ConstituentProfileDashboard5YearRecognitionsDatalistFilterData object.
	''' </summary>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboard5YearRecognitionsDatalist (Filter Assign Values)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentProfileDashboard5YearRecognitionsDatalistFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileDashboard5YearRecognitionsDatalistFilterData)

		''' <summary>
		''' The constituent's ID (Type: System.Nullable(Of System.Guid))
		''' </summary>
		Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' The dashboard's visibility (Type: System.Nullable(Of System.Boolean))
		''' </summary>
		Public Property ISVISIBLE As InArgument(Of System.Nullable(Of System.Boolean))

		''' <summary>
		''' Specifies the type of currency applied to the recognitions. (Type: System.Nullable(Of System.Byte))
		''' </summary>
		Public Property CURRENCYCODE As InArgument(Of System.Nullable(Of System.Byte))

		''' <summary>
		''' Copies the bound arguments onto fd and leaves the other fields alone, so a field that is
		''' never bound keeps the value fd already carried.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboard5YearRecognitionsDatalistFilterData)
			' A bound argument is copied even when it evaluates to Nothing. For example, binding
			' CONSTITUENTID to an expression with no value sets fd.CONSTITUENTID to a null Guid,
			' while leaving it unbound does not touch that field.
			If Me.CONSTITUENTID.Expression IsNot Nothing Then
				fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
			End If

			' ISVISIBLE is a nullable Boolean, so a bound argument can write True, False or
			' Nothing onto the filter.
			If Me.ISVISIBLE.Expression IsNot Nothing Then
				fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
			End If

			' CURRENCYCODE is a nullable Byte. When it is bound, its value goes onto the filter as
			' given, and no range check is made here.
			If Me.CURRENCYCODE.Expression IsNot Nothing Then
				fd.CURRENCYCODE = Me.CURRENCYCODE.Get(context)
			End If

		End Sub

	End Class

End Namespace
