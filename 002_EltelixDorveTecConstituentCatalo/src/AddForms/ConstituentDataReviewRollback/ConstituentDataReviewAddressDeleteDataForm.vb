' A workflow activity that loads the address-delete rollback form through the web API client and
' fills its rollback reason from a workflow argument. ExecuteDataFormLoad returns a form data
' object built by the client's LoadData for the address in contextRecordId. AssignValuesToFormData
' then writes the reason ID into an fd object handed in by the AddForm base. The four CatalogSpec
' properties give the form's catalog name, description and record types as fixed strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentDataReviewRollback

Namespace AddForms.ConstituentDataReviewRollback

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewAddressDeleteDataForm")> _
  <Designer(GetType(AddFormDesigner))> _
  Public NotInheritable Class ConstituentDataReviewAddressDeleteDataForm
    Inherits AddForm(Of ConstituentDataReviewAddressDeleteDataFormData)

    ''' <summary>
    ''' Holds a nullable Guid, so an expression that evaluates to Nothing clears the reason on the
    ''' form data rather than being skipped.
    ''' </summary>
    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of Nullable(Of Guid))

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentDataReviewAddressDeleteDataFormData)
      ' The value is copied only when the designer bound an expression to the argument. An unbound
      ' argument leaves whatever the loaded form data already held for the reason.
      If CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing Then
        fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
      End If
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentDataReviewAddressDeleteDataFormData
      ' Global anchors the lookup at the root namespace. This enclosing namespace also declares a
      ' class named ConstituentDataReviewAddressDeleteDataForm, so a shorter name could resolve to
      ' this activity instead of the web API client class.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentDataReviewRollback.ConstituentDataReviewAddressDeleteDataForm.LoadData(provider, contextRecordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Data Review Address Delete Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Deletes an address via the constituent data review, adding a record of the rollback."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Constituent Data Review Rollback"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Address"
      End Get
    End Property

  End Class

End Namespace
