' Load-only workflow activity for the constituent interaction attribute add form, built like the
' attachment Load activity: ExecuteDataFormLoad passes the web service provider and context record
' ID to the attribute form's LoadData in the web API client and returns its
' ConstituentInteractionAttributeAddDataFormData unchanged. The remaining members are fixed
' catalog strings describing the form.
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentInteractionAttribute
<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentInteractionAttributeAddDataForm (Load)")> _
<Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class ConstituentInteractionAttributeAddDataFormLoad
    Inherits AddFormLoad(Of ConstituentInteractionAttributeAddDataFormData)

    ''' <summary>
    ''' The context argument goes unused; any failure or empty result comes straight from LoadData.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad( _
        ByVal context As CodeActivityContext, _
        ByVal provider As DorveTecWebServiceProvider, _
        ByVal contextRecordId As String) As ConstituentInteractionAttributeAddDataFormData

        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeAddDataForm.LoadData(provider, contextRecordId)

    End Function

    ''' <summary>
    ''' These strings match those of ConstituentInteractionAttributeAddDataFormSave, which describes
    ''' the same form, so keep the two classes in step when editing either one.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Interaction Attribute Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Data form for adding a constituent interaction attribute."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Interaction Attribute"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent Interaction"
        End Get
    End Property

End Class
End Namespace
