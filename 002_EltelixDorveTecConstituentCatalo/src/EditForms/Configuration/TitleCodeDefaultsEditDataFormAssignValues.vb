' Copies bound ID, DESCRIPTION and GENDERCODE arguments into a TitleCodeDefaultsEditDataFormData.
' It has no load or catalog members, only the guarded copy.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Configuration

Namespace EditForms.Configuration

<GeneratedCode("BBMetalWeb","2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "TitleCodeDefaultsEditDataForm (Assign Values)" )> _
Public NotInheritable Class TitleCodeDefaultsEditDataFormAssignValues
    Inherits FormDataAssignValues(Of TitleCodeDefaultsEditDataFormData)

    Public Property ID() As InArgument(Of Nullable(Of Guid))

    Public Property DESCRIPTION() As InArgument(Of String)

    Public Property GENDERCODE() As InArgument(Of TitleCodeDefaultsEditDataFormData.GENDERCODEVALUES)

    Protected Overrides Sub AssignValuesToFormData(context as CodeActivityContext, fd as TitleCodeDefaultsEditDataFormData)
		
		' A bound ID whose expression yields Nothing sets fd.ID to Nothing. An unbound ID leaves
		' fd.ID unchanged. The other two fields follow the same rule.
		If Not [ID].Expression Is Nothing Then fd.[ID] = [ID].Get(context)
		If Not DESCRIPTION.Expression Is Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
		If Not GENDERCODE.Expression Is Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
    End Sub

End Class
End Namespace 
