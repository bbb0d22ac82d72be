' Wraps an individual-to-organization relationship edit form as workflow activities. The Load
' classes fetch a record's form data through the web API client by record ID. The Assign Values
' class and the combined edit form copy bound workflow arguments onto that data. The Save classes
' add only catalog strings to their base save activity, typed to the same data class. There are
' two form variants, each with its own data type, and the second has only Load and Save
' activities.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship

  ''' <summary>
  ''' This form is used for editing an individual to organization relationship record.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(EditFormSaveDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToOrganizationEditForm (Save)")>
  Public NotInheritable Class RelationshipIndividualToOrganizationEditFormSave
    Inherits EditFormSave(Of RelationshipIndividualToOrganizationEditFormData)

#Region "ICatalogSpec"

    ''' <summary>
    ''' This name matches the Load and combined classes of this variant exactly, while the second
    ''' variant appends " 2". Changing this string alone would make these activities report
    ''' different catalog items.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Relationship Individual to Organization Edit Form"
      End Get
    End Property

    ''' <summary>
    ''' The description repeats the class summary and is the same for both form variants, so it
    ''' cannot tell them apart; only the name does.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used for editing an individual to organization relationship record."
      End Get
    End Property

    ''' <summary>
    ''' The record type is "Relationship" in every class here, tying both variants to the same kind
    ''' of record.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
      End Get
    End Property

#End Region

  End Class

  ''' <summary>
  ''' This form is used for editing an individual to organization relationship record.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipIndividualToOrganizationEditForm (Load)")>
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
  <Designer(GetType(EditFormLoadDesigner))>
  Public NotInheritable Class RelationshipIndividualToOrganizationEditFormLoad
    Inherits EditFormLoad(Of RelationshipIndividualToOrganizationEditFormData)

    ''' <summary>
    ''' The context parameter is unused; the provider and record ID go straight to the client's
    ''' shared LoadData function, and its result is returned as is.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As RelationshipIndividualToOrganizationEditFormData
      ' The full path is needed because the client class has the same simple name as the combined
      ' activity declared further down in this namespace. Unqualified, the name would resolve to
      ' that activity instead.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToOrganizationEditForm.LoadData(provider, recordId)
    End Function

#Region "ICatalogSpec"

    ''' <summary>
    ''' These three strings equal those of the Save class above, so load and save of this variant
    ''' describe one catalog item.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Relationship Individual to Organization Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used for editing an individual to organization relationship record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
      End Get
    End Property

#End Region

  End Class

  ''' <summary>
  ''' This form is used for editing an individual to organization relationship record.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipIndividualToOrganizationEditForm (Assign Values)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class RelationshipIndividualToOrganizationEditFormAssignValues
    Inherits FormDataAssignValues(Of RelationshipIndividualToOrganizationEditFormData)

    ''' <summary>
    ''' Every argument is nullable, so a bound expression can yield Nothing and clear the field,
    ''' which differs from leaving the argument unbound. For the Boolean flags, Nothing is a third
    ''' state besides True and False.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property STARTDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))

    Public Property ENDDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))

    Public Property ISCONTACT As InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property ISPRIMARYCONTACT As InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property CONTACTTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    ''' <summary>
    ''' String is already a reference type, so POSITION takes Nothing without a Nullable wrapper.
    ''' </summary>
    Public Property POSITION As InArgument(Of String)

    Public Property ISPRIMARYBUSINESS As InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Global.System.Nullable(Of Boolean))

    ''' <summary>
    ''' Copies onto fd only the arguments that have an expression bound; every other field keeps
    ''' whatever fd already held. Example: with only POSITION bound to an expression giving
    ''' "Manager", POSITION becomes "Manager" and the other nine fields are untouched.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipIndividualToOrganizationEditFormData)
      ' Testing Expression rather than the value means a bound expression that evaluates to
      ' Nothing still writes Nothing and clears the field. An argument with no expression writes
      ' nothing at all.
      If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
      If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
      If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
      If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
      If ISCONTACT.Expression IsNot Nothing Then fd.ISCONTACT = ISCONTACT.Get(context)
      If ISPRIMARYCONTACT.Expression IsNot Nothing Then fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
      If CONTACTTYPECODEID.Expression IsNot Nothing Then fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
      If POSITION.Expression IsNot Nothing Then fd.POSITION = POSITION.Get(context)
      If ISPRIMARYBUSINESS.Expression IsNot Nothing Then fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
      If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
    End Sub

  End Class

  ''' <summary>
  ''' This form is used for editing an individual to organization relationship record.
  ''' </summary>
  <Designer(GetType(EditFormDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToOrganizationEditForm")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class RelationshipIndividualToOrganizationEditForm
    Inherits EditForm(Of RelationshipIndividualToOrganizationEditFormData)

#Region "Parameters"

    ''' <summary>
    ''' These are the same ten arguments, names and types as in the Assign Values class. A new field
    ''' must be added to both argument lists and both copy routines to keep the two activities in
    ''' step.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property STARTDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))

    Public Property ENDDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))

    Public Property ISCONTACT As InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property ISPRIMARYCONTACT As InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property CONTACTTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property POSITION As InArgument(Of String)

    Public Property ISPRIMARYBUSINESS As InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Global.System.Nullable(Of Boolean))

