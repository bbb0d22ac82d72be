' Wraps the educational history attribute values data list as a workflow load activity. The base
' DataListLoad calls GetDataListRows with a web service provider, and the override passes only
' that provider to EducationalHistoryAttributeValuesList.GetRows. No filter argument is declared,
' so nothing is read from the activity context. The catalog properties supply the fixed name and
' description for the list.
Imports System.Activities                   'necessary for Activity
Imports System.ComponentModel               'necessary for Designer
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.Workflow.CatalogActivities  'necessary for ActivityToolboxInfo
Imports Eltelix.DorveTec.WebAPI              'necessary for DorveTecWebServiceProvider
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.Activities.Statements

Namespace DataLists.TopLevel


    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "EducationalHistoryAttributeValuesList (Load)"), _
    Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class EducationalHistoryAttributeValuesListLoad
        Inherits DataListLoad(Of EducationalHistoryAttributeValuesListRow)

#Region "Base Implementation"
        ''' <summary>
        ''' Returns the array from GetRows directly; the request carries nothing from the workflow
        ''' beyond the provider, so every execution makes the same call.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As EducationalHistoryAttributeValuesListRow()
            Return EducationalHistoryAttributeValuesList.GetRows(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Educational History Attribute Values List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns a list for all attribute values for a given educational history."
            End Get
        End Property
        ''' <summary>
        ''' Returns an empty string, the same value that every list in this folder returns here.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
#End Region

    End Class


End Namespace
