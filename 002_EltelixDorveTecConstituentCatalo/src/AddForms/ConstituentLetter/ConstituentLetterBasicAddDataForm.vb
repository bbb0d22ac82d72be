' Wraps the constituent letter add form as a workflow activity. Thirteen input arguments feed a
' form data object. The load override fetches that object from the web API client for a context
' record. Four read-only properties describe the catalog spec the activity stands for.
' AssignValuesToFormData copies into the form data only those arguments whose Expression is set,
' so an argument left unbound in the designer leaves its field as it already was in the object
' passed in.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentLetter
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentLetterBasicAddDataForm")> _
Public NotInheritable Class ConstituentLetterBasicAddDataForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter.ConstituentLetterBasicAddDataFormData)

    ''' <summary>
    ''' Each public InArgument is a bindable slot on the activity, and its name matches a field of
    ''' the form data type one to one. AssignValuesToFormData relies on that pairing.
    ''' </summary>
    Public Property LETTERNAME As InArgument(Of String)
    Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property NAMEFORMATID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESSID As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' Raw bytes of the letter document. LETTERFILENAME and UPLOADFILE travel as separate fields
    ''' and are not checked against these bytes here.
    ''' </summary>
    Public Property LETTERFILE As InArgument(Of Byte())
    Public Property LETTERFILENAME As InArgument(Of System.String)
    Public Property INTERACTIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property MAILDATE As InArgument(Of System.Nullable(Of System.DateTime))
    Public Property COMMENT As InArgument(Of String)
    Public Property LETTERTEMPLATEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property UPLOADFILE As InArgument(Of System.Nullable(Of Boolean))
    Public Property INTERACTIONCATEGORYID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property INTERACTIONSUBCATEGORYID As InArgument(Of System.Nullable(Of System.Guid))

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter.ConstituentLetterBasicAddDataFormData)
' Testing Expression rather than the value keeps unbound and bound-to-Nothing apart. An unbound
' LETTERNAME skips the assignment, while one bound to an expression that yields Nothing overwrites
' fd.LETTERNAME with Nothing. For example, binding only CONSTITUENTID and MAILDATE changes exactly
' those two fields and leaves the other eleven alone.
If Not LETTERNAME.Expression Is Nothing Then fd.LETTERNAME = LETTERNAME.Get(context)
If Not CONSTITUENTID.Expression Is Nothing Then fd.CONSTITUENTID = CONSTITUENTID.Get(context)
If Not NAMEFORMATID.Expression Is Nothing Then fd.NAMEFORMATID = NAMEFORMATID.Get(context)
If Not ADDRESSID.Expression Is Nothing Then fd.ADDRESSID = ADDRESSID.Get(context)
If Not LETTERFILE.Expression Is Nothing Then fd.LETTERFILE = LETTERFILE.Get(context)
If Not LETTERFILENAME.Expression Is Nothing Then fd.LETTERFILENAME = LETTERFILENAME.Get(context)
If Not INTERACTIONTYPECODEID.Expression Is Nothing Then fd.INTERACTIONTYPECODEID = INTERACTIONTYPECODEID.Get(context)
If Not MAILDATE.Expression Is Nothing Then fd.MAILDATE = MAILDATE.Get(context)
If Not COMMENT.Expression Is Nothing Then fd.COMMENT = COMMENT.Get(context)
If Not LETTERTEMPLATEID.Expression Is Nothing Then fd.LETTERTEMPLATEID = LETTERTEMPLATEID.Get(context)
If Not UPLOADFILE.Expression Is Nothing Then fd.UPLOADFILE = UPLOADFILE.Get(context)
If Not INTERACTIONCATEGORYID.Expression Is Nothing Then fd.INTERACTIONCATEGORYID = INTERACTIONCATEGORYID.Get(context)
If Not INTERACTIONSUBCATEGORYID.Expression Is Nothing Then fd.INTERACTIONSUBCATEGORYID = INTERACTIONSUBCATEGORYID.Get(context)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter.ConstituentLetterBasicAddDataFormData
        ' Delegates to the client's shared LoadData, passing the provider and the context record
        ' id unchanged. The context argument is not used and the id is not validated here.
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter.ConstituentLetterBasicAddDataForm.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' The four CatalogSpec overrides return fixed text describing the spec. None of them depends
    ''' on arguments or the workflow context, so they are the same for every instance of the
    ''' activity.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Letter Basic Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Adds a letter to a constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Letter"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Incoming"
        End Get
    End Property

End Class
End Namespace