#End Region

    ''' <summary>
    ''' This body matches the Assign Values class line for line. An unbound argument leaves its
    ''' field alone, and a bound one overwrites it, even with Nothing.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipIndividualToOrganizationEditFormData)
      If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
      If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
      If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
      If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
      If ISCONTACT.Expression IsNot Nothing Then fd.ISCONTACT = ISCONTACT.Get(context)
      If ISPRIMARYCONTACT.Expression IsNot Nothing Then fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
      If CONTACTTYPECODEID.Expression IsNot Nothing Then fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
      If POSITION.Expression IsNot Nothing Then fd.POSITION = POSITION.Get(context)
      If ISPRIMARYBUSINESS.Expression IsNot Nothing Then fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
      If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
    End Sub

    ''' <summary>
    ''' This is the same delegation as in the Load class, so this activity fetches identical form
    ''' data for a given provider and record ID.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As RelationshipIndividualToOrganizationEditFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToOrganizationEditForm.LoadData(provider, recordId)
    End Function

#Region "ICatalogSpec"

    ''' <summary>
    ''' These strings match the Save and Load classes of this variant, and must change together with
    ''' them.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Relationship Individual to Organization Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used for editing an individual to organization relationship record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
      End Get
    End Property

#End Region

  End Class

  ''' <summary>
  ''' This form is used for editing an individual to organization relationship record.
  ''' </summary>
  <Designer(GetType(EditFormSaveDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToOrganizationEditForm2 (Save)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class RelationshipIndividualToOrganizationEditForm2Save
    Inherits EditFormSave(Of RelationshipIndividualToOrganizationEditForm2Data)

#Region "ICatalogSpec"

    ''' <summary>
    ''' The name differs from the first variant only by the trailing " 2". Since the description and
    ''' record type are the same, this name is the only string that separates the two variants in
    ''' the catalog.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Relationship Individual to Organization Edit Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used for editing an individual to organization relationship record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
      End Get
    End Property

#End Region

  End Class

  ''' <summary>
  ''' This form is used for editing an individual to organization relationship record.
  ''' </summary>
  <Designer(GetType(EditFormLoadDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipIndividualToOrganizationEditForm2 (Load)")>
  Public NotInheritable Class RelationshipIndividualToOrganizationEditForm2Load
    Inherits EditFormLoad(Of RelationshipIndividualToOrganizationEditForm2Data)

    ''' <summary>
    ''' Returns the second variant's data type, which the Save class above also uses as its type
    ''' parameter. The first variant's data class does not fit here.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As RelationshipIndividualToOrganizationEditForm2Data
      ' Calls the second client class with the provider and record ID unchanged; the context
      ' argument is not used.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToOrganizationEditForm2.LoadData(provider, recordId)
    End Function

#Region "ICatalogSpec"

    ''' <summary>
    ''' Keep these strings identical to the Save class of this variant above, including the " 2" in
    ''' the name.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Relationship Individual to Organization Edit Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used for editing an individual to organization relationship record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
      End Get
    End Property

#End Region

  End Class

End Namespace
