Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ImportProcess

	'''<summary>
	'''Represents a code activity that assign properties to an ImportProcessFromBatchTemplateAddFormData object.
	'''</summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	 _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ImportProcessFromBatchTemplateAddForm (Assign Values)")> _
	Public NotInheritable Class [ImportProcessFromBatchTemplateAddFormAssignValues]

		Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportProcess.ImportProcessFromBatchTemplateAddFormData)

		''' <summary>
		''' Optional InArgument for the NAME value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property NAME As InArgument(Of String)

		''' <summary>
		''' Optional InArgument for the DESCRIPTION value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property DESCRIPTION As InArgument(Of String)

		''' <summary>
		''' Optional InArgument for the IMPORTFILECLIENT value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property IMPORTFILECLIENT As InArgument(Of String)

		''' <summary>
		''' Optional InArgument for the FILENAME value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property FILENAME As InArgument(Of String)

		''' <summary>
		''' Optional InArgument for the IMPORTFILESERVER value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property IMPORTFILESERVER As InArgument(Of String)

		''' <summary>
		''' Optional InArgument for the ORIGINALFILENAME value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property ORIGINALFILENAME As InArgument(Of String)

		''' <summary>
		''' Optional InArgument for the DATEFORMAT value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property DATEFORMAT As InArgument(Of String)

		''' <summary>
		''' Optional InArgument for the FUZZYDATEFORMAT value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property FUZZYDATEFORMAT As InArgument(Of String)

		''' <summary>
		''' Optional InArgument for the MONTHDAYFORMAT value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property MONTHDAYFORMAT As InArgument(Of String)

		''' <summary>
		''' Optional InArgument for the CODETABLEUSEID value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property CODETABLEUSEID As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Optional InArgument for the SIMPLEDATALISTUSEID value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property SIMPLEDATALISTUSEID As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Optional InArgument for the USEDEFAULTVALUEWHENBLANK value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property USEDEFAULTVALUEWHENBLANK As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Optional InArgument for the BATCHOWNERID value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property BATCHOWNERID As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' Optional InArgument for the SEARCHLISTUSEQUICKFIND value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property SEARCHLISTUSEQUICKFIND As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Optional InArgument for the ADDNEWCODETABLEENTRIES value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property ADDNEWCODETABLEENTRIES As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Optional InArgument for the TREATFIRSTROWASHEADER value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property TREATFIRSTROWASHEADER As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Optional InArgument for the SITEID value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property SITEID As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' Optional InArgument for the SITEREQUIRED value of a ImportProcessFromBatchTemplateAddFormData business object.
		''' </summary>
		Public Property SITEREQUIRED As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Copies only the arguments that have an expression bound. Unbound arguments leave the
		''' value already in fd untouched, such as the defaults loaded for the batch. Run this after
		''' the Load activity and before Save, or those defaults are replaced or the assigned values
		''' never reach the saved process.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportProcess.ImportProcessFromBatchTemplateAddFormData)
			' The empty Then branch is what keeps the current value when no expression is bound. A
			' bound expression that evaluates to Nothing still overwrites, so a variable holding
			' Nothing clears NAME.
			If NAME.Expression Is Nothing Then
			Else
				fd.NAME = NAME.Get(context)
			End If
			If DESCRIPTION.Expression Is Nothing Then
			Else
				fd.DESCRIPTION = DESCRIPTION.Get(context)
			End If
			If IMPORTFILECLIENT.Expression Is Nothing Then
			Else
				fd.IMPORTFILECLIENT = IMPORTFILECLIENT.Get(context)
			End If
			' FILENAME, IMPORTFILESERVER and ORIGINALFILENAME are set independently. Nothing here
			' keeps them consistent with each other or with IMPORTFILECLIENT.
			If FILENAME.Expression Is Nothing Then
			Else
				fd.FILENAME = FILENAME.Get(context)
			End If
			If IMPORTFILESERVER.Expression Is Nothing Then
			Else
				fd.IMPORTFILESERVER = IMPORTFILESERVER.Get(context)
			End If
			If ORIGINALFILENAME.Expression Is Nothing Then
			Else
				fd.ORIGINALFILENAME = ORIGINALFILENAME.Get(context)
			End If
			' The three date format strings are copied as given, with no validation in this
			' activity.
			If DATEFORMAT.Expression Is Nothing Then
			Else
				fd.DATEFORMAT = DATEFORMAT.Get(context)
			End If
			If FUZZYDATEFORMAT.Expression Is Nothing Then
			Else
				fd.FUZZYDATEFORMAT = FUZZYDATEFORMAT.Get(context)
			End If
			If MONTHDAYFORMAT.Expression Is Nothing Then
			Else
				fd.MONTHDAYFORMAT = MONTHDAYFORMAT.Get(context)
			End If
			' For the Nullable Boolean fields, a bound expression yielding Nothing sets the field
			' to Nothing instead of keeping the loaded True or False. Leave the argument unbound
			' to keep the loaded value.
			If CODETABLEUSEID.Expression Is Nothing Then
			Else
				fd.CODETABLEUSEID = CODETABLEUSEID.Get(context)
			End If
			If SIMPLEDATALISTUSEID.Expression Is Nothing Then
			Else
				fd.SIMPLEDATALISTUSEID = SIMPLEDATALISTUSEID.Get(context)
			End If
			If USEDEFAULTVALUEWHENBLANK.Expression Is Nothing Then
			Else
				fd.USEDEFAULTVALUEWHENBLANK = USEDEFAULTVALUEWHENBLANK.Get(context)
			End If
			' BATCHOWNERID and SITEID take Nullable Guid values. Binding Nothing clears the loaded
			' owner or site instead of keeping it.
			If BATCHOWNERID.Expression Is Nothing Then
			Else
				fd.BATCHOWNERID = BATCHOWNERID.Get(context)
			End If
			If SEARCHLISTUSEQUICKFIND.Expression Is Nothing Then
			Else
				fd.SEARCHLISTUSEQUICKFIND = SEARCHLISTUSEQUICKFIND.Get(context)
			End If
			If ADDNEWCODETABLEENTRIES.Expression Is Nothing Then
			Else
				fd.ADDNEWCODETABLEENTRIES = ADDNEWCODETABLEENTRIES.Get(context)
			End If
			If TREATFIRSTROWASHEADER.Expression Is Nothing Then
			Else
				fd.TREATFIRSTROWASHEADER = TREATFIRSTROWASHEADER.Get(context)
			End If
			If SITEID.Expression Is Nothing Then
			Else
				fd.SITEID = SITEID.Get(context)
			End If
			' SITEREQUIRED is copied like the others. Nothing here checks it against SITEID, so a
			' required flag with no site passes through unchanged.
			If SITEREQUIRED.Expression Is Nothing Then
			Else
				fd.SITEREQUIRED = SITEREQUIRED.Get(context)
			End If
		End Sub

	End Class

End Namespace
