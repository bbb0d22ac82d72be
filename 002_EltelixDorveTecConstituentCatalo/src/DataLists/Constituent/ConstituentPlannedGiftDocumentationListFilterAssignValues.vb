' Copies three workflow arguments into a ConstituentPlannedGiftDocumentationListFilterData object,
' field for field, skipping any argument with no bound expression. It has the same shape as the
' memberships documentation filter activity but targets the planned gift filter type and its own
' enum types.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Constituent

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),  _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentPlannedGiftDocumentationList (Filter Assign Values)") > _
    Public NotInheritable Class [ConstituentPlannedGiftDocumentationListFilterAssignValues]

    Inherits DataListFilterAssignValues(Of ConstituentPlannedGiftDocumentationListFilterData)

    Public Property [DOCUMENTATIONTYPECODE] As InArgument(Of ConstituentPlannedGiftDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES)
    Public Property [TITLE] As InArgument(Of System.String)
    Public Property [SITEFILTERMODE] As InArgument(Of ConstituentPlannedGiftDocumentationListFilterData.SITEFILTERMODEVALUES)

    ''' <summary>
    ''' TITLE is a plain string. If it is bound to an expression that yields Nothing, fd.TITLE is
    ''' set to Nothing; if it is left unbound, the old value stays.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(
            ByVal context As CodeActivityContext,
            ByVal fd As ConstituentPlannedGiftDocumentationListFilterData)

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
