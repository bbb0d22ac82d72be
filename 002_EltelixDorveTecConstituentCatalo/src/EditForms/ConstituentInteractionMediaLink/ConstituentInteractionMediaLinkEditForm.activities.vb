' Provides the load and save workflow activities for the constituent interaction media link edit
' form, both typed on the same form data class. The load activity fetches form data for a record
' ID through the web API client. The save activity overrides only the catalog metadata properties.
' Both return identical name, description and record type strings, so they describe the same spec.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionMediaLink
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentInteractionMediaLink
''' <summary>
''' This is the load half of the pair. Apart from its metadata, its only behaviour is the
''' ExecuteDataFormLoad override.
''' </summary>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner)), _
System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0"), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
    "ConstituentInteractionMediaLinkEditForm (Load)")> _
Public NotInheritable Class ConstituentInteractionMediaLinkEditFormLoad
    Inherits EditFormLoad(Of ConstituentInteractionMediaLinkEditFormData)

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Interaction Media Link Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is for editing a given constituent interaction media link."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Constituent Interaction Media Link"
        End Get
    End Property

    ''' <summary>
    ''' Passes the provider and record ID straight to the web API client's LoadData and returns the
    ''' result. The context argument is unused.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, _
        ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) _
        As ConstituentInteractionMediaLinkEditFormData

        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionMediaLink.ConstituentInteractionMediaLinkEditForm.LoadData(provider, recordId)
    End Function

End Class

''' <summary>
''' This is the save half of the pair. It overrides nothing but the catalog metadata, so any save
''' behaviour comes from EditFormSave.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"), _
System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner)), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "ConstituentInteractionMediaLinkEditForm (Save)")> _
Public NotInheritable Class ConstituentInteractionMediaLinkEditFormSave
    Inherits EditFormSave(Of ConstituentInteractionMediaLinkEditFormData)

    ''' <summary>
    ''' These strings repeat those of the load activity, so both activities carry the same spec
    ''' name, description and record type.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Interaction Media Link Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is for editing a given constituent interaction media link."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Constituent Interaction Media Link"
        End Get
    End Property

End Class
End Namespace
