#Region "Using directives"
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.WebAPI
#End Region

Namespace EditForms.BatchNumberingScheme
<System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner)),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchNumberingSchemeEditForm2 (Load)")>  _
Public NotInheritable Class BatchNumberingSchemeEditForm2Load
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data)
    
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub
    
    '''<summary>
    '''ExecuteDataFormLoad method
    '''</summary>
    Protected Overrides Function [ExecuteDataFormLoad](ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2Data
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2.LoadData(provider, recordId)
    End Function
    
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
