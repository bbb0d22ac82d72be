' Wraps the second organization-to-individual relationship edit form as a load-only workflow
' activity: given a web service provider and record id, it returns
' RelationshipOrganizationToIndividualEditForm2Data fetched by the web API client's LoadData.
' Unlike the first form's activity, it declares no input arguments and no assignment step, so it
' reads a record without changing any field.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Relationship

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
   Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
                                     "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
                                     "RelationshipOrganizationToIndividualEditForm2 (Load)"), _
   System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
  Public NotInheritable Class RelationshipOrganizationToIndividualEditForm2Load
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of RelationshipOrganizationToIndividualEditForm2Data)

    ''' <summary>
    ''' Passes provider and recordId straight through with no validation or transformation, so an
    ''' empty or unknown id is handled wholly by LoadData.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As RelationshipOrganizationToIndividualEditForm2Data
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipOrganizationToIndividualEditForm2.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Relationship Organization to Individual Edit Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        ' This is the same description text as the first form's activity; only the spec name tells
        ' the two apart in the catalog.
        Return "This form is used for editing an individual to organization relationship record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Relationship"
      End Get
    End Property

  End Class


End Namespace
