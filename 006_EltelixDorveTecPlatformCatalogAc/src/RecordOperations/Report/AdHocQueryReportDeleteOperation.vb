' Exposes the web API client's ad-hoc query report delete operation as a workflow activity. Each
' run reads the RecordId argument from the workflow context and gives it, with the web service
' provider, to ExecuteOperation. The other members return fixed catalog text and the value of a
' Shared operation id field.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace RecordOperations.Report

  ''' <summary>
  ''' Uses RecordOperationDesigner, with this operation's Execute name in the toolbox.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AdHocQueryReportDelete (Execute)")>
  Public NotInheritable Class AdHocQueryReportDeleteOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared by every instance; RecordOperationId returns it.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    ''' <summary>
    ''' The id read from the context reaches the delete call unchanged; this method neither
    ''' validates nor confirms it.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim operationRecordId As String = RecordId.Get(context)

      Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.Report.AdHocQueryReportDelete.ExecuteOperation(provider, operationRecordId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Ad-hoc Query Report: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Deletes the specified ad-hoc query report"
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
      Get
        Return _recordOperationId
      End Get
    End Property

  End Class

End Namespace
