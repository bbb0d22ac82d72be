' Defines three workflow activities for adding a phone record, all tied through their base classes
' to the same PhoneAddFormData type. The load activity fetches initial form data for a context
' record through PhoneAddForm.LoadData. The assign activity overwrites selected fields of a form
' data object with values from workflow arguments. The save activity adds only catalog
' descriptions, leaving the saving itself to AddFormSave. Because the three share one data type, a
' form data object from the load activity can be edited by the assign activity and handed to the
' save activity.
Namespace AddForms.Phone
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner)), _
   Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PhoneAddForm (Save)")> _
  Public NotInheritable Class PhoneAddFormSave
    Inherits Workflow.CatalogActivities.AddFormSave(Of WebApiClient.AddForms.Phone.PhoneAddFormData)

    ''' <summary>
    ''' The four catalog properties here return the same strings as those in PhoneAddFormLoad, so a
    ''' change to one class's text should be made in the other as well to keep the pair describing
    ''' the same form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Phone Add Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to add phone records."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Phone"
      End Get
    End Property
    ''' <summary>
    ''' Paired with CatalogSpecRecordType, this says phone records are added under a constituent
    ''' rather than standing alone.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class
  ''' <summary>
  ''' Adds no logic of its own beyond the data fetch and the same four catalog descriptions as the
  ''' save activity.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
   System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner)), _
   Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "PhoneAddForm (Load)")> _
  Public NotInheritable Class PhoneAddFormLoad
    Inherits Workflow.CatalogActivities.AddFormLoad(Of WebApiClient.AddForms.Phone.PhoneAddFormData)
    ''' <summary>
    ''' The workflow context is not used here; only the provider and the context record id decide
    ''' what is loaded.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As WebApiClient.AddForms.Phone.PhoneAddFormData
      Dim returnValue As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Phone.PhoneAddFormData
      ' Both arguments go through unchanged and with no check, so whatever LoadData yields,
      ' including Nothing, becomes the activity's result.
      returnValue = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Phone.PhoneAddForm.LoadData(provider, contextRecordId)
      Return returnValue
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Phone Add Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to add phone records."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Phone"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return "Constituent"
      End Get
    End Property
  End Class
  ''' <summary>
  ''' Each property is an optional workflow input that maps one-to-one onto the PhoneAddFormData
  ''' field of the same name.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PhoneAddForm (Assign Values)")> _
  Public NotInheritable Class PhoneAddFormAssignValues
    Inherits Workflow.CatalogActivities.FormDataAssignValues(Of WebApiClient.AddForms.Phone.PhoneAddFormData)

    Public Property PHONETYPECODEID() As System.Activities.InArgument(Of Nullable(Of System.Guid))
    Public Property NUMBER() As System.Activities.InArgument(Of String)
    Public Property PRIMARY() As System.Activities.InArgument(Of Nullable(Of Boolean))
    Public Property DONOTCALL() As System.Activities.InArgument(Of Nullable(Of Boolean))
    Public Property UPDATEMATCHINGSPOUSEPHONE() As System.Activities.InArgument(Of Nullable(Of Boolean))
    Public Property UPDATEMATCHINGHOUSEHOLDPHONE() As System.Activities.InArgument(Of Nullable(Of Boolean))
    ''' <summary>
    ''' STARTTIME and ENDTIME use HourMinute, and the seasonal dates below use MonthDay, so these
    ''' inputs must supply those types rather than Date.
    ''' </summary>
    Public Property STARTTIME() As System.Activities.InArgument(Of HourMinute)
    Public Property ENDTIME() As System.Activities.InArgument(Of HourMinute)
    Public Property INFOSOURCECODEID() As System.Activities.InArgument(Of Nullable(Of System.Guid))
    Public Property INFOSOURCECOMMENTS() As System.Activities.InArgument(Of String)
    Public Property COUNTRYID() As System.Activities.InArgument(Of Nullable(Of System.Guid))
    Public Property SEASONALSTARTDATE() As System.Activities.InArgument(Of MonthDay)
    Public Property SEASONALENDDATE() As System.Activities.InArgument(Of MonthDay)
    Public Property STARTDATE() As System.Activities.InArgument(Of Nullable(Of Date))
    Public Property DONOTCALLREASONCODEID() As System.Activities.InArgument(Of Nullable(Of System.Guid))
    Public Property ISCONFIDENTIAL() As System.Activities.InArgument(Of Nullable(Of Boolean))
    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID() As System.Activities.InArgument(Of Nullable(Of System.Guid))
    ''' <summary>
    ''' The origin code is typed as the enumeration nested in PhoneAddFormData, so only its defined
    ''' values can be bound.
    ''' </summary>
    Public Property ORIGINCODE() As System.Activities.InArgument(Of WebApiClient.AddForms.Phone.PhoneAddFormData.ORIGINCODEVALUES)

    ''' <summary>
    ''' A field changes only when its argument has an expression bound. Unbound arguments leave the
    ''' field as it was, so values from the load step survive. An expression that evaluates to
    ''' Nothing still overwrites the field with Nothing. For example, binding only NUMBER to
    ''' "555-0100" changes fd.NUMBER alone, and PRIMARY keeps whatever it held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.AddForms.Phone.PhoneAddFormData)

      ' Testing Expression rather than the evaluated value is what separates "not set" from "set
      ' to Nothing" for the nullable Guid and Boolean inputs.
      If Me.PHONETYPECODEID.Expression IsNot Nothing Then
        fd.PHONETYPECODEID = Me.PHONETYPECODEID.Get(context)
      End If
      If Me.NUMBER.Expression IsNot Nothing Then
        fd.NUMBER = Me.NUMBER.Get(context)
      End If
      If Me.PRIMARY.Expression IsNot Nothing Then
        fd.PRIMARY = Me.PRIMARY.Get(context)
      End If
      If Me.DONOTCALL.Expression IsNot Nothing Then
        fd.DONOTCALL = Me.DONOTCALL.Get(context)
      End If
      If Me.UPDATEMATCHINGSPOUSEPHONE.Expression IsNot Nothing Then
        fd.UPDATEMATCHINGSPOUSEPHONE = Me.UPDATEMATCHINGSPOUSEPHONE.Get(context)
      End If
      If Me.UPDATEMATCHINGHOUSEHOLDPHONE.Expression IsNot Nothing Then
        fd.UPDATEMATCHINGHOUSEHOLDPHONE = Me.UPDATEMATCHINGHOUSEHOLDPHONE.Get(context)
      End If
      If Me.STARTTIME.Expression IsNot Nothing Then
        fd.STARTTIME = Me.STARTTIME.Get(context)
      End If
      If Me.ENDTIME.Expression IsNot Nothing Then
        fd.ENDTIME = Me.ENDTIME.Get(context)
      End If
      If Me.INFOSOURCECODEID.Expression IsNot Nothing Then
        fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
      End If
      If Me.INFOSOURCECOMMENTS.Expression IsNot Nothing Then
        fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
      End If
      If Me.COUNTRYID.Expression IsNot Nothing Then
        fd.COUNTRYID = Me.COUNTRYID.Get(context)
      End If
      If Me.SEASONALSTARTDATE.Expression IsNot Nothing Then
        fd.SEASONALSTARTDATE = Me.SEASONALSTARTDATE.Get(context)
      End If
      If Me.SEASONALENDDATE.Expression IsNot Nothing Then
        fd.SEASONALENDDATE = Me.SEASONALENDDATE.Get(context)
      End If
      If Me.STARTDATE.Expression IsNot Nothing Then
        fd.STARTDATE = Me.STARTDATE.Get(context)
      End If
      If Me.DONOTCALLREASONCODEID.Expression IsNot Nothing Then
        fd.DONOTCALLREASONCODEID = Me.DONOTCALLREASONCODEID.Get(context)
      End If
      If Me.ISCONFIDENTIAL.Expression IsNot Nothing Then
        fd.ISCONFIDENTIAL = Me.ISCONFIDENTIAL.Get(context)
      End If
      If Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing Then
        fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
      End If
      ' Each block writes a different field and reads nothing from fd, so the order of these
      ' blocks does not affect the result, and a new field can be added as another block of the
      ' same shape.
      If Me.ORIGINCODE.Expression IsNot Nothing Then
        fd.ORIGINCODE = Me.ORIGINCODE.Get(context)
      End If


    End Sub

  End Class
End Namespace
