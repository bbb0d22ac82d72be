Imports System
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ReportSnapshot

Namespace EditForms.ReportSnapshot

    ''' <summary>
    ''' This form has Save, Load and Assign Values activities but no combined edit form class, so a
    ''' workflow uses the separate steps.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ReportSnapshotEditForm (Save)")>
    Public NotInheritable Class ReportSnapshotEditFormSave
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of ReportSnapshotEditFormData)

        '''<Summary>
        ''' Returns the name of the activity.  This is the name of the activity that will appear in
        ''' the Catalog toolbox.
        '''</Summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' The Load activity uses the same text, so keep both in step so they appear as one
                ' form in the toolbox.
                Return "Report Snapshot Edit Form"
            End Get
        End Property

        '<Summary>
        ''' Returns a description of the activity.
        ''' The description with be shown in the properties window when the activity is selected and when hovering over the activity in the Catalog toolbox.
        '''</Summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits a report snapshot record."
            End Get
        End Property

        '<Summary>
        ''' Determines the high level grouping of the dependencies of act spec.
        ''' The record type is displayed in the properties window in the Catalog when the activity is selected.
        ''' Common values should be derived from other existing act specs to promote grouping of record types.
        ''' Examples: Event, Individual, Constituent, Gift
        ''' </Summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Report Snapshot"
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ReportSnapshotEditForm (Load)")>
    Public NotInheritable Class ReportSnapshotEditFormLoad
        Inherits EditFormLoad(Of ReportSnapshotEditFormData)

        ''' <summary>
        ''' The client's result is returned unchanged. LoadData alone decides how an empty or
        ''' unknown recordId is handled.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ReportSnapshotEditFormData
            ' This is fully qualified to reach the web API client's ReportSnapshotEditForm. No
            ' activity of that name exists in this namespace, but the path keeps the call
            ' unambiguous if one is added.
            Dim fd As ReportSnapshotEditFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ReportSnapshot.ReportSnapshotEditForm.LoadData(provider, recordId)
            Return fd
        End Function

        '''<Summary>
        ''' Returns the name of the activity.  This is the name of the activity
        ''' that will appear in the Catalog toolbox.
        '''</Summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Report Snapshot Edit Form"
            End Get
        End Property

        '<Summary>
        ''' Returns a description of the activity.
        ''' The description with be shown in the properties window when the activity is selected and when hovering over the activity in the Catalog toolbox.
        '''</Summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits a report snapshot record."
            End Get
        End Property

        '<Summary>
        ''' Determines the high level grouping of the dependencies of act spec.
        ''' The record type is displayed in the properties window in the Catalog when the activity is selected.
        ''' Common values should be derived from other existing act specs to promote grouping of record types.
        ''' Examples: Event, Individual, Constituent, Gift
        ''' </Summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Report Snapshot"
            End Get
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ReportSnapshotEditForm (Assign Values)")>
    Public NotInheritable Class ReportSnapshotEditFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ReportSnapshotEditFormData)

        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)

        ''' <summary>
        ''' Only NAME and DESCRIPTION can be set. Each is written only when its argument has an
        ''' expression, so an unbound one keeps the value fd already has.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ReportSnapshotEditFormData)
            If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
            ' Binding an expression that yields Nothing or an empty string overwrites the
            ' description, while leaving it unbound does not.
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
        End Sub

    End Class

End Namespace
