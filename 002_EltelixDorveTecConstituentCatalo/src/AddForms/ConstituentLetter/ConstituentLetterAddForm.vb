' Three workflow activities for the constituent letter add form, all typed on
' ConstituentLetterAddFormData. The Load activity gets that data through the web API client's
' LoadData, and the Assign Values activity overwrites each field whose argument is bound. The Save
' activity adds only catalog metadata to what AddFormSave provides. The Save and Load classes
' report identical catalog spec strings, including the context record type Incoming, so a change
' to one set must be made to the other.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentLetter

  ''' <summary>
  ''' The Save class declares no arguments or methods of its own. Beyond these four strings,
  ''' everything it does comes from AddFormSave(Of ConstituentLetterAddFormData).
  ''' </summary>
  <Designer(GetType(AddFormSaveDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentLetterAddForm (Save)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentLetterAddFormSave

    Inherits AddFormSave(Of ConstituentLetterAddFormData)

    ''' <summary>
    ''' Incoming here differs from the Constituent value used by the interest forms, and it must
    ''' stay equal to the Load class's value below.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Incoming"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Adds a letter to a constituent."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Letter Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Letter"
      End Get
    End Property

  End Class

  <Designer(GetType(AddFormLoadDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentLetterAddForm (Load)")>
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
  Public NotInheritable Class ConstituentLetterAddFormLoad

    Inherits AddFormLoad(Of ConstituentLetterAddFormData)

    ''' <summary>
    ''' This must match the Save class's context record type above, so that both activities describe
    ''' the same spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Incoming"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Adds a letter to a constituent."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Letter Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Letter"
      End Get
    End Property

    ''' <summary>
    ''' Global. starts name lookup at the root namespace, so a nested namespace called Eltelix under
    ''' this project's namespace cannot capture the path to the web API client's
    ''' ConstituentLetterAddForm class.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentLetterAddFormData
      Dim formData As ConstituentLetterAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter.ConstituentLetterAddForm.LoadData(provider, contextRecordId)
      Return formData
    End Function

  End Class

  ''' <summary>
  ''' Unlike the Save and Load classes, this one reports no catalog spec strings and carries
  ''' fourteen arguments, one for each form data field it can set.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentLetterAddForm (Assign Values)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentLetterAddFormAssignValues

    Inherits FormDataAssignValues(Of ConstituentLetterAddFormData)

    Public Property LETTERNAME As InArgument(Of String)

    Public Property CONSTITUENTID As InArgument(Of Guid?)

    Public Property ADDRESSEENAMEFORMATID As InArgument(Of Guid?)

    Public Property ADDRESSID As InArgument(Of Guid?)

    Public Property SALUTATIONNAMEFORMATID As InArgument(Of Guid?)

    ''' <summary>
    ''' LETTERFILE carries the file contents as bytes and LETTERFILENAME carries its name. Each is
    ''' bound and assigned on its own, so binding one does not set the other.
    ''' </summary>
    Public Property LETTERFILE As InArgument(Of Byte())

    Public Property LETTERFILENAME As InArgument(Of String)

    Public Property INTERACTIONTYPECODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Nullable, like the Guid and Boolean arguments, so a bound expression that yields Nothing
    ''' clears the loaded value.
    ''' </summary>
    Public Property MAILDATE As InArgument(Of Date?)

    Public Property COMMENT As InArgument(Of String)

    Public Property LETTERTEMPLATEID As InArgument(Of Guid?)

    ''' <summary>
    ''' A bound expression yielding Nothing leaves UPLOADFILE with neither True nor False.
    ''' </summary>
    Public Property UPLOADFILE As InArgument(Of Boolean?)

    Public Property INTERACTIONCATEGORYID As InArgument(Of Guid?)

    Public Property INTERACTIONSUBCATEGORYID As InArgument(Of Guid?)

    ''' <summary>
    ''' Each line tests and writes a different field, and none reads another's result, so their
    ''' order does not matter. For example, with only LETTERNAME and MAILDATE bound, just
    ''' fd.LETTERNAME and fd.MAILDATE change, and the other twelve fields keep the values that
    ''' LoadData or an earlier step put there.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter.ConstituentLetterAddFormData)
      If Not Me.LETTERNAME.Expression Is Nothing Then fd.LETTERNAME = Me.LETTERNAME.Get(context)
      If Not Me.CONSTITUENTID.Expression Is Nothing Then fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
      If Not Me.ADDRESSEENAMEFORMATID.Expression Is Nothing Then fd.ADDRESSEENAMEFORMATID = Me.ADDRESSEENAMEFORMATID.Get(context)
      If Not Me.ADDRESSID.Expression Is Nothing Then fd.ADDRESSID = Me.ADDRESSID.Get(context)
      If Not Me.SALUTATIONNAMEFORMATID.Expression Is Nothing Then fd.SALUTATIONNAMEFORMATID = Me.SALUTATIONNAMEFORMATID.Get(context)
      If Not Me.LETTERFILE.Expression Is Nothing Then fd.LETTERFILE = Me.LETTERFILE.Get(context)
      If Not Me.LETTERFILENAME.Expression Is Nothing Then fd.LETTERFILENAME = Me.LETTERFILENAME.Get(context)
      If Not Me.INTERACTIONTYPECODEID.Expression Is Nothing Then fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
      If Not Me.MAILDATE.Expression Is Nothing Then fd.MAILDATE = Me.MAILDATE.Get(context)
      If Not Me.COMMENT.Expression Is Nothing Then fd.COMMENT = Me.COMMENT.Get(context)
      If Not Me.LETTERTEMPLATEID.Expression Is Nothing Then fd.LETTERTEMPLATEID = Me.LETTERTEMPLATEID.Get(context)
      If Not Me.UPLOADFILE.Expression Is Nothing Then fd.UPLOADFILE = Me.UPLOADFILE.Get(context)
      If Not Me.INTERACTIONCATEGORYID.Expression Is Nothing Then fd.INTERACTIONCATEGORYID = Me.INTERACTIONCATEGORYID.Get(context)
      If Not Me.INTERACTIONSUBCATEGORYID.Expression Is Nothing Then fd.INTERACTIONSUBCATEGORYID = Me.INTERACTIONSUBCATEGORYID.Get(context)
    End Sub

  End Class

End Namespace
