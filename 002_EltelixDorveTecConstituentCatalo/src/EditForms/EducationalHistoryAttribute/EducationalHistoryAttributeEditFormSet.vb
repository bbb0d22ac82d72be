' Defines a load activity and a save activity for educational history attribute edit form data.
' The load activity fetches the data for a record ID through the web API client's LoadData. The
' save activity adds no members beyond the same three catalog strings, so all of its saving comes
' from its base class. Neither declares input arguments or copies values onto the data.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports BBW = Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistoryAttribute
Namespace EditForms.EducationalHistoryAttribute

''' <summary>
''' Load-only activity that returns the form data and declares no arguments of its own, unlike the
''' educational history edit form activity.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "EducationalHistoryAttributeEditForm (Load)"), _
Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
Public NotInheritable Class EducationalHistoryAttributeEditFormLoad
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistoryAttribute.EducationalHistoryAttributeEditFormData)
    ''' <summary>
    ''' Returns LoadData's result for the record ID unchanged. The context is not read.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As EducationalHistoryAttributeEditFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistoryAttribute.EducationalHistoryAttributeEditForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' These three strings match those of the save activity below word for word, so a change to one
    ''' should be made to both to keep them describing the same form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Educational History Attribute Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Data form for editing an educational history attributes."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Educational History Attribute"
        End Get
    End Property
End Class

''' <summary>
''' Declares nothing but the catalog strings, so every save step, including which data it writes and
''' how, is inherited from EditFormSave for this form data type.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationalHistoryAttributeEditForm (Save)"), _
Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
Public NotInheritable Class EducationalHistoryAttributeEditFormSave
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistoryAttribute.EducationalHistoryAttributeEditFormData)

    ''' <summary>
    ''' Returns constant text identical to the load activity's name, description and record type.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Educational History Attribute Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Data form for editing an educational history attributes."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Educational History Attribute"
        End Get
    End Property
End Class

End Namespace
