' Defines the load and save workflow activities for the batch design edit form, both typed on
' BatchDesignEditFormData through the webApiClientBatchDesign alias. The Load class gets data for
' a record id from the BatchDesign web API client. The Save class supplies only catalog text and
' inherits its save step from EditFormSave. No assign-values activity is defined here, so the
' arguments cannot be set through an activity in this set.
Option Explicit On
Option Strict On

Imports System.CodeDom.Compiler
Imports System.Activities
Imports atv = System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports webApiClient = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms
Imports webApiClientBatchDesign = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign
Imports System.ComponentModel

Namespace EditForms.BatchDesign
'-----------------------------------------------------------------------------
' <docgroup Batch Design Edit Form>
' <doc>
' <summary>
' Edit dataform template for adding Batch Templates.
' </summary>
' <remarks>
' This dataform descriptor dataform is used to add a new Batch Template.
' </remarks>
' </doc>
' <hidden>
' <RecordType>Batch Design</RecordType>
' </hidden>
'-----------------------------------------------------------------------------
<GeneratedCode("BBMetalWeb", "2010.4.02.0"), Designer(GetType(EditFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchDesignEditForm (Load)")> _
Public NotInheritable Class BatchDesignEditFormLoad
    Inherits EditFormLoad(Of webApiClientBatchDesign.BatchDesignEditFormData)

    ''' <summary>
    ''' Returns the result of BatchDesignEditForm.LoadData for provider and recordId, with no
    ''' changes made here.
    ''' </summary>
    Protected Overloads Overrides _
        Function ExecuteDataFormLoad( _
            ByVal context As atv.CodeActivityContext _
            , ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String _
        ) As webApiClientBatchDesign.BatchDesignEditFormData
        Return webApiClientBatchDesign.BatchDesignEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Design Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform template for adding Batch Templates"
        End Get
    End Property

    ''' <summary>
    ''' The record type is Batch Design, not Batch, so these activities are catalogued under a
    ''' different record type than the batch forms.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch Design"
        End Get
    End Property
End Class

''' <private />	
<GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(EditFormSaveDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchDesignEditForm (Save)")> _
Public NotInheritable Class BatchDesignEditFormSave
    Inherits EditFormSave(Of webApiClientBatchDesign.BatchDesignEditFormData)

    ''' <summary>
    ''' The Save class has no members besides these constants. They carry the same values as the
    ''' Load class, so the two activities report one catalog name, description and record type.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Design Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform template for adding Batch Templates"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch Design"
        End Get
    End Property
End Class

End Namespace
