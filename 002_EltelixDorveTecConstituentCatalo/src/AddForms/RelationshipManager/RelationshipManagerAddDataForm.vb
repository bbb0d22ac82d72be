' Single-argument counterpart of the job-information activity, for adding a relationship manager
' to a constituent. It loads RelationshipManagerAddDataFormData through the web API client's
' LoadData using the provider and context record id. It copies the FUNDRAISERID argument onto the
' form data only when that argument has a bound expression. The catalog properties return the same
' fixed strings as the separate Load and Save activities for this form.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities

Namespace AddForms.RelationshipManager
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipManagerAddDataForm"), Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class RelationshipManagerAddDataForm
    Inherits AddForm(Of WebApiClient.AddForms.RelationshipManager.RelationshipManagerAddDataFormData)

    ''' <summary>
    ''' Nullable, so a bound expression may yield Nothing, which then clears fd.FUNDRAISERID instead
    ''' of leaving it as it was.
    ''' </summary>
    Public Property FUNDRAISERID As InArgument(Of Guid?)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.AddForms.RelationshipManager.RelationshipManagerAddDataFormData)
        If FUNDRAISERID.Expression IsNot Nothing Then
            fd.FUNDRAISERID = FUNDRAISERID.Get(context)
        End If
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.RelationshipManager.RelationshipManagerAddDataFormData
        ' Makes the same LoadData call as RelationshipManagerAddDataFormLoad and passes the
        ' provider and context record id through unchanged.
        Dim data As WebApiClient.AddForms.RelationshipManager.RelationshipManagerAddDataFormData = WebApiClient.AddForms.RelationshipManager.RelationshipManagerAddDataForm.LoadData(provider, contextRecordId)
        Return data
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Relationship Manager Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Add a relationship manager to a constituent"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship Manager"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
