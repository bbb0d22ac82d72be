' Exposes the alternate lookup ID edit form as a workflow activity. ExecuteDataFormLoad gets the
' form data for a record ID through the web API client. AssignValuesToFormData copies onto a form
' data object only the activity arguments that were bound in the designer. The catalog properties
' return fixed strings.
#Region "Namespace imports"

Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.AlternateLookupID

#End Region

Namespace EditForms.AlternateLookupID
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AlternateLookupIDEditForm")>
  <Designer(GetType(EditFormDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class AlternateLookupIDEditForm
    Inherits EditForm(Of AlternateLookupIDEditFormData)

#Region "Asset Code Generation"
    ''' <summary>
    ''' Both arguments are optional; leaving one unbound keeps the form data's existing value for
    ''' that field.
    ''' </summary>
    Public Property ALTERNATELOOKUPIDTYPECODEID() As InArgument(Of Nullable(Of Guid))
    Public Property ALTERNATELOOKUPID() As InArgument(Of String)

    ''' <summary>
    ''' A bound expression that yields Nothing still overwrites its field. For example, a bound
    ''' ALTERNATELOOKUPIDTYPECODEID that evaluates to Nothing clears the type code, while an unbound
    ''' one leaves it untouched.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, fd As AlternateLookupIDEditFormData)
      If (Me.ALTERNATELOOKUPIDTYPECODEID.Expression IsNot Nothing) Then fd.ALTERNATELOOKUPIDTYPECODEID = Me.ALTERNATELOOKUPIDTYPECODEID.Get(context)
      If (Me.ALTERNATELOOKUPID.Expression IsNot Nothing) Then fd.ALTERNATELOOKUPID = Me.ALTERNATELOOKUPID.Get(context)
    End Sub

    ''' <summary>
    ''' Passes the provider and record ID unchanged to the generated client's LoadData and returns
    ''' its result as is.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As AlternateLookupIDEditFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.AlternateLookupID.AlternateLookupIDEditForm.LoadData(provider, recordId)
    End Function
#End Region

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Alternate Lookup ID Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This dataform template is used to edit a constituent's alternate lookup ID."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Alternate Lookup ID"
      End Get
    End Property
  End Class
End Namespace
