Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone

Namespace EditForms.Phone
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
   System.ComponentModel.Designer(GetType(EditFormDesigner)),  _
   ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PhoneEditForm3")>  _
  Public NotInheritable Class PhoneEditForm3
    Inherits EditForm(Of PhoneEditForm3Data)
    
    Public Property [PHONETYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))
    
    Public Property [NUMBER] As InArgument(Of String)
    
    Public Property [PRIMARY] As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property [DONOTCALL] As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property [UPDATEMATCHINGSPOUSEPHONE] As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property [UPDATEMATCHINGHOUSEHOLDPHONE] As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property [STARTTIME] As InArgument(Of HourMinute)
    
    Public Property [ENDTIME] As InArgument(Of HourMinute)
    
    Public Property [INFOSOURCECODEID] As InArgument(Of System.Nullable(Of System.Guid))
    
    Public Property [INFOSOURCECOMMENTS] As InArgument(Of String)
    
    Public Property [COUNTRYID] As InArgument(Of System.Nullable(Of System.Guid))
    
    Public Property [SEASONALSTARTDATE] As InArgument(Of MonthDay)
    
    Public Property [SEASONALENDDATE] As InArgument(Of MonthDay)
    
    Public Property [STARTDATE] As InArgument(Of System.Nullable(Of Date))
    
    Public Property [ENDDATE] As InArgument(Of System.Nullable(Of Date))
    
    Public Property [DONOTCALLREASONCODEID] As InArgument(Of System.Nullable(Of System.Guid))
    
    Public Property [ISCONFIDENTIAL] As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property [CONSTITUENTDATAREVIEWROLLBACKREASONID] As InArgument(Of System.Nullable(Of System.Guid))
    
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As PhoneEditForm3Data)
      If (Me.PHONETYPECODEID.Expression IsNot Nothing) Then
        fd.PHONETYPECODEID = Me.PHONETYPECODEID.Get(Context)
      End If
      If (Me.NUMBER.Expression IsNot Nothing) Then
        fd.NUMBER = Me.NUMBER.Get(Context)
      End If
      If (Me.PRIMARY.Expression IsNot Nothing) Then
        fd.PRIMARY = Me.PRIMARY.Get(Context)
      End If
      If (Me.DONOTCALL.Expression IsNot Nothing) Then
        fd.DONOTCALL = Me.DONOTCALL.Get(Context)
      End If
      If (Me.UPDATEMATCHINGSPOUSEPHONE.Expression IsNot Nothing) Then
        fd.UPDATEMATCHINGSPOUSEPHONE = Me.UPDATEMATCHINGSPOUSEPHONE.Get(Context)
      End If
      If (Me.UPDATEMATCHINGHOUSEHOLDPHONE.Expression IsNot Nothing) Then
        fd.UPDATEMATCHINGHOUSEHOLDPHONE = Me.UPDATEMATCHINGHOUSEHOLDPHONE.Get(Context)
      End If
      If (Me.STARTTIME.Expression IsNot Nothing) Then
        fd.STARTTIME = Me.STARTTIME.Get(Context)
      End If
      If (Me.ENDTIME.Expression IsNot Nothing) Then
        fd.ENDTIME = Me.ENDTIME.Get(Context)
      End If
      If (Me.INFOSOURCECODEID.Expression IsNot Nothing) Then
        fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(Context)
      End If
      If (Me.INFOSOURCECOMMENTS.Expression IsNot Nothing) Then
        fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(Context)
      End If
      If (Me.COUNTRYID.Expression IsNot Nothing) Then
        fd.COUNTRYID = Me.COUNTRYID.Get(Context)
      End If
      If (Me.SEASONALSTARTDATE.Expression IsNot Nothing) Then
        fd.SEASONALSTARTDATE = Me.SEASONALSTARTDATE.Get(Context)
      End If
      If (Me.SEASONALENDDATE.Expression IsNot Nothing) Then
        fd.SEASONALENDDATE = Me.SEASONALENDDATE.Get(Context)
      End If
      If (Me.STARTDATE.Expression IsNot Nothing) Then
        fd.STARTDATE = Me.STARTDATE.Get(Context)
      End If
      If (Me.ENDDATE.Expression IsNot Nothing) Then
        fd.ENDDATE = Me.ENDDATE.Get(Context)
      End If
      If (Me.DONOTCALLREASONCODEID.Expression IsNot Nothing) Then
        fd.DONOTCALLREASONCODEID = Me.DONOTCALLREASONCODEID.Get(Context)
      End If
      If (Me.ISCONFIDENTIAL.Expression IsNot Nothing) Then
        fd.ISCONFIDENTIAL = Me.ISCONFIDENTIAL.Get(Context)
      End If
      If (Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing) Then
        fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(Context)
      End If
    End Sub
    
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PhoneEditForm3Data
      Dim fd As PhoneEditForm3Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone.PhoneEditForm3.LoadData(provider, recordId)
      Return fd
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Phone Edit Form 3"
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit phone records."
      End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Phone"
      End Get
    End Property
  End Class
  
End Namespace
