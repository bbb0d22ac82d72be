' Copies workflow argument values into a ConstituentMembershipsDocumentationListFilterData object
' supplied by the base class, one field per argument. Only arguments that have a bound expression
' are copied, so an unbound argument leaves its field of the filter data as it was.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Constituent

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),  _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMembershipsDocumentationList (Filter Assign Values)") > _
    Public NotInheritable Class [ConstituentMembershipsDocumentationListFilterAssignValues]

    Inherits DataListFilterAssignValues(Of ConstituentMembershipsDocumentationListFilterData)

    Public Property [DOCUMENTATIONTYPECODE] As InArgument(Of ConstituentMembershipsDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES)
    Public Property [TITLE] As InArgument(Of System.String)
    Public Property [SITEFILTERMODE] As InArgument(Of ConstituentMembershipsDocumentationListFilterData.SITEFILTERMODEVALUES)

    ''' <summary>
    ''' Each of the three checks is independent. For example, binding only TITLE sets fd.TITLE and
    ''' leaves DOCUMENTATIONTYPECODE and SITEFILTERMODE at whatever values fd already held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(
            ByVal context As CodeActivityContext,
            ByVal fd As ConstituentMembershipsDocumentationListFilterData)

        If Me.DOCUMENTATIONTYPECODE.Expression IsNot Nothing Then
            fd.DOCUMENTATIONTYPECODE = Me.DOCUMENTATIONTYPECODE.Get(context)
        End If
        If Me.TITLE.Expression IsNot Nothing Then
            fd.TITLE = Me.TITLE.Get(context)
        End If
        If Me.SITEFILTERMODE.Expression IsNot Nothing Then
            fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
        End If

    End Sub
End Class
End Namespace
