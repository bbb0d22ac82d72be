Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToIndividualEditForm3 (Save)"),  _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>  _
    Public NotInheritable Class RelationshipIndividualToIndividualEditForm3Save
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of RelationshipIndividualToIndividualEditForm3Data)
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Relationship Individual to Individual Edit Form 3"
                
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used for editing an individual to individual relationship record."
                
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Relationship"
                
            End Get
        End Property
        
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.pn" &  _
        "g", "RelationshipIndividualToIndividualEditForm3 (Load)"),  _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>  _
    Public NotInheritable Class RelationshipIndividualToIndividualEditForm3Load
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of RelationshipIndividualToIndividualEditForm3Data)
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As RelationshipIndividualToIndividualEditForm3Data
            Dim fd As RelationshipIndividualToIndividualEditForm3Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToIndividualEditForm3.LoadData(provider, recordId)
            Return fd
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Relationship Individual to Individual Edit Form 3"
                
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used for editing an individual to individual relationship record."
                
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Relationship"
                
            End Get
        End Property
        
    End Class
    
End Namespace
