' Workflow activity that loads ConstituentBatchRowEditForm9Data for one record through the web API
' client, and labels itself with fixed catalog name, description and record type strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow

Namespace EditForms.ConstituentBatchRow

  ''' <summary>
  ''' The load activity for the "ConstituentBatchRowEditForm9" data form.
  ''' </summary>
  ''' <remarks>
  ''' This class can be customized.
  ''' </remarks>
  <ComponentModel.Designer(GetType(EditFormLoadDesigner))>
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentBatchRowEditForm9 (Load)")>
  <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
  Public NotInheritable Class ConstituentBatchRowEditForm9Load
    Inherits EditFormLoad(Of ConstituentBatchRowEditForm9Data)

    ''' <summary>
    ''' Does no work of its own: the provider and record id go unchanged to the client's shared
    ''' LoadData, and whatever that returns, or throws, reaches the caller as is.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentBatchRowEditForm9Data
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm9.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' Same constant as the Save activity's name for this form; each class hard-codes its own copy,
    ''' so edit both together.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Batch Row Edit Form 9"
      End Get
    End Property

    ''' <summary>
    ''' Constant description, repeated word for word in the Save activity.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Edit Dataform for Constituent batch records."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Batch Row"
      End Get
    End Property

  End Class

End Namespace
