' Activities for the batch commit process parameter form: one saves, one loads a record through
' the web API client, and one copies seven commit options from bound workflow arguments into the
' form data. No class here combines loading with filling, so they remain separate activities. The
' save and load activities report the same spec name, description and record type.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch

Namespace EditForms.Batch

  ''' <summary>
  ''' The save activity adds only metadata; the saving itself is left to EditFormSave.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchCommitProcessParameterEditForm (Save)")> _
  <Designer(GetType(EditFormSaveDesigner))> _
  Public NotInheritable Class BatchCommitProcessParameterEditFormSave
    Inherits EditFormSave(Of BatchCommitProcessParameterEditFormData)

#Region " CodeGen "
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch Commit Process Parameter Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This form is for editing batch commit process parameters."
      End Get
    End Property

    ''' <summary>
    ''' The record type is Batch, the same as the batch form, while the name and description differ
    ''' from it.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Batch"
      End Get
    End Property

#End Region

  End Class

  ''' <summary>
  ''' The load activity has its own designer and toolbox icon, and it overrides only the load step.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchCommitProcessParameterEditForm (Load)")> _
  <Designer(GetType(EditFormLoadDesigner))> _
  Public NotInheritable Class BatchCommitProcessParameterEditFormLoad
    Inherits EditFormLoad(Of BatchCommitProcessParameterEditFormData)

    'Function that is called when the form data needs to be loaded back into the form.
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As BatchCommitProcessParameterEditFormData
      ' The activity class of the same name in this namespace would capture the short name,
      ' so the client class is named in full.
      Dim returnValue As BatchCommitProcessParameterEditFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm.LoadData(provider, recordId)

      ' The data is returned exactly as LoadData gave it, so a later assign step can overwrite
      ' single fields and keep the rest.
      Return returnValue
    End Function

#Region " CodeGen "
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch Commit Process Parameter Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This form is for editing batch commit process parameters."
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
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchCommitProcessParameterEditForm (Assign Values)")> _
  Public NotInheritable Class BatchCommitProcessParameterEditFormAssignValues
    Inherits FormDataAssignValues(Of BatchCommitProcessParameterEditFormData)

    ''' <summary>
    ''' The options are nullable Booleans, so a bound expression can set a choice to Nothing instead
    ''' of being forced to True or False.
    ''' </summary>
    Public Property CREATEOUTPUTIDSET() As InArgument(Of Boolean?)
    ''' <summary>
    ''' The name fields are plain strings. Nothing here ties OUTPUTIDSETNAME to CREATEOUTPUTIDSET or
    ''' EXCEPTIONBATCHNAME to CREATEEXCEPTIONBATCH, so any such pairing is not checked by this
    ''' class.
    ''' </summary>
    Public Property OUTPUTIDSETNAME() As InArgument(Of String)
    Public Property OVERWRITEOUTPUTIDSET() As InArgument(Of Boolean?)
    Public Property CREATEEXCEPTIONBATCH() As InArgument(Of Boolean?)
    Public Property EXCEPTIONBATCHNAME() As InArgument(Of String)
    Public Property PURGEBATCH() As InArgument(Of Boolean?)
    Public Property CREATECONTROLREPORT() As InArgument(Of Boolean?)

    ''' <summary>
    ''' Each of the seven fields is copied on its own, in declaration order, and only when its
    ''' argument has an expression. For example, binding only PURGEBATCH to True and
    ''' CREATECONTROLREPORT to False writes those two fields and leaves the other five as they were.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As BatchCommitProcessParameterEditFormData)
      ' An argument bound to an expression that yields Nothing still writes Nothing here, clearing
      ' the option. Only an unbound argument is skipped.
      If Nothing IsNot Me.CREATEOUTPUTIDSET.Expression Then
        fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
      End If
      If Nothing IsNot Me.OUTPUTIDSETNAME.Expression Then
        fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
      End If
      If Nothing IsNot Me.OVERWRITEOUTPUTIDSET.Expression Then
        fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
      End If
      If Nothing IsNot Me.CREATEEXCEPTIONBATCH.Expression Then
        fd.CREATEEXCEPTIONBATCH = Me.CREATEEXCEPTIONBATCH.Get(context)
      End If
      If Nothing IsNot Me.EXCEPTIONBATCHNAME.Expression Then
        fd.EXCEPTIONBATCHNAME = Me.EXCEPTIONBATCHNAME.Get(context)
      End If
      If Nothing IsNot Me.PURGEBATCH.Expression Then
        fd.PURGEBATCH = Me.PURGEBATCH.Get(context)
      End If
      If Nothing IsNot Me.CREATECONTROLREPORT.Expression Then
        fd.CREATECONTROLREPORT = Me.CREATECONTROLREPORT.Get(context)
      End If
    End Sub

  End Class

End Namespace
