' Wraps two report snapshot add forms from the catalog web API client as workflow activities. One
' form is tied to a report context record; the other creates a snapshot on the report server and
' does not pass a context record id on. Each form gets a combined activity, a Load activity that
' fetches initial form data through the client's static LoadData, and an Assign Values activity
' that copies bound workflow arguments onto the form data object; the server form also has a Save
' activity. The activities hold no state of their own, since data moves only through the form data
' object and the web service provider given to each override. The four CatalogSpec values are
' repeated word for word across the classes of each form, so an edit to one has to be mirrored in
' the others.
Imports System
Imports System.ComponentModel
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ReportSnapshot

Namespace AddForms.ReportSnapshot

    ''' <summary>
    ''' Combines loading and value assignment for the report-bound form, and its three string
    ''' arguments map one to one onto the fields of ReportSnapshotAddFormData that
    ''' AssignValuesToFormData writes.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ReportSnapshotAddForm"), _
    Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class ReportSnapshotAddForm
        Inherits AddForm(Of ReportSnapshotAddFormData)

        ''' <summary>
        ''' Each argument is optional, and one left without a bound expression is skipped during
        ''' assignment, so the matching form data field keeps whatever value fd already held.
        ''' </summary>
        Public Property HISTORYID As InArgument(Of String)
        Public Property [NAME] As InArgument(Of String)
        Public Property [DESCRIPTION] As InArgument(Of String)

        ''' <summary>
        ''' Copies each bound argument onto fd on its own. For example, with HISTORYID bound to an
        ''' expression yielding "h1" and NAME and DESCRIPTION unbound, only fd.HISTORYID changes, to
        ''' "h1". A bound expression that evaluates to Nothing still overwrites its field with
        ''' Nothing; only an unbound argument leaves the field untouched.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ReportSnapshotAddFormData)
            If Me.HISTORYID.Expression IsNot Nothing Then
                fd.HISTORYID = Me.HISTORYID.Get(context)
            End If
            If Me.NAME.Expression IsNot Nothing Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If Me.DESCRIPTION.Expression IsNot Nothing Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' The client type is written out in full because inside this class the bare name
        ''' ReportSnapshotAddForm means this activity, not the imported client class.
        ''' contextRecordId is forwarded to LoadData unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ReportSnapshotAddFormData
            Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ReportSnapshot.ReportSnapshotAddForm.LoadData(provider, contextRecordId)
        End Function

        ''' <summary>
        ''' These catalog values are fixed literals repeated in ReportSnapshotAddFormLoad, so any
        ''' edit here needs the same edit there.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Report Snapshot Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Adds a new report snapshot record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Report Snapshot"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Report"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This Load-only counterpart overrides just the data fetch, using the same client call and
    ''' context id forwarding as ReportSnapshotAddForm, and takes no input arguments.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ReportSnapshotAddForm (Load)"), _
    Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class ReportSnapshotAddFormLoad
        Inherits AddFormLoad(Of ReportSnapshotAddFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ReportSnapshotAddFormData
            Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ReportSnapshot.ReportSnapshotAddForm.LoadData(provider, contextRecordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Report Snapshot Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Adds a new report snapshot record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Report Snapshot"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Report"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This Assign-only counterpart has the same three arguments and the same bound-only copy rule
    ''' as ReportSnapshotAddForm, with no load call and no catalog values of its own.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ReportSnapshotAddForm (Assign Values)")> _
    Public NotInheritable Class ReportSnapshotAddFormAssignValues
        Inherits FormDataAssignValues(Of ReportSnapshotAddFormData)

        Public Property HISTORYID As InArgument(Of String)
        Public Property [NAME] As InArgument(Of String)
        Public Property [DESCRIPTION] As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ReportSnapshotAddFormData)
            If Me.HISTORYID.Expression IsNot Nothing Then
                fd.HISTORYID = Me.HISTORYID.Get(context)
            End If
            If Me.NAME.Expression IsNot Nothing Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If Me.DESCRIPTION.Expression IsNot Nothing Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' This server form's data carries a single report spec id instead of a history id, name and
    ''' description.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ReportSnapshotAddToReportServerForm"), _
    Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class ReportSnapshotAddToReportServerForm
        Inherits AddForm(Of ReportSnapshotAddToReportServerFormData)

        ''' <summary>
        ''' The argument is a nullable Guid, so a bound expression may yield Nothing and clear
        ''' fd.REPORTSPECID, while leaving it unbound keeps the existing value.
        ''' </summary>
        Public Property REPORTSPECID As InArgument(Of Nullable(Of Guid))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ReportSnapshotAddToReportServerFormData)
            If Me.REPORTSPECID.Expression IsNot Nothing Then
                fd.REPORTSPECID = Me.REPORTSPECID.Get(context)
            End If
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ReportSnapshotAddToReportServerFormData
            ' Unlike the report-bound form, contextRecordId is not passed on, because this client
            ' LoadData takes only the provider; whatever context id reaches the activity has no
            ' effect on the loaded data.
            Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ReportSnapshot.ReportSnapshotAddToReportServerForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Report Snapshot Add To Report Server Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Creates a new report snapshot on the report server."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Report Snapshot"
            End Get
        End Property

        ''' <summary>
        ''' This returns an empty string where the report-bound classes return Report, and the
        ''' literal is repeated in the Load and Save classes of this form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This Load-only counterpart of the server form makes the same provider-only call and likewise
    ''' ignores contextRecordId.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ReportSnapshotAddToReportServerForm (Load)"), _
    Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class ReportSnapshotAddToReportServerFormLoad
        Inherits AddFormLoad(Of ReportSnapshotAddToReportServerFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ReportSnapshotAddToReportServerFormData
            Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ReportSnapshot.ReportSnapshotAddToReportServerForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Report Snapshot Add To Report Server Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Creates a new report snapshot on the report server."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Report Snapshot"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This Assign-only counterpart of the server form copies REPORTSPECID under the same
    ''' bound-only rule.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ReportSnapshotAddToReportServerForm (Assign Values)")> _
    Public NotInheritable Class ReportSnapshotAddToReportServerFormAssignValues
        Inherits FormDataAssignValues(Of ReportSnapshotAddToReportServerFormData)

        Public Property REPORTSPECID As InArgument(Of Nullable(Of Guid))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ReportSnapshotAddToReportServerFormData)
            If Me.REPORTSPECID.Expression IsNot Nothing Then
                fd.REPORTSPECID = Me.REPORTSPECID.Get(context)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' This Save activity overrides only the catalog values, so all of its saving behaviour comes
    ''' from AddFormSave.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ReportSnapshotAddToReportServerForm (Save)"), _
    Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class ReportSnapshotAddToReportServerFormSave
        Inherits AddFormSave(Of ReportSnapshotAddToReportServerFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Report Snapshot Add To Report Server Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Creates a new report snapshot on the report server."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Report Snapshot"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

End Namespace
