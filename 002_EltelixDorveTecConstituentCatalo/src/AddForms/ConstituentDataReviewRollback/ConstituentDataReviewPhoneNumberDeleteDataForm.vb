' Four workflow activities for the phone-number-delete rollback form, each typed on
' ConstituentDataReviewPhoneNumberDeleteDataFormData. The Load activity asks the web API client's
' LoadData for the form data of the phone record named by contextRecordId. The AssignValues
' activity puts a workflow-supplied rollback reason ID onto a form data object. The Save activity
' overrides only catalog metadata. The combined activity overrides both the load and assign hooks
' itself, merging the Load and AssignValues behavior into one activity. The catalog strings are
' identical across all four classes and have to be kept in step when edited.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentDataReviewRollback

Namespace AddForms.ConstituentDataReviewRollback


  ''' <summary>
  ''' Load-only activity with no input arguments; its output is whatever the client's LoadData
  ''' returns.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentDataReviewPhoneNumberDeleteDataForm (Load)")> _
  <System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
  Public NotInheritable Class ConstituentDataReviewPhoneNumberDeleteDataFormLoad
    Inherits AddFormLoad(Of ConstituentDataReviewPhoneNumberDeleteDataFormData)

    ''' <summary>
    ''' The phone record's ID arrives as contextRecordId and is forwarded as-is with the provider.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentDataReviewPhoneNumberDeleteDataFormData
      ' Rooted at Global because this namespace holds an activity class also named
      ' ConstituentDataReviewPhoneNumberDeleteDataForm. The full path makes the call reach the web
      ' API client type and not that activity.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentDataReviewRollback.ConstituentDataReviewPhoneNumberDeleteDataForm.LoadData(provider, contextRecordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Data Review Phone Number Delete Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Deletes a phone number via the constituent data review, adding a record of the rollback."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Data Review Rollback"
      End Get
    End Property

    ''' <summary>
    ''' "Phone" is this form's context record type; the Save, AssignValues-free and combined classes
    ''' return the same value and must agree with it.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Phone"
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Save-only activity: AddFormSave provides the behavior, and this class contributes just the
  ''' four catalog strings.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewPhoneNumberDeleteDataForm (Save)")> _
  <Designer(GetType(AddFormSaveDesigner))> _
  Public NotInheritable Class ConstituentDataReviewPhoneNumberDeleteDataFormSave
    Inherits AddFormSave(Of ConstituentDataReviewPhoneNumberDeleteDataFormData)


    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Data Review Phone Number Delete Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Deletes a phone number via the constituent data review, adding a record of the rollback."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Data Review Rollback"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Phone"
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Assign-only activity: it has no designer attribute and does no loading or saving.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentDataReviewPhoneNumberDeleteDataForm (Assign Values)")> _
  Public NotInheritable Class ConstituentDataReviewPhoneNumberDeleteDataFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentDataReviewPhoneNumberDeleteDataFormData)

    ''' <summary>
    ''' A Nullable Guid argument, so a reason of Nothing can be passed explicitly.
    ''' </summary>
    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of Nullable(Of Guid))

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentDataReviewPhoneNumberDeleteDataFormData)
      ' Only a bound expression is read. With no expression the reason already on fd, for example
      ' from an earlier load, is kept as it was.
      If CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing Then
        fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
      End If
    End Sub

  End Class

  ''' <summary>
  ''' Combined activity holding its own copy of the reason argument alongside both overridden hooks.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewPhoneNumberDeleteDataForm")> _
  <Designer(GetType(AddFormDesigner))> _
  Public NotInheritable Class ConstituentDataReviewPhoneNumberDeleteDataForm
    Inherits AddForm(Of ConstituentDataReviewPhoneNumberDeleteDataFormData)

    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of Nullable(Of Guid))

    ''' <summary>
    ''' Follows the standalone AssignValues rule, overwriting fd's reason only when an expression is
    ''' bound.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentDataReviewPhoneNumberDeleteDataFormData)
      If CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing Then
        fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
      End If
    End Sub

    ''' <summary>
    ''' Same client LoadData call and arguments as the Load activity, so the two yield matching form
    ''' data for one phone ID.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentDataReviewPhoneNumberDeleteDataFormData
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentDataReviewRollback.ConstituentDataReviewPhoneNumberDeleteDataForm.LoadData(provider, contextRecordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Data Review Phone Number Delete Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Deletes a phone number via the constituent data review, adding a record of the rollback."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Data Review Rollback"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Phone"
      End Get
    End Property

  End Class

End Namespace
