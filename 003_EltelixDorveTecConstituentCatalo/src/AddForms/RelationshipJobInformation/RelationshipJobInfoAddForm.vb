' Pairs a static loader for a relationship job-information add form with the data class that holds
' its eleven field values. RelationshipJobInfoAddDataForm builds a load request for the form's
' spec id and can set a context record id on it. It then asks DataFormServices.GetFormData for a
' filled RelationshipJobInfoAddDataFormData. That data class reads fields by name in SetValues and
' writes them back under the same names in BuildDataFormItemForSave. Its DataFormInstanceID points
' back at the loader's SpecId, so both halves identify the same form.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.RelationshipJobInformation
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RelationshipJobInfoAddDataForm
        
        ''' <summary>
        ''' The shared id returned by SpecId and sent with every load request built here.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Every request made here carries the same spec id; callers add the context record before
        ''' loading.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, RelationshipJobInfoAddDataForm._specId)
        End Function
        
        ''' <summary>
        ''' Builds the request, sets ContextRecordID to the given string, then delegates to the
        ''' request overload. Both overloads therefore end in the same GetFormData call.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipJobInfoAddDataFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = RelationshipJobInfoAddDataForm.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return RelationshipJobInfoAddDataForm.LoadData(provider, request)
        End Function
        
        ''' <summary>
        ''' Use this overload when the request must be adjusted beyond its context record id before
        ''' loading.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipJobInfoAddDataFormData
            Return DataFormServices.GetFormData(Of RelationshipJobInfoAddDataFormData)(provider, request)
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RelationshipJobInfoAddDataFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        
        Private _RELATIONSHIPID As System.Nullable(Of System.Guid)
        
        Private _JOBTITLE As String
        
        Private _CAREERLEVELCODEID As System.Nullable(Of System.Guid)
        
        Private _JOBCATEGORYCODEID As System.Nullable(Of System.Guid)
        
        Private _STARTDATE As System.Nullable(Of Date)
        
        Private _ENDDATE As System.Nullable(Of Date)
        
        Private _JOBDEPARTMENT As String
        
        Private _JOBDIVISION As String
        
        Private _JOBSCHEDULECODEID As System.Nullable(Of System.Guid)
        
        Private _JOBRESPONSIBILITY As String
        
        ''' <summary>
        ''' The only field with a non-Nothing default, False. All the other fields start as Nothing
        ''' until loaded or set.
        ''' </summary>
        Private _ISPRIVATERECORD As System.Nullable(Of Boolean) = CType(false,Boolean)
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies values only when both the reply and its DataFormItem exist; otherwise every field
        ''' keeps its initializer value.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New
            Me.SetValues(dfi)
        End Sub
        
        ''' <summary>
        ''' Passes the XML text to SetValuesFromDataFormItem, whose DataFormItem override in this
        ''' class forwards to SetValues.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        Public Property RELATIONSHIPID() As System.Nullable(Of System.Guid)
            Get
                Return Me._RELATIONSHIPID
            End Get
            Set
                Me._RELATIONSHIPID = value
            End Set
        End Property
        
        Public Property JOBTITLE() As String
            Get
                Return Me._JOBTITLE
            End Get
            Set
                Me._JOBTITLE = value
            End Set
        End Property
        
        Public Property CAREERLEVELCODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._CAREERLEVELCODEID
            End Get
            Set
                Me._CAREERLEVELCODEID = value
            End Set
        End Property
        
        Public Property JOBCATEGORYCODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._JOBCATEGORYCODEID
            End Get
            Set
                Me._JOBCATEGORYCODEID = value
            End Set
        End Property
        
        Public Property STARTDATE() As System.Nullable(Of Date)
            Get
                Return Me._STARTDATE
            End Get
            Set
                Me._STARTDATE = value
            End Set
        End Property
        
        Public Property ENDDATE() As System.Nullable(Of Date)
            Get
                Return Me._ENDDATE
            End Get
            Set
                Me._ENDDATE = value
            End Set
        End Property
        
        Public Property JOBDEPARTMENT() As String
            Get
                Return Me._JOBDEPARTMENT
            End Get
            Set
                Me._JOBDEPARTMENT = value
            End Set
        End Property
        
        Public Property JOBDIVISION() As String
            Get
                Return Me._JOBDIVISION
            End Get
            Set
                Me._JOBDIVISION = value
            End Set
        End Property
        
        Public Property JOBSCHEDULECODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._JOBSCHEDULECODEID
            End Get
            Set
                Me._JOBSCHEDULECODEID = value
            End Set
        End Property
        
        Public Property JOBRESPONSIBILITY() As String
            Get
                Return Me._JOBRESPONSIBILITY
            End Get
            Set
                Me._JOBRESPONSIBILITY = value
            End Set
        End Property
        
        Public Property ISPRIVATERECORD() As System.Nullable(Of Boolean)
            Get
                Return Me._ISPRIVATERECORD
            End Get
            Set
                Me._ISPRIVATERECORD = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the loader's SpecId, so the data and its load request name the same form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return RelationshipJobInfoAddDataForm.SpecId
            End Get
        End Property
        
        ''' <summary>
        ''' Builds a fresh item on every call, so changes made afterwards are not reflected in an
        ''' item already returned.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function
        
        ''' <summary>
        ''' Assigns a property only when its field is found, so fields absent from the item keep
        ''' their current values. A second call merges over the first, and a Nothing item returns
        ''' immediately.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If (dfi Is Nothing) Then
                Return
            End If
            Dim value As Object = Nothing
            Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            ' Guid ids are read through a non-nullable Guid local and wrapped on assignment, so a
            ' successful read always gives the property a value, never Nothing.
            Dim RELATIONSHIPIDLocal As System.Guid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPID", RELATIONSHIPIDLocal) Then
                Me.RELATIONSHIPID = RELATIONSHIPIDLocal
            End If
            Dim JOBTITLELocal As String = Nothing
            JOBTITLELocal = Nothing
            If dfi.TryGetValueForPropertyAssignment("JOBTITLE", JOBTITLELocal) Then
                Me.JOBTITLE = JOBTITLELocal
            End If
            Dim CAREERLEVELCODEIDLocal As System.Guid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CAREERLEVELCODEID", CAREERLEVELCODEIDLocal) Then
                Me.CAREERLEVELCODEID = CAREERLEVELCODEIDLocal
            End If
            Dim JOBCATEGORYCODEIDLocal As System.Guid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODEID", JOBCATEGORYCODEIDLocal) Then
                Me.JOBCATEGORYCODEID = JOBCATEGORYCODEIDLocal
            End If
            ' The dates use a Nullable(Of Date) local instead, which starts as Nothing. After a
            ' successful read the property receives whatever the local holds, which may still be
            ' Nothing.
            Dim STARTDATELocal As System.Nullable(Of Date)
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", STARTDATELocal) Then
                Me.STARTDATE = STARTDATELocal
            End If
            ' Follows the same Nullable local pattern as STARTDATE. No ordering between STARTDATE
            ' and ENDDATE is checked here.
            Dim ENDDATELocal As System.Nullable(Of Date)
            If dfi.TryGetValueForPropertyAssignment("ENDDATE", ENDDATELocal) Then
                Me.ENDDATE = ENDDATELocal
            End If
            Dim JOBDEPARTMENTLocal As String = Nothing
            JOBDEPARTMENTLocal = Nothing
            If dfi.TryGetValueForPropertyAssignment("JOBDEPARTMENT", JOBDEPARTMENTLocal) Then
                Me.JOBDEPARTMENT = JOBDEPARTMENTLocal
            End If
            Dim JOBDIVISIONLocal As String = Nothing
            JOBDIVISIONLocal = Nothing
            If dfi.TryGetValueForPropertyAssignment("JOBDIVISION", JOBDIVISIONLocal) Then
                Me.JOBDIVISION = JOBDIVISIONLocal
            End If
            Dim JOBSCHEDULECODEIDLocal As System.Guid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("JOBSCHEDULECODEID", JOBSCHEDULECODEIDLocal) Then
                Me.JOBSCHEDULECODEID = JOBSCHEDULECODEIDLocal
            End If
            Dim JOBRESPONSIBILITYLocal As String = Nothing
            JOBRESPONSIBILITYLocal = Nothing
            If dfi.TryGetValueForPropertyAssignment("JOBRESPONSIBILITY", JOBRESPONSIBILITYLocal) Then
                Me.JOBRESPONSIBILITY = JOBRESPONSIBILITYLocal
            End If
            ' Read as a plain Boolean, so a successful read sets True or False. A failed read
            ' leaves the property as it was, which is False unless a caller changed it.
            Dim ISPRIVATERECORDLocal As Boolean = CType(false,Boolean)
            ISPRIVATERECORDLocal = false
            If dfi.TryGetValueForPropertyAssignment("ISPRIVATERECORD", ISPRIVATERECORDLocal) Then
                Me.ISPRIVATERECORD = ISPRIVATERECORDLocal
            End If
        End Sub
        
        ''' <summary>
        ''' Writes all eleven fields under the names SetValues reads. Each is boxed into the shared
        ''' Object local. A Nullable with no value boxes to Nothing, so unset ids and dates, as well
        ''' as Nothing strings, reach SetValueIfNotNull as Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object = Nothing
            value = Me.RELATIONSHIPID
            dfi.SetValueIfNotNull("RELATIONSHIPID", value)
            value = Me.JOBTITLE
            dfi.SetValueIfNotNull("JOBTITLE", value)
            value = Me.CAREERLEVELCODEID
            dfi.SetValueIfNotNull("CAREERLEVELCODEID", value)
            value = Me.JOBCATEGORYCODEID
            dfi.SetValueIfNotNull("JOBCATEGORYCODEID", value)
            value = Me.STARTDATE
            dfi.SetValueIfNotNull("STARTDATE", value)
            value = Me.ENDDATE
            dfi.SetValueIfNotNull("ENDDATE", value)
            value = Me.JOBDEPARTMENT
            dfi.SetValueIfNotNull("JOBDEPARTMENT", value)
            value = Me.JOBDIVISION
            dfi.SetValueIfNotNull("JOBDIVISION", value)
            value = Me.JOBSCHEDULECODEID
            dfi.SetValueIfNotNull("JOBSCHEDULECODEID", value)
            value = Me.JOBRESPONSIBILITY
            dfi.SetValueIfNotNull("JOBRESPONSIBILITY", value)
            value = Me.ISPRIVATERECORD
            dfi.SetValueIfNotNull("ISPRIVATERECORD", value)
            Return dfi
        End Function
        
        ''' <summary>
        ''' Routes the base-class override to SetValues, keeping the same merge rules.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
