' Workflow activity that writes bound input values onto a ConstituentLetterBasicAddDataFormData;
' the basic add data form has its own separate load and save activities. Its single override
' receives the form-data object from the FormDataAssignValues base, copies each bound argument
' onto the matching field and leaves unbound fields as they were.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter

Namespace AddForms.ConstituentLetter
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png","ConstituentLetterBasicAddDataForm (Assign Values)")>  _
Public NotInheritable Class ConstituentLetterBasicAddDataFormAssignValues
	Inherits FormDataAssignValues(Of ConstituentLetterBasicAddDataFormData)

	Public Property LETTERNAME As InArgument(Of String)

	Public Property CONSTITUENTID As InArgument(Of Guid?)

	''' <summary>
	''' Unlike the combined add form, this form carries a single name-format field instead of
	''' separate addressee and salutation formats.
	''' </summary>
	Public Property NAMEFORMATID As InArgument(Of Guid?)

	Public Property ADDRESSID As InArgument(Of Guid?)

	Public Property LETTERFILE As InArgument(Of Byte())

	Public Property LETTERFILENAME As InArgument(Of String)

	Public Property INTERACTIONTYPECODEID As InArgument(Of Guid?)

	Public Property MAILDATE As InArgument(Of Date?)

	Public Property [COMMENT] As InArgument(Of String)

	Public Property LETTERTEMPLATEID As InArgument(Of Guid?)

	Public Property UPLOADFILE As InArgument(Of Boolean?)

	Public Property INTERACTIONCATEGORYID As InArgument(Of Guid?)

	Public Property INTERACTIONSUBCATEGORYID As InArgument(Of Guid?)

	Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentLetterBasicAddDataFormData)

		' Only arguments with an expression are applied, so an unbound input leaves the field
		' untouched, while one bound to an expression yielding Nothing clears it.
		If Me.LETTERNAME.Expression IsNot Nothing Then
			fd.LETTERNAME = Me.LETTERNAME.Get(context)
		End If

		If Me.CONSTITUENTID.Expression IsNot Nothing Then
			fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
		End If

		If Me.NAMEFORMATID.Expression IsNot Nothing Then
			fd.NAMEFORMATID = Me.NAMEFORMATID.Get(context)
		End If

		If Me.ADDRESSID.Expression IsNot Nothing Then
			fd.ADDRESSID = Me.ADDRESSID.Get(context)
		End If

		If Me.LETTERFILE.Expression IsNot Nothing Then
			fd.LETTERFILE = Me.LETTERFILE.Get(context)
		End If

		If Me.LETTERFILENAME.Expression IsNot Nothing Then
			fd.LETTERFILENAME = Me.LETTERFILENAME.Get(context)
		End If

		If Me.INTERACTIONTYPECODEID.Expression IsNot Nothing Then
			fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
		End If

		If Me.MAILDATE.Expression IsNot Nothing Then
			fd.MAILDATE = Me.MAILDATE.Get(context)
		End If

		If Me.[COMMENT].Expression IsNot Nothing Then
			fd.[COMMENT] = Me.[COMMENT].Get(context)
		End If

		If Me.LETTERTEMPLATEID.Expression IsNot Nothing Then
			fd.LETTERTEMPLATEID = Me.LETTERTEMPLATEID.Get(context)
		End If

		' UPLOADFILE is a nullable Boolean, so a bound expression can also set it to Nothing,
		' which is distinct from False.
		If Me.UPLOADFILE.Expression IsNot Nothing Then
			fd.UPLOADFILE = Me.UPLOADFILE.Get(context)
		End If

		If Me.INTERACTIONCATEGORYID.Expression IsNot Nothing Then
			fd.INTERACTIONCATEGORYID = Me.INTERACTIONCATEGORYID.Get(context)
		End If

		If Me.INTERACTIONSUBCATEGORYID.Expression IsNot Nothing Then
			fd.INTERACTIONSUBCATEGORYID = Me.INTERACTIONSUBCATEGORYID.Get(context)
		End If

	End Sub

End Class
End Namespace
