Imports System
Imports System.ComponentModel
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SelectionMerge

Namespace AddForms.SelectionMerge

    ''' <summary>
    ''' Load activity for the ad-hoc query merge form. The form takes no context record, so
    ''' contextRecordId plays no part in the load.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "AdHocQueryMergeDataForm (Load)"), _
    Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class AdHocQueryMergeDataFormLoad
        Inherits AddFormLoad(Of AdHocQueryMergeDataFormData)

        ''' <summary>
        ''' Overrides the base load hook and returns the same AdHocQueryMergeDataFormData type that
        ''' the save class below is parameterized with, so both activities work on one data shape.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As AdHocQueryMergeDataFormData
            ' The static LoadData on the web API client's form class does the work and receives
            ' only the provider. No state is kept in this activity between loads, and
            ' contextRecordId is never forwarded.
            Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SelectionMerge.AdHocQueryMergeDataForm.LoadData(provider)
        End Function

        ''' <summary>
        ''' These catalog strings are repeated word for word in AdHocQueryMergeDataFormSave, so
        ''' change them together.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Ad-Hoc Query Merge Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Create or update a selection merge for query merge."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' The record type "Selection Merge" names what the form creates or updates. It is
                ' not a context type, which stays empty below.
                Return "Selection Merge"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This save activity for the same form carries only the catalog strings, kept identical to the
    ''' load class.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AdHocQueryMergeDataForm (Save)"), _
    Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class AdHocQueryMergeDataFormSave
        Inherits AddFormSave(Of AdHocQueryMergeDataFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Ad-Hoc Query Merge Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Create or update a selection merge for query merge."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Selection Merge"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

End Namespace
