' Loads the system functional areas through the web API client. The base DataListLoad class
' supplies the service provider to GetDataListRows, which returns the rows from
' FunctionalAreasList.GetRows as they are. There is no filter argument, so each run of the
' activity asks for the same list, and the CatalogSpec properties only return constant strings.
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
''' Displays the system Functional Areas
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
                "FunctionalAreasList (Load)")> _
<Designer(GetType(DataListLoadDesigner))> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class FunctionalAreasListLoad

    Inherits DataListLoad(Of FunctionalAreasListRow)


    ''' <summary>
    ''' activityContext is ignored; no workflow value can change which rows come back.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As FunctionalAreasListRow()
    Return FunctionalAreasList.GetRows(provider)
    End Function


        ''' <summary>
        ''' Constant text; every instance reports this same name.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Functional Areas List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Displays the system Functional Areas"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property


End Class
End Namespace
