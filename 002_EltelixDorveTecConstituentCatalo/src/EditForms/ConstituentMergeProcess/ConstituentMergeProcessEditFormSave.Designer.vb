Namespace EditForms.ConstituentMergeProcess
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.System.ComponentModel.DesignerAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner)),  _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergeProcessEditForm (Save)"),  _
     Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1726")>  _
    Public NotInheritable Class ConstituentMergeProcessEditFormSave
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergeProcessEditFormData)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Overrides ReadOnly Property CatalogSpecName() As String
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return "Constituent Merge Process Edit Form"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return "This dataform is used to edit a constituent merge process parameter set."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Get
                Return "Constituent Merge Process"
            End Get
        End Property
    End Class
End Namespace
