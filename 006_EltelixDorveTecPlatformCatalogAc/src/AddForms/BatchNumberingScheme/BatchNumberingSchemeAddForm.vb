Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.BatchNumberingScheme
''' <summary>
''' Workflow activity for the batch numbering scheme add form. ExecuteDataFormLoad gets a
''' BatchNumberingSchemeAddFormData from the web API client. AssignValuesToFormData copies each
''' bound InArgument into the data field with the same name, one property per field.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchNumberingSchemeAddForm")> _
<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class BatchNumberingSchemeAddForm
	Inherits AddForm(Of BatchNumberingSchemeAddFormData)
	''' <summary>
	''' Adds no setup of its own and leaves all construction to AddForm.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	Public Property [NAME] As InArgument(Of String)

	''' <summary>
	''' Nullable, so a bound expression can return Nothing and clear the start sequence, not only
	''' set a number.
	''' </summary>
	Public Property [STARTSEQUENCE] As InArgument(Of System.Nullable(Of Integer))

	''' <summary>
	''' The enum types for the place codes and the date format code are nested in
	''' BatchNumberingSchemeAddFormData, so renaming them there also changes these argument types.
	''' </summary>
	Public Property [SEQUENCEPLACECODE] As InArgument(Of BatchNumberingSchemeAddFormData.SEQUENCEPLACECODEVALUES)

	''' <summary>
	''' A nullable Boolean lets a bound expression give one of three results: True, False or
	''' Nothing.
	''' </summary>
	Public Property [INCLUDELABEL] As InArgument(Of System.Nullable(Of Boolean))

	Public Property [USERDEFINEDLABEL] As InArgument(Of String)

	Public Property [LABELPLACECODE] As InArgument(Of BatchNumberingSchemeAddFormData.LABELPLACECODEVALUES)

	Public Property [INCLUDEDATEFORMAT] As InArgument(Of System.Nullable(Of Boolean))

	Public Property [DATEFORMATCODE] As InArgument(Of BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES)

	Public Property [DATEFORMATPLACECODE] As InArgument(Of BatchNumberingSchemeAddFormData.DATEFORMATPLACECODEVALUES)

	''' <summary>
	''' Each property must itself be non-Nothing, because its Expression is read before Get; only
	''' the expression may be absent. Fields are written one at a time in declaration order, and
	''' none depends on another here. So USERDEFINEDLABEL is copied even when INCLUDELABEL is False,
	''' and DATEFORMATCODE is copied even when INCLUDEDATEFORMAT is False.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As BatchNumberingSchemeAddFormData)

		' An argument with no bound expression leaves the loaded field as it was, while a bound
		' expression that evaluates to Nothing does overwrite it. The same rule holds for every
		' field below.
		If Me.NAME.Expression IsNot Nothing Then fd.NAME = Me.NAME.Get(context)

		' Example: with STARTSEQUENCE unbound, a loaded value of 1 stays 1. Bound to an expression
		' giving 5, it becomes 5. Bound to one giving Nothing, it becomes Nothing.
		If Me.STARTSEQUENCE.Expression IsNot Nothing Then fd.STARTSEQUENCE = Me.STARTSEQUENCE.Get(context)

		If Me.SEQUENCEPLACECODE.Expression IsNot Nothing Then fd.SEQUENCEPLACECODE = Me.SEQUENCEPLACECODE.Get(context)

		If Me.INCLUDELABEL.Expression IsNot Nothing Then fd.INCLUDELABEL = Me.INCLUDELABEL.Get(context)

		If Me.USERDEFINEDLABEL.Expression IsNot Nothing Then fd.USERDEFINEDLABEL = Me.USERDEFINEDLABEL.Get(context)

		If Me.LABELPLACECODE.Expression IsNot Nothing Then fd.LABELPLACECODE = Me.LABELPLACECODE.Get(context)

		If Me.INCLUDEDATEFORMAT.Expression IsNot Nothing Then fd.INCLUDEDATEFORMAT = Me.INCLUDEDATEFORMAT.Get(context)

		If Me.DATEFORMATCODE.Expression IsNot Nothing Then fd.DATEFORMATCODE = Me.DATEFORMATCODE.Get(context)

		If Me.DATEFORMATPLACECODE.Expression IsNot Nothing Then fd.DATEFORMATPLACECODE = Me.DATEFORMATPLACECODE.Get(context)


	End Sub

	''' <summary>
	''' contextRecordId is not used, because the load needs only the provider.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As BatchNumberingSchemeAddFormData

		' This name is fully qualified because, inside this class, the bare name
		' BatchNumberingSchemeAddForm would resolve to this activity rather than the web API
		' client class.
		Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm.LoadData(provider)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Batch Numbering Scheme Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Add dataform template for adding a batch numbering scheme."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType() As System.String
		Get
			Return "Batch Numbering Scheme"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As System.String
		Get
			' Empty, which matches the load, since it takes no context record.
			Return ""
		End Get
	End Property
End Class
End Namespace
