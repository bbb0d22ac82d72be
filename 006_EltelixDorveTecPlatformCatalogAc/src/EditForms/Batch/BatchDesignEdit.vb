' Exposes the batch design edit form to workflows as four activities that share one form data
' type, BatchDesignEditData. The load activity gets that data through the web service provider for
' a record ID. The assign-values activity copies bound workflow arguments onto an existing data
' object. The save activity adds nothing beyond catalog metadata, and the last class overrides
' both the load step and the assign step. Every class reports the same spec name, description and
' record type strings.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch

Namespace EditForms.Batch

    ''' <summary>
    ''' The save activity has no overrides except the three catalog strings, so any saving behaviour
    ''' comes from the EditFormSave base class, working on BatchDesignEditData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchDesignEdit (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class BatchDesignEditSave
        Inherits EditFormSave(Of BatchDesignEditData)
        ''' <summary>
        ''' The friendly name of the catalog spec
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' All four classes in this file return this same name, so a change made here alone
                ' would leave the activities reporting different names for one spec.
                Return "Batch Design Edit"
            End Get
        End Property
        ''' <summary>
        ''' Gets the description
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Data form to edit batch fields and defaults. Replaced by Batch Field Options Edit Form."
            End Get
        End Property
        ''' <summary>
        ''' Returns the CatalogItemType
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                ' The record type ties the spec to batch records, and it matches the value used by
                ' every class in the other batch edit form files.
                Return "Batch"
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchDesignEdit (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class BatchDesignEditLoad
        Inherits EditFormLoad(Of BatchDesignEditData)

        ''' <summary>
        ''' Hands the provider and record ID unchanged to the client's LoadData and returns its
        ''' BatchDesignEditData. The context argument is not used and nothing is checked here, so an
        ''' empty or unknown ID is left for LoadData to deal with.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BatchDesignEditData
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchDesignEdit.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The friendly name of the catalog spec
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Design Edit"
            End Get
        End Property
        ''' <summary>
        ''' Gets the description
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Data form to edit batch fields and defaults. Replaced by Batch Field Options Edit Form."
            End Get
        End Property
        ''' <summary>
        ''' Returns the CatalogItemType
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch"
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchDesignEdit (Assign Values)")> _
    Public NotInheritable Class BatchDesignEditAssignValues
        Inherits FormDataAssignValues(Of BatchDesignEditData)

        ''' <summary>
        ''' Each argument maps to the form data field of the same name, and BATCHFIELDS travels as
        ''' one string.
        ''' </summary>
        Public Property BATCHFIELDS As InArgument(Of String)
        ''' <summary>
        ''' Because the type is nullable, a bound expression that yields Nothing clears the field
        ''' instead of setting it to False.
        ''' </summary>
        Public Property CREATECUSTOMBATCH As InArgument(Of Boolean?)

        ''' <summary>
        ''' Copies only the arguments that have a bound expression, and a field whose argument is
        ''' unbound keeps whatever fd already held. For example, if only CREATECUSTOMBATCH is bound,
        ''' to True, then fd.CREATECUSTOMBATCH becomes True and fd.BATCHFIELDS stays as it was.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As BatchDesignEditData)
            If BATCHFIELDS.Expression IsNot Nothing Then fd.BATCHFIELDS = BATCHFIELDS.Get(context)
            If CREATECUSTOMBATCH.Expression IsNot Nothing Then fd.CREATECUSTOMBATCH = CREATECUSTOMBATCH.Get(context)

        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchDesignEdit")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class BatchDesignEdit
        Inherits EditForm(Of BatchDesignEditData)

        Public Property BATCHFIELDS As InArgument(Of String)
        Public Property CREATECUSTOMBATCH As InArgument(Of Boolean?)

        ''' <summary>
        ''' This is the same selective copy as in BatchDesignEditAssignValues, so when a field is
        ''' added, both classes need a matching argument and assignment line.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As BatchDesignEditData)
            If BATCHFIELDS.Expression IsNot Nothing Then fd.BATCHFIELDS = BATCHFIELDS.Get(context)
            If CREATECUSTOMBATCH.Expression IsNot Nothing Then fd.CREATECUSTOMBATCH = CREATECUSTOMBATCH.Get(context)

        End Sub

        ''' <summary>
        ''' Identical to the load activity's override, so the combined activity reads its data from
        ''' the same client call.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BatchDesignEditData
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchDesignEdit.LoadData(provider, recordId)
        End Function
        ''' <summary>
        ''' The friendly name of the catalog spec
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Design Edit"
            End Get
        End Property
        ''' <summary>
        ''' Gets the description
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Data form to edit batch fields and defaults. Replaced by Batch Field Options Edit Form."
            End Get
        End Property
        ''' <summary>
        ''' Returns the CatalogItemType
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch"
            End Get
        End Property
    End Class
End Namespace
