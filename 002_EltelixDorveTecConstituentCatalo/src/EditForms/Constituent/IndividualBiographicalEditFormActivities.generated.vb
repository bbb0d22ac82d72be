' Provides workflow activities that load, fill in and describe an individual's biographical
' edit-form data through the web-service client. The load activities fetch one record's form data
' by record ID using the client's LoadData. The assign-values activity copies only the workflow
' arguments that have a bound expression onto a data object it is handed. The combined edit-form
' activity does both, with the same assignment sequence. The Form2 load and save activities work
' on a separate data type. All four catalog-facing classes report fixed metadata strings for name,
' description and record type.
Option Strict On
Option Explicit On
Imports System
Imports System.Activities
Imports System.Security.Permissions
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities.Validation
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent

Namespace EditForms.Constituent

  ''' <summary>
  ''' Loads the first form's data for one record; the designer and toolbox attributes give it the
  ''' "(Load)" label and icon in the workflow designer.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
  Designer(GetType(EditFormLoadDesigner)), _
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "IndividualBiographicalEditForm (Load)")> _
  Public NotInheritable Class IndividualBiographicalEditFormLoad
    Inherits EditFormLoad(Of IndividualBiographicalEditFormData)

    ''' <summary>
    ''' The record ID and provider go straight to the client's LoadData, and context is not used.
    ''' Exceptions from LoadData are not caught here, so a failed fetch surfaces from this activity.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As IndividualBiographicalEditFormData
      Dim fd As IndividualBiographicalEditFormData
      ' The Global-qualified path is required because this namespace declares its own activity
      ' class named IndividualBiographicalEditForm, which an unqualified name would resolve to and
      ' which has no LoadData.
      fd = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualBiographicalEditForm.LoadData(provider, recordId)
      Return fd
    End Function

    ''' <summary>
    ''' The combined edit-form activity below returns the same name, while both Form2 classes return
    ''' it with " 2" appended.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Individual Biographical Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit biographical information for an individual."
      End Get
    End Property

    ''' <summary>
    ''' All four classes in this file report "Constituent" as their record type.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property

  End Class

  ''' <summary>
  ''' Sets chosen fields on form data that already exists, without loading or saving it.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualBiographicalEditForm (Assign Values)")> _
  Public NotInheritable Class IndividualBiographicalEditFormAssignValues
    Inherits FormDataAssignValues(Of IndividualBiographicalEditFormData)

    ''' <summary>
    ''' There is one argument per data field, and each name matches the data property it writes, so
    ''' adding a field means adding both the argument and its assignment pair below.
    ''' </summary>
    Public Property LASTNAME() As InArgument(Of String)
    Public Property FIRSTNAME() As InArgument(Of String)
    Public Property MIDDLENAME() As InArgument(Of String)
    Public Property MAIDENNAME() As InArgument(Of String)
    Public Property NICKNAME() As InArgument(Of String)
    ''' <summary>
    ''' Code IDs are nullable, so an argument bound to an expression that yields Nothing clears the
    ''' stored ID rather than leaving it unchanged.
    ''' </summary>
    Public Property TITLECODEID() As InArgument(Of Nullable(Of Guid))
    Public Property SUFFIXCODEID() As InArgument(Of Nullable(Of Guid))
    ''' <summary>
    ''' The gender argument is a non-nullable enum, so binding it always writes some enum value; it
    ''' can be replaced but not cleared.
    ''' </summary>
    Public Property GENDERCODE() As InArgument(Of IndividualBiographicalEditFormData.GENDERCODEVALUES)
    Public Property BIRTHDATE() As InArgument(Of FuzzyDate)
    Public Property GIVESANONYMOUSLY() As InArgument(Of Nullable(Of Boolean))
    ''' <summary>
    ''' The picture, thumbnail and changed flag are separate arguments, and nothing here ties them
    ''' together, so binding PICTURE alone leaves PICTURECHANGED as it was.
    ''' </summary>
    Public Property PICTURE() As InArgument(Of Byte())
    Public Property PICTURETHUMBNAIL() As InArgument(Of Byte())
    Public Property PICTURECHANGED() As InArgument(Of Nullable(Of Boolean))
    Public Property WEBADDRESS() As InArgument(Of String)

    ''' <summary>
    ''' Each field is written only when its argument has a bound expression. For example, if only
    ''' LASTNAME is bound to "Smith", fd.LASTNAME becomes "Smith" and the other 13 fields keep
    ''' whatever fd already held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, fd As IndividualBiographicalEditFormData)
      ' One scratch variable is reused for every field check, since each expression is only tested
      ' for Nothing and then discarded.
      Dim argumentExpression As System.Activities.Activity
      argumentExpression = LASTNAME.Expression
      ' Testing Expression rather than the value separates "not bound" from "bound to Nothing". An
      ' unbound argument is skipped, while a bound expression that evaluates to Nothing does
      ' overwrite the field.
      If Not argumentExpression Is Nothing Then fd.LASTNAME = LASTNAME.Get(context)
      argumentExpression = FIRSTNAME.Expression
      If Not argumentExpression Is Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
      argumentExpression = MIDDLENAME.Expression
      If Not argumentExpression Is Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
      argumentExpression = MAIDENNAME.Expression
      If Not argumentExpression Is Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
      argumentExpression = NICKNAME.Expression
      If Not argumentExpression Is Nothing Then fd.NICKNAME = NICKNAME.Get(context)
      argumentExpression = TITLECODEID.Expression
      ' With Option Strict On, the argument's Nullable(Of Guid) must match the data property's
      ' type exactly, because no implicit narrowing is allowed.
      If Not argumentExpression Is Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
      argumentExpression = SUFFIXCODEID.Expression
      If Not argumentExpression Is Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
      argumentExpression = GENDERCODE.Expression
      If Not argumentExpression Is Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
      argumentExpression = BIRTHDATE.Expression
      If Not argumentExpression Is Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
      argumentExpression = GIVESANONYMOUSLY.Expression
      If Not argumentExpression Is Nothing Then fd.GIVESANONYMOUSLY = GIVESANONYMOUSLY.Get(context)
      argumentExpression = PICTURE.Expression
      If Not argumentExpression Is Nothing Then fd.PICTURE = PICTURE.Get(context)
      argumentExpression = PICTURETHUMBNAIL.Expression
      If Not argumentExpression Is Nothing Then fd.PICTURETHUMBNAIL = PICTURETHUMBNAIL.Get(context)
      argumentExpression = PICTURECHANGED.Expression
      ' Assigned independently of the picture bytes; bind it alongside PICTURE when the picture
      ' should be treated as changed.
      If Not argumentExpression Is Nothing Then fd.PICTURECHANGED = PICTURECHANGED.Get(context)
      argumentExpression = WEBADDRESS.Expression
      If Not argumentExpression Is Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
    End Sub
  End Class

  ''' <summary>
  ''' Combines the load step and the conditional field assignment for the first form in one
  ''' activity, with the save-and-new toolbox icon.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  Designer(GetType(EditFormDesigner)), _
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualBiographicalEditForm")> _
  Public NotInheritable Class IndividualBiographicalEditForm
    Inherits EditForm(Of IndividualBiographicalEditFormData)

    ''' <summary>
    ''' These mirror the assign-values arguments one for one, so both lists must change together
    ''' when a field is added or removed.
    ''' </summary>
    Public Property LASTNAME() As InArgument(Of String)
    Public Property FIRSTNAME() As InArgument(Of String)
    Public Property MIDDLENAME() As InArgument(Of String)
    Public Property MAIDENNAME() As InArgument(Of String)
    Public Property NICKNAME() As InArgument(Of String)
    Public Property TITLECODEID() As InArgument(Of Nullable(Of Guid))
    Public Property SUFFIXCODEID() As InArgument(Of Nullable(Of Guid))
    Public Property GENDERCODE() As InArgument(Of IndividualBiographicalEditFormData.GENDERCODEVALUES)
    Public Property BIRTHDATE() As InArgument(Of FuzzyDate)
    Public Property GIVESANONYMOUSLY() As InArgument(Of Nullable(Of Boolean))
    Public Property PICTURE() As InArgument(Of Byte())
    Public Property PICTURETHUMBNAIL() As InArgument(Of Byte())
    Public Property PICTURECHANGED() As InArgument(Of Nullable(Of Boolean))
    Public Property WEBADDRESS() As InArgument(Of String)

    ''' <summary>
    ''' This is the same skip-if-unbound sequence as the assign-values class, so unbound arguments
    ''' leave loaded values untouched here as well.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, fd As IndividualBiographicalEditFormData)
      Dim argumentExpression As System.Activities.Activity
      argumentExpression = LASTNAME.Expression
      If Not argumentExpression Is Nothing Then fd.LASTNAME = LASTNAME.Get(context)
      argumentExpression = FIRSTNAME.Expression
      If Not argumentExpression Is Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
      argumentExpression = MIDDLENAME.Expression
      If Not argumentExpression Is Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
      argumentExpression = MAIDENNAME.Expression
      If Not argumentExpression Is Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
      argumentExpression = NICKNAME.Expression
      If Not argumentExpression Is Nothing Then fd.NICKNAME = NICKNAME.Get(context)
      argumentExpression = TITLECODEID.Expression
      If Not argumentExpression Is Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
      argumentExpression = SUFFIXCODEID.Expression
      If Not argumentExpression Is Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
      argumentExpression = GENDERCODE.Expression
      If Not argumentExpression Is Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
      argumentExpression = BIRTHDATE.Expression
      If Not argumentExpression Is Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
      argumentExpression = GIVESANONYMOUSLY.Expression
      If Not argumentExpression Is Nothing Then fd.GIVESANONYMOUSLY = GIVESANONYMOUSLY.Get(context)
      argumentExpression = PICTURE.Expression
      If Not argumentExpression Is Nothing Then fd.PICTURE = PICTURE.Get(context)
      argumentExpression = PICTURETHUMBNAIL.Expression
      If Not argumentExpression Is Nothing Then fd.PICTURETHUMBNAIL = PICTURETHUMBNAIL.Get(context)
      argumentExpression = PICTURECHANGED.Expression
      If Not argumentExpression Is Nothing Then fd.PICTURECHANGED = PICTURECHANGED.Get(context)
      argumentExpression = WEBADDRESS.Expression
      If Not argumentExpression Is Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
    End Sub

    ''' <summary>
    ''' Fetches data exactly as the standalone load activity does, through the same fully qualified
    ''' client call and with no handling of failures.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As IndividualBiographicalEditFormData
      Dim fd As IndividualBiographicalEditFormData
      fd = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualBiographicalEditForm.LoadData(provider, recordId)
      Return fd
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Individual Biographical Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit biographical information for an individual."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property

  End Class

  ''' <summary>
  ''' Declares only the three catalog properties for the Form2 data type. Any save behaviour comes
  ''' from EditFormSave, because this class overrides no load or assignment step.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  Designer(GetType(EditFormSaveDesigner)), _
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualBiographicalEditForm2 (Save)")> _
  Public NotInheritable Class IndividualBiographicalEditForm2Save
    Inherits EditFormSave(Of IndividualBiographicalEditForm2Data)


    ''' <summary>
    ''' Matches the Form2 load activity's name but not the first form's, which lacks the " 2".
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Individual Biographical Edit Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit biographical information for an individual."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property

  End Class


  ''' <summary>
  ''' Loads Form2 data for one record ID and returns the client's result unchanged.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
  Designer(GetType(EditFormLoadDesigner)), _
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "IndividualBiographicalEditForm2 (Load)")> _
  Public NotInheritable Class IndividualBiographicalEditForm2Load
    Inherits EditFormLoad(Of IndividualBiographicalEditForm2Data)

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As IndividualBiographicalEditForm2Data
      Dim fd As IndividualBiographicalEditForm2Data
      ' Calls the client's Form2 LoadData with the provider and record ID exactly as given; the
      ' returned object is whatever the client produces, including Nothing if the client returns
      ' that.
      fd = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualBiographicalEditForm2.LoadData(provider, recordId)
      Return fd
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Individual Biographical Edit Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit biographical information for an individual."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property

  End Class

End Namespace
