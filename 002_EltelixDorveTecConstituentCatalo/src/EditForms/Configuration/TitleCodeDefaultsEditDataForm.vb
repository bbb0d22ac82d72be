' Defines the edit-form workflow activity for title code defaults. It copies bound ID, DESCRIPTION
' and GENDERCODE arguments into a TitleCodeDefaultsEditDataFormData and loads that data through
' the web API client for a record ID. Its catalog strings are the same literals used by the
' separate Load and Save activities for this form.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Configuration

Namespace EditForms.Configuration

<GeneratedCode("BBMetalWeb","2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "TitleCodeDefaultsEditDataForm" )> _
    <Designer(GetType(EditFormDesigner))>
Public NotInheritable Class TitleCodeDefaultsEditDataForm
    Inherits EditForm(Of TitleCodeDefaultsEditDataFormData)

   Public Property ID() As InArgument(Of Nullable(Of Guid))

    Public Property DESCRIPTION() As InArgument(Of String)

    Public Property GENDERCODE() As InArgument(Of TitleCodeDefaultsEditDataFormData.GENDERCODEVALUES)

    Protected Overrides Sub AssignValuesToFormData(context as CodeActivityContext, fd as TitleCodeDefaultsEditDataFormData)

		' Each field is written only when its argument has an expression, so unbound arguments
		' leave the loaded or earlier value in fd as it was.
		If Not [ID].Expression Is Nothing Then fd.[ID] = [ID].Get(context)
		If Not DESCRIPTION.Expression Is Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
		If Not GENDERCODE.Expression Is Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context as CodeActivityContext, provider as DorveTecWebServiceProvider, recordId as String) As TitleCodeDefaultsEditDataFormData
		' Same call as the Load activity's, so both fetch identical data for the same recordId.
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Configuration.TitleCodeDefaultsEditDataForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String

    Get
        ' These literals match those in the Load and Save activities; a change here belongs in all
        ' three.
        Return "Title Code Defaults Edit Data Form"
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
	
    Get
        Return "Modify gender and other defaults associated with a title code."
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String

    Get
    	Return "Configuration"
    End Get
    End Property

End Class
End Namespace 
