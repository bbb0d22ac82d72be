#Region "Imports"
Option Infer Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttachment
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.ConstituentInteractionAttachment

    ''' <summary>
    ''' The add form save activity for the constituent Interaction attachment add form
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1001")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionAttachmentAddForm (Save)")> _
    <Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class ConstituentInteractionAttachmentAddFormSave
        Inherits AddFormSave(Of ConstituentInteractionAttachmentAddFormData)

#Region "AddForm Overrides"

        ''' <summary> The name of the add dataform spec. </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' Overrides only the spec properties and declares no input arguments. Each getter
                ' returns a fixed literal that depends on neither the context nor the form data.
                Return "Constituent Interaction Attachment Add Form"
            End Get
        End Property

        ''' <summary> The description of the dataform spec. </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to add an constituent interaction attachment."
            End Get
        End Property

        ''' <summary> The record type for the dataform. </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Interaction Attachment"
            End Get
        End Property

        ''' <summary> The context record type for the dataform. </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Unlike the reason code forms, whose context is an empty literal, this form names
                ' Constituent Interaction as its context record type.
                Return "Constituent Interaction"
            End Get
        End Property

#End Region

    End Class

End Namespace
