' Loads the planned gift documentation data list for one constituent in a workflow.
' GetDataListRows reads the constituent id and a ConstituentPlannedGiftDocumentationListFilterData
' object from the activity context. It passes both, with the provider, to
' ConstituentPlannedGiftDocumentationList.GetRows and returns the rows directly. The catalog
' properties return fixed strings, with Constituent as the context record type.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Constituent

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),  _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentPlannedGiftDocumentationList (Load)"), _
System.ComponentModel.Designer(GetType(DataListLoadDesigner)) > _
Public NotInheritable Class [ConstituentPlannedGiftDocumentationListLoad]

    Inherits DataListLoad(Of ConstituentPlannedGiftDocumentationListRow)

    Public Property [ContextRecordId] As InArgument(Of System.String)

    ''' <summary>
    ''' This is the same type that ConstituentPlannedGiftDocumentationListFilterAssignValues fills,
    ''' so one workflow variable can pass the filter from that activity to this one.
    ''' </summary>
    Public Property [FilterData] As InArgument(Of ConstituentPlannedGiftDocumentationListFilterData)

    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentPlannedGiftDocumentationListRow()

        Dim contextRecordIdValue As System.String = Me.ContextRecordId.Get(activityContext)
        ' Nothing here validates the id or the filter; both are handed over exactly as read.
        Dim filterDataValue As ConstituentPlannedGiftDocumentationListFilterData = Me.FilterData.Get(activityContext)

        Dim result As ConstituentPlannedGiftDocumentationListRow() = ConstituentPlannedGiftDocumentationList.GetRows(provider, contextRecordIdValue, filterDataValue)
        Return result
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As [String]
        Get
            Return "Constituent Planned Gift Documentation List"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As [String]
        Get
            Return "Returns a list of all planned gift documentation for the given constituent."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As [String]
        Get
            Return "Constituent"
        End Get
    End Property
End Class
End Namespace
