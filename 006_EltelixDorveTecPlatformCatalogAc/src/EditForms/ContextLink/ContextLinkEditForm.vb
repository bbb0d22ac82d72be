Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ContextLink

Namespace EditForms.ContextLink

''' <summary>
''' Save step for the context link edit form. Its three spec properties return the same strings as
''' the Load and combined classes below, so all of them point at one catalog spec. Change the
''' strings together.
''' </summary>
<ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormSaveDesigner)), _
 CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
 Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ContextLinkEditForm (Save)")> _
Public NotInheritable Class ContextLinkEditFormSave
    Inherits Workflow.CatalogActivities.EditFormSave(Of ContextLinkEditFormData)

    ''' <summary>
    ''' Creates a new instance.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The name of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' This name, together with the description and record type, ties the activity to its
            ' catalog spec. Keep it identical in the Load and combined classes.
            Return "Context Link Edit Form"
        End Get
    End Property

    ''' <summary>
    ''' The description of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edits the given context link definition."
        End Get
    End Property

    ''' <summary>
    ''' The record type that the catalog spec acts upon.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Context Link"
        End Get
    End Property

End Class

''' <summary>
''' Load step. It fetches the context link record by id and returns it as ContextLinkEditFormData,
''' which later steps can fill in and save.
''' </summary>
<ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormLoadDesigner)), _
 CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
 Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ContextLinkEditForm (Load)")> _
Public NotInheritable Class ContextLinkEditFormLoad
    Inherits Workflow.CatalogActivities.EditFormLoad(Of ContextLinkEditFormData)

    ''' <summary>
    ''' Creates a new instance.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The data form load operation.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext,
        provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
        recordId As String) As ContextLinkEditFormData

        ' The call is fully qualified with Global because this namespace declares its own
        ' ContextLinkEditForm, and a bare name would find that class instead of the web API
        ' client. The provider and recordId are passed through unchanged.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ContextLink.ContextLinkEditForm.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' The name of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Context Link Edit Form"
        End Get
    End Property

    ''' <summary>
    ''' The description of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edits the given context link definition."
        End Get
    End Property

    ''' <summary>
    ''' The record type that the catalog spec acts upon.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Context Link"
        End Get
    End Property

End Class

''' <summary>
''' Assign Values step. It copies bound inputs onto form data supplied by the base class and does no
''' load or save call of its own.
''' </summary>
<Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
                                                "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ContextLinkEditForm (Assign Values)"), _
 CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ContextLinkEditFormAssignValues
    Inherits Workflow.CatalogActivities.FormDataAssignValues(Of ContextLinkEditFormData)

    ''' <summary>
    ''' Creates a new instance.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The context link definition as an XML string. It is handed on as text and is not parsed
    ''' here.
    ''' </summary>
    Public Property CONTEXTLINKXML As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' Assign the activity input values to the form data.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ContextLinkEditFormData)
        ' The value is copied only when an expression is bound, so an unbound argument keeps the
        ' loaded value. A bound expression that yields Nothing still overwrites the field with
        ' Nothing. The property must hold an InArgument object, because its Expression is read
        ' without a check.
        If Me.CONTEXTLINKXML.Expression IsNot Nothing Then fd.CONTEXTLINKXML = Me.CONTEXTLINKXML.Get(context)
    End Sub

End Class

''' <summary>
''' Combined activity. Its assign and load overrides match the separate Assign Values and Load
''' classes line for line, so edit them together.
''' </summary>
<ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormDesigner)), _
 CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
 Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ContextLinkEditForm")> _
Public NotInheritable Class ContextLinkEditForm
    Inherits Workflow.CatalogActivities.EditForm(Of ContextLinkEditFormData)

    ''' <summary>
    ''' Creates a new instance.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Property CONTEXTLINKXML As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' Assign the activity input values to the form data.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ContextLinkEditFormData)
        If Me.CONTEXTLINKXML.Expression IsNot Nothing Then fd.CONTEXTLINKXML = Me.CONTEXTLINKXML.Get(context)
    End Sub

    ''' <summary>
    ''' The data form load operation.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext,
        provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,
        recordId As String) As ContextLinkEditFormData

        ' Global is required here too. Inside this class, the bare name ContextLinkEditForm would
        ' mean the activity class itself.
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ContextLink.ContextLinkEditForm.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' The name of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Context Link Edit Form"
        End Get
    End Property

    ''' <summary>
    ''' The description of the catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edits the given context link definition."
        End Get
    End Property

    ''' <summary>
    ''' The record type that the catalog spec acts upon.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Context Link"
        End Get
    End Property

End Class

End Namespace
