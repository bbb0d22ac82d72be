Namespace ViewForms.PhoneAudit
''' <summary>This view form provides access to the PhoneDataReviewAudit form data and individual field values.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PhoneDataReviewAuditViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData


    #Region " Implementation "

    ''' <summary>Gets or Sets the value of the AUDITTYPECODE field</summary>
    Public Property [AUDITTYPECODE] As System.Nullable(Of Byte)


    ''' <summary>Gets or Sets the value of the PHONETYPE field</summary>
    Public Property [PHONETYPE] As String


    ''' <summary>Gets or Sets the value of the NUMBER field</summary>
    Public Property [NUMBER] As String


    ''' <summary>Gets or Sets the value of the PRIMARY field</summary>
    Public Property [PRIMARY] As System.Nullable(Of Boolean)


    ''' <summary>Gets or Sets the value of the DONOTCALL field</summary>
    Public Property [DONOTCALL] As System.Nullable(Of Boolean)


    ''' <summary>Gets or Sets the value of the STARTTIME field</summary>
    Public Property [STARTTIME] As HourMinute


    ''' <summary>Gets or Sets the value of the ENDTIME field</summary>
    Public Property [ENDTIME] As HourMinute


    ''' <summary>Gets or Sets the value of the STARTDATE field</summary>
    Public Property [STARTDATE] As System.Nullable(Of Date)


    ''' <summary>Gets or Sets the value of the ENDDATE field</summary>
    Public Property [ENDDATE] As System.Nullable(Of Date)


    ''' <summary>Gets or Sets the value of the BEFORE_PHONETYPE field</summary>
    Public Property [BEFORE_PHONETYPE] As String


    ''' <summary>Gets or Sets the value of the BEFORE_NUMBER field</summary>
    Public Property [BEFORE_NUMBER] As String


    ''' <summary>Gets or Sets the value of the BEFORE_PRIMARY field</summary>
    Public Property [BEFORE_PRIMARY] As System.Nullable(Of Boolean)


    ''' <summary>Gets or Sets the value of the BEFORE_DONOTCALL field</summary>
    Public Property [BEFORE_DONOTCALL] As System.Nullable(Of Boolean)


    ''' <summary>Gets or Sets the value of the BEFORE_STARTTIME field</summary>
    Public Property [BEFORE_STARTTIME] As HourMinute


    ''' <summary>Gets or Sets the value of the BEFORE_ENDTIME field</summary>
    Public Property [BEFORE_ENDTIME] As HourMinute


    ''' <summary>Gets or Sets the value of the BEFORE_STARTDATE field</summary>
    Public Property [BEFORE_STARTDATE] As System.Nullable(Of Date)


    ''' <summary>Gets or Sets the value of the BEFORE_ENDDATE field</summary>
    Public Property [BEFORE_ENDDATE] As System.Nullable(Of Date)


    ''' <summary>Gets or Sets the value of the SEASONALSTARTDATE field</summary>
    Public Property [SEASONALSTARTDATE] As MonthDay


    ''' <summary>Gets or Sets the value of the SEASONALENDDATE field</summary>
    Public Property [SEASONALENDDATE] As MonthDay


    ''' <summary>Gets or Sets the value of the BEFORE_SEASONALSTARTDATE field</summary>
    Public Property [BEFORE_SEASONALSTARTDATE] As MonthDay


    ''' <summary>Gets or Sets the value of the BEFORE_SEASONALENDDATE field</summary>
    Public Property [BEFORE_SEASONALENDDATE] As MonthDay


    #End Region

    #Region " Run-time support "

    ''' <summary>
    ''' Ties this data class to the spec id exposed by PhoneDataReviewAuditViewForm below.
    ''' </summary>
    Public Overloads Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return PhoneDataReviewAuditViewForm.SpecId
        End Get
    End Property


    ''' <summary>Sets property values on this instance based on value in the reply.</summary>
    ''' <param name="dfi">A <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem"/> returned by the DorveTec Web Services SDK.</param>
    ''' <remarks>The override of SetValuesFromDataFormItem calls this method.</remarks>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

        ' These holders are shared by every field block below, so each block resets the one it
        ' uses before reading into it.
        Dim val As Object = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim TmpString As String = Nothing

        
        'Simple assignment of variable to property (no conversion or null coalesce).
        Dim TmpByte As Byte
        Dim TmpBoolean As Boolean
        ' Declared Nullable so it matches the Nullable(Of Date) properties it is copied into,
        ' unlike TmpByte and TmpBoolean.
        Dim TmpDate As System.Nullable(Of Date)
        TmpString = Nothing
        TmpByte = 0
        ' TmpByte is a non-nullable Byte, so a found code is always in the range 0 to 255;
        ' AUDITTYPECODE stays Nothing only when the field is not found.
        If dfi.TryGetValueForPropertyAssignment("AUDITTYPECODE", TmpByte) Then Me.AUDITTYPECODE = TmpByte

        TmpString = Nothing
        ' A property is written only when its field is found in the item; otherwise it keeps its
        ' current value, which is Nothing on a new instance.
        If dfi.TryGetValueForPropertyAssignment("PHONETYPE", TmpString) Then Me.PHONETYPE = TmpString

        TmpString = Nothing
        If dfi.TryGetValueForPropertyAssignment("NUMBER", TmpString) Then Me.NUMBER = TmpString

        ' TmpBoolean is not nullable, so a found field always sets PRIMARY to True or False;
        ' PRIMARY stays Nothing only when the field is not found.
        TmpBoolean = False
        If dfi.TryGetValueForPropertyAssignment("PRIMARY", TmpBoolean) Then Me.PRIMARY = TmpBoolean

        TmpBoolean = False
        If dfi.TryGetValueForPropertyAssignment("DONOTCALL", TmpBoolean) Then Me.DONOTCALL = TmpBoolean


        'Helper class handles parsing stringValue and Calendar bindingValue.
        val = nothing 
        ' Cleared so this block never starts with the previous field's value.
        dffv = Nothing 
        ' Time and month-day fields are read as raw field values because the value may arrive
        ' either as a string or as an already typed object.
        If dfi.TryGetValue("STARTTIME", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                ' Nothing and DBNull both leave STARTTIME unchanged rather than clearing it.
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    ' A string is parsed by DataListUtility; any other type must already be an
                    ' HourMinute, or DirectCast throws InvalidCastException.
                    If TypeOf val Is String Then 
                        Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(val)
                    Else 
                        Me.STARTTIME = DirectCast(val, HourMinute)
                    End If
                End If
            End If
        End If


        'Helper class handles parsing stringValue and Calendar bindingValue.
        val = nothing 
        dffv = Nothing 
        If dfi.TryGetValue("ENDTIME", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    If TypeOf val Is String Then 
                        Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(val)
                    Else 
                        Me.ENDTIME = DirectCast(val, HourMinute)
                    End If
                End If
            End If
        End If


        'Simple assignment of variable to property (no conversion or null coalesce).
        If dfi.TryGetValueForPropertyAssignment("STARTDATE", TmpDate) Then Me.STARTDATE = TmpDate

        If dfi.TryGetValueForPropertyAssignment("ENDDATE", TmpDate) Then Me.ENDDATE = TmpDate

        TmpString = Nothing
        ' BEFORE_ fields hold the phone's values prior to the reviewed change and are read exactly
        ' like the unprefixed ones.
        If dfi.TryGetValueForPropertyAssignment("BEFORE_PHONETYPE", TmpString) Then Me.BEFORE_PHONETYPE = TmpString

        TmpString = Nothing
        If dfi.TryGetValueForPropertyAssignment("BEFORE_NUMBER", TmpString) Then Me.BEFORE_NUMBER = TmpString

        TmpBoolean = False
        If dfi.TryGetValueForPropertyAssignment("BEFORE_PRIMARY", TmpBoolean) Then Me.BEFORE_PRIMARY = TmpBoolean

        TmpBoolean = False
        If dfi.TryGetValueForPropertyAssignment("BEFORE_DONOTCALL", TmpBoolean) Then Me.BEFORE_DONOTCALL = TmpBoolean


        'Helper class handles parsing stringValue and Calendar bindingValue.
        val = nothing 
        dffv = Nothing 
        If dfi.TryGetValue("BEFORE_STARTTIME", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    If TypeOf val Is String Then 
                        Me.BEFORE_STARTTIME = DataListUtility.DataListStringValueToHourMinute(val)
                    Else 
                        Me.BEFORE_STARTTIME = DirectCast(val, HourMinute)
                    End If
                End If
            End If
        End If


        'Helper class handles parsing stringValue and Calendar bindingValue.
        val = nothing 
        dffv = Nothing 
        If dfi.TryGetValue("BEFORE_ENDTIME", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    If TypeOf val Is String Then 
                        Me.BEFORE_ENDTIME = DataListUtility.DataListStringValueToHourMinute(val)
                    Else 
                        Me.BEFORE_ENDTIME = DirectCast(val, HourMinute)
                    End If
                End If
            End If
        End If


        'Simple assignment of variable to property (no conversion or null coalesce).
        If dfi.TryGetValueForPropertyAssignment("BEFORE_STARTDATE", TmpDate) Then Me.BEFORE_STARTDATE = TmpDate

        If dfi.TryGetValueForPropertyAssignment("BEFORE_ENDDATE", TmpDate) Then Me.BEFORE_ENDDATE = TmpDate


        'Helper class handles parsing stringValue and Calendar bindingValue.
        val = nothing 
        dffv = Nothing 
        ' Same rules as the time fields: Nothing or DBNull leaves the property unchanged, strings
        ' are parsed into a MonthDay, and any other type must already be a MonthDay.
        If dfi.TryGetValue("SEASONALSTARTDATE", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    If TypeOf val Is String Then 
                        Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(val)
                    Else 
                        Me.SEASONALSTARTDATE = DirectCast(val, MonthDay)
                    End If
                End If
            End If
        End If


        'Helper class handles parsing stringValue and Calendar bindingValue.
        val = nothing 
        dffv = Nothing 
        If dfi.TryGetValue("SEASONALENDDATE", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    If TypeOf val Is String Then 
                        Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(val)
                    Else 
                        Me.SEASONALENDDATE = DirectCast(val, MonthDay)
                    End If
                End If
            End If
        End If


        'Helper class handles parsing stringValue and Calendar bindingValue.
        val = nothing 
        dffv = Nothing 
        If dfi.TryGetValue("BEFORE_SEASONALSTARTDATE", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    If TypeOf val Is String Then 
                        Me.BEFORE_SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(val)
                    Else 
                        Me.BEFORE_SEASONALSTARTDATE = DirectCast(val, MonthDay)
                    End If
                End If
            End If
        End If


        'Helper class handles parsing stringValue and Calendar bindingValue.
        val = nothing 
        dffv = Nothing 
        If dfi.TryGetValue("BEFORE_SEASONALENDDATE", dffv) Then
            If dffv IsNot Nothing Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    If TypeOf val Is String Then 
                        Me.BEFORE_SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(val)
                    Else 
                        Me.BEFORE_SEASONALENDDATE = DirectCast(val, MonthDay)
                    End If
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Base entry point for loading; all population goes through SetValues.
    ''' </summary>
    Public Overloads Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="PhoneDataReviewAuditViewFormData" /> class.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="PhoneDataReviewAuditViewFormData" /> class.
    ''' </summary>
    ''' <param name="reply">A data form load reply.</param>
    Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
        MyBase.New()
        ' A null reply, or a reply without a DataFormItem, yields an instance with every property
        ' Nothing and raises no exception.
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="PhoneDataReviewAuditViewFormData" /> class.
    ''' </summary>
    ''' <param name="dataFormItemXml">raw XML for the data form item of a DataFormLoadReply.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        ' Calls the string overload inherited from ViewFormData; this class overrides only the
        ' DataFormItem overload. MyBase.New() runs implicitly first.
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    #End Region

End Class

''' <summary>This static class exposes the specId for the PhoneDataReviewAuditViewForm form and provides factory methods to create DataFormLoadRequests and load instances of the Data Form's associated ViewFormData.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PhoneDataReviewAuditViewForm

    ''' <summary>
    ''' Private so the class cannot be instantiated; it is used only through its shared members.
    ''' </summary>
    Private Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Read by SpecId, by CreateRequest, and through DataFormInstanceID by
    ''' PhoneDataReviewAuditViewFormData, so all three always agree on the form.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid 

    ''' <summary>
    ''' Gets the specId for the PhoneDataReviewAuditViewForm form.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property


    ''' <summary>
    ''' Gets a new data form load request for a PhoneDataReviewAuditViewForm; set the RecordId on the request to the value appropriate for this form.
    ''' </summary>
    ''' <param name="provider">The Web Services provider to use when creating the returned request.</param>
    ''' <returns>DataFormLoadRequest</returns>
    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        ' The returned request has no RecordID; the caller must set it before passing the request
        ' to LoadData.
        Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function


    ''' <summary>
    ''' Gets a data form instance and populates view form data class by querying the Web Services for form data based on the specified record ID.
    ''' This method calls the more general form of the method: PhoneDataReviewAuditViewForm.LoadData(provider, request);
    ''' </summary>
    ''' <param name="provider">The Web Services provider to use when sending the request and initializing the view form data class.</param>
    ''' <param name="recordId">The record ID for the queried data form.</param>
    ''' <returns>PhoneDataReviewAuditViewFormData</returns>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As PhoneDataReviewAuditViewFormData
        ' The id is validated before any request is built or sent to the web service.
        Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
        ' The id is assigned as given, with no trimming or conversion.
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function


    ''' <summary>
    ''' Gets a data form instance and populates view form data class by querying the Web Services for form data based on the information contained in the Request.
    ''' </summary>
    ''' <param name="provider">The Web Services provider to use when sending the request and initializing the view form data class.</param>
    ''' <param name="request">The request details for the queried data form.</param>
    ''' <returns>PhoneDataReviewAuditViewFormData</returns>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As PhoneDataReviewAuditViewFormData
        ' Sends the request unchanged, so the RecordID and any other settings are the caller's
        ' responsibility. The type argument makes the reply fill a
        ' PhoneDataReviewAuditViewFormData.
        Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of PhoneDataReviewAuditViewFormData)(provider, request)
    End Function

End Class

End Namespace
