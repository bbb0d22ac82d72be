' Defines two workflow activities for page tab sections edit form data, each carrying a single
' PAGETABXML string argument. The assign-values activity only copies that argument into a form
' data object that it is handed. The edit-form activity does the same copy and also loads the form
' data through the web API client for a given record ID. Both apply the same rule for copying: an
' argument with no expression bound is skipped.
Imports System
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageTab

Namespace EditForms.PageTab
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageTabSectionsEditForm (Assign Values)")>
    Public NotInheritable Class PageTabSectionsEditFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of PageTabSectionsEditFormData)

        ''' <summary>
        ''' If this argument is left unbound, AssignValuesToFormData skips it, so the form data
        ''' keeps the XML it already holds.
        ''' </summary>
        Public Property PAGETABXML As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As PageTabSectionsEditFormData)
            ' The check on Expression skips only an unbound argument. A bound expression that
            ' evaluates to Nothing still overwrites fd.PAGETABXML with Nothing.
            If PAGETABXML.Expression IsNot Nothing Then fd.PAGETABXML = PAGETABXML.Get(context)
        End Sub

    End Class
End Namespace
Namespace EditForms.PageTab
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageTabSectionsEditForm")>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class PageTabSectionsEditForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of PageTabSectionsEditFormData)

        Public Property PAGETABXML As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As PageTabSectionsEditFormData)
            ' This follows the same rule as the assign-values activity: only a bound argument
            ' replaces the value already on fd.
            If PAGETABXML.Expression IsNot Nothing Then fd.PAGETABXML = PAGETABXML.Get(context)
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PageTabSectionsEditFormData

            ' Loading is handed to the client's LoadData for the same form, with the provider and
            ' recordId passed through unchanged. The workflow context is not used.
            Dim fd As PageTabSectionsEditFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageTab.PageTabSectionsEditForm.LoadData(provider, recordId)

            Return fd
        End Function

        ''' <summary>
        ''' The three catalog spec overrides each return constant text and take no input.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Tab Sections Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the sections for the given page tab."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Page Tab"
            End Get
        End Property

    End Class
End Namespace
