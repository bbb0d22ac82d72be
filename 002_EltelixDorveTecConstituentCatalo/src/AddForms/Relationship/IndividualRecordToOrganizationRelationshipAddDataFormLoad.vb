Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

''' <summary>
''' Defines the Load workflow activity for the individual-to-organization relationship add form,
''' typed on the same data class that the matching Save activity uses. ExecuteDataFormLoad passes
''' the given provider and context record id to the web API client's LoadData for this form and
''' hands back what it returns. The remaining members return fixed catalog strings that describe the
''' form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
  Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
  "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "IndividualRecordToOrganizationRelationshipAddDataForm (Load)"), _
  System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
Public NotInheritable Class IndividualRecordToOrganizationRelationshipAddDataFormLoad
  Inherits AddFormLoad(Of IndividualRecordToOrganizationRelationshipAddDataFormData)

#Region "Execute"

  ''' <summary>
  ''' context is unused. contextRecordId is handed to the organization LoadData unchanged, and its
  ''' result, Nothing included, is returned directly.
  ''' </summary>
  Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As IndividualRecordToOrganizationRelationshipAddDataFormData

    ' No check is made on contextRecordId here, so an empty or invalid id reaches LoadData exactly
    ' as given.
    Dim data = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.IndividualRecordToOrganizationRelationshipAddDataForm.LoadData(provider, contextRecordId)

    Return data

  End Function

#End Region

  ''' <summary>
  ''' These strings are kept identical to those in the organization Save class.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName As String
    Get
      ' Changing any of these four strings here without the same change in the Save class would
      ' make the pair describe two different forms.
      Return "Individual Record To Organization Relationship Add Data Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As String
    Get
      Return "This form is used to add a individual/faculty to organization relationship."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType As String
    Get
      Return "Relationship"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
    Get
      ' As in the Save class, the context is a Constituent and the record added is a Relationship.
      Return "Constituent"
    End Get
  End Property

End Class

End Namespace
