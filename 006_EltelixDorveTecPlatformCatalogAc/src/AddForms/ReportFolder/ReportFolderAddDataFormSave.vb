Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ReportFolder
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ReportFolder
    
    ''' <summary>
    ''' Only catalog metadata is declared; saving is inherited from AddFormSave. The four strings
    ''' are the same as on ReportFolderAddDataForm and ReportFolderAddDataFormLoad, and a change
    ''' here needs the same change there.
    ''' </summary>
    <GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ReportFolderAddDataForm (Save)")>  _
    <DesignerAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))>  _
    Public NotInheritable Class ReportFolderAddDataFormSave
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of ReportFolderAddDataFormData)
        
        ''' <summary>
        ''' Each getter overrides a property of AddFormSave(Of ReportFolderAddDataFormData), so code
        ''' holding the base type reads these values through the overrides; every getter returns a
        ''' fixed literal, keeps no state and can be read any number of times in any order.
        ''' </summary>
        Public Overrides Readonly Property CatalogSpecName() As String
            Get
                Return "Report Folder Add Data Form"
            End Get
        End Property
        
        Public Overrides Readonly Property CatalogSpecDescription() As String
            Get
                ' Changing this literal alters only the declared description, while the data type
                ' used when saving still comes from the generic argument on the Inherits line.
                Return "Creates a folder on the report server"
            End Get
        End Property
        
        Public Overrides Readonly Property CatalogSpecRecordType() As String
            Get
                Return "Report Folder"
            End Get
        End Property
        
        Public Overrides Readonly Property CatalogSpecContextRecordType() As String
            Get
                ' An empty string is returned rather than Nothing, so a caller reading this
                ' property always receives a non-null String.
                Return ""
            End Get
        End Property
        
    End Class
    
End Namespace
