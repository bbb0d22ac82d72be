' Fetches all attribute categories by calling AttributeCategoryList.GetRows with just the web
' service provider. The activity has no workflow arguments, so every run makes the same call and
' returns the resulting array directly. Constant catalog properties name and describe the list,
' and its context record type is empty.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel
    ''' <summary>
    ''' Returns a list of attribute categories.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "AttributeCategoryList (Load)"), _
     System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class AttributeCategoryListLoad
        Inherits DataListLoad(Of AttributeCategoryListRow)


        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As AttributeCategoryListRow()
            ' No record id or filter is supplied, so the rows depend only on what the provider's
            ' service returns at that moment.
            Dim result As AttributeCategoryListRow() = AttributeCategoryList.GetRows(provider)

            Return result
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Attribute Category List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of attribute categories."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
