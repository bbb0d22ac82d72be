' Load-only workflow activity for the same attachment add form: it has no input arguments and
' nothing to copy onto the form data. Its one piece of behaviour is ExecuteDataFormLoad, which
' makes the same LoadData call as ConstituentInteractionAttachmentAddForm. Its catalog properties
' repeat that class's text exactly, so a change to the form's name, description or record types
' has to be made in both places to keep them matching.
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttachment
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentInteractionAttachment
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentInteractionAttachmentAddForm (Load)")> _
<Designer(GetType(AddFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.4.02.0")> _
Public NotInheritable Class ConstituentInteractionAttachmentAddFormLoad
    Inherits AddFormLoad(Of ConstituentInteractionAttachmentAddFormData)

    ''' <summary>
    ''' Returns whatever LoadData returns for the provider and context record ID, with no checks or
    ''' changes; the context argument is not read.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad( _
        ByVal context As CodeActivityContext, _
        ByVal provider As DorveTecWebServiceProvider, _
        ByVal contextRecordId As String) As ConstituentInteractionAttachmentAddFormData

        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttachment.ConstituentInteractionAttachmentAddForm.LoadData(provider, contextRecordId)

    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Interaction Attachment Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to add an constituent interaction attachment."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Interaction Attachment"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent Interaction"
        End Get
    End Property

End Class
End Namespace
