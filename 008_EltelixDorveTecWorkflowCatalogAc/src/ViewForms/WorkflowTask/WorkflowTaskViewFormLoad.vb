' Loads the view form of a single workflow task as a workflow activity. ExecuteDataFormLoad is
' called by the ViewFormLoad base. It passes the service provider and record ID through to the
' WorkflowTaskViewForm client and returns the WorkflowTaskViewFormData unchanged, leaving the
' activity context unused. Constant strings provide the catalog name, description and record type.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.ViewForms.WorkflowTask

Namespace ViewForms.WorkflowTask

  ''' <summary>
  ''' Used for viewing a given Workflow Task
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "WorkflowTaskViewForm (Load)")> _
  <System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
  Public NotInheritable Class WorkflowTaskViewFormLoad
    Inherits ViewFormLoad(Of WorkflowTaskViewFormData)

#Region " Method Overrides "

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As WorkflowTaskViewFormData

      ' No conversion or check happens here: the ID received from the base goes to the client
      ' verbatim, and the client's data object comes back verbatim.
      Dim result As WorkflowTaskViewFormData = WebApiClient.ViewForms.WorkflowTask.WorkflowTaskViewForm.LoadData(provider, recordId)

      Return result

    End Function

#End Region

#Region " Properties "

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Task View Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Used for viewing a given Workflow Task"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Workflow Task"
      End Get
    End Property

#End Region

  End Class

End Namespace
