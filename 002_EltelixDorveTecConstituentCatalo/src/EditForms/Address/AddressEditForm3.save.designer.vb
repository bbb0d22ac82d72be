#Region "Generated code.  Do not modify."

Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address

Namespace EditForms.Address

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"),
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressEditForm3 (Save)")>
    <Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class AddressEditForm3Save
        Inherits EditFormSave(Of AddressEditForm3Data)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Address Edit Form 3"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to edit an address."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Address"
            End Get
        End Property

    End Class

End Namespace
#End Region
