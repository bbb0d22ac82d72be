' Workflow activity that overwrites chosen fields of an existing PhoneEditFormData and neither
' loads nor saves it. The FormDataAssignValues base hands in the form data instance, so the
' changes land on whatever data the caller loaded.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Phone

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PhoneEditForm (Assign Values)")> _
	Public NotInheritable Class PhoneEditFormAssignValues
		Inherits FormDataAssignValues(Of PhoneEditFormData)

		''' <summary>
		''' An argument with no bound expression is skipped, so its field keeps its loaded value. A
		''' bound expression yielding Nothing clears the field.
		''' </summary>
		Public Property PHONETYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
		Public Property NUMBER() As InArgument(Of String)
		Public Property [PRIMARY]() As InArgument(Of System.Nullable(Of Boolean))
		Public Property DONOTCALL() As InArgument(Of System.Nullable(Of Boolean))
		Public Property UPDATEMATCHINGSPOUSEPHONE() As InArgument(Of System.Nullable(Of Boolean))
		Public Property UPDATEMATCHINGHOUSEHOLDPHONE() As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Only arguments whose Expression is set are read with Get and copied. For example,
		''' binding just DONOTCALL to True changes that flag and nothing else in fd.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As PhoneEditFormData)
			If PHONETYPECODEID.Expression IsNot Nothing Then fd.PHONETYPECODEID = PHONETYPECODEID.Get(context)
			If NUMBER.Expression IsNot Nothing Then fd.NUMBER = NUMBER.Get(context)
			If [PRIMARY].Expression IsNot Nothing Then fd.[PRIMARY] = [PRIMARY].Get(context)
			If DONOTCALL.Expression IsNot Nothing Then fd.DONOTCALL = DONOTCALL.Get(context)
			If UPDATEMATCHINGSPOUSEPHONE.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEPHONE = UPDATEMATCHINGSPOUSEPHONE.Get(context)
			If UPDATEMATCHINGHOUSEHOLDPHONE.Expression IsNot Nothing Then fd.UPDATEMATCHINGHOUSEHOLDPHONE = UPDATEMATCHINGHOUSEHOLDPHONE.Get(context)
		End Sub

	End Class

End Namespace
