' Workflow activities for the page tab edit form, all typed on PageTabEditFormData. A Save step
' adds only catalog text, and a Load step fetches the data for a record id through the web API
' client. An Assign Values step copies the PAGETABXML argument onto form data it is given, and a
' combined step performs both the load and the copy. The combined activity's overrides duplicate
' the Load and Assign Values ones. The three activities that carry metadata return the same
' catalog strings, so changes must be mirrored across them.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Diagnostics
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageTab
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel

Namespace EditForms.PageTab


    ''' <summary>
    ''' No data overrides: saving comes wholly from EditFormSave(Of PageTabEditFormData), and the
    ''' class supplies its toolbox label, designer and catalog metadata.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
     DebuggerNonUserCodeAttribute(),
     Designer(GetType(EditFormSaveDesigner)),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageTabEditForm (Save)")>
    Public NotInheritable Class PageTabEditFormSave
        Inherits EditFormSave(Of PageTabEditFormData)

        ''' <summary>
        ''' Same name, description and record type as the Load and combined activities below.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Tab Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the given page tab definition."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Page Tab"
            End Get
        End Property

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0"),
     DebuggerNonUserCodeAttribute(),
     Designer(GetType(EditFormLoadDesigner)),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PageTabEditForm (Load)")>
    Public NotInheritable Class PageTabEditFormLoad
        Inherits EditFormLoad(Of PageTabEditFormData)

        ''' <summary>
        ''' Loads the form data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PageTabEditFormData
            ' Qualified from Global since the short name PageTabEditForm inside EditForms.PageTab
            ' is the activity class declared below, not the client type with LoadData. The
            ' client's data for recordId is passed back unchanged.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageTab.PageTabEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Tab Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the given page tab definition."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Page Tab"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Has no load step; it only writes onto the fd parameter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
     DebuggerNonUserCodeAttribute(),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageTabEditForm (Assign Values)")>
    Public NotInheritable Class PageTabEditFormAssignValues
        Inherits FormDataAssignValues(Of PageTabEditFormData)

        ''' <summary>
        ''' PAGETABXML
        ''' </summary>
        Public Property PAGETABXML As InArgument(Of String)

        ''' <summary>
        ''' Assigns values to the form data.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As PageTabEditFormData)
            ' The Expression test lets a workflow leave PAGETABXML unbound to keep the current
            ' value. Once the argument is bound, the field is always overwritten, with Nothing if
            ' the expression yields Nothing.
            If PAGETABXML.Expression IsNot Nothing Then fd.PAGETABXML = PAGETABXML.Get(context)
        End Sub

    End Class

    ''' <summary>
    ''' Combined activity with EditFormDesigner and toolbox label 'PageTabEditForm'. It holds its
    ''' own PAGETABXML argument, separate from the one on the Assign Values activity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
     DebuggerNonUserCodeAttribute(),
     Designer(GetType(EditFormDesigner)),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageTabEditForm")>
    Public NotInheritable Class PageTabEditForm
        Inherits EditForm(Of PageTabEditFormData)

        ''' <summary>
        ''' PAGETABXML
        ''' </summary>
        Public Property PAGETABXML As InArgument(Of String)

        ''' <summary>
        ''' Assigns values to the form data.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As PageTabEditFormData)
            If PAGETABXML.Expression IsNot Nothing Then fd.PAGETABXML = PAGETABXML.Get(context)
        End Sub

        ''' <summary>
        ''' Loads the form data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PageTabEditFormData
            ' Same qualified client call as PageTabEditFormLoad; keep both pointing at the same
            ' LoadData.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageTab.PageTabEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Tab Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the given page tab definition."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Page Tab"
            End Get
        End Property

    End Class

End Namespace
