#Region "Imports"
Option Infer Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInactivityReasonCode
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.ConstituentInactivityReasonCode
    ''' <summary>
    ''' The add form save activity for the constituent inactivity reason code add form
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1001")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInactivityReasonCodeAddForm (Save)")> _
    <Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class ConstituentInactivityReasonCodeAddFormSave
        Inherits AddFormSave(Of ConstituentInactivityReasonCodeAddFormData)

#Region "AddForm Overrides"

        ''' <summary> The name of the add dataform spec. </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' Save overrides only the spec properties and takes no input arguments of its own.
                ' These literals are kept word for word the same as in the Load and AddForm
                ' activities.
                Return "Constituent Inactivity Reason Code Add Form"
            End Get
        End Property

        ''' <summary> The description of the dataform spec. </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds a new constituent inactivity reason code."
            End Get
        End Property

        ''' <summary> The record type for the dataform. </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Inactivity Reason Code"
            End Get
        End Property

        ''' <summary> The context record type for the dataform. </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' An empty literal, not Nothing, as in ConstituentInactivityReasonCodeAddFormLoad.
                ' Change both together.
                Return ""
            End Get
        End Property

#End Region

    End Class

End Namespace
