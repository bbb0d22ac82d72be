' Provides a workflow activity that writes values onto a phone add-form data object without
' loading one, using the same eighteen inputs as the add-form activity. Its generic base supplies
' the data object; this class contributes only AssignValuesToFormData, which copies each bound
' input into the matching field and leaves unbound fields untouched. The input list and copy block
' repeat the add-form activity field for field. A field added to the form data therefore has to be
' added in both classes before either activity can set it.
Option Explicit On
Option Strict Off


Namespace AddForms.Phone
    
    ''' <summary>
    ''' Only a toolbox attribute is applied here, naming the assign icon resource and a caption that
    ''' marks the activity as the Assign Values variant; unlike the add-form activity, no designer
    ''' attribute is attached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentDataReviewPhoneAddDataForm (Assign Values)")>  _
    Public NotInheritable Class ConstituentDataReviewPhoneAddDataFormAssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Phone.ConstituentDataReviewPhoneAddDataFormData)
        
        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger step over this constructor, which only calls the
        ''' base constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Each input is read from the running context. A Nullable input bound to an expression
        ''' that yields Nothing clears the field, whereas an unbound input is never read.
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
        ''' Bound values must be members of the ORIGINCODEVALUES enumeration nested in the form data
        ''' class.
        ''' </summary>
        Public Property ORIGINCODE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Phone.ConstituentDataReviewPhoneAddDataFormData.ORIGINCODEVALUES)
        
        Public Property SEASONALSTARTDATE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.MonthDay)
        
        Public Property SEASONALENDDATE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.MonthDay)
        
        ''' <summary>
        ''' The fields are visited in declaration order, but no step reads another field, so
        ''' reordering them changes nothing. For example, with only ISCONFIDENTIAL bound to True,
        ''' fd.ISCONFIDENTIAL becomes True and the other seventeen fields keep their prior values.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Phone.ConstituentDataReviewPhoneAddDataFormData)
            ' A non-null Expression marks the input as bound; only then is Get evaluated and the
            ' field overwritten.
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
            ' STARTTIME and ENDTIME are assigned separately, so a start later than the end passes
            ' through unchecked.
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
            If (Me.SEASONALSTARTDATE.Expression IsNot Nothing) Then
                fd.SEASONALSTARTDATE = Me.SEASONALSTARTDATE.Get(context)
            End If
            ' This is the last field step; the method returns with fd changed in place and
            ' performs no validation across fields.
            If (Me.SEASONALENDDATE.Expression IsNot Nothing) Then
                fd.SEASONALENDDATE = Me.SEASONALENDDATE.Get(context)
            End If
        End Sub
    End Class
End Namespace
