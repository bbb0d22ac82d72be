Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BoardMemberDateRange
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.BoardMemberDateRange
''' <summary>
''' An activity that saves a record before allowing continued execution of your workflow.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(EditFormSaveDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BoardMemberConstituencyEditForm (Save)")> _
Public NotInheritable Class BoardMemberConstituencyEditFormSave
    Inherits EditFormSave(Of BoardMemberConstituencyEditFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Board Member Constituency Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to edit a board member constituency of a constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Board member date range"
        End Get
    End Property

End Class

''' <summary>
''' An activity that loads a record, allowing it to be used to assign data to your workflow's variables.
''' </summary>
''' <remarks>
''' To access the loaded form from your workflow, add an <strong>AssignValues</strong> activity.
''' </remarks>
<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<Designer(GetType(EditFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BoardMemberConstituencyEditForm (Load)")> _
Public NotInheritable Class BoardMemberConstituencyEditFormLoad
    Inherits EditFormLoad(Of BoardMemberConstituencyEditFormData)

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As BoardMemberConstituencyEditFormData
        Return WebApiClient.EditForms.BoardMemberDateRange.BoardMemberConstituencyEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Board Member Constituency Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to edit a board member constituency of a constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Board member date range"
        End Get
    End Property

End Class

''' <summary>
''' An activity that gives information used to assign values when invoked from your workflow.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BoardMemberConstituencyEditForm (Assign Values)")> _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BoardMemberConstituencyEditFormAssignValues
    Inherits FormDataAssignValues(Of BoardMemberConstituencyEditFormData)

    Public Property DATEFROM As InArgument(Of System.Nullable(Of Date))
    Public Property DATETO As InArgument(Of System.Nullable(Of Date))

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, ByVal fd As BoardMemberConstituencyEditFormData)
        If DATEFROM.Expression IsNot Nothing Then fd.DATEFROM = DATEFROM.Get(context)
        If DATETO.Expression IsNot Nothing Then fd.DATETO = DATETO.Get(context)
    End Sub

End Class

<Designer(GetType(EditFormDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BoardMemberConstituencyEditForm")> _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BoardMemberConstituencyEditForm
    Inherits EditForm(Of BoardMemberConstituencyEditFormData)

    Public Property DATEFROM As InArgument(Of System.Nullable(Of Date))
    Public Property DATETO As InArgument(Of System.Nullable(Of Date))

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, ByVal fd As BoardMemberConstituencyEditFormData)
        If DATEFROM.Expression IsNot Nothing Then fd.DATEFROM = DATEFROM.Get(context)
        If DATETO.Expression IsNot Nothing Then fd.DATETO = DATETO.Get(context)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, recordId As String) As BoardMemberConstituencyEditFormData
        Return WebApiClient.EditForms.BoardMemberDateRange.BoardMemberConstituencyEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Board Member Constituency Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to edit a board member constituency of a constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Board member date range"
        End Get
    End Property

End Class
End Namespace
