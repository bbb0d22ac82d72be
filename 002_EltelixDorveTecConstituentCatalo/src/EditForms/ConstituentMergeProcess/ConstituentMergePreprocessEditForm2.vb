' Provides four workflow activities for the second constituent merge preprocess edit form, all
' typed on ConstituentMergePreprocessEditForm2Data: a combined edit activity, a standalone
' assign-values activity, a load-only activity and a save activity. Loading goes through the
' client-side ConstituentMergePreprocessEditForm2.LoadData with the provider and record ID.
' Assignment copies each bound input argument onto the form-data object and leaves unbound fields
' untouched. The same nine-field mapping appears in both the edit and assign-values activities, so
' a field added to the form data needs its argument and copy step in both. The edit, load and save
' activities return identical catalog text.
#Region " Imports "

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace EditForms.ConstituentMergeProcess

	<Designer(GetType(EditFormDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergePreprocessEditForm2")> _
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentMergePreprocessEditForm2
		Inherits EditForm(Of ConstituentMergePreprocessEditForm2Data)

		''' <summary>
		''' These are the first preprocess form's arguments plus the two inactivity fields, and each
		''' name must match the form-data property it feeds.
		''' </summary>
		Public Property SOURCETABLEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property FILTERSELECTIONID As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' Because it is a plain Decimal, a bound expression always supplies a number, so leaving
		''' it unbound is the only way to keep the value already in fd.
		''' </summary>
		Public Property MINSIMILARITY As InArgument(Of Decimal)
		Public Property DELETEDUPES As InArgument(Of System.Nullable(Of Boolean))
		''' <summary>
		''' These are the two fields this form adds over the first preprocess form, and they are
		''' copied under the same bound-only rule as the rest.
		''' </summary>
		Public Property CONSTITUENTINACTIVITYREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property CONSTITUENTINACTIVITYDETAILS As InArgument(Of String)
		Public Property CREATEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
		Public Property OUTPUTIDSETNAME As InArgument(Of String)
		Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))

		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentMergePreprocessEditForm2Data)
			' Each field is written only when its argument has an expression. An unbound argument
			' leaves fd's current value, while a bound one that evaluates to Nothing clears a
			' nullable field.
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
			' The writes are independent of one another, so placing the inactivity fields between
			' DELETEDUPES and CREATEOUTPUTIDSET has no effect on the result.
			If CONSTITUENTINACTIVITYREASONCODEID.Expression IsNot Nothing Then
				fd.CONSTITUENTINACTIVITYREASONCODEID = CONSTITUENTINACTIVITYREASONCODEID.Get(context)
			End If
			If CONSTITUENTINACTIVITYDETAILS.Expression IsNot Nothing Then
				fd.CONSTITUENTINACTIVITYDETAILS = CONSTITUENTINACTIVITYDETAILS.Get(context)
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

		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentMergePreprocessEditForm2Data

			' This is the same call the Load activity below makes: the client's LoadData with the
			' provider and record ID as given.
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergePreprocessEditForm2.LoadData(provider, recordId)

		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Merge Preprocess Edit Form 2"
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

	''' <summary>
	''' This assignment-only activity has no load step or catalog text of its own. It maps the same
	''' nine arguments as the edit activity above and follows the same bound-only rule.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMergePreprocessEditForm2 (Assign Values)")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentMergePreprocessEditForm2AssignValues
		Inherits FormDataAssignValues(Of ConstituentMergePreprocessEditForm2Data)

		Public Property SOURCETABLEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property FILTERSELECTIONID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property MINSIMILARITY As InArgument(Of Decimal)
		Public Property DELETEDUPES As InArgument(Of System.Nullable(Of Boolean))
		Public Property CONSTITUENTINACTIVITYREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property CONSTITUENTINACTIVITYDETAILS As InArgument(Of String)
		Public Property CREATEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
		Public Property OUTPUTIDSETNAME As InArgument(Of String)
		Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' This mirrors ConstituentMergePreprocessEditForm2.AssignValuesToFormData line for line,
		''' so keep the two in step whenever the field list changes.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentMergePreprocessEditForm2Data)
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
			If CONSTITUENTINACTIVITYREASONCODEID.Expression IsNot Nothing Then
				fd.CONSTITUENTINACTIVITYREASONCODEID = CONSTITUENTINACTIVITYREASONCODEID.Get(context)
			End If
			If CONSTITUENTINACTIVITYDETAILS.Expression IsNot Nothing Then
				fd.CONSTITUENTINACTIVITYDETAILS = CONSTITUENTINACTIVITYDETAILS.Get(context)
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

	End Class

	''' <summary>
	''' This load-only activity declares no input arguments and just returns the data fetched for
	''' recordId, leaving any field assignment to the other activities.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentMergePreprocessEditForm2 (Load)")> _
	<Designer(GetType(EditFormLoadDesigner))> _
	Public NotInheritable Class ConstituentMergePreprocessEditForm2Load
		Inherits EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergePreprocessEditForm2Data)

		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentMergePreprocessEditForm2Data

			' The data is fetched the same way as in the combined edit activity, so both yield
			' form data of the same shape for a given record.
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergePreprocessEditForm2.LoadData(provider, recordId)

		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Merge Preprocess Edit Form 2"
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

	''' <summary>
	''' This activity declares no arguments and overrides only the catalog text, so what gets saved,
	''' and how, is decided by EditFormSave.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergePreprocessEditForm2 (Save)")> _
	<Designer(GetType(EditFormSaveDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentMergePreprocessEditForm2Save
		Inherits EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergePreprocessEditForm2Data)

		''' <summary>
		''' These three properties repeat the edit and load activities' strings exactly, which ties
		''' all three activities to one spec name and record type.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Merge Preprocess Edit Form 2"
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
