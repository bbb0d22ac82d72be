' Two workflow activities expose the Constituent Update Batch Template edit form to workflow
' designers: one saves a ConstituentUpdateBatchTemplateEditFormData record and one loads it. Each
' passes that data type to its generic base class and reports the same catalog spec name,
' description and record type. Only the load activity adds behavior of its own: it hands the web
' service provider and record id to the client form's LoadData and returns the result.
Imports System.ComponentModel
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent

Namespace EditForms.Constituent
    ''' <summary>
    ''' The toolbox entry pairs an embedded image resource name with the label shown for this
    ''' activity; the Load class below uses a different image and a "(Load)" label.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchTemplateEditForm (Save)")>
    <Designer(GetType(EditFormSaveDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentUpdateBatchTemplateEditFormSave
        Inherits EditFormSave(Of ConstituentUpdateBatchTemplateEditFormData)

        <DebuggerNonUserCode()>
        Public Sub New()
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' This is the same string as the Load activity's CatalogSpecName, so both
                ' activities name one spec.
                Return "Constituent Update Batch Template Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit dataform template for Constituent Update Batch Template."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentUpdateBatchTemplateEditForm (Load)")>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class ConstituentUpdateBatchTemplateEditFormLoad
        Inherits EditFormLoad(Of ConstituentUpdateBatchTemplateEditFormData)

        <DebuggerNonUserCode()>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The base class calls this override to fetch the form data; the context argument is not
        ''' used, and the provider and recordId are forwarded unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Update Batch Template Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit dataform template for Constituent Update Batch Template."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' Record type "Constituent" is the same as the Save activity's value.
                Return "Constituent"
            End Get
        End Property
    End Class
End Namespace
