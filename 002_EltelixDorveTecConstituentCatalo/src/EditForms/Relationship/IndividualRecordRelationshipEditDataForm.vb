' Workflow activity for the individual record relationship edit form. It loads the form data for a
' record through the web API client's LoadData, then copies any bound workflow arguments onto that
' data. The eight InArgument properties mirror fields of
' IndividualRecordRelationshipEditDataFormData. The two overrides fill the load and assign hooks
' declared by the inherited EditForm base. The three catalog spec properties return fixed strings
' that describe the form.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace EditForms.Relationship

  ''' <summary>A workflow activity which implements the IndividualRecordRelationshipEditDataForm form.</summary>
  <Designer(GetType(EditFormDesigner)), _
  GeneratedCode("SyneTro", "2010.7.1.0"),
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualRecordRelationshipEditDataForm")> _
  Public NotInheritable Class IndividualRecordRelationshipEditDataForm
      Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.IndividualRecordRelationshipEditDataFormData)

    ''' <summary>
    ''' The Nullable type lets a bound expression set the field to Nothing, which is different from
    ''' leaving the argument unbound.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))

    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))

    Public Property ISSPOUSE As InArgument(Of Nullable(Of Boolean))

    Public Property COPYPRIMARYINFORMATION As InArgument(Of Nullable(Of Boolean))

    ''' <summary>
    ''' If a bound expression yields Nothing, COMMENTS is cleared; if the argument is unbound, the
    ''' loaded text stays.
    ''' </summary>
    Public Property COMMENTS As InArgument(Of String)

    Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Nullable(Of Boolean))

    Public Property SKIP_ADDING_SITES As InArgument(Of Nullable(Of Boolean))

    Public Property ISEMERGENCYCONTACT As InArgument(Of Nullable(Of Boolean))

    ''' <summary>
    ''' Each field is overwritten only when its argument has an expression bound in the workflow, so
    ''' unbound arguments keep whatever value fd already holds. For example, binding only ISSPOUSE
    ''' to True changes just fd.ISSPOUSE and leaves COMMENTS and both type code IDs as they were.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As IndividualRecordRelationshipEditDataFormData)
      If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
      If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
      If ISSPOUSE.Expression IsNot Nothing Then fd.ISSPOUSE = ISSPOUSE.Get(context)
      If COPYPRIMARYINFORMATION.Expression IsNot Nothing Then fd.COPYPRIMARYINFORMATION = COPYPRIMARYINFORMATION.Get(context)
      If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
      If SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPS.Get(context)
      If SKIP_ADDING_SITES.Expression IsNot Nothing Then fd.SKIP_ADDING_SITES = SKIP_ADDING_SITES.Get(context)
      If ISEMERGENCYCONTACT.Expression IsNot Nothing Then fd.ISEMERGENCYCONTACT = ISEMERGENCYCONTACT.Get(context)
    End Sub

    ''' <summary>Loads and returns the IndividualRecordRelationshipEditDataFormData record.</summary>
    ''' <param name="context">The current activity context.</param>
    ''' <param name="provider">Contains information about the metadata method provider and the web service </param>
    ''' <param name="recordId">Identifies the record to display.</param>
    ''' <returns>The FormData object to use in rendering forms with this metadata.</returns>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As IndividualRecordRelationshipEditDataFormData
      ' Calls the Shared LoadData of the web API client form class, which has the same simple name
      ' as this activity; the full namespace is needed so the call does not resolve to this class.
      Dim fd As IndividualRecordRelationshipEditDataFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.IndividualRecordRelationshipEditDataForm.LoadData(provider, recordId)
      Return fd
    End Function

    ''' <summary>
    ''' The name, description and record type are constant strings, returned unchanged on every call
    ''' whatever the record or context.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Individual Record Relationship Edit Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used to edit record relationships."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
      End Get
    End Property
  End Class

End Namespace
