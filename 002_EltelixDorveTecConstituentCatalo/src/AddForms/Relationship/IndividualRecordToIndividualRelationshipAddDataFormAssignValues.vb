' Workflow activity that overlays bound workflow argument values onto an existing relationship
' add-form data object. It does not load or save anything itself. It has the same nine arguments
' and the same copy rule as the assign step in the combined add-form activity. The
' FormDataAssignValues base class decides where fd comes from.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

''' <summary>
''' The attributes give the toolbox icon and the label "(Assign Values)" that set this activity
''' apart from the load and combined activities.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
  "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualRecordToIndividualRelationshipAddDataForm (Assign Values)")> _
Public NotInheritable Class IndividualRecordToIndividualRelationshipAddDataFormAssignValues
  Inherits FormDataAssignValues(Of IndividualRecordToIndividualRelationshipAddDataFormData)

  ''' <summary>
  ''' Leaving an argument unbound keeps fd's current value for that field. Binding it replaces the
  ''' value, even when the bound value is Nothing.
  ''' </summary>
  Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))
  Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
  Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
  Public Property ISSPOUSE As InArgument(Of System.Nullable(Of Boolean))
  Public Property COPYPRIMARYINFORMATION As InArgument(Of System.Nullable(Of Boolean))
  Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of System.Nullable(Of Boolean))
  Public Property SKIP_ADDING_SITES As InArgument(Of System.Nullable(Of Boolean))
  Public Property COMMENTS As InArgument(Of System.String)
  Public Property ISEMERGENCYCONTACT As InArgument(Of System.Nullable(Of Boolean))

  ''' <summary>
  ''' Each line reads .Expression directly, so every argument property must be non-Nothing. For
  ''' example, if only COMMENTS is bound, to "Met at event", then fd.COMMENTS becomes that string
  ''' and the other eight fields keep whatever fd held before.
  ''' </summary>
  Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As IndividualRecordToIndividualRelationshipAddDataFormData)

    If Not Me.RECIPROCALCONSTITUENTID.Expression Is Nothing Then fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
    If Not Me.RECIPROCALTYPECODEID.Expression Is Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
    If Not Me.RELATIONSHIPTYPECODEID.Expression Is Nothing Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
    If Not Me.ISSPOUSE.Expression Is Nothing Then fd.ISSPOUSE = Me.ISSPOUSE.Get(context)
    If Not Me.COPYPRIMARYINFORMATION.Expression Is Nothing Then fd.COPYPRIMARYINFORMATION = Me.COPYPRIMARYINFORMATION.Get(context)
    If Not Me.SKIP_ADDING_SECURITYGROUPS.Expression Is Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
    If Not Me.SKIP_ADDING_SITES.Expression Is Nothing Then fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
    If Not Me.COMMENTS.Expression Is Nothing Then fd.COMMENTS = Me.COMMENTS.Get(context)
    If Not Me.ISEMERGENCYCONTACT.Expression Is Nothing Then fd.ISEMERGENCYCONTACT = Me.ISEMERGENCYCONTACT.Get(context)

  End Sub

End Class

End Namespace
