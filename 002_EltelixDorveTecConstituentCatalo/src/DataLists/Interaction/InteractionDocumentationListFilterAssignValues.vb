' A workflow activity that fills the two filter fields of an
' InteractionDocumentationListFilterData object, the documentation type code and the title. Each
' field is written only when its argument is bound, so one filter object can be built up field by
' field across several activities.
#Region "Auto Generated"
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Interaction

Namespace DataLists.Interaction

    ''' <summary>
    ''' Assign values to the InteractionDocumentationListFilterData.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionDocumentationList (Filter Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class InteractionDocumentationListFilterAssignValues
        Inherits DataListFilterAssignValues(Of Catalog.WebApiClient.DataLists.Interaction.InteractionDocumentationListFilterData)

        ''' <summary>
        ''' This is the enum nested in the filter data class. It is checked and assigned
        ''' independently of TITLE.
        ''' </summary>
        Public Property DOCUMENTATIONTYPECODE As InArgument(Of InteractionDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES)
        Public Property TITLE As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, ByVal fd As Catalog.WebApiClient.DataLists.Interaction.InteractionDocumentationListFilterData)

            If (Not DOCUMENTATIONTYPECODE.Expression Is Nothing) Then
                fd.DOCUMENTATIONTYPECODE = DOCUMENTATIONTYPECODE.Get(context)
            End If
            ' An unbound TITLE keeps the existing fd.TITLE. A bound expression that yields Nothing
            ' or an empty string still overwrites it, because only the binding is tested, not the
            ' value.
            If (Not TITLE.Expression Is Nothing) Then
                fd.TITLE = TITLE.Get(context)
            End If

        End Sub

    End Class

End Namespace
#End Region
