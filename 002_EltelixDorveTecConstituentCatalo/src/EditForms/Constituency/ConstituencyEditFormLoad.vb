' A workflow activity that only loads ConstituencyEditFormData for a record ID through the web API
' client. It declares no field arguments, so it changes nothing in the loaded data. Its catalog
' strings repeat those of the constituency edit-form and Save activities.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituency

Namespace EditForms.Constituency

<GeneratedCode("BBMetalWeb","2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituencyEditForm (Load)" )> _
    <Designer(GetType(EditFormLoadDesigner))>
Public NotInheritable Class ConstituencyEditFormLoad
    Inherits EditFormLoad(Of ConstituencyEditFormData)

    ''' <summary>
    ''' Uses the same LoadData call as ConstituencyEditForm, so both activities return the same data
    ''' for a given recordId. Any failure or empty result comes from LoadData itself.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context as CodeActivityContext, provider as DorveTecWebServiceProvider, recordId as String) As ConstituencyEditFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituency.ConstituencyEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String

    Get
        Return "Constituency Edit Form"
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
	
    Get
        Return "This dataform template is used for editing a user defined constituency on a constituent."
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String

    Get
    	Return "Constituency"
    End Get
    End Property

End Class
End Namespace 
