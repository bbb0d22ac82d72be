' Defines two workflow activities for an email address edit form that loads its data from an audit
' record. The first activity fetches the form data for a record ID through the web API client's
' LoadData and describes itself to the catalog by name, description and record type. The second
' activity has no load step and only copies values into a form data object it is given. Both
' expose the same eleven input arguments and share one rule in AssignValuesToFormData: a field of
' the form data is overwritten only when its argument is bound to an expression, so unbound fields
' keep whatever value the object already holds.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address

Namespace EditForms.Address

  ''' <summary>
  ''' Activity combining load and edit for this form: ExecuteDataFormLoad supplies the data object,
  ''' AssignValuesToFormData overlays the bound arguments onto form data, and the three CatalogSpec
  ''' properties describe the activity in the catalog.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewEmailAddressEditDataForm"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    System.ComponentModel.Designer(GetType(EditFormDesigner))> _
  Public NotInheritable Class ConstituentDataReviewEmailAddressEditDataForm
    Inherits EditForm(Of ConstituentDataReviewEmailAddressEditDataFormData)

    ''' <summary>
    ''' Each argument is nullable, so a bound expression may yield no value; leaving an argument
    ''' unbound is a different case and skips its field entirely.
    ''' </summary>
    Public Property EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property EMAILADDRESS As InArgument(Of String)

    Public Property PRIMARY As InArgument(Of System.Nullable(Of Boolean))

    Public Property DONOTEMAIL As InArgument(Of System.Nullable(Of Boolean))

    Public Property UPDATEMATCHINGSPOUSEEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))

    Public Property UPDATEMATCHINGHOUSEHOLDEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))

    Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property INFOSOURCECOMMENTS As InArgument(Of String)

    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property STARTDATE As InArgument(Of System.Nullable(Of System.DateTime))

    Public Property ENDDATE As InArgument(Of System.Nullable(Of System.DateTime))

    ''' <summary>
    ''' Copies each bound argument into fd one field at a time. For example, with only EMAILADDRESS
    ''' and PRIMARY bound, those two fields change and the other nine keep their prior values. A
    ''' bound expression that evaluates to Nothing still writes Nothing, clearing that field.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentDataReviewEmailAddressEditDataFormData)
      ' Testing Expression rather than the evaluated value is what tells an unbound argument apart
      ' from one bound to a null result.
      If Not EMAILADDRESSTYPECODEID.Expression Is Nothing Then fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
      If Not EMAILADDRESS.Expression Is Nothing Then fd.EMAILADDRESS = EMAILADDRESS.Get(context)
      If Not PRIMARY.Expression Is Nothing Then fd.PRIMARY = PRIMARY.Get(context)
      If Not DONOTEMAIL.Expression Is Nothing Then fd.DONOTEMAIL = DONOTEMAIL.Get(context)
      If Not UPDATEMATCHINGSPOUSEEMAILADDRESS.Expression Is Nothing Then fd.UPDATEMATCHINGSPOUSEEMAILADDRESS = UPDATEMATCHINGSPOUSEEMAILADDRESS.Get(context)
      If Not UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Expression Is Nothing Then fd.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Get(context)
      If Not INFOSOURCECODEID.Expression Is Nothing Then fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
      If Not INFOSOURCECOMMENTS.Expression Is Nothing Then fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
      If Not CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression Is Nothing Then fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
      If Not STARTDATE.Expression Is Nothing Then fd.STARTDATE = STARTDATE.Get(context)
      If Not ENDDATE.Expression Is Nothing Then fd.ENDDATE = ENDDATE.Get(context)
    End Sub

    ''' <summary>
    ''' Returns the form data for recordId by handing provider and recordId unchanged to the web API
    ''' client; whatever that call returns or throws passes straight through.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentDataReviewEmailAddressEditDataFormData
      ' Fully qualified with Global because this class has the same name as the client class, so
      ' an unqualified name inside this class would resolve to the activity itself.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentDataReviewEmailAddressEditDataForm.LoadData(provider, recordId)
    End Function
    ''' <summary>
    ''' Fixed strings used as catalog metadata; the record type reported below is "Address" even
    ''' though the form edits an email address.
    ''' </summary>
    Public overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Constituent Data Review Email Address Edit Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Edit an email address, loading in data from an audit record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Address"
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Assign-only activity: it has no load step, so it overlays bound arguments onto form data it is
  ''' given, using the same eleven arguments and the same bound-only rule as the class above.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentDataReviewEmailAddressEditDataForm (Assign Values)"), _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
 Public NotInheritable Class ConstituentDataReviewEmailAddressEditDataFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentDataReviewEmailAddressEditDataFormData)

    Public Property EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property EMAILADDRESS As InArgument(Of String)

    Public Property PRIMARY As InArgument(Of System.Nullable(Of Boolean))

    Public Property DONOTEMAIL As InArgument(Of System.Nullable(Of Boolean))

    Public Property UPDATEMATCHINGSPOUSEEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))

    Public Property UPDATEMATCHINGHOUSEHOLDEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))

    Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property INFOSOURCECOMMENTS As InArgument(Of String)

    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of System.Nullable(Of System.Guid))

    Public Property STARTDATE As InArgument(Of System.Nullable(Of System.DateTime))

    Public Property ENDDATE As InArgument(Of System.Nullable(Of System.DateTime))

    ''' <summary>
    ''' Must stay in step with the copy in the class above; a field added to one and not the other
    ''' would be set by only one of the two activities.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentDataReviewEmailAddressEditDataFormData)
      If Not EMAILADDRESSTYPECODEID.Expression Is Nothing Then fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
      If Not EMAILADDRESS.Expression Is Nothing Then fd.EMAILADDRESS = EMAILADDRESS.Get(context)
      If Not PRIMARY.Expression Is Nothing Then fd.PRIMARY = PRIMARY.Get(context)
      If Not DONOTEMAIL.Expression Is Nothing Then fd.DONOTEMAIL = DONOTEMAIL.Get(context)
      If Not UPDATEMATCHINGSPOUSEEMAILADDRESS.Expression Is Nothing Then fd.UPDATEMATCHINGSPOUSEEMAILADDRESS = UPDATEMATCHINGSPOUSEEMAILADDRESS.Get(context)
      If Not UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Expression Is Nothing Then fd.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Get(context)
      If Not INFOSOURCECODEID.Expression Is Nothing Then fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
      If Not INFOSOURCECOMMENTS.Expression Is Nothing Then fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
      If Not CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression Is Nothing Then fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
      If Not STARTDATE.Expression Is Nothing Then fd.STARTDATE = STARTDATE.Get(context)
      If Not ENDDATE.Expression Is Nothing Then fd.ENDDATE = ENDDATE.Get(context)
    End Sub
  End Class

End Namespace
