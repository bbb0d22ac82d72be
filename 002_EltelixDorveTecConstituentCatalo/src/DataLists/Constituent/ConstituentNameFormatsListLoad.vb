' Loads the constituent name formats data list in a workflow. The constituent id and
' ConstituentNameFormatsListFilterData are read from the activity context and passed, with the
' provider, to ConstituentNameFormatsList.GetRows, whose rows are returned unchanged. The catalog
' properties return fixed strings naming the spec, its description and the Constituent context
' type.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Constituent

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),  _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentNameFormatsList (Load)"), _
System.ComponentModel.Designer(GetType(DataListLoadDesigner)) > _
Public NotInheritable Class [ConstituentNameFormatsListLoad]

    Inherits DataListLoad(Of ConstituentNameFormatsListRow)

    Public Property [ContextRecordId] As InArgument(Of System.String)

    Public Property [FilterData] As InArgument(Of ConstituentNameFormatsListFilterData)

    ''' <summary>
    ''' Both arguments are read on each call and neither is checked, so an empty id or a Nothing
    ''' filter object reaches GetRows as is. Any exception GetRows raises is not caught here.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentNameFormatsListRow()

        Dim contextRecordIdValue As System.String = Me.ContextRecordId.Get(activityContext)
        Dim filterDataValue As ConstituentNameFormatsListFilterData = Me.FilterData.Get(activityContext)

        Dim result As ConstituentNameFormatsListRow() = ConstituentNameFormatsList.GetRows(provider, contextRecordIdValue, filterDataValue)
        Return result
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As [String]
        Get
            Return "Constituent Name Formats List"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As [String]
        Get
            Return "This datalist returns all of the name formats for a constituent."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As [String]
        Get
            Return "Constituent"
        End Get
    End Property
End Class
End Namespace
