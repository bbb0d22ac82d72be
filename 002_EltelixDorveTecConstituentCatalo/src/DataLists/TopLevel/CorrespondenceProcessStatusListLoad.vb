' Exposes the correspondence process status data list as two workflow activities.
' CorrespondenceProcessStatusListLoad reads a filter object from its FilterData argument and
' passes it, with the web service provider that its base class supplies, to
' CorrespondenceProcessStatusList.GetRows, then returns the resulting row array.
' CorrespondenceProcessStatusListFilterAssignValues writes its StatusCode argument into a filter
' object of the same type, so one activity can build the filter that the other one sends.
Imports System.Activities                   'necessary for Activity
Imports System.ComponentModel               'necessary for Designer
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.Workflow.CatalogActivities  'necessary for ActivityToolboxInfo
Imports Eltelix.DorveTec.WebAPI              'necessary for DorveTecWebServiceProvider
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.Activities.Statements

Namespace DataLists.TopLevel


    ''' <summary>
    ''' Load activity: the base DataListLoad runs it and calls GetDataListRows, and the catalog
    ''' properties below supply the fixed name and description for the list.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "CorrespondenceProcessStatusList (Load)"), _
    Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class CorrespondenceProcessStatusListLoad
        Inherits DataListLoad(Of CorrespondenceProcessStatusListRow)
#Region "Input Arguments"
        ''' <summary>
        ''' The filter object is read once per execution in GetDataListRows and forwarded unchanged,
        ''' so any field left unset reaches GetRows as it is.
        ''' </summary>
        Public Property FilterData() As InArgument(Of CorrespondenceProcessStatusListFilterData)
#End Region

#Region "Base Implementation"
        ''' <summary>
        ''' Resolves FilterData against this execution's context, then calls GetRows with the
        ''' provider and that filter; this method keeps no rows itself.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As CorrespondenceProcessStatusListRow()
            Dim fd As CorrespondenceProcessStatusListFilterData = FilterData.Get(activityContext)
            Return CorrespondenceProcessStatusList.GetRows(provider, fd)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Correspondence Process Status List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns a status list for the correspondence business process."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Assign activity that fills the StatusCode field of the filter object its base class hands to
    ''' AssignValuesToFilterData.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
        ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceProcessStatusList (Filter Assign Values)")> _
    Public NotInheritable Class CorrespondenceProcessStatusListFilterAssignValues
        Inherits DataListFilterAssignValues(Of CorrespondenceProcessStatusListFilterData)

#Region "Input Arguments"
        Public Property StatusCode() As InArgument(Of CorrespondenceProcessStatusListFilterData.StatusCodeVALUES)
#End Region

#Region "Data Field Assignments"
        ''' <summary>
        ''' StatusCode is copied only when an expression is bound to it; when it is unbound,
        ''' fd.StatusCode keeps whatever value the filter object already had.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As CorrespondenceProcessStatusListFilterData)
            'NOTE: you can only remove this test for an argument that is NOT Required by the data list
            ' otherwise the data list could fail on the server because a required value is missing!
            If Not StatusCode.Expression Is Nothing Then fd.StatusCode = StatusCode.Get(context)
        End Sub
#End Region
    End Class

End Namespace
