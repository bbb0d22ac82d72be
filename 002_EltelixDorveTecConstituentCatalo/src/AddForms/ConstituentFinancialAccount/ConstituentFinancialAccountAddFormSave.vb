#Region "Imports"
Option Infer Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.ConstituentFinancialAccount
    ''' <summary>
    ''' The add form save activity for the constituent account add form
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1001")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentFinancialAccountAddForm (Save)")> _
    <Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class ConstituentFinancialAccountAddFormSave
        Inherits AddFormSave(Of ConstituentFinancialAccountAddFormData)

#Region "AddForm Overrides"

        ''' <summary> The name of the add dataform spec. </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' This activity overrides only the catalog spec properties and declares no input
                ' arguments. Its spec name is kept identical to the Load and AddForm activities
                ' for this form.
                Return "Constituent Financial Account Add Form"
            End Get
        End Property

        ''' <summary> The description of the dataform spec. </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to add a constituent account."
            End Get
        End Property

        ''' <summary> The record type for the dataform. </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Financial Account"
            End Get
        End Property

        ''' <summary> The context record type for the dataform. </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Constituent here matches the other two activities. Editing it alone leaves the
                ' Save step naming a different context than its Load.
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

End Namespace
