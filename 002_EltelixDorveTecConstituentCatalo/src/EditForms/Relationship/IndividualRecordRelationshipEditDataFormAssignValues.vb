' Workflow activity that writes values onto an existing
' IndividualRecordRelationshipEditDataFormData instance instead of loading one. It declares the
' same eight arguments as the edit form activity and overrides AssignValuesToFormData from the
' inherited FormDataAssignValues base. Nothing is loaded or saved here, and only the fields whose
' arguments are bound change.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.CodeDom.Compiler

Namespace EditForms.Relationship

  ''' <summary>A workflow activity to assign a value to the IndividualRecordRelationshipEditDataForm form.</summary>
  <GeneratedCode("SyneTro", "2010.7.1.0"), _
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualRecordRelationshipEditDataForm (Assign Values)")> _
  Public NotInheritable Class IndividualRecordRelationshipEditDataFormAssignValues
      Inherits FormDataAssignValues(Of IndividualRecordRelationshipEditDataFormData)

    ''' <summary>
    ''' Argument names match the form data fields one to one, so a bound value lands in the field of
    ''' the same name.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))

    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))

    Public Property ISSPOUSE As InArgument(Of Nullable(Of Boolean))

    Public Property COPYPRIMARYINFORMATION As InArgument(Of Nullable(Of Boolean))

    Public Property COMMENTS As InArgument(Of String)

    Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of Nullable(Of Boolean))

    Public Property SKIP_ADDING_SITES As InArgument(Of Nullable(Of Boolean))

    Public Property ISEMERGENCYCONTACT As InArgument(Of Nullable(Of Boolean))

    ''' <summary>
    ''' Uses the same guarded copy as the edit form activity: a field changes only if its argument
    ''' has an expression. A bound expression that evaluates to Nothing still writes Nothing, so
    ''' binding ISEMERGENCYCONTACT to Nothing clears that field rather than keeping it.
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
  End Class

End Namespace
