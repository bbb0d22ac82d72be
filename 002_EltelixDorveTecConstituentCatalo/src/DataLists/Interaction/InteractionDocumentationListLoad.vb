' A workflow activity that loads the rows of the interaction documentation data list for one
' interaction. GetDataListRows reads the context record id and an optional filter object from the
' workflow. It passes both, together with the web service provider it is given, to
' InteractionDocumentationList.GetRows and returns that array unchanged. The filter object is
' typically prepared beforehand by InteractionDocumentationListFilterAssignValues. The three
' read-only properties expose fixed catalog metadata: name, description and context record type.
#Region "Auto Generated"
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Interaction
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Interaction

    ''' <summary>
    ''' Loads records into a InteractionDocumentationListRow data list.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "InteractionDocumentationList (Load)")>
    <Designer(GetType(DataListLoadDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class InteractionDocumentationListLoad
        Inherits DataListLoad(Of InteractionDocumentationListRow)

        ''' <summary>
        ''' The id of the interaction whose documentation is listed, matching the "Interaction"
        ''' context record type below.
        ''' </summary>
        Public Property ContextRecordId As InArgument(Of String)
        ''' <summary>
        ''' The filter built by InteractionDocumentationListFilterAssignValues. It is forwarded
        ''' exactly as read from the context.
        ''' </summary>
        Public Property FilterData As InArgument(Of InteractionDocumentationListFilterData)

        ''' <summary>
        ''' Arguments are read only through the activity context supplied to this call, so their
        ''' values belong to this one execution.
        ''' </summary>
        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As InteractionDocumentationListRow()

            Dim x_ContextRecordId As String = Me.ContextRecordId.Get(activityContext)
            Dim x_FilterData As InteractionDocumentationListFilterData = Me.FilterData.Get(activityContext)

            ' No rows are filtered, sorted or copied here; the array GetRows returns is the
            ' activity's result.
            Return InteractionDocumentationList.GetRows(provider, x_ContextRecordId, x_FilterData)

        End Function

        ''' <summary>
        ''' This spec name, the description and the context record type are constant strings that
        ''' identify which catalog data list this activity wraps.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Documentation List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns all documentation for an interaction."
            End Get
        End Property

        ''' <summary>
        ''' The value "Interaction" names the kind of record that ContextRecordId must identify.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Interaction"
            End Get
        End Property

    End Class

End Namespace
#End Region
