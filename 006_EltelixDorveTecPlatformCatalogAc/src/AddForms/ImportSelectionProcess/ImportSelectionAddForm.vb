' Exposes the import selection add form as a workflow activity whose inputs are bound in the
' designer. Form data comes from ExecuteDataFormLoad, which asks the web API client to load it
' through the service provider. AssignValuesToFormData writes the bound inputs into a form data
' instance that the AddForm base class hands it. The CatalogSpec properties return fixed strings
' naming the form, its record type and its context record type.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportSelectionProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ImportSelectionProcess
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner)),  _
 ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportSelectionAddForm")>  _
Public NotInheritable Class ImportSelectionAddForm
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of ImportSelectionAddFormData)

    ''' <summary>
    ''' Each input is optional: one left unbound in the designer has a null Expression and is
    ''' skipped when values are assigned.
    ''' </summary>
    Public Property NAME As InArgument(Of String)
    Public Property DESCRIPTION As InArgument(Of String)
    ''' <summary>
    ''' Nullable Guid inputs let a bound expression that evaluates to Nothing clear the field,
    ''' whereas an unbound input leaves the field as it was.
    ''' </summary>
    Public Property RECORDTYPEID As InArgument(Of Global.System.Nullable(Of Guid))
    Public Property QUERYCATEGORYCODEID As InArgument(Of Global.System.Nullable(Of Guid))
    Public Property SITEID As InArgument(Of Global.System.Nullable(Of Guid))
    Public Property USEINQUERYDESIGNER As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property FILE As InArgument(Of String)
    Public Property FILENAME As InArgument(Of String)
    Public Property IDFIELD As InArgument(Of String)
    ''' <summary>
    ''' IDTYPECODE is typed as the form data's enum rather than a nullable, so a bound expression
    ''' always writes a value and cannot clear the field.
    ''' </summary>
    Public Property IDTYPECODE As InArgument(Of ImportSelectionAddFormData.IDTYPECODEVALUES)
    Public Property ALTERNATELOOKUPIDTYPECODEID As InArgument(Of Global.System.Nullable(Of Guid))
    
    ''' <summary>
    ''' Copies each bound input into fd and leaves every other field untouched. For example, with
    ''' only NAME and SITEID bound, only fd.NAME and fd.SITEID change.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ImportSelectionAddFormData)
      ' Testing Expression rather than the value keeps a deliberate Nothing distinct from an input
      ' that was never set.
      If NAME.Expression IsNot Nothing Then
        fd.NAME = NAME.Get(context)
      End If
      If DESCRIPTION.Expression IsNot Nothing Then
        fd.DESCRIPTION = DESCRIPTION.Get(context)
      End If
      If RECORDTYPEID.Expression IsNot Nothing Then
        fd.RECORDTYPEID = RECORDTYPEID.Get(context)
      End If
      If QUERYCATEGORYCODEID.Expression IsNot Nothing Then
        fd.QUERYCATEGORYCODEID = QUERYCATEGORYCODEID.Get(context)
      End If
      If SITEID.Expression IsNot Nothing Then
        fd.SITEID = SITEID.Get(context)
      End If
      If USEINQUERYDESIGNER.Expression IsNot Nothing Then
        fd.USEINQUERYDESIGNER = USEINQUERYDESIGNER.Get(context)
      End If
      If FILE.Expression IsNot Nothing Then
        fd.FILE = FILE.Get(context)
      End If
      If FILENAME.Expression IsNot Nothing Then
        fd.FILENAME = FILENAME.Get(context)
      End If
      If IDFIELD.Expression IsNot Nothing Then
        fd.IDFIELD = IDFIELD.Get(context)
      End If
      If IDTYPECODE.Expression IsNot Nothing Then
        fd.IDTYPECODE = IDTYPECODE.Get(context)
      End If
      If ALTERNATELOOKUPIDTYPECODEID.Expression IsNot Nothing Then
        fd.ALTERNATELOOKUPIDTYPECODEID = ALTERNATELOOKUPIDTYPECODEID.Get(context)
      End If
    End Sub

    ''' <summary>
    ''' Loads form data through the web service provider. contextRecordId is not passed on to
    ''' LoadData.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ImportSelectionAddFormData
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportSelectionProcess.ImportSelectionAddForm.LoadData(provider)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return  "Import Selection Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return  "Adds a new import selection process."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return  "Import Selection Process"
      End Get
    End Property

    ''' <summary>
    ''' Compare KpiInstanceAddFormLoad, which names a context record type and passes contextRecordId
    ''' to its load.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return  ""
      End Get
    End Property
End Class
End Namespace
