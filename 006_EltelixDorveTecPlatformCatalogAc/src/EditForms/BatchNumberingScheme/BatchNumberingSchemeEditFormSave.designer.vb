Namespace EditForms.BatchNumberingScheme

''' <summary>
''' A class to represent the 'BatchNumberingSchemeEditForm (Save)' activity
''' for use in custom workflows.
''' </summary>
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(
    GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
    "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
    "BatchNumberingSchemeEditForm (Save)")>  _
<Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>  _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class BatchNumberingSchemeEditFormSave
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData)
    
    ''' <summary>
    ''' Gets the public activity name of this class.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Numbering Scheme Edit Form"
        End Get
    End Property
    
    ''' <summary>
    ''' Gets the public description of this class.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform template for editing a batch numbering scheme."
        End Get
    End Property
    
    ''' <summary>
    ''' Gets the public specification record type name of this class.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch Numbering Scheme"
        End Get
    End Property
    
End Class
End Namespace
