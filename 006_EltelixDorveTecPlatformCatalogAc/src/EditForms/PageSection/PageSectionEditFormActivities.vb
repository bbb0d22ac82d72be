' Four workflow activities for the page section edit form, all typed on PageSectionEditFormData
' and declared here in the order Save, Load, Assign Values and combined. The Save activity
' contributes only catalog text, and Load fetches form data for a record id through the web API
' client. Assign Values copies the PAGESECTIONXML argument onto a given form data object, and the
' combined activity overrides both the load and the copy. PAGESECTIONXML has the same name as in
' the page section actions activities of this namespace, but it sets a field of a different form
' data type.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Diagnostics
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageSection
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel

Namespace EditForms.PageSection


    ''' <summary>
    ''' Only overrides catalog metadata, so its saving behaviour is entirely that of EditFormSave(Of
    ''' PageSectionEditFormData).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
     DebuggerNonUserCodeAttribute(),
     Designer(GetType(EditFormSaveDesigner)),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageSectionEditForm (Save)")>
    Public NotInheritable Class PageSectionEditFormSave
        Inherits EditFormSave(Of PageSectionEditFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Section Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the given page section definition."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Page Section"
            End Get
        End Property

    End Class


    ''' <summary>
    ''' Returns the data as loaded; no argument of this class alters it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0"),
     DebuggerNonUserCodeAttribute(),
     Designer(GetType(EditFormLoadDesigner)),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PageSectionEditForm (Load)")>
    Public NotInheritable Class PageSectionEditFormLoad
        Inherits EditFormLoad(Of PageSectionEditFormData)

        ''' <summary>
        ''' Loads the form data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PageSectionEditFormData
            ' Global qualification is needed because PageSectionEditForm alone would bind to the
            ' activity class in this namespace. It also keeps this call apart from the
            ' PageSectionActionsEditForm client, which loads a different form data type.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageSection.PageSectionEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Name, description and record type repeat the Save and combined activities word for word
        ''' and should stay the same.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Section Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the given page section definition."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Page Section"
            End Get
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
     DebuggerNonUserCodeAttribute(),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageSectionEditForm (Assign Values)")>
    Public NotInheritable Class PageSectionEditFormAssignValues
        Inherits FormDataAssignValues(Of PageSectionEditFormData)

        ''' <summary>
        ''' PAGESECTIONXML
        ''' </summary>
        Public Property PAGESECTIONXML As InArgument(Of String)

        ''' <summary>
        ''' Assigns values to the form data.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As PageSectionEditFormData)
            ' An unbound argument skips the write and keeps the existing PAGESECTIONXML. A bound
            ' one always writes, even when its value is Nothing.
            If PAGESECTIONXML.Expression IsNot Nothing Then fd.PAGESECTIONXML = PAGESECTIONXML.Get(context)
        End Sub

    End Class

    ''' <summary>
    ''' Its two data overrides duplicate PageSectionEditFormLoad and PageSectionEditFormAssignValues
    ''' exactly, so change them together.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
     DebuggerNonUserCodeAttribute(),
     Designer(GetType(EditFormDesigner)),
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageSectionEditForm")>
    Public NotInheritable Class PageSectionEditForm
        Inherits EditForm(Of PageSectionEditFormData)

        ''' <summary>
        ''' PAGESECTIONXML
        ''' </summary>
        Public Property PAGESECTIONXML As InArgument(Of String)

        ''' <summary>
        ''' Assigns values to the form data.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As PageSectionEditFormData)
            If PAGESECTIONXML.Expression IsNot Nothing Then fd.PAGESECTIONXML = PAGESECTIONXML.Get(context)
        End Sub

        ''' <summary>
        ''' Loads the form data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PageSectionEditFormData
            ' Same qualified client call as the Load activity, returning the loaded data for
            ' recordId unchanged.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.PageSection.PageSectionEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Page Section Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits the given page section definition."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Page Section"
            End Get
        End Property

    End Class


End Namespace
