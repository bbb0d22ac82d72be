Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceCode
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.CatalogActivities.Design

Namespace AddForms.CorrespondenceCode

  <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceCodeAddForm")> _
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
  Public NotInheritable Class CorrespondenceCodeAddForm
    Inherits AddForm(Of CorrespondenceCodeAddFormData)

    Public Property NAME As System.Activities.InArgument(Of String)
    Public Property DESCRIPTION As System.Activities.InArgument(Of String)
    Public Property CATEGORYCODEID As System.Activities.InArgument(Of Guid?)
    Public Property SITEID As System.Activities.InArgument(Of Guid?)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CorrespondenceCodeAddFormData)

      If NAME.Expression IsNot Nothing Then
        fd.NAME = NAME.Get(context)
      End If

      If DESCRIPTION.Expression IsNot Nothing Then
        fd.DESCRIPTION = DESCRIPTION.Get(context)
      End If

      If CATEGORYCODEID.Expression IsNot Nothing Then
        fd.CATEGORYCODEID = CATEGORYCODEID.Get(context)
      End If

      If SITEID.Expression IsNot Nothing Then
        fd.SITEID = SITEID.Get(context)
      End If

    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As CorrespondenceCodeAddFormData
      Dim data As CorrespondenceCodeAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceCode.CorrespondenceCodeAddForm.LoadData(provider)
      Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Correspondence Code Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to add a correspondence code."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Correspondence Code"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property

  End Class

End Namespace
