' A load-only workflow activity for a group-to-individual relationship record. Given a web service
' provider and record ID, it returns that record's form data. Its catalog strings name the
' group-to-individual edit form and the Relationship record type.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship

<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipGroupToIndividualEditForm (Load)")> _
Public NotInheritable Class RelationshipGroupToIndividualEditFormLoad
    Inherits EditFormLoad(Of RelationshipGroupToIndividualEditFormData)


    ''' <summary>
    ''' Passes the provider and record ID straight to the group-to-individual client LoadData and
    ''' returns its result untouched; the context is not read.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As RelationshipGroupToIndividualEditFormData
        Dim data As RelationshipGroupToIndividualEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToIndividualEditForm.LoadData(provider, recordId)

        Return data
    End Function

    ''' <summary>
    ''' The description here is worded differently from the group-to-group one and matches the save
    ''' activity for this same form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Relationship Group to Individual Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used for editing constituent group to individual relationship record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship"
        End Get
    End Property

End Class
End Namespace
