' Save step for the report snapshot add form, typed on the snapshot form data it works with. It
' declares no inputs or methods of its own. It only overrides the catalog spec properties with
' fixed strings that describe the form.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ReportSnapshot
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ReportSnapshot
    
    <GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ReportSnapshotAddForm (Save)")>  _
    <DesignerAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))>  _
    Public NotInheritable Class ReportSnapshotAddFormSave
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of ReportSnapshotAddFormData)
        
        Public Overrides Readonly Property CatalogSpecName() As String
            Get
                Return "Report Snapshot Add Form"
            End Get
        End Property
        
        Public Overrides Readonly Property CatalogSpecDescription() As String
            Get
                Return "Adds a new report snapshot record."
            End Get
        End Property
        
        Public Overrides Readonly Property CatalogSpecRecordType() As String
            Get
                Return "Report Snapshot"
            End Get
        End Property
        
        Public Overrides Readonly Property CatalogSpecContextRecordType() As String
            Get
                ' Unlike the queue and report folder forms, this form names a context record type,
                ' Report.
                Return "Report"
            End Get
        End Property
        
    End Class
    
End Namespace
