' Workflow activity that only fetches the organization-to-organization relationship edit form data
' for a record. It has none of the edit form activity's input arguments or field copying, but it
' uses the same form data type, load call and catalog strings.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship

  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
  <ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipOrganizationToOrganizationEditForm (Load)")> _
  Public NotInheritable Class RelationshipOrganizationToOrganizationEditFormLoad
    Inherits EditFormLoad(Of WebApiClient.EditForms.Relationship.RelationshipOrganizationToOrganizationEditFormData)

#Region "Overridden Methods"

    ''' <summary>
    ''' Does the same as the edit form activity's load: the provider and record ID go to LoadData,
    ''' and its result is returned untouched.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WebApiClient.EditForms.Relationship.RelationshipOrganizationToOrganizationEditFormData
      Dim retVal = WebApiClient.EditForms.Relationship.RelationshipOrganizationToOrganizationEditForm.LoadData(provider, recordId)
      Return retVal
    End Function

#End Region

#Region "Catalog Spec Properites"

    ''' <summary>
    ''' Returns the same catalog name as the edit form activity, so only the toolbox display name,
    ''' which adds "(Load)", tells the two apart.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Relationship Organization to Organization Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This form is used for editing an organization to organization relationship record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Relationship"
      End Get
    End Property

#End Region

  End Class

End Namespace
