' A load-only workflow activity for a group-to-group relationship record. Given a web service
' provider and record ID, it returns the record's form data object. It reports the same catalog
' name, description and record type as the edit and save activities for that form.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship

<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipGroupToGroupEditForm (Load)")> _
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class RelationshipGroupToGroupEditFormLoad
    Inherits EditFormLoad(Of RelationshipGroupToGroupEditFormData)


    ''' <summary>
    ''' Delegates entirely to LoadData. The context argument goes unused, and the activity adds no
    ''' checks of its own on the record ID or the returned object.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As RelationshipGroupToGroupEditFormData
        Dim data As RelationshipGroupToGroupEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToGroupEditForm.LoadData(provider, recordId)

        Return data
    End Function

    ''' <summary>
    ''' Fixed strings identifying the catalog spec this activity belongs to.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Relationship Group to Group Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used for editing a constituent group to constituent group relationship record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship"
        End Get
    End Property

End Class
End Namespace
