Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Namespace AddForms.Page
''' <summary>
''' Single activity that loads the from-file form and assigns FILEXML. PageAddFromFileAddFormLoad
''' and PageAddFromFileAddFormAssignValues do these steps separately.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageAddFromFileAddForm")>  _
<ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))>  _
Public NotInheritable Class PageAddFromFileAddForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFromFileAddFormData)
    ''' <summary>
    ''' This mirrors PageAddFromFileAddFormAssignValues: the binding, not the value, decides whether
    ''' FILEXML is copied.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFromFileAddFormData)
        ' An unbound FILEXML leaves fd.FILEXML as it was, while a bound argument whose expression
        ' yields Nothing still overwrites the field with Nothing.
        If FILEXML.Expression IsNot Nothing Then
            ' Get evaluates the bound expression through this context, so the read has to happen
            ' inside this override while the activity runs, not before or after.
            fd.FILEXML = Me.FILEXML.Get(context)
        End If
    End Sub

    ''' <summary>
    ''' contextRecordId is dropped here, as in PageAddFromFileAddFormLoad.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFromFileAddFormData
        ' Only the provider reaches LoadData, which matches the empty context record type returned
        ' further down: this form has no parent record to load against.
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Page.PageAddFromFileAddForm.LoadData(provider)
    End Function

    ''' <summary>
    ''' These overrides return fixed literals, so every instance of the activity reports the same
    ''' catalog metadata regardless of its bound arguments.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Page Add from File Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            ' The text says the form can also update an existing page, but nothing in this class
            ' chooses between adding and updating; it only supplies FILEXML.
            Return "Adds (or updates) a page definition from an xml file."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            ' The record type is the single word Page, which the load step in PageActionGroup
            ' differs from by naming a compound type.
            Return "Page"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            ' An empty string, not Nothing, is returned to show that no context record type
            ' applies, in line with LoadData ignoring contextRecordId.
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Gets or sets file XML. 
    ''' </summary>
    Public Property FILEXML() As System.Activities.InArgument(Of String)

End Class

End Namespace
