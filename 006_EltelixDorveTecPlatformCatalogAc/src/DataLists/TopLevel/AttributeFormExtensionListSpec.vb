' Provides two activities for the list of data forms extended with attribute categories.
' AttributeFormExtensionListLoad reads an AttributeFormExtensionListFilterData object from its
' FilterData argument, passes it with the provider to AttributeFormExtensionList.GetRows, and
' returns the rows. AttributeFormExtensionListFilterAssignValues sets the record type field of an
' object of that same type, so a workflow can prepare the filter with it before running the load.
' The context record type is empty, and no record id is read.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports System.CodeDom.Compiler

Namespace DataLists.TopLevel
    ''' <summary>
    ''' Returns a list of data forms that have been extended with attribute categories.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "AttributeFormExtensionList (Load)"), _
     System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class AttributeFormExtensionListLoad
        Inherits DataListLoad(Of AttributeFormExtensionListRow)

        Public Property FilterData As InArgument(Of AttributeFormExtensionListFilterData)

        ''' <summary>
        ''' The provider type is written here with the WebAPI qualifier, but it is the same
        ''' DorveTecWebServiceProvider that the other loads take.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As AttributeFormExtensionListRow()
            Dim actFilterData = FilterData.Get(activityContext)
            Dim result As AttributeFormExtensionListRow() = AttributeFormExtensionList.GetRows(provider, actFilterData)

            Return result
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Attribute Form Extension List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of data forms that have been extended with attribute categories."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Returns a list of data forms that have been extended with attribute categories.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
        ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AttributeFormExtensionList (Filter Assign Values)")> _
    Public NotInheritable Class AttributeFormExtensionListFilterAssignValues
        Inherits DataListFilterAssignValues(Of AttributeFormExtensionListFilterData)

        ''' <summary>
        ''' This argument is nullable, so a bound expression may yield Nothing, and that Nothing is
        ''' copied into the filter's RECORDTYPEID.
        ''' </summary>
        Public Property RECORDTYPEID As InArgument(Of System.Nullable(Of System.Guid))

        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As AttributeFormExtensionListFilterData)
            ' The field is assigned only when an expression is bound. Leaving RECORDTYPEID unbound
            ' keeps the field's prior value in fd instead of clearing it.
            If Not Me.RECORDTYPEID.Expression Is Nothing Then fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
        End Sub
    End Class
End Namespace
