' Exposes the interaction note edit form to workflows as three activities: one loads a record's
' form data through the web API client, one copies workflow arguments onto form data, and one does
' both. Loading passes the provider and record ID unchanged to the client's LoadData and returns
' its result as is. Assignment touches only fields whose argument has a bound expression. A
' workflow can therefore overwrite a subset of fields while the others keep their loaded values.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Data.SqlTypes
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote

Namespace EditForms.InteractionNote

''' <summary>
''' Load-only activity with no arguments of its own. The toolbox attribute names the icon resource
''' and the label shown at design time, and the designer attribute picks its design surface.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionNoteEditForm2 (Load)")> _
<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class InteractionNoteEditForm2Load
    Inherits EditFormLoad(Of InteractionNoteEditForm2Data)

    ''' <summary>
    ''' Override called by the base class with the record ID as a string. The context is unused, and
    ''' any exception from LoadData reaches the caller because nothing here catches it.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditForm2Data


        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditForm2.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' These fixed strings are repeated word for word in InteractionNoteEditForm2 below. Edit both
    ''' copies, or the two activities will describe the same form differently.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Interaction Note Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit form for an interaction note."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Interaction Note"
        End Get
    End Property

End Class

''' <summary>
''' Assign-only activity: it neither loads nor saves, and only writes arguments into the form data
''' the base class passes in.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionNoteEditForm2 (Assign Values)")> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionNoteEditForm2AssignValues
    Inherits FormDataAssignValues(Of InteractionNoteEditForm2Data)

    ''' <summary>
    ''' Each argument matches a field of the same name on InteractionNoteEditForm2Data. The date and
    ''' both IDs are nullable, so a workflow can clear them.
    ''' </summary>
    Public Property TITLE() As InArgument(Of String)

    Public Property DATEENTERED() As InArgument(Of Nullable(Of Date))

    Public Property AUTHORID() As InArgument(Of Nullable(Of Guid))

    Public Property NOTETYPECODEID() As InArgument(Of Nullable(Of Guid))

    Public Property TEXTNOTE() As InArgument(Of String)

    Public Property HTMLNOTE() As InArgument(Of String)

    ''' <summary>
    ''' An argument counts as set only when an expression is bound to it, not when its value is
    ''' non-null. Binding TITLE to "Call summary" and leaving the others unbound changes only
    ''' fd.TITLE. Binding AUTHORID to an expression that yields Nothing writes Nothing over the
    ''' loaded author.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As InteractionNoteEditForm2Data)
        If TITLE.Expression IsNot Nothing Then fd.TITLE = TITLE.Get(context)
        If DATEENTERED.Expression IsNot Nothing Then fd.DATEENTERED = DATEENTERED.Get(context)
        If AUTHORID.Expression IsNot Nothing Then fd.AUTHORID = AUTHORID.Get(context)
        If NOTETYPECODEID.Expression IsNot Nothing Then fd.NOTETYPECODEID = NOTETYPECODEID.Get(context)
        If TEXTNOTE.Expression IsNot Nothing Then fd.TEXTNOTE = TEXTNOTE.Get(context)
        If HTMLNOTE.Expression IsNot Nothing Then fd.HTMLNOTE = HTMLNOTE.Get(context)
    End Sub

End Class

''' <summary>
''' Combined activity that carries both the load override and the assignment override, with the same
''' six arguments as the assign-only class.
''' </summary>
<System.ComponentModel.Designer(GetType(EditFormDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionNoteEditForm2")> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionNoteEditForm2
    Inherits EditForm(Of InteractionNoteEditForm2Data)

    Public Property TITLE() As InArgument(Of String)

    Public Property DATEENTERED() As InArgument(Of Nullable(Of Date))

    Public Property AUTHORID() As InArgument(Of Nullable(Of Guid))

    Public Property NOTETYPECODEID() As InArgument(Of Nullable(Of Guid))

    Public Property TEXTNOTE() As InArgument(Of String)

    Public Property HTMLNOTE() As InArgument(Of String)

    ''' <summary>
    ''' Same guarded copies as the assign-only class. A new field needs an argument and a matching
    ''' line in both classes.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As InteractionNoteEditForm2Data)
        If TITLE.Expression IsNot Nothing Then fd.TITLE = TITLE.Get(context)
        If DATEENTERED.Expression IsNot Nothing Then fd.DATEENTERED = DATEENTERED.Get(context)
        If AUTHORID.Expression IsNot Nothing Then fd.AUTHORID = AUTHORID.Get(context)
        If NOTETYPECODEID.Expression IsNot Nothing Then fd.NOTETYPECODEID = NOTETYPECODEID.Get(context)
        If TEXTNOTE.Expression IsNot Nothing Then fd.TEXTNOTE = TEXTNOTE.Get(context)
        If HTMLNOTE.Expression IsNot Nothing Then fd.HTMLNOTE = HTMLNOTE.Get(context)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditForm2Data

        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionNote.InteractionNoteEditForm2.LoadData(provider, recordId)

    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Interaction Note Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit form for an interaction note."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Interaction Note"
        End Get
    End Property

End Class
End Namespace
