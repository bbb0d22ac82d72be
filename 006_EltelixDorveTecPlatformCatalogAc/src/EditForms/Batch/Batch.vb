' Four workflow activities around the batch form data: one saves, one loads a record, one fills
' the single CONTEXTID field, and one combines loading with filling. The save, load and combined
' classes report the same spec name, description and record type, while the assign-only class
' reports none. Loading always goes through the web API client's Batch.LoadData with the provider
' and record ID, and the context is not read. Splitting the steps lets each be placed in a
' workflow as its own activity.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch

Namespace EditForms.Batch

  ''' <summary>
  ''' This class overrides nothing but the spec metadata, so what gets saved and how is left to
  ''' EditFormSave.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "Batch (Save)")> _
  <Designer(GetType(EditFormSaveDesigner))> _
  Public NotInheritable Class BatchSave
    Inherits EditFormSave(Of BatchData)

#Region " CodeGen "
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Shows the Batch Dialog"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Batch"
      End Get
    End Property

#End Region

  End Class

  ''' <summary>
  ''' This activity uses the load designer and a different toolbox icon from the save activity. It
  ''' overrides only the load step.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "Batch (Load)")> _
  <Designer(GetType(EditFormLoadDesigner))> _
  Public NotInheritable Class BatchLoad
    Inherits EditFormLoad(Of BatchData)

    'Function that is called when the form data needs to be loaded back into the form.
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As BatchData
      ' The Global prefix is needed because the activity class Batch declared in this namespace
      ' hides the client class of the same short name.
      Dim returnValue As BatchData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.Batch.LoadData(provider, recordId)

      Return returnValue
    End Function

#Region " CodeGen "
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Shows the Batch Dialog"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Batch"
      End Get
    End Property

#End Region

  End Class

  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "Batch (Assign Values)")> _
  Public NotInheritable Class BatchAssignValues
    Inherits FormDataAssignValues(Of BatchData)

    ''' <summary>
    ''' The argument is nullable so a bound expression can set the context ID to Nothing.
    ''' </summary>
    Public Property CONTEXTID() As InArgument(Of Guid?)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BatchData)
      ' The argument is read only when it is bound. An unbound CONTEXTID leaves fd's current
      ' value, while one bound to Nothing clears it.
      If Nothing IsNot Me.CONTEXTID.Expression Then
        fd.CONTEXTID = Me.CONTEXTID.Get(context)
      End If
    End Sub

  End Class

  ''' <summary>
  ''' This combined activity overrides both the field copy and the load, unlike the three classes
  ''' above, which each override at most one of them.
  ''' </summary>
  <Designer(GetType(EditFormDesigner)),
   CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "Batch")> _
  Public NotInheritable Class Batch
    Inherits EditForm(Of BatchData)

    Public Property CONTEXTID() As InArgument(Of Guid?)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BatchData)
      If Nothing IsNot Me.CONTEXTID.Expression Then
        fd.CONTEXTID = Me.CONTEXTID.Get(context)
      End If
    End Sub

    'Function that is called when the form data needs to be loaded back into the form.
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As BatchData
      ' Whatever LoadData returns for recordId is handed straight back to the base class without
      ' checks, so a Nothing result passes through unchanged.
      Dim returnValue As BatchData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.Batch.LoadData(provider, recordId)

      Return returnValue
    End Function

#Region " Codegen "
    ''' <summary>
    ''' These strings match the save and load activities, so all three report the same spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Shows the Batch Dialog"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Batch"
      End Get
    End Property

#End Region ' Codegen

  End Class

End Namespace
