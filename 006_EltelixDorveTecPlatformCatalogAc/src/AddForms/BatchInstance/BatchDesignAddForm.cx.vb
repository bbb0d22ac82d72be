' Save activity for the batch design add form. It takes all save behaviour from AddFormSave(Of
' BatchDesignAddFormData) and adds only fixed catalog spec strings. Those strings give Batch
' Instance as the record type and Batch Type Catalog as the context record type, so, unlike in the
' batch template copy form, the two types differ.
#Region "USINGS"
Option Explicit On
Imports System
Imports System.ComponentModel.Design
Imports System.DateTime
Imports System.Guid

Imports System.Runtime.CompilerServices
Imports System.Activities
Imports System.Activities.Presentation
Imports System.Activities.Presentation.Metadata
Imports System.Activities.Presentation.PropertyEditing
Imports System.Activities.Presentation.Model
Imports System.Activities.Presentation.View
Imports System.Activities.Presentation.Services

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchInstance
#End Region

Namespace AddForms.BatchInstance

	''' <summary>
	''' The designer, toolbox image and label attributes set how the activity appears in the
	''' workflow designer. Apart from the spec strings below, its behaviour comes from AddFormSave.
	''' </summary>
	<System.ComponentModel.Designer(GetType(AddFormSaveDesigner))>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchDesignAddForm (Save)")>
    Public NotInheritable Class BatchDesignAddFormSave
        Inherits AddFormSave(Of BatchDesignAddFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Batch Design Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Add dataform template for adding Batch Instances. Replaced by Batch Template Add Form."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Batch Instance"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Batch Type Catalog"
            End Get
        End Property


    End Class

End Namespace
