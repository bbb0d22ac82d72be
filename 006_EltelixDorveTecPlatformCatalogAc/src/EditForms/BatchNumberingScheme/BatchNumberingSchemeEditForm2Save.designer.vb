#Region "Using directives"
Imports System
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Runtime.CompilerServices
#End Region

Namespace EditForms.BatchNumberingScheme
<System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner)),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchNumberingSchemeEditForm2 (Save)")>  _
Public NotInheritable Class BatchNumberingSchemeEditForm2Save
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data)
    
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub
    
    '''<summary>
    '''CatalogSpecName property
    '''</summary>
    Public Overrides ReadOnly Property [CatalogSpecName]() As String
        Get
            Return "Batch Numbering Scheme Edit Form 2"
        End Get
    End Property
    
    '''<summary>
    '''CatalogSpecDescription property
    '''</summary>
    Public Overrides ReadOnly Property [CatalogSpecDescription]() As String
        Get
            Return "Edit dataform template for editing a batch numbering scheme."
        End Get
    End Property
    
    '''<summary>
    '''CatalogSpecRecordType property
    '''</summary>
    Public Overrides ReadOnly Property [CatalogSpecRecordType]() As String
        Get
            Return "Batch Numbering Scheme"
        End Get
    End Property
    
End Class

End Namespace
