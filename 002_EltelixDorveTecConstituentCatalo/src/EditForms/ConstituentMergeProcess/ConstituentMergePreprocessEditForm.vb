' Defines a workflow activity for the constituent merge preprocess edit form. It fetches a
' record's form data through the web service client and copies values supplied by the workflow
' onto a form-data object. ExecuteDataFormLoad passes the provider and record ID to the
' client-side LoadData. AssignValuesToFormData writes only the fields whose input argument is
' bound, so unbound fields keep whatever fd already holds.
#Region " Imports "

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace EditForms.ConstituentMergeProcess

	<Designer(GetType(EditFormDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergePreprocessEditForm")> _
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentMergePreprocessEditForm
		Inherits EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergePreprocessEditFormData)

		''' <summary>
		''' There is one input argument per editable field, and each name matches the form-data
		''' property it is copied to.
		''' </summary>
		Public Property SOURCETABLEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property FILTERSELECTIONID As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' This argument is a plain Decimal rather than a nullable type, so a bound expression
		''' always writes a number; only leaving it unbound keeps the existing value.
		''' </summary>
		Public Property MINSIMILARITY As InArgument(Of Decimal)
		Public Property DELETEDUPES As InArgument(Of System.Nullable(Of Boolean))
		Public Property CREATEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
		Public Property OUTPUTIDSETNAME As InArgument(Of String)
		Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))

		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergePreprocessEditFormData)
			' Expression is Nothing when the argument was left unbound, and skipping it then
			' avoids overwriting the field. A bound expression that evaluates to Nothing still
			' writes Nothing into a nullable field.
			If SOURCETABLEID.Expression IsNot Nothing Then
				fd.SOURCETABLEID = SOURCETABLEID.Get(context)
			End If
			If FILTERSELECTIONID.Expression IsNot Nothing Then
				fd.FILTERSELECTIONID = FILTERSELECTIONID.Get(context)
			End If
			If MINSIMILARITY.Expression IsNot Nothing Then
				fd.MINSIMILARITY = MINSIMILARITY.Get(context)
			End If
			If DELETEDUPES.Expression IsNot Nothing Then
				fd.DELETEDUPES = DELETEDUPES.Get(context)
			End If
			If CREATEOUTPUTIDSET.Expression IsNot Nothing Then
				fd.CREATEOUTPUTIDSET = CREATEOUTPUTIDSET.Get(context)
			End If
			If OUTPUTIDSETNAME.Expression IsNot Nothing Then
				fd.OUTPUTIDSETNAME = OUTPUTIDSETNAME.Get(context)
			End If
			If OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then
				fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)
			End If
		End Sub

		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergePreprocessEditFormData

			' The load is delegated entirely to the client class of the same name, with the
			' recordId string passed through unchanged.
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergePreprocessEditForm.LoadData(provider, recordId)

		End Function

		''' <summary>
		''' The name differs from the second form's only by the trailing number, and the description
		''' and record type are identical to the second form's.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Merge Preprocess Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to edit a constituent merge process parameter set immediately before the process is started."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Merge Process"
			End Get
		End Property
	End Class


End Namespace
