' A workflow activity that copies values from its bound input arguments onto a
' BatchNumberingSchemeAddForm2Data object. AssignValuesToFormData, overridden from
' FormDataAssignValues, receives the activity context and the form data and writes the values into
' it. Each argument is copied only when an expression is bound to it, so a caller can change a few
' fields and leave the rest as they were.
Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.BatchNumberingScheme
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchNumberingSchemeAddForm2 (Assign Values)")> _
Public NotInheritable Class BatchNumberingSchemeAddForm2AssignValues
	Inherits FormDataAssignValues(Of BatchNumberingSchemeAddForm2Data)
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' For this and every argument below, leaving it unbound keeps the field's current value, while
	''' binding an expression that yields Nothing does overwrite the field with Nothing.
	''' </summary>
	Public Property [NAME] As InArgument(Of String)

	''' <summary>
	''' Enum-typed arguments take their values from the enumerations nested in
	''' BatchNumberingSchemeAddForm2Data, so only members of that enumeration can be assigned.
	''' </summary>
	Public Property [NUMBERINGSCHEMECODE] As InArgument(Of BatchNumberingSchemeAddForm2Data.NUMBERINGSCHEMECODEVALUES)

	''' <summary>
	''' Nullable, so a bound expression can clear the sequence on purpose by returning Nothing.
	''' </summary>
	Public Property [ACTUALSEQUENCE] As InArgument(Of System.Nullable(Of Integer))

	Public Property [SEQUENCEPLACECODE] As InArgument(Of BatchNumberingSchemeAddForm2Data.SEQUENCEPLACECODEVALUES)

	''' <summary>
	''' The separator, label and date codes are plain nullable bytes rather than enumerations, so no
	''' range is enforced here.
	''' </summary>
	Public Property [SEQUENCESEPARATORCODE] As InArgument(Of System.Nullable(Of Byte))

	Public Property [NUMBERFORMATCODE] As InArgument(Of BatchNumberingSchemeAddForm2Data.NUMBERFORMATCODEVALUES)

	Public Property [INCLUDELABEL] As InArgument(Of System.Nullable(Of Boolean))

	Public Property [USERDEFINEDLABEL] As InArgument(Of String)

	Public Property [LABELPLACECODE] As InArgument(Of BatchNumberingSchemeAddForm2Data.LABELPLACECODEVALUES)

	Public Property [LABELSEPARATORCODE] As InArgument(Of System.Nullable(Of Byte))

	Public Property [INCLUDEDATEFORMAT] As InArgument(Of System.Nullable(Of Boolean))

	Public Property [DATEFORMATCODE] As InArgument(Of System.Nullable(Of Byte))

	Public Property [DATEFORMATPLACECODE] As InArgument(Of BatchNumberingSchemeAddForm2Data.DATEFORMATPLACECODEVALUES)

	Public Property [DATESEPARATORCODE] As InArgument(Of System.Nullable(Of Byte))

	Public Property [EXCEPTIONBATCHNUMBERCODE] As InArgument(Of BatchNumberingSchemeAddForm2Data.EXCEPTIONBATCHNUMBERCODEVALUES)

	Public Property [INCLUDEEXCEPTIONPREFIX] As InArgument(Of System.Nullable(Of Boolean))

	Public Property [EXCEPTIONPREFIX] As InArgument(Of String)

	''' <summary>
	''' Each assignment writes a separate field, so the order of the statements does not change the
	''' result.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As BatchNumberingSchemeAddForm2Data)

		' Checking Expression tells an unbound argument apart from one bound to Nothing. For
		' example, if only NAME and ACTUALSEQUENCE are bound, those two fields are written and the
		' other 15 keep their values.
		If Me.NAME.Expression IsNot Nothing Then fd.NAME = Me.NAME.Get(context)

		If Me.NUMBERINGSCHEMECODE.Expression IsNot Nothing Then fd.NUMBERINGSCHEMECODE = Me.NUMBERINGSCHEMECODE.Get(context)

		If Me.ACTUALSEQUENCE.Expression IsNot Nothing Then fd.ACTUALSEQUENCE = Me.ACTUALSEQUENCE.Get(context)

		If Me.SEQUENCEPLACECODE.Expression IsNot Nothing Then fd.SEQUENCEPLACECODE = Me.SEQUENCEPLACECODE.Get(context)

		If Me.SEQUENCESEPARATORCODE.Expression IsNot Nothing Then fd.SEQUENCESEPARATORCODE = Me.SEQUENCESEPARATORCODE.Get(context)

		If Me.NUMBERFORMATCODE.Expression IsNot Nothing Then fd.NUMBERFORMATCODE = Me.NUMBERFORMATCODE.Get(context)

		If Me.INCLUDELABEL.Expression IsNot Nothing Then fd.INCLUDELABEL = Me.INCLUDELABEL.Get(context)

		If Me.USERDEFINEDLABEL.Expression IsNot Nothing Then fd.USERDEFINEDLABEL = Me.USERDEFINEDLABEL.Get(context)

		If Me.LABELPLACECODE.Expression IsNot Nothing Then fd.LABELPLACECODE = Me.LABELPLACECODE.Get(context)

		If Me.LABELSEPARATORCODE.Expression IsNot Nothing Then fd.LABELSEPARATORCODE = Me.LABELSEPARATORCODE.Get(context)

		If Me.INCLUDEDATEFORMAT.Expression IsNot Nothing Then fd.INCLUDEDATEFORMAT = Me.INCLUDEDATEFORMAT.Get(context)

		If Me.DATEFORMATCODE.Expression IsNot Nothing Then fd.DATEFORMATCODE = Me.DATEFORMATCODE.Get(context)

		If Me.DATEFORMATPLACECODE.Expression IsNot Nothing Then fd.DATEFORMATPLACECODE = Me.DATEFORMATPLACECODE.Get(context)

		If Me.DATESEPARATORCODE.Expression IsNot Nothing Then fd.DATESEPARATORCODE = Me.DATESEPARATORCODE.Get(context)

		If Me.EXCEPTIONBATCHNUMBERCODE.Expression IsNot Nothing Then fd.EXCEPTIONBATCHNUMBERCODE = Me.EXCEPTIONBATCHNUMBERCODE.Get(context)

		If Me.INCLUDEEXCEPTIONPREFIX.Expression IsNot Nothing Then fd.INCLUDEEXCEPTIONPREFIX = Me.INCLUDEEXCEPTIONPREFIX.Get(context)

		' EXCEPTIONPREFIX is copied even when INCLUDEEXCEPTIONPREFIX is unbound or False, because
		' no field here depends on another.
		If Me.EXCEPTIONPREFIX.Expression IsNot Nothing Then fd.EXCEPTIONPREFIX = Me.EXCEPTIONPREFIX.Get(context)


	End Sub
End Class
End Namespace
