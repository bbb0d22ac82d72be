' Workflow activities that tie batch commit parameters to catalog edit forms and fetch each form's
' data for a record ID through the web service client's LoadData.
' BatchCommitProcessParameterEditForm overlays seven workflow arguments onto the first form's
' data. The two Form2 classes cover saving and loading the second form, whose data type they share
' with the activities that assign its values. Every class reports the record type Batch and the
' same description, so only the spec name tells the forms apart.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch

Namespace EditForms.Batch

  ''' <summary>
  ''' Covers both halves for the first form: it can fetch the data by record ID, and it can write
  ''' bound arguments onto a data object that EditForm hands to it.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchCommitProcessParameterEditForm")> _
  <System.ComponentModel.Designer(GetType(EditFormDesigner))> _
  Public NotInheritable Class BatchCommitProcessParameterEditForm
    Inherits EditForm(Of BatchCommitProcessParameterEditFormData)

    ''' <summary>
    ''' Flags are Nullable(Of Boolean), so a bound expression may yield Nothing and store Nothing in
    ''' the field, which is not the same as leaving the argument unbound.
    ''' </summary>
    Public Property CREATEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))
    Public Property OUTPUTIDSETNAME As InArgument(Of String)
    Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))
    Public Property CREATEEXCEPTIONBATCH As InArgument(Of Nullable(Of Boolean))
    Public Property EXCEPTIONBATCHNAME As InArgument(Of String)
    Public Property PURGEBATCH As InArgument(Of Nullable(Of Boolean))
    Public Property CREATECONTROLREPORT As InArgument(Of Nullable(Of Boolean))

    ''' <summary>
    ''' Each of the seven fields is written only when its argument has an expression, and the checks
    ''' are independent of one another. For example, binding just PURGEBATCH to True sets
    ''' fd.PURGEBATCH to True and leaves the other six fields as they were in fd.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchCommitProcessParameterEditFormData)
      If (Me.CREATEOUTPUTIDSET.Expression IsNot Nothing) Then
        fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
      End If
      If (Me.OUTPUTIDSETNAME.Expression IsNot Nothing) Then
        fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
      End If
      If (Me.OVERWRITEOUTPUTIDSET.Expression IsNot Nothing) Then
        fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
      End If
      If (Me.CREATEEXCEPTIONBATCH.Expression IsNot Nothing) Then
        fd.CREATEEXCEPTIONBATCH = Me.CREATEEXCEPTIONBATCH.Get(context)
      End If
      ' A bound name is copied as given, including Nothing or an empty string, and nothing here
      ' trims or checks it.
      If (Me.EXCEPTIONBATCHNAME.Expression IsNot Nothing) Then
        fd.EXCEPTIONBATCHNAME = Me.EXCEPTIONBATCHNAME.Get(context)
      End If
      If (Me.PURGEBATCH.Expression IsNot Nothing) Then
        fd.PURGEBATCH = Me.PURGEBATCH.Get(context)
      End If
      If (Me.CREATECONTROLREPORT.Expression IsNot Nothing) Then
        fd.CREATECONTROLREPORT = Me.CREATECONTROLREPORT.Get(context)
      End If
    End Sub

    ''' <summary>
    ''' The Global-qualified path is needed because inside this namespace the short name
    ''' BatchCommitProcessParameterEditForm resolves to this activity class, not to the client class
    ''' that owns LoadData. The context argument is not used.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As BatchCommitProcessParameterEditFormData
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch Commit Process Parameter Edit Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is for editing batch commit process parameters."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch"
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Save step for the second form that declares only metadata; the saving itself is inherited from
  ''' EditFormSave for BatchCommitProcessParameterEditForm2Data.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchCommitProcessParameterEditForm2 (Save)")> _
  <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
  Public NotInheritable Class BatchCommitProcessParameterEditForm2Save
    Inherits EditFormSave(Of BatchCommitProcessParameterEditForm2Data)

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch Commit Process Parameter Edit Form 2"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is for editing batch commit process parameters."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch"
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Load step for the second form; it calls the same client LoadData as
  ''' BatchCommitProcessParameterEditForm2, so both give the same data for a given record ID.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCode("SyneTro", "2010.4.02.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchCommitProcessParameterEditForm2 (Load)")> _
  <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
  Public NotInheritable Class BatchCommitProcessParameterEditForm2Load
    Inherits EditFormLoad(Of BatchCommitProcessParameterEditForm2Data)

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As BatchCommitProcessParameterEditForm2Data
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm2.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch Commit Process Parameter Edit Form 2"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is for editing batch commit process parameters."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Batch"
      End Get
    End Property
  End Class


End Namespace
