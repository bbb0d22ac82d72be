' Exposes the individual-to-individual relationship edit form as a workflow activity that loads a
' relationship record through the web API client and overlays workflow-supplied values onto it.
' Each editable field is an optional input argument. ExecuteDataFormLoad fetches the record's
' current form data by its ID, and AssignValuesToFormData copies into the form data only the
' arguments that a workflow author actually bound. The EditForm base class drives these overrides,
' and the three catalog properties return fixed strings that describe the form spec.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship

  <System.ComponentModel.Designer(GetType(EditFormDesigner)), _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToIndividualEditForm2")> _
  Public NotInheritable Class RelationshipIndividualToIndividualEditForm2
    Inherits EditForm(Of RelationshipIndividualToIndividualEditForm2Data)

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Each property is an optional workflow input. If one is left unbound, AssignValuesToFormData
    ''' skips it, so the matching form field keeps the value it already holds rather than being
    ''' cleared.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    Public Property RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    Public Property ISSPOUSE As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    Public Property STARTDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))
    Public Property ENDDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' Unlike the other arguments, the two match factors are plain Decimal rather than nullable, so
    ''' a bound expression can never set them to Nothing.
    ''' </summary>
    Public Property PRIMARYSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As System.Activities.InArgument(Of Decimal)
    Public Property PRIMARYRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    Public Property RECIPROCALRECOGNITIONTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' An argument counts as supplied only when its Expression is set. For example, if only
    ''' STARTDATE is bound, only fd.STARTDATE changes and the other ten fields are left untouched. A
    ''' bound nullable argument that evaluates to Nothing still writes Nothing, which clears that
    ''' field.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As RelationshipIndividualToIndividualEditForm2Data)
      If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
      If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
      If ISSPOUSE.Expression IsNot Nothing Then fd.ISSPOUSE = ISSPOUSE.Get(context)
      If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
      If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
      If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
      If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
      If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
      If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
    End Sub


    ''' <summary>
    ''' Passes the caller's provider and record ID to the web API client's LoadData and returns the
    ''' resulting form data unchanged. No defaults or validation are applied here.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad( _
      context As System.Activities.CodeActivityContext, _
      provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
      recordId As String) As RelationshipIndividualToIndividualEditForm2Data
      Dim fd As RelationshipIndividualToIndividualEditForm2Data = _
        Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToIndividualEditForm2.LoadData(provider, recordId)
      Return fd
    End Function

    ''' <summary>
    ''' The three catalog properties return constant metadata strings that give the form spec's
    ''' name, its description and its record type.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Relationship Individual to Individual Edit Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used for editing an individual to individual relationship record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
      End Get
    End Property

  End Class

End Namespace
