' Workflow activity that loads the New Simple Data Lists List rows. GetDataListRows takes the
' filter object from the FilterData argument and passes it, with the provider the base class
' supplies, to NewSimpleDataListsList.GetRows. The array from GetRows is returned as is. The
' overridden catalog properties give the base class constant name, description and context record
' type strings.
Imports System
Imports System.Collections.Generic
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel

    ''' <summary>
    ''' The designer attribute reuses DataListLoadDesigner, and the toolbox attribute supplies the
    ''' icon resource and caption.
    ''' </summary>
    <Designer(GetType(DataListLoadDesigner)), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "NewSimpleDataListsList (Load)")> _
    Public NotInheritable Class NewSimpleDataListsListLoad
        Inherits DataListLoad(Of NewSimpleDataListsListRow)

        ''' <summary>
        ''' Accepts the filter type that NewSimpleDataListsListFilterAssignValues fills.
        ''' </summary>
        Public Property FilterData As InArgument(Of NewSimpleDataListsListFilterData)


        ''' <summary>
        ''' The filter is read from the activity context on each call, so every execution uses the
        ''' value bound at that time.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As NewSimpleDataListsListRow()
            Dim filterData As NewSimpleDataListsListFilterData = Me.FilterData.Get(activityContext)
            Dim dataListRows As NewSimpleDataListsListRow() = NewSimpleDataListsList.GetRows(provider, filterData)
            Return dataListRows
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "New Simple Data Lists List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Displays newly added simple data lists in the application catalog."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return String.Empty
            End Get
        End Property
    End Class

End Namespace
