' Loads the columns of an export definition through the web API client. The base DataListLoad
' class supplies the service provider to GetDataListRows, which returns whatever
' ExportDefinitionTableColumnsDataList.GetRows produces. Unlike most loaders here it has no
' FilterData argument, so nothing set in the workflow narrows the rows, and the CatalogSpec
' properties only return fixed descriptive strings.
Imports System.Activities
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Linq.Expressions
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebApi.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
''' <summary>
''' Returns information about the columns in an export definition.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
                "ExportDefinitionTableColumnsDataList (Load)")> _
<Designer(GetType(DataListLoadDesigner))> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ExportDefinitionTableColumnsDataListLoad

    Inherits DataListLoad(Of ExportDefinitionTableColumnsDataListRow)

    ''' <summary>
    ''' activityContext is not used, so the result depends only on the provider passed in by the
    ''' base class.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As ExportDefinitionTableColumnsDataListRow()
    Return ExportDefinitionTableColumnsDataList.GetRows(provider)
    End Function


        ''' <summary>
        ''' A literal constant, so every instance reports the same name and changing it changes what
        ''' every caller of this override sees.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Export Definition Table Columns Data List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns information about the columns in an export definition."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property


End Class
End Namespace
