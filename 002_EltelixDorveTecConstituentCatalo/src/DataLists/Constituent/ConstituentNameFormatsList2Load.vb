' Loads the second constituent name formats data list in a workflow. GetDataListRows reads the
' constituent id and the ConstituentNameFormatsList2FilterData object from the activity context.
' It passes both, with the provider, to ConstituentNameFormatsList2.GetRows and returns the rows
' as they come. Its description string matches that of ConstituentNameFormatsListLoad, so among
' the catalog strings only the spec name tells the two apart.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Constituent

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),  _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentNameFormatsList2 (Load)"), _
System.ComponentModel.Designer(GetType(DataListLoadDesigner)) > _
Public NotInheritable Class [ConstituentNameFormatsList2Load]

    Inherits DataListLoad(Of ConstituentNameFormatsList2Row)

    Public Property [ContextRecordId] As InArgument(Of System.String)

    ''' <summary>
    ''' This is the same filter data type that ConstituentNameFormatsList2FilterAssignValues fills,
    ''' where SITEFILTERMODE is the only field that activity sets.
    ''' </summary>
    Public Property [FilterData] As InArgument(Of ConstituentNameFormatsList2FilterData)

    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentNameFormatsList2Row()

        Dim contextRecordIdValue As System.String = Me.ContextRecordId.Get(activityContext)
        Dim filterDataValue As ConstituentNameFormatsList2FilterData = Me.FilterData.Get(activityContext)

        Dim result As ConstituentNameFormatsList2Row() = ConstituentNameFormatsList2.GetRows(provider, contextRecordIdValue, filterDataValue)
        Return result
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As [String]
        Get
            Return "Constituent Name Formats List 2"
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
