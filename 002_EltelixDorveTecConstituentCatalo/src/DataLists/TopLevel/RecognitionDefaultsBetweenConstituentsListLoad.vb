' Exposes the recognition defaults between constituents data list as two workflow activities.
' RecognitionDefaultsBetweenConstituentsListFilterAssignValues copies two optional constituent
' identifiers into a filter object. RecognitionDefaultsBetweenConstituentsListLoad reads that
' filter from FilterData and sends it, with the provider from its base class, to
' RecognitionDefaultsBetweenConstituentsList.GetRows, returning the rows as an array. Both
' identifiers reach the query only through that filter object.
Imports System.Activities                   'necessary for Activity
Imports System.ComponentModel               'necessary for Designer
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.Workflow.CatalogActivities  'necessary for ActivityToolboxInfo
Imports Eltelix.DorveTec.WebAPI              'necessary for DorveTecWebServiceProvider
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.Activities.Statements

Namespace DataLists.TopLevel


    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "RecognitionDefaultsBetweenConstituentsList (Load)"), _
    Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class RecognitionDefaultsBetweenConstituentsListLoad
        Inherits DataListLoad(Of RecognitionDefaultsBetweenConstituentsListRow)
#Region "Input Arguments"
        ''' <summary>
        ''' Read once per execution in GetDataListRows; whichever identifiers the assign activity
        ''' did not set reach GetRows in their earlier state.
        ''' </summary>
        Public Property FilterData() As InArgument(Of RecognitionDefaultsBetweenConstituentsListFilterData)
#End Region

#Region "Base Implementation"
        ''' <summary>
        ''' Resolves FilterData for this execution, then calls GetRows with the provider and that
        ''' filter, and returns the array it produces.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As RecognitionDefaultsBetweenConstituentsListRow()
            Dim fd As RecognitionDefaultsBetweenConstituentsListFilterData = FilterData.Get(activityContext)
            Return RecognitionDefaultsBetweenConstituentsList.GetRows(provider, fd)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Recognition Defaults Between Constituents List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns recognition defaults between two constituents."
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
    ''' Assign activity that fills the two constituent identifier fields on the filter object
    ''' supplied by the base DataListFilterAssignValues.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
        ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RecognitionDefaultsBetweenConstituentsList (Filter Assign Values)")> _
    Public NotInheritable Class RecognitionDefaultsBetweenConstituentsListFilterAssignValues
        Inherits DataListFilterAssignValues(Of RecognitionDefaultsBetweenConstituentsListFilterData)
#Region "Input Arguments"
        ''' <summary>
        ''' Both identifiers are nullable, so a bound expression may supply either a Guid or
        ''' Nothing.
        ''' </summary>
        Public Property CONSTITUENTONEID() As InArgument(Of Nullable(Of Guid))
        Public Property CONSTITUENTTWOID() As InArgument(Of Nullable(Of Guid))
#End Region

#Region "Data Field Assignments"
        ''' <summary>
        ''' Each identifier is tested and copied on its own. For example, if only CONSTITUENTONEID
        ''' has a bound expression, fd.CONSTITUENTONEID takes that value while fd.CONSTITUENTTWOID
        ''' keeps whatever it held before.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As RecognitionDefaultsBetweenConstituentsListFilterData)
            'NOTE: you can only remove this test for an argument that is NOT Required by the data list
            ' otherwise the data list could fail on the server because a required value is missing!
            If Not CONSTITUENTONEID.Expression Is Nothing Then fd.CONSTITUENTONEID = CONSTITUENTONEID.Get(context)
            ' Like the first check, this one tests the binding rather than the value, so a bound
            ' expression that yields Nothing still clears fd.CONSTITUENTTWOID.
            If Not CONSTITUENTTWOID.Expression Is Nothing Then fd.CONSTITUENTTWOID = CONSTITUENTTWOID.Get(context)
        End Sub
#End Region
    End Class

End Namespace
