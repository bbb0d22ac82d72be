' Exposes the first name and gender data list as a pair of workflow activities.
' FirstNameAndGenderListFilterAssignValues copies its FIRSTNAME argument into a filter object.
' FirstNameAndGenderListLoad reads that kind of filter from its FilterData argument and sends it,
' with the provider from its base class, to FirstNameAndGenderList.GetRows. The rows come back as
' an array. The first name travels only through the filter object, so the assign activity's output
' is the way to narrow the list by name.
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
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "FirstNameAndGenderList (Load)"), _
    Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class FirstNameAndGenderListLoad
        Inherits DataListLoad(Of FirstNameAndGenderListRow)
#Region "Input Arguments"
        ''' <summary>
        ''' The filter object is resolved in GetDataListRows and passed through unchanged; an unset
        ''' FIRSTNAME field reaches GetRows as it is.
        ''' </summary>
        Public Property FilterData() As InArgument(Of FirstNameAndGenderListFilterData)
#End Region

#Region "Base Implementation"
        ''' <summary>
        ''' Resolves FilterData for this execution, then calls GetRows with the provider and that
        ''' filter, and returns the resulting array.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As FirstNameAndGenderListRow()
            Dim fd As FirstNameAndGenderListFilterData = FilterData.Get(activityContext)
            Return FirstNameAndGenderList.GetRows(provider, fd)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "First name and gender list"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "A list of first names and associated genders."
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
    ''' Assign activity whose only job is to set FIRSTNAME on the filter object supplied by the base
    ''' DataListFilterAssignValues.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
        ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "FirstNameAndGenderList (Filter Assign Values)")> _
    Public NotInheritable Class FirstNameAndGenderListFilterAssignValues
        Inherits DataListFilterAssignValues(Of FirstNameAndGenderListFilterData)
#Region "Input Arguments"
        Public Property FIRSTNAME() As InArgument(Of String)
#End Region

#Region "Data Field Assignments"
        ''' <summary>
        ''' The Expression test separates an unbound argument from a bound one: when FIRSTNAME is
        ''' unbound, fd.FIRSTNAME is left as it was, but a bound expression that evaluates to
        ''' Nothing still overwrites the field with Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As FirstNameAndGenderListFilterData)
            'NOTE: you can only remove this test for an argument that is NOT Required by the data list
            ' otherwise the data list could fail on the server because a required value is missing!
            If Not FIRSTNAME.Expression Is Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
        End Sub
#End Region
    End Class

End Namespace
