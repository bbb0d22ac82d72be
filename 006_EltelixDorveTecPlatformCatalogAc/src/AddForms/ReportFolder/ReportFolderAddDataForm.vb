' Add-form activity for a report folder, taking a folder name, parent path and description as
' optional workflow inputs. AssignValuesToFormData copies each input into the form data only when
' an expression is bound to it, so unbound inputs never overwrite existing values.
' ExecuteDataFormLoad gets the initial form data from the web API client using only the provider.
' The catalog spec properties return fixed strings: the description speaks of creating a folder on
' the report server, and the context record type is empty.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ReportFolder
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ReportFolder
    
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ReportFolderAddDataForm")>  _
    <GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
    <DesignerAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))>  _
    Public NotInheritable Class ReportFolderAddDataForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of ReportFolderAddDataFormData)
        
        Public Property FOLDERNAME As InArgument(Of String)
        
        Public Property PARENTPATH As InArgument(Of String)
        
        Public Property DESCRIPTION As InArgument(Of String)
        
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ReportFolderAddDataFormData)
            ' Reused for all three arguments. Testing it before calling Get keeps unbound
            ' arguments from replacing existing form data values.
            Dim activityValue as System.Activities.Activity = Nothing
            
            activityValue = FOLDERNAME.Expression
            If (activityValue IsNot Nothing) Then
                fd.FOLDERNAME = FOLDERNAME.Get(context)
            End If
            
            activityValue = PARENTPATH.Expression
            If (activityValue IsNot Nothing) Then
                ' Example: binding PARENTPATH to an expression that yields Nothing sets
                ' fd.PARENTPATH to Nothing, while leaving PARENTPATH unbound keeps its earlier
                ' value.
                fd.PARENTPATH = PARENTPATH.Get(context)
            End If
            
            activityValue = DESCRIPTION.Expression
            If (activityValue IsNot Nothing) Then
                fd.DESCRIPTION = DESCRIPTION.Get(context)
            End If
            
        End Sub
        
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ReportFolderAddDataFormData
            
            ' The context and contextRecordId parameters are not used, which is consistent with
            ' the empty context record type.
            Dim fd As ReportFolderAddDataFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ReportFolder.ReportFolderAddDataForm.LoadData(provider)
            
            Return fd
        End Function
        
        Public Overrides Readonly Property CatalogSpecName() As String
            Get
                Return "Report Folder Add Data Form"
            End Get
        End Property
        
        Public Overrides Readonly Property CatalogSpecDescription() As String
            Get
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
                Return ""
            End Get
        End Property
        
    End Class
    
End Namespace
