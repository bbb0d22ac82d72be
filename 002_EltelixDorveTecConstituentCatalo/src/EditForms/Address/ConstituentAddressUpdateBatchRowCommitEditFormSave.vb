Namespace EditForms.Address
''' <summary>
''' ConstituentAddressUpdateBatchRowCommitEditFormSave adds only catalog metadata to EditFormSave,
''' over the same data type the Load activity fetches. It declares no inputs and overrides no load
''' or assign step, so its save behavior is whatever EditFormSave provides. Its toolbox label ends
''' in "(Save)" and it uses EditFormSaveDesigner.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAddressUpdateBatchRowCommitEditForm (Save)")> _
<Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
Public NotInheritable Class ConstituentAddressUpdateBatchRowCommitEditFormSave
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentAddressUpdateBatchRowCommitEditFormData)

    ''' <summary>
    ''' Same name, description and record type as the Load activity. Change both together.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Address Update Batch Row Commit Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            ' Returned as a fixed literal on every call; no record data feeds it.
            Return "Updates an address record in the system from a given batch."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Address"
        End Get
    End Property

End Class
End Namespace
