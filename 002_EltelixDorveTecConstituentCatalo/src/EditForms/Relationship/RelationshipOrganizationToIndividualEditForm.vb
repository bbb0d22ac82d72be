' Workflow activities that expose two relationship edit forms (organization to individual, and
' organization to group) to a workflow designer. Load activities fetch a form's data record
' through the web API client's static LoadData, using the service provider and record id the base
' class supplies. The assign-values activity copies only those inputs a designer has bound onto
' that data object. The combined EditForm class holds both the copy step and the load step. Save
' classes add only catalog text, and each form's name, description and record type strings are
' repeated in every class for that form, so they must change together. Option Strict Off allows
' implicit narrowing conversions and late binding anywhere in this file.
Option Strict Off
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler

Namespace EditForms.Relationship

''' <summary>
''' Adds no logic of its own: saving comes from EditFormSave for this form's data type, and the
''' attributes attach the save designer, the toolbox icon resource and the label shown in the
''' toolbox.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToIndividualEditForm (Save)")> _
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
Public NotInheritable Class RelationshipOrganizationToIndividualEditFormSave
  Inherits EditFormSave(Of RelationshipOrganizationToIndividualEditFormData)

  ''' <summary>
  ''' This name, the description and the record type must stay identical to those in the matching
  ''' Load class below, because both describe the same catalog form.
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
''' Load activity for the organization to individual form; its only logic is the data fetch, and the
''' rest is catalog text and designer wiring.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipOrganizationToIndividualEditForm (Load)")> _
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class RelationshipOrganizationToIndividualEditFormLoad
  Inherits EditFormLoad(Of RelationshipOrganizationToIndividualEditFormData)

  ''' <summary>
  ''' Passes provider and recordId unchanged to the client form's LoadData and returns its result;
  ''' context is not used, and recordId is not checked here, so empty or unknown ids are handled by
  ''' whatever LoadData does.
  ''' </summary>
  Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As RelationshipOrganizationToIndividualEditFormData
    ' The full Global path names the web API client type, not a type of this project's own
    ' EditForms.Relationship namespace.
    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipOrganizationToIndividualEditForm.LoadData(provider, recordId)
  End Function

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
''' Assign-values activity for the organization to group form, with no designer attribute; it only
''' writes inputs onto a form data object it is handed and never loads or saves.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipOrganizationToGroupEditForm (Assign Values)")> _
Public NotInheritable Class RelationshipOrganizationToGroupEditFormAssignValues
  Inherits FormDataAssignValues(Of RelationshipOrganizationToGroupEditFormData)

  ''' <summary>
  ''' Use these properties and all other public properties on this class to set the value of the data form values.
  ''' </summary>
  Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))
  ''' <summary>
  ''' Every input is an InArgument, so the designer may bind an expression or leave it unbound; the
  ''' copy method below treats an unbound input as "leave this field alone".
  ''' </summary>
  Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))
  Public Property STARTDATE As InArgument(Of Nullable(Of Date))
  Public Property ENDDATE As InArgument(Of Nullable(Of Date))
  Public Property COMMENTS As InArgument(Of String)
  Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))
  Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
  ''' <summary>
  ''' Unlike the other value inputs, the two match factor inputs are plain Decimal rather than
  ''' Nullable, so a bound expression always supplies a number and cannot clear the field.
  ''' </summary>
  Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
  Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
  Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
  Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of System.Guid))
  Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of System.Guid))

  ''' <summary>
  ''' Each field is copied only when its input has an Expression, so unbound inputs keep whatever fd
  ''' already holds, such as values fetched by a load. For example, if only COMMENTS is bound,
  ''' fd.COMMENTS is replaced and the other eleven fields stay as they were. A bound expression that
  ''' evaluates to Nothing still overwrites the field with Nothing.
  ''' </summary>
  Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipOrganizationToGroupEditFormData)
    If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
    If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
    If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
    If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
    If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
    If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
    If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
    ' When this input is bound to 0.5, fd.PRIMARYSOFTCREDITMATCHFACTOR becomes 0.5; when it is
    ' unbound, the value already in fd is kept, not reset to zero.
    If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
    If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
    If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
    If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
    If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
  End Sub
End Class

''' <summary>
''' Combines the assign step and the load step for the group form in one activity; its input list
''' and its copy method repeat those of the AssignValues class above, so any field added or removed
''' must be changed in both places.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToGroupEditForm")> _
<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
Public NotInheritable Class RelationshipOrganizationToGroupEditForm
  Inherits EditForm(Of RelationshipOrganizationToGroupEditFormData)

  ''' <summary>
  ''' Use these properties and all other public properties on this class to set the value of the data form values.
  ''' </summary>
  Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))
  ''' <summary>
  ''' Same twelve inputs as the AssignValues class, with the same rule that an unbound input leaves
  ''' its field unchanged.
  ''' </summary>
  Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))
  Public Property STARTDATE As InArgument(Of Nullable(Of Date))
  Public Property ENDDATE As InArgument(Of Nullable(Of Date))
  Public Property COMMENTS As InArgument(Of String)
  Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))
  Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
  Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
  Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
  Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
  Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of System.Guid))
  Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of System.Guid))

  ''' <summary>
  ''' Same rule as in the AssignValues class: each field is written only when its input has an
  ''' Expression, so this method edits only the bound fields of the data object the base class
  ''' passes in.
  ''' </summary>
  Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipOrganizationToGroupEditFormData)
    If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
    If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
    If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
    If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
    If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
    If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
    If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
    If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
    If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
    If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
    If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
    If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
  End Sub

  ''' <summary>
  ''' Uses the same load path as the separate Load class for this form, passing provider and
  ''' recordId straight through and ignoring context.
  ''' </summary>
  Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As RelationshipOrganizationToGroupEditFormData
    ' The Global path is required here because inside this class the bare name
    ' RelationshipOrganizationToGroupEditForm would resolve to this activity class itself, not to
    ' the client type that has LoadData.
    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipOrganizationToGroupEditForm.LoadData(provider, recordId)
  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Relationship Organization to Group Edit Form"
    End Get
  End Property
  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "This form is used for editing an organization to constituent group relationship record."
    End Get
  End Property
  Public Overrides ReadOnly Property CatalogSpecRecordType() As String
    Get
      Return "Relationship"
    End Get
  End Property
End Class

''' <summary>
''' Save activity for the group form; like the individual form's Save class, it contributes only
''' catalog text, and saving is inherited from EditFormSave.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToGroupEditForm (Save)")> _
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
Public NotInheritable Class RelationshipOrganizationToGroupEditFormSave
  Inherits EditFormSave(Of RelationshipOrganizationToGroupEditFormData)

  ''' <summary>
  ''' This name and the description below repeat, word for word, the strings in the combined
  ''' EditForm and the Load class for the same form.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Relationship Organization to Group Edit Form"
    End Get
  End Property
  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "This form is used for editing an organization to constituent group relationship record."
    End Get
  End Property
  Public Overrides ReadOnly Property CatalogSpecRecordType() As String
    Get
      Return "Relationship"
    End Get
  End Property
End Class

''' <summary>
''' Load activity for the group form, matching the load half of the combined EditForm class.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipOrganizationToGroupEditForm (Load)")> _
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class RelationshipOrganizationToGroupEditFormLoad
  Inherits EditFormLoad(Of RelationshipOrganizationToGroupEditFormData)

  ''' <summary>
  ''' Delegates to the client form's LoadData with provider and recordId unchanged, the same call as
  ''' in the combined class, so both activities return equal data for the same record id.
  ''' </summary>
  Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As RelationshipOrganizationToGroupEditFormData
    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipOrganizationToGroupEditForm.LoadData(provider, recordId)
  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Relationship Organization to Group Edit Form"
    End Get
  End Property
  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "This form is used for editing an organization to constituent group relationship record."
    End Get
  End Property
  ''' <summary>
  ''' All five classes in this file report the record type "Relationship", so both forms are
  ''' catalogued under the same record type.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecRecordType() As String
    Get
      Return "Relationship"
    End Get
  End Property
End Class
End Namespace
