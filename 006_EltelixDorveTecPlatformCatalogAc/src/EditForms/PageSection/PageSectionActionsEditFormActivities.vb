' Four workflow activities for the page section actions edit form, all typed on
' PageSectionActionsEditFormData. A Load step fetches the data for a record id, and a Save step
' adds nothing to its base beyond catalog text. An Assign Values step sets PAGESECTIONXML from a
' workflow argument, and a combined step does both the load and the assignment. The Load, Save and
' combined activities report the same catalog name, description and record type, so a wording
' change has to be made in all three.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Diagnostics
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageSection
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.PageSection

#Region " Load "
    ''' <summary>
    ''' Toolbox label 'PageSectionActionsEditForm (Load)' with EditFormLoadDesigner. Unlike the
    ''' combined activity it takes no XML argument, so it applies no workflow values to what it
    ''' loads.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0"),
     DebuggerNonUserCodeAttribute(),
     Designer(GetType(EditFormLoadDesigner)),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PageSectionActionsEditForm (Load)")>
    Public NotInheritable Class PageSectionActionsEditFormLoad
        Inherits EditFormLoad(Of PageSectionActionsEditFormData)

        ''' <summary>
        ''' Loads the form data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PageSectionActionsEditFormData
            ' Fully qualified because inside EditForms.PageSection the short name
            ' PageSectionActionsEditForm is the activity class declared further down, which has no
            ' shared LoadData. The client's result for recordId is returned as is.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageSection.PageSectionActionsEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Must match the text returned by the Save and combined activities for the same form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Section Actions Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the actions for the given page section."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Page Section"
            End Get
        End Property

    End Class
#End Region

#Region " Save "
    ''' <summary>
    ''' Declares no data logic: everything it does with PageSectionActionsEditFormData comes from
    ''' EditFormSave. The class only contributes its toolbox entry, its designer and the catalog
    ''' strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
     DebuggerNonUserCodeAttribute(),
     Designer(GetType(EditFormSaveDesigner)),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageSectionActionsEditForm (Save)")>
    Public NotInheritable Class PageSectionActionsEditFormSave
        Inherits EditFormSave(Of PageSectionActionsEditFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Section Actions Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the actions for the given page section."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Page Section"
            End Get
        End Property

    End Class
#End Region

#Region " AssignValues "

    ''' <summary>
    ''' Works on a form data object it is given and never loads one itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
     DebuggerNonUserCodeAttribute(),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageSectionActionsEditForm (Assign Values)")>
    Public NotInheritable Class PageSectionActionsEditFormAssignValues
        Inherits FormDataAssignValues(Of PageSectionActionsEditFormData)

        ''' <summary>
        ''' PAGESECTIONXML
        ''' </summary>
        Public Property PAGESECTIONXML As InArgument(Of String)

        ''' <summary>
        ''' Assigns values to the form data.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As PageSectionActionsEditFormData)
            ' Writes only when the argument is bound, so leaving PAGESECTIONXML unbound keeps the
            ' current field value. Binding it to an expression that yields Nothing clears the
            ' field.
            If PAGESECTIONXML.Expression IsNot Nothing Then fd.PAGESECTIONXML = PAGESECTIONXML.Get(context)
        End Sub

    End Class

#End Region

#Region " Execute "

    ''' <summary>
    ''' Combines the Load and Assign Values behaviour in one activity with the EditFormDesigner. Its
    ''' AssignValuesToFormData and ExecuteDataFormLoad repeat those classes line for line, so an
    ''' edit to one copy needs the matching edit in the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
     DebuggerNonUserCodeAttribute(),
     Designer(GetType(EditFormDesigner)),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageSectionActionsEditForm")>
    Public NotInheritable Class PageSectionActionsEditForm
        Inherits EditForm(Of PageSectionActionsEditFormData)

        ''' <summary>
        ''' PAGESECTIONXML
        ''' </summary>
        Public Property PAGESECTIONXML As InArgument(Of String)

        ''' <summary>
        ''' Assigns values to the form data.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As PageSectionActionsEditFormData)
            If PAGESECTIONXML.Expression IsNot Nothing Then fd.PAGESECTIONXML = PAGESECTIONXML.Get(context)
        End Sub

        ''' <summary>
        ''' Loads the form data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PageSectionActionsEditFormData
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageSection.PageSectionActionsEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Section Actions Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the actions for the given page section."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Page Section"
            End Get
        End Property

    End Class

#End Region

End Namespace
