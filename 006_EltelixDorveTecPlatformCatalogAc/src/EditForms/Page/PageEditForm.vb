' Two workflow activities for the page edit form. One copies a bound page spec XML argument into
' PageEditFormData. The other loads the form data for a record through the web API client and
' applies the same argument. Each class inherits its execution flow from a generic base activity
' and overrides only the form-specific steps and the catalog description strings.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page
imports Eltelix.DorveTec.WebAPI
Namespace EditForms.Page
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageEditForm (Assign Values)")>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class PageEditFormAssignValues
    Inherits FormDataAssignValues(Of PageEditFormData)
    Public Property PAGESPECXML As InArgument(Of String)
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As PageEditFormData)
        ' The copy runs only when an expression is bound, so leaving the argument empty in the
        ' designer keeps whatever PAGESPECXML the form data already holds instead of writing
        ' Nothing over it.
        If Me.PAGESPECXML.Expression IsNot Nothing Then
            fd.PAGESPECXML = Me.PAGESPECXML.Get(context)
        End If
    End Sub
End Class
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageEditForm")>
<System.ComponentModel.Designer(GetType(EditFormDesigner))>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class PageEditForm
    Inherits EditForm(Of PageEditFormData)
    Public Property PAGESPECXML As InArgument(Of String)
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As PageEditFormData)
        If Me.PAGESPECXML.Expression IsNot Nothing Then
            fd.PAGESPECXML = Me.PAGESPECXML.Get(context)
        End If
    End Sub
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As PageEditFormData
        ' Fully qualified because inside this class the short name PageEditForm means the activity
        ' itself, not the web API client form that has LoadData.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Page.PageEditForm.LoadData(provider, recordId)
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Page Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edits page properties."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Page"
        End Get
    End Property
End Class
End Namespace
