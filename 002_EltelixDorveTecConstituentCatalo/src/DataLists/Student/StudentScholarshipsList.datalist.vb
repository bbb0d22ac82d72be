' Scholarship rows for one student are fetched by a workflow activity, and a second activity fills
' in the list's filter. The Load activity reads the context record id and the filter data from its
' workflow arguments. It passes them, with the web service provider, to the client-side GetRows
' call and returns the rows as they come back. The FilterAssignValues activity writes the currency
' code into a filter data object, but only when that argument is bound.
Imports System

Namespace DataLists.Student
	
	Partial Public NotInheritable Class StudentScholarshipsListLoad
	
		#Region "Method Overrides"
	
		Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Catalog.WebApiClient.DataLists.Student.StudentScholarshipsListRow()
	
			' Workflow arguments can only be read through the context of the activity that is
			' running, so this method works only during execution.
			Dim contextRecordIdValue As String = Me.ContextRecordId.Get(activityContext)
			Dim filterDataValue As Catalog.WebApiClient.DataLists.Student.StudentScholarshipsListFilterData = Me.FilterData.Get(activityContext)
			' Argument order matters: provider, then context record id, then filter data, matching
			' the client GetRows signature.
			Dim rows As Catalog.WebApiClient.DataLists.Student.StudentScholarshipsListRow() = Catalog.WebApiClient.DataLists.Student.StudentScholarshipsList.GetRows( _
				provider, _
				contextRecordIdValue, _
				filterDataValue _
			)
			Return rows
	
		End Function
	
		#End Region
	
		#Region "Script Generated Specification Information"
	
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Student Scholarships List"
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays a tree view of scholarships awarded to the student along with a scholarship total as the root node."
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' Marks Student as the record type that the id read from ContextRecordId refers
				' to.
				Return "Student"
			End Get
		End Property
	
		#End Region
	
	End Class
	
	Partial Public NotInheritable Class StudentScholarshipsListFilterAssignValues
	
		#Region "Method Overrides"
	
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, fd As Catalog.WebApiClient.DataLists.Student.StudentScholarshipsListFilterData)
	
			' An argument with no bound expression is skipped, so fd.CURRENCYCODE keeps whatever
			' value it already had.
			If (Not Me.CURRENCYCODE.Expression Is Nothing) Then
				fd.CURRENCYCODE = Me.CURRENCYCODE.Get(context)
			End If
	
		End Sub
	
		#End Region
	
	End Class
	
End Namespace
