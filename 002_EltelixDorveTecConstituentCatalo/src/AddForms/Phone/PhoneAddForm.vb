' Defines one workflow activity that both loads and fills the phone add form's data object for a
' constituent. ExecuteDataFormLoad fetches a PhoneAddFormData through the web API client.
' AssignValuesToFormData writes into a given data object only those input arguments that a
' workflow author has bound. The catalog properties name the spec, the record type and the context
' record type that the activity stands for. Apart from its argument bindings, the activity keeps
' no state of its own.
Imports System
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Phone

Namespace AddForms.Phone
  ''' <summary>
  ''' Workflow activity over PhoneAddFormData. The toolbox attribute supplies its icon resource and
  ''' the display name PhoneAddForm, and AddFormDesigner is the designer shown for it.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PhoneAddForm")> _
  <Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
  Public NotInheritable Class PhoneAddForm
      Inherits AddForm(Of PhoneAddFormData)

      ''' <summary>
      ''' Each input below maps one-to-one onto the same-named member of PhoneAddFormData. The
      ''' nullable types let a bound expression supply Nothing, which then clears that field.
      ''' </summary>
      Public Property PHONETYPECODEID As InArgument(Of Guid?)
      Public Property [NUMBER] As InArgument(Of String)
      Public Property PRIMARY As InArgument(Of Boolean?)
      Public Property DONOTCALL As InArgument(Of Boolean?)
      Public Property UPDATEMATCHINGSPOUSEPHONE As InArgument(Of Boolean?)
      Public Property UPDATEMATCHINGHOUSEHOLDPHONE As InArgument(Of Boolean?)
      Public Property STARTTIME As InArgument(Of HourMinute)
      Public Property ENDTIME As InArgument(Of HourMinute)
      Public Property INFOSOURCECODEID As InArgument(Of Guid?)
      Public Property INFOSOURCECOMMENTS As InArgument(Of String)
      Public Property COUNTRYID As InArgument(Of Guid?)
      Public Property SEASONALSTARTDATE As InArgument(Of MonthDay)
      Public Property SEASONALENDDATE As InArgument(Of MonthDay)
      Public Property STARTDATE As InArgument(Of Date?)
      Public Property DONOTCALLREASONCODEID As InArgument(Of Guid?)
      Public Property ISCONFIDENTIAL As InArgument(Of Boolean?)
      Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of Guid?)
      Public Property ORIGINCODE As InArgument(Of PhoneAddFormData.ORIGINCODEVALUES)

      ''' <summary>
      ''' Copies bound inputs onto fd one field at a time, testing Expression rather than the value.
      ''' An unbound argument would read as its type's default, and for ORIGINCODE's enum that
      ''' default would overwrite the field. Skipping it keeps whatever fd already held. Example:
      ''' with only PRIMARY bound to True, fd.PRIMARY becomes True and the other seventeen mapped
      ''' fields stay as passed in.
      ''' </summary>
      Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As PhoneAddFormData)
          If (Me.PHONETYPECODEID.Expression IsNot Nothing) Then
              fd.PHONETYPECODEID = Me.PHONETYPECODEID.Get(context)
          End If

          If (Me.NUMBER.Expression IsNot Nothing) Then
              fd.NUMBER = Me.NUMBER.Get(context)
          End If

          If (Me.PRIMARY.Expression IsNot Nothing) Then
              fd.PRIMARY = Me.PRIMARY.Get(context)
          End If

          If (Me.DONOTCALL.Expression IsNot Nothing) Then
              fd.DONOTCALL = Me.DONOTCALL.Get(context)
          End If

          If (Me.UPDATEMATCHINGSPOUSEPHONE.Expression IsNot Nothing) Then
              fd.UPDATEMATCHINGSPOUSEPHONE = Me.UPDATEMATCHINGSPOUSEPHONE.Get(context)
          End If

          If (Me.UPDATEMATCHINGHOUSEHOLDPHONE.Expression IsNot Nothing) Then
              fd.UPDATEMATCHINGHOUSEHOLDPHONE = Me.UPDATEMATCHINGHOUSEHOLDPHONE.Get(context)
          End If

          ' The time and seasonal values are copied as whole values. Nothing here checks that a
          ' start comes before its end.
          If (Me.STARTTIME.Expression IsNot Nothing) Then
              fd.STARTTIME = Me.STARTTIME.Get(context)
          End If

          If (Me.ENDTIME.Expression IsNot Nothing) Then
              fd.ENDTIME = Me.ENDTIME.Get(context)
          End If

          If (Me.INFOSOURCECODEID.Expression IsNot Nothing) Then
              fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
          End If

          If (Me.INFOSOURCECOMMENTS.Expression IsNot Nothing) Then
              fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
          End If

          If (Me.COUNTRYID.Expression IsNot Nothing) Then
              fd.COUNTRYID = Me.COUNTRYID.Get(context)
          End If

          If (Me.SEASONALSTARTDATE.Expression IsNot Nothing) Then
              fd.SEASONALSTARTDATE = Me.SEASONALSTARTDATE.Get(context)
          End If

          If (Me.SEASONALENDDATE.Expression IsNot Nothing) Then
              fd.SEASONALENDDATE = Me.SEASONALENDDATE.Get(context)
          End If

          If (Me.STARTDATE.Expression IsNot Nothing) Then
              fd.STARTDATE = Me.STARTDATE.Get(context)
          End If

          If (Me.DONOTCALLREASONCODEID.Expression IsNot Nothing) Then
              fd.DONOTCALLREASONCODEID = Me.DONOTCALLREASONCODEID.Get(context)
          End If

          If (Me.ISCONFIDENTIAL.Expression IsNot Nothing) Then
              fd.ISCONFIDENTIAL = Me.ISCONFIDENTIAL.Get(context)
          End If

          If (Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing) Then
              fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
          End If

          If (Me.ORIGINCODE.Expression IsNot Nothing) Then
              fd.ORIGINCODE = Me.ORIGINCODE.Get(context)
          End If
      End Sub

      ''' <summary>
      ''' Calls the web API client's PhoneAddForm.LoadData with the caller's provider and context
      ''' record id. The full Global path is needed because, inside this class, a bare PhoneAddForm
      ''' would resolve to this activity class itself.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As PhoneAddFormData
          Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Phone.PhoneAddForm.LoadData(provider, contextRecordId)
      End Function

      ''' <summary>
      ''' The four catalog properties return fixed strings. The record type is Phone and the context
      ''' record type is Constituent.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecName As String
          Get
              Return "Phone Add Form"
          End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription As String
          Get
              Return "This dataform template is used to add phone records."
          End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType As String
          Get
              Return "Phone"
          End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
          Get
              Return "Constituent"
          End Get
      End Property
  End Class
End Namespace
