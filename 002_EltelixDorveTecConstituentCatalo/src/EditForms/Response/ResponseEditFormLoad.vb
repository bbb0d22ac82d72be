' Defines a load-only activity for response form data that fetches the record named by recordId
' through the web API client's ResponseEditForm.LoadData. It takes no input arguments, and its
' catalog text matches ResponseEditFormSave.
#Region "Namespaces"

Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
#End Region

Namespace EditForms.Response

''' <summary>
''' Inherits EditFormLoad and uses EditFormLoadDesigner, so it carries only the load override and
''' the three metadata properties.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ResponseEditForm (Load)")> <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> Public NotInheritable Class ResponseEditFormLoad
  Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Response.ResponseEditFormData)

    ''' <summary>
    ''' Does not use context; provider and recordId go straight to LoadData, and its result is
    ''' returned as is.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Response.ResponseEditFormData
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Response.ResponseEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Response Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to edit responses."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Response"
        End Get
    End Property
End Class
End Namespace
