Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship

  ''' <summary>A workflow activity which implements the IndividualRecordToOrganizationRelationshipEditDataForm form.</summary>
  <GeneratedCode("SyneTro", "2010.4.02.0"), _
  Designer(GetType(EditFormLoadDesigner)) _
    , ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "IndividualRecordToOrganizationRelationshipEditDataForm (Load)")> _
   Public NotInheritable Class IndividualRecordToOrganizationRelationshipEditDataFormLoad
    Inherits EditFormLoad(Of IndividualRecordToOrganizationRelationshipEditDataFormData)

    ''' <summary>Loads and returns the IndividualRecordToOrganizationRelationshipEditDataFormData record.</summary>
    ''' <param name="context">The current activity context.</param>
    ''' <param name="provider">Contains information about the metadata method provider and the web service </param>
    ''' <param name="recordId">Identifies the record to display.</param>
    ''' <returns>The FormData object to use in rendering forms with this metadata.</returns>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As IndividualRecordToOrganizationRelationshipEditDataFormData
      ' The loaded data is returned as is, with no check on recordId or on the result. The context
      ' parameter is not used.
      Dim fd As IndividualRecordToOrganizationRelationshipEditDataFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.IndividualRecordToOrganizationRelationshipEditDataForm.LoadData(provider, recordId)
      Return fd
    End Function

    ''' <summary>
    ''' The Save activity for this form returns the same three strings, so both activities report
    ''' the same spec. Change them together.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Individual Record To Organization Relationship Edit Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used to edit a individual/faculty relationship to an organization."
      End Get
    End Property

    ''' <summary>
    ''' The record type "Relationship" is shared with the individual-to-individual form, so it does
    ''' not tell the two forms apart; the spec name does.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
      End Get
    End Property
  End Class
End Namespace
