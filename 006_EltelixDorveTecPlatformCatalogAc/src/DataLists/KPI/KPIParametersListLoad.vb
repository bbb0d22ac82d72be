' A workflow activity that loads the parameter rows of one KPI record. At execution,
' GetDataListRows reads the ContextRecordId argument from the activity context and passes it, with
' the service provider, to KPIParametersList.GetRows. The returned array is handed back to the
' DataListLoad base.
Imports System.Activities
Imports System.Activities.Statements
Imports System.Activities.Expressions
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPI


Namespace DataLists.KPI
  
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "KPIParametersList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class KPIParametersListLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPI.KPIParametersListRow)
    
        ''' <summary>
        ''' This holds the KPI record id. No filter argument goes with it, so the lookup is keyed by
        ''' the id alone.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)

    
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.KPI.KPIParametersListRow()
            Dim recordId As String = Me.ContextRecordId.Get(activityContext)
            Return KPIParametersList.GetRows(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "KPI Parameters List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Displays the parameters defined for the given KPI."
            End Get
        End Property

        ''' <summary>
        ''' This names the kind of record that ContextRecordId is expected to identify.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "KPI"
            End Get
        End Property
    
    End Class
  
End Namespace
