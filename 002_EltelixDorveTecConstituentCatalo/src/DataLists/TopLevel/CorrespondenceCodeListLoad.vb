' A load activity for the correspondence code list. It reads a CorrespondenceCodeListFilterData
' object from its FilterData argument at run time and passes it, with the provider from its
' DataListLoad base, to CorrespondenceCodeList.GetRows in the web API client. It returns the row
' array. Its catalog properties give a fixed name and description for the item.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel


    ''' <summary>
    ''' Use GetRows method of CorrespondenceCodeList
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "CorrespondenceCodeList (Load)")> _
    <Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class CorrespondenceCodeListLoad
        Inherits DataListLoad(Of CorrespondenceCodeListRow)

        ''' <summary>
        ''' Gets or sets FilterData.
        ''' </summary>
        Public Property FilterData As InArgument(Of CorrespondenceCodeListFilterData)

        ''' <summary>
        ''' Call the data list immediate query
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As CorrespondenceCodeListRow()
            ' The filter comes from the current activity context on each run, so each workflow
            ' instance can bind its own filter. Nothing is passed on unchanged.
            Dim filterData = Me.FilterData.Get(activityContext)
            ' Whether inactive codes appear depends on the INCLUDEINACTIVE value carried in this
            ' filter and on how GetRows applies it, not on anything in this method.
            Dim returnValue = CorrespondenceCodeList.GetRows(provider, filterData)
            Return returnValue
        End Function

        ''' <summary>
        ''' Define CatalogItem itself
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Correspondence Code List"
            End Get
        End Property

        ''' <summary>
        ''' Define CatalogItem itself
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                ' Name and description are returned as constants, and the context record type
                ' below has the same value as in the other load activities in this folder.
                Return "This datalist returns the correspondence code datalist."
            End Get
        End Property

        ''' <summary>
        ''' Define CatalogItem itself
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
