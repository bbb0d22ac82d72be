' Exposes the phone add form as a workflow activity whose inputs mirror the fields of its form
' data class, one InArgument per field. The activity gives its generic base two hooks:
' ExecuteDataFormLoad obtains a data object for a context record through the web service provider,
' and AssignValuesToFormData copies into a data object only the inputs the workflow author has
' bound. An input left unbound leaves the matching field of the data object as it was. The four
' CatalogSpec properties return fixed text that identifies the form, the record it adds and the
' record it works from.
Option Explicit On
Option Strict Off


Namespace AddForms.Phone
    
    ''' <summary>
    ''' The designer attribute links the class to the add-form designer, and the toolbox attribute
    ''' names an icon resource and the caption string "ConstituentDataReviewPhoneAddDataForm" for
    ''' the activity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner)),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewPhoneAddDataForm")>  _
    Public NotInheritable Class ConstituentDataReviewPhoneAddDataForm
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Phone.ConstituentDataReviewPhoneAddDataFormData)
        
        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger step over this constructor by default; it only
        ''' calls the base constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Each property is a workflow input that is evaluated against the running context. The
        ''' Nullable types let a bound expression deliberately yield no value, which differs from
        ''' leaving the argument unbound.
        ''' </summary>
        Public Property PHONETYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        Public Property NUMBER() As Global.System.Activities.InArgument(Of String)
        
        Public Property [PRIMARY]() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        Public Property DONOTCALL() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        Public Property UPDATEMATCHINGSPOUSEPHONE() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        Public Property UPDATEMATCHINGHOUSEHOLDPHONE() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        Public Property STARTTIME() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.HourMinute)
        
        Public Property ENDTIME() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.HourMinute)
        
        Public Property INFOSOURCECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        Public Property INFOSOURCECOMMENTS() As Global.System.Activities.InArgument(Of String)
        
        Public Property COUNTRYID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        Public Property STARTDATE() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Date))
        
        Public Property DONOTCALLREASONCODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        Public Property ISCONFIDENTIAL() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        ''' <summary>
        ''' The input's type is the enumeration nested in the form data class, so a bound value can
        ''' only be one of that enumeration's members.
        ''' </summary>
        Public Property ORIGINCODE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Phone.ConstituentDataReviewPhoneAddDataFormData.ORIGINCODEVALUES)
        
        Public Property SEASONALSTARTDATE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.MonthDay)
        
        Public Property SEASONALENDDATE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.MonthDay)
        
        ''' <summary>
        ''' Each of the eighteen fields gets the same independent step, so their order does not
        ''' matter. For example, if only NUMBER is bound and DONOTCALL is bound to an expression
        ''' yielding Nothing, fd.NUMBER takes the evaluated string, fd.DONOTCALL becomes Nothing,
        ''' and the other sixteen fields keep whatever fd already held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Phone.ConstituentDataReviewPhoneAddDataFormData)
            ' Testing Expression rather than the evaluated value is what separates an unbound
            ' input, which is skipped, from one bound to Nothing, which overwrites the field.
            If (Me.PHONETYPECODEID.Expression IsNot Nothing) Then
                fd.PHONETYPECODEID = Me.PHONETYPECODEID.Get(context)
            End If
            If (Me.NUMBER.Expression IsNot Nothing) Then
                fd.NUMBER = Me.NUMBER.Get(context)
            End If
            If (Me.[PRIMARY].Expression IsNot Nothing) Then
                fd.[PRIMARY] = Me.[PRIMARY].Get(context)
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
            ' The seasonal start and end dates are copied independently, with no check that the
            ' start precedes the end.
            If (Me.SEASONALSTARTDATE.Expression IsNot Nothing) Then
                fd.SEASONALSTARTDATE = Me.SEASONALSTARTDATE.Get(context)
            End If
            If (Me.SEASONALENDDATE.Expression IsNot Nothing) Then
                fd.SEASONALENDDATE = Me.SEASONALENDDATE.Get(context)
            End If
        End Sub
        
        ''' <summary>
        ''' Passes the provider and the context record id straight to the static LoadData of the
        ''' client form class and returns its result unchanged. Any failure in that call propagates
        ''' out of this method.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Phone.ConstituentDataReviewPhoneAddDataFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Phone.ConstituentDataReviewPhoneAddDataForm.LoadData(provider, contextRecordId)
        End Function
        
        ''' <summary>
        ''' The four CatalogSpec properties are constant strings; none of them depends on the inputs
        ''' or on the loaded data.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Data Review Phone Add Data Form"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add back a deleted phone number record, using data from an audit record."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Phone"
            End Get
        End Property
        
        ''' <summary>
        ''' Declares the context record type as "Phone Audit", while CatalogSpecRecordType declares
        ''' the record the form adds as "Phone".
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Phone Audit"
            End Get
        End Property
    End Class
End Namespace
