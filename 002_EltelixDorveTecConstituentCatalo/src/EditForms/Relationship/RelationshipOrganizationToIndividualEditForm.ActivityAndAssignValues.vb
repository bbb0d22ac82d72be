' Defines two workflow activities for the organization-to-individual relationship edit form, and
' both work on RelationshipOrganizationToIndividualEditFormData. The edit-form activity fetches a
' record through the web API client's LoadData and declares ten input arguments, one per editable
' field. The assign-values activity declares the same ten arguments but has no load step. Both
' fill the form data the same way: a field is written only when its argument carries an
' expression, so unbound fields keep whatever the data object already held. The two argument lists
' and assignment bodies mirror each other, so a field added to one must be added to the other.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship

  ''' <summary>
  ''' The toolbox attribute supplies the icon resource name and the label shown in the designer
  ''' toolbox, and the Designer attribute picks the edit-form designer used for this activity on the
  ''' workflow canvas.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
                                   "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
                                   "RelationshipOrganizationToIndividualEditForm"), _
   System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
  Public NotInheritable Class RelationshipOrganizationToIndividualEditForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of RelationshipOrganizationToIndividualEditFormData)

    ''' <summary>
    ''' Each argument is nullable or a String, so a bound expression may yield Nothing; that Nothing
    ''' is then copied into the form data and clears the field rather than leaving it untouched.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property STARTDATE As InArgument(Of System.Nullable(Of System.DateTime))
    Public Property ENDDATE As InArgument(Of System.Nullable(Of System.DateTime))
    Public Property ISCONTACT As InArgument(Of System.Nullable(Of Boolean))
    Public Property ISPRIMARYCONTACT As InArgument(Of System.Nullable(Of Boolean))
    Public Property CONTACTTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property POSITION As InArgument(Of String)
    Public Property ISPRIMARYBUSINESS As InArgument(Of System.Nullable(Of Boolean))
    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Copies bound arguments into fd in place, testing the Expression rather than the value: if
    ''' only STARTDATE and POSITION are bound, only those two fields of fd change and the other
    ''' eight keep their current values, while a bound ENDDATE expression returning Nothing sets
    ''' fd.ENDDATE to Nothing.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As RelationshipOrganizationToIndividualEditFormData)
      If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
      If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
      If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
      If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
      If Me.ISCONTACT.Expression IsNot Nothing Then fd.ISCONTACT = Me.ISCONTACT.Get(context)
      If Me.ISPRIMARYCONTACT.Expression IsNot Nothing Then fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
      If Me.CONTACTTYPECODEID.Expression IsNot Nothing Then fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
      If Me.POSITION.Expression IsNot Nothing Then fd.POSITION = Me.POSITION.Get(context)
      If Me.ISPRIMARYBUSINESS.Expression IsNot Nothing Then fd.ISPRIMARYBUSINESS = Me.ISPRIMARYBUSINESS.Get(context)
      If Me.ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
    End Sub

    ''' <summary>
    ''' Delegates the fetch to the web API client's class of the same name, passing the provider and
    ''' record id through unchanged; the returned object is the same type that
    ''' AssignValuesToFormData fills.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As RelationshipOrganizationToIndividualEditFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipOrganizationToIndividualEditForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' Name, description and record type are constant strings that identify the catalog spec this
    ''' activity wraps.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Relationship Organization to Individual Edit Form"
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

  ''' <summary>
  ''' Same ten arguments as the edit-form activity but no load or catalog properties; it only writes
  ''' argument values into a RelationshipOrganizationToIndividualEditFormData instance passed to
  ''' AssignValuesToFormData.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
                                 "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
                                 "RelationshipOrganizationToIndividualEditForm (Assign Values)")> _
  Public NotInheritable Class RelationshipOrganizationToIndividualEditFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of RelationshipOrganizationToIndividualEditFormData)

    Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property STARTDATE As InArgument(Of System.Nullable(Of System.DateTime))
    Public Property ENDDATE As InArgument(Of System.Nullable(Of System.DateTime))
    Public Property ISCONTACT As InArgument(Of System.Nullable(Of Boolean))
    Public Property ISPRIMARYCONTACT As InArgument(Of System.Nullable(Of Boolean))
    Public Property CONTACTTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property POSITION As InArgument(Of String)
    Public Property ISPRIMARYBUSINESS As InArgument(Of System.Nullable(Of Boolean))
    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' The body matches the edit form's AssignValuesToFormData line for line; keep the two in step
    ''' when fields change.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As RelationshipOrganizationToIndividualEditFormData)
      If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
      If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
      If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
      If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
      If Me.ISCONTACT.Expression IsNot Nothing Then fd.ISCONTACT = Me.ISCONTACT.Get(context)
      If Me.ISPRIMARYCONTACT.Expression IsNot Nothing Then fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
      If Me.CONTACTTYPECODEID.Expression IsNot Nothing Then fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
      If Me.POSITION.Expression IsNot Nothing Then fd.POSITION = Me.POSITION.Get(context)
      If Me.ISPRIMARYBUSINESS.Expression IsNot Nothing Then fd.ISPRIMARYBUSINESS = Me.ISPRIMARYBUSINESS.Get(context)
      If Me.ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
    End Sub
  End Class

End Namespace
