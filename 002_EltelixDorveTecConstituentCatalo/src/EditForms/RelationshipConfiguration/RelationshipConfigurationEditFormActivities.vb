' Exposes the relationship type configuration edit form to workflows as two activities, one for
' saving and one for loading. Both work on RelationshipConfigurationEditFormData. Unlike the
' corporate settings form, no activity in this file copies workflow arguments into that data.
#Region "Usings"

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler

#End Region

Namespace EditForms.RelationshipConfiguration

#Region " Edit Form Save "

''' <summary>
''' All save behavior comes from EditFormSave. This class only fixes the data type and describes the
''' form in the catalog.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipConfigurationEditForm (Save)")> _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Global.System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
Public NotInheritable Class RelationshipConfigurationEditFormSave
    Inherits EditFormSave(Of RelationshipConfigurationEditFormData)

#Region " CatalogSpec "

    ''' <summary>
    ''' The name and description differ from the corporate form, while the record type below is the
    ''' same shared value.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Relationship Configuration Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is used to edit a relationship type with configuration options."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship Configuration"
        End Get
    End Property

#End Region

End Class

#End Region

#Region " Edit Form Load "

''' <summary>
''' The load activity, paired with the EditFormLoad designer and a load-specific toolbox icon.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipConfigurationEditForm (Load)")> _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<Global.System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
Public NotInheritable Class RelationshipConfigurationEditFormLoad
    Inherits EditFormLoad(Of RelationshipConfigurationEditFormData)

#Region " DataFormLoad "

    ''' <summary>
    ''' Calls the shared LoadData on the fully qualified web API client class and returns its result
    ''' unchanged. The record ID string passes straight through.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As RelationshipConfigurationEditFormData
        ' Running data form load code.
        Dim retval As RelationshipConfigurationEditFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration.RelationshipConfigurationEditForm.LoadData(provider, recordId)
        Return retval
    End Function

#End Region

#Region " CatalogSpec "

    ''' <summary>
    ''' These match the save activity above, so both activities report the same catalog entry.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Relationship Configuration Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is used to edit a relationship type with configuration options."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship Configuration"
        End Get
    End Property

#End Region

End Class

#End Region

End Namespace
