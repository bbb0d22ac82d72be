' Wraps the relationship edit form's data load as a workflow activity that is compiled only when
' CATALOG_IDE is not defined. The base EditFormLoad calls ExecuteDataFormLoad with a web service
' provider and a record ID. The override passes both to the form's static LoadData and returns the
' typed data object it gets back. The fixed catalog properties identify the spec.
#If Not CATALOG_IDE Then
Option Explicit On
Option Strict On

Namespace EditForms.Relationship

  ''' <summary>
  ''' The designer and toolbox attributes control how the activity appears in a workflow designer,
  ''' with an embedded toolbox image and a "(Load)" display label.
  ''' </summary>
  <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute( _
    GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
    "RelationshipOrganizationToIndividualEditForm3 (Load)")> _
  Public NotInheritable Class RelationshipOrganizationToIndividualEditForm3Load
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Eltelix.DorveTec. _
      Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipOrganizationToIndividualEditForm3Data)

    'ExecuteDataFormLoad should invoke the static LoadData()
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities. _
      CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal _
       recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms. _
      Relationship.RelationshipOrganizationToIndividualEditForm3Data

      ' The activity context goes unused, and recordId is passed straight to LoadData. Whatever
      ' LoadData returns or throws reaches the base class unchanged.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship. _
        RelationshipOrganizationToIndividualEditForm3.LoadData(provider, recordId)

    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Relationship Organization to Individual Edit Form 3"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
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
#End If
