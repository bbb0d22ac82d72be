' Loads the memberships documentation data list in a workflow. At run time GetDataListRows reads
' the constituent id and a filter data object from the activity context. It passes both, with the
' provider, to ConstituentMembershipsDocumentationList.GetRows and returns the rows directly. The
' catalog properties return fixed strings naming the spec and its Constituent context type.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Constituent

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),  _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentMembershipsDocumentationList (Load)"), _
System.ComponentModel.Designer(GetType(DataListLoadDesigner)) > _
Public NotInheritable Class [ConstituentMembershipsDocumentationListLoad]

    Inherits DataListLoad(Of ConstituentMembershipsDocumentationListRow)

    Public Property [ContextRecordId] As InArgument(Of System.String)

    ''' <summary>
    ''' Carries the filter as one object of the same type that
    ''' ConstituentMembershipsDocumentationListFilterAssignValues fills in, so both activities can
    ''' share one workflow variable.
    ''' </summary>
    Public Property [FilterData] As InArgument(Of ConstituentMembershipsDocumentationListFilterData)

    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentMembershipsDocumentationListRow()

        Dim contextRecordIdValue As System.String = Me.ContextRecordId.Get(activityContext)
        ' Both values are read before the call and passed through unchecked, so a Nothing filter
        ' object goes to GetRows as is.
        Dim filterDataValue As ConstituentMembershipsDocumentationListFilterData = Me.FilterData.Get(activityContext)

        Dim result As ConstituentMembershipsDocumentationListRow() = ConstituentMembershipsDocumentationList.GetRows(provider, contextRecordIdValue, filterDataValue)
        Return result
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As [String]
        Get
            Return "Constituent Memberships Documentation List"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As [String]
        Get
            Return "This datalist returns all documentation for all of a constituent's memberships."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As [String]
        Get
            Return "Constituent"
        End Get
    End Property
End Class
End Namespace
