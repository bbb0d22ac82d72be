Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.BatchNumberingScheme
''' <summary>
''' Save activity paired with BatchNumberingSchemeAddForm2Load over the same
''' BatchNumberingSchemeAddForm2Data type. It overrides only the four catalog spec properties, so
''' any save behaviour comes from the AddFormSave base.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchNumberingSchemeAddForm2 (Save)")> _
<System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class BatchNumberingSchemeAddForm2Save
	Inherits AddFormSave(Of BatchNumberingSchemeAddForm2Data)

	''' <summary>
	''' No setup beyond the AddFormSave constructor.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub


	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			' Keep the name and description identical to the Load activity's, as both describe the
			' same add form.
			Return "Batch Numbering Scheme Add Form 2"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Add dataform template for adding a batch numbering scheme."
		End Get
	End Property

	''' <summary>
	''' Matches the Load activity's record type, so both activities describe the same kind of record
	''' and must change together.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecRecordType() As System.String
		Get
			Return "Batch Numbering Scheme"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As System.String
		Get
			' Empty, like the Load activity's value, since that activity ignores its
			' contextRecordId.
			Return ""
		End Get
	End Property

End Class
End Namespace
