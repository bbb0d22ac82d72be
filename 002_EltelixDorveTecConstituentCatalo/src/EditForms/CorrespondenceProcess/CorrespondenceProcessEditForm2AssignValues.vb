' Sets fields on an existing CorrespondenceProcessEditForm2Data object from input arguments bound
' in a workflow. AssignValuesToFormData is the override that receives the workflow context and the
' form data object, and it fills the object in place. An argument is copied only when it has an
' expression bound, so any field whose argument is left unbound keeps its current value. The
' fields are set independently, in declaration order.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CorrespondenceProcess
	''' <summary>
	''' The toolbox attribute names an embedded icon resource and the label shown for this activity
	''' in the designer toolbox.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceProcessEditForm2 (Assign Values)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class CorrespondenceProcessEditForm2AssignValues
		Inherits FormDataAssignValues(Of CorrespondenceProcessEditForm2Data)

		''' <summary>
		''' Each property below is an input argument whose name matches a field on the form data,
		''' and each one maps to exactly one field.
		''' </summary>
		Public Property NAME As InArgument(Of String)

		Public Property DESCRIPTION As InArgument(Of String)

		Public Property IDSETREGISTERID As InArgument(Of Nullable(Of Guid))

		''' <summary>
		''' The changed flags and their file, file name and displayed name arguments are copied
		''' separately. Binding LETTERFILE does not set LETTERFILECHANGED, so a caller that relies
		''' on the flag must bind it as well.
		''' </summary>
		Public Property LETTERFILECHANGED As InArgument(Of Nullable(Of Boolean))

		Public Property LETTERFILE As InArgument(Of Byte())

		Public Property LETTERFILENAME As InArgument(Of String)

		Public Property DISPLAYEDLETTERFILENAME As InArgument(Of String)

		Public Property LABELFILECHANGED As InArgument(Of Nullable(Of Boolean))

		Public Property LABELFILE As InArgument(Of Byte())

		Public Property LABELFILENAME As InArgument(Of String)

		Public Property DISPLAYEDLABELFILENAME As InArgument(Of String)

		Public Property QUERYVIEWID As InArgument(Of Nullable(Of Guid))

		Public Property UPDATECONSTITUENTRECORD As InArgument(Of Nullable(Of Boolean))

		Public Property CORRESPONDENCECODEID As InArgument(Of Nullable(Of Guid))

		Public Property COMMENTS As InArgument(Of String)

		Public Property CREATEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))

		Public Property OUTPUTIDSETNAME As InArgument(Of String)

		Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))

		''' <summary>
		''' This argument uses the form data's own enumeration type rather than a Nullable, so once
		''' it is bound it always writes a defined enum member and can never clear the field.
		''' </summary>
		Public Property EXCLUSIONDATETYPECODE As InArgument(Of CorrespondenceProcessEditForm2Data.EXCLUSIONDATETYPECODEVALUES)

		Public Property EXCLUSIONASOFDATE As InArgument(Of Nullable(Of Date))

		Public Property EXCLUDEDECEASED As InArgument(Of Nullable(Of Boolean))

		Public Property EXCLUDEINACTIVE As InArgument(Of Nullable(Of Boolean))

		Public Property CUSTOMPARAMETERDATAFORMITEM As InArgument(Of String)

		''' <summary>
		''' Each field is written only when its argument has a bound expression. For example, if
		''' only COMMENTS and EXCLUDEDECEASED are bound, only those two fields change, and NAME and
		''' every other field keep what fd already held.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CorrespondenceProcessEditForm2Data)
			' An unbound argument has no Expression, and skipping it here is what keeps existing
			' values intact. A bound expression that evaluates to Nothing does get through, and it
			' clears the field.
			If NAME.Expression IsNot Nothing Then
				fd.NAME = NAME.Get(context)
			End If
			If DESCRIPTION.Expression IsNot Nothing Then
				fd.DESCRIPTION = DESCRIPTION.Get(context)
			End If
			If IDSETREGISTERID.Expression IsNot Nothing Then
				fd.IDSETREGISTERID = IDSETREGISTERID.Get(context)
			End If
			If LETTERFILECHANGED.Expression IsNot Nothing Then
				fd.LETTERFILECHANGED = LETTERFILECHANGED.Get(context)
			End If
			If LETTERFILE.Expression IsNot Nothing Then
				fd.LETTERFILE = LETTERFILE.Get(context)
			End If
			If LETTERFILENAME.Expression IsNot Nothing Then
				fd.LETTERFILENAME = LETTERFILENAME.Get(context)
			End If
			If DISPLAYEDLETTERFILENAME.Expression IsNot Nothing Then
				fd.DISPLAYEDLETTERFILENAME = DISPLAYEDLETTERFILENAME.Get(context)
			End If
			If LABELFILECHANGED.Expression IsNot Nothing Then
				fd.LABELFILECHANGED = LABELFILECHANGED.Get(context)
			End If
			If LABELFILE.Expression IsNot Nothing Then
				fd.LABELFILE = LABELFILE.Get(context)
			End If
			If LABELFILENAME.Expression IsNot Nothing Then
				fd.LABELFILENAME = LABELFILENAME.Get(context)
			End If
			If DISPLAYEDLABELFILENAME.Expression IsNot Nothing Then
				fd.DISPLAYEDLABELFILENAME = DISPLAYEDLABELFILENAME.Get(context)
			End If
			If QUERYVIEWID.Expression IsNot Nothing Then
				fd.QUERYVIEWID = QUERYVIEWID.Get(context)
			End If
			If UPDATECONSTITUENTRECORD.Expression IsNot Nothing Then
				fd.UPDATECONSTITUENTRECORD = UPDATECONSTITUENTRECORD.Get(context)
			End If
			If CORRESPONDENCECODEID.Expression IsNot Nothing Then
				fd.CORRESPONDENCECODEID = CORRESPONDENCECODEID.Get(context)
			End If
			If COMMENTS.Expression IsNot Nothing Then
				fd.COMMENTS = COMMENTS.Get(context)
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
			If EXCLUSIONDATETYPECODE.Expression IsNot Nothing Then
				fd.EXCLUSIONDATETYPECODE = EXCLUSIONDATETYPECODE.Get(context)
			End If
			If EXCLUSIONASOFDATE.Expression IsNot Nothing Then
				fd.EXCLUSIONASOFDATE = EXCLUSIONASOFDATE.Get(context)
			End If
			If EXCLUDEDECEASED.Expression IsNot Nothing Then
				fd.EXCLUDEDECEASED = EXCLUDEDECEASED.Get(context)
			End If
			If EXCLUDEINACTIVE.Expression IsNot Nothing Then
				fd.EXCLUDEINACTIVE = EXCLUDEINACTIVE.Get(context)
			End If
			' This is the last field copied. Nothing is validated or combined across fields here,
			' so checks that involve several fields happen outside this method.
			If CUSTOMPARAMETERDATAFORMITEM.Expression IsNot Nothing Then
				fd.CUSTOMPARAMETERDATAFORMITEM = CUSTOMPARAMETERDATAFORMITEM.Get(context)
			End If
		End Sub

	End Class
End Namespace
