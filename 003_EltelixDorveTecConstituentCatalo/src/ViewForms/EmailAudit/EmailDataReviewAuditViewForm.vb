' Loads one record of a view data form and exposes its fields as typed properties. The shared
' class EmailDataReviewAuditViewForm keeps the form's GUID and makes load requests that carry it.
' LoadData with a record id validates the id, builds the request, sets its RecordID and delegates
' to the overload that calls DataFormServices.GetFormData for an EmailDataReviewAuditViewFormData.
' The data class returns the same GUID from DataFormInstanceID. Its SetValues copies each of
' twelve keyed fields from a DataFormItem, and it leaves a property untouched whenever that
' field's lookup fails.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.EmailAudit
    ''' <summary>
    ''' This class only holds shared state and helpers. The GUID in _specId identifies the form for
    ''' every request built here and for every data object it returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EmailDataReviewAuditViewForm
        ' unique identifier for the data form
        Private Shared ReadOnly _specId As System.Guid = New Guid("5009f7ac-0b1f-4c69-b9f5-48b968af7980")

        ' prevent this class from being instantiated.
        Private Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The GUID is read-only, so both this class and EmailDataReviewAuditViewFormData read the
        ''' same value and neither can change it.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>Creates a data form load request for the specified record identifier.</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' The request built here has the form's GUID but no RecordID. The record-id overload
            ' of LoadData adds that before loading.
            Return DataFormServices.CreateDataFormLoadRequest(provider, EmailDataReviewAuditViewForm._specId)
        End Function

        ''' <summary>Loads the form data for the specified form record id.</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        ''' <param name='recordId'>Identifier of the record to load.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EmailDataReviewAuditViewFormData
            ' The record id is checked before a request is created, so if ValidateRecordId throws,
            ' no request is created or sent.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = EmailDataReviewAuditViewForm.CreateRequest(provider)
            request.RecordID = recordId

            ' The record-id path finishes in the request overload, so every load of this form goes
            ' through one GetFormData call.
            Return EmailDataReviewAuditViewForm.LoadData(provider, request)
        End Function

        ''' <summary>Loads the data form data</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        ''' <param name='request'>A dataform load request</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As EmailDataReviewAuditViewFormData
            ' The generic argument is the type the loaded data is returned as, and it must stay
            ' the same as this method's return type.
            Return DataFormServices.GetFormData(Of EmailDataReviewAuditViewFormData)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Holds one loaded record as a property bag. All twelve backing fields default to Nothing and
    ''' change only through the setters or SetValues.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EmailDataReviewAuditViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData

        Private _EMAILADDRESSTYPE As String

        Private _EMAILADDRESS As String

        Private _ISPRIMARY As System.Nullable(Of Boolean)

        Private _DONOTEMAIL As System.Nullable(Of Boolean)

        ''' <summary>
        ''' BEFORE_ fields are read under their own keys, so whether they hold values does not
        ''' depend on the unprefixed fields above.
        ''' </summary>
        Private _BEFORE_EMAILADDRESSTYPE As String

        Private _BEFORE_EMAILADDRESS As String

        Private _BEFORE_ISPRIMARY As System.Nullable(Of Boolean)

        Private _BEFORE_DONOTEMAIL As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Nullable dates let a start or end date be absent instead of holding a default date.
        ''' </summary>
        Private _STARTDATE As System.Nullable(Of Date)

        Private _ENDDATE As System.Nullable(Of Date)

        Private _BEFORE_STARTDATE As System.Nullable(Of Date)

        Private _BEFORE_ENDDATE As System.Nullable(Of Date)

        Public Property EMAILADDRESSTYPE() As String
            Get
                Return _EMAILADDRESSTYPE
            End Get
            Set(ByVal value As String)
                _EMAILADDRESSTYPE = value
            End Set
        End Property

        Public Property EMAILADDRESS() As String
            Get
                Return _EMAILADDRESS
            End Get
            Set(ByVal value As String)
                _EMAILADDRESS = value
            End Set
        End Property

        Public Property ISPRIMARY() As System.Nullable(Of Boolean)
            Get
                Return _ISPRIMARY
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ISPRIMARY = value
            End Set
        End Property

        Public Property DONOTEMAIL() As System.Nullable(Of Boolean)
            Get
                Return _DONOTEMAIL
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _DONOTEMAIL = value
            End Set
        End Property

        Public Property BEFORE_EMAILADDRESSTYPE() As String
            Get
                Return _BEFORE_EMAILADDRESSTYPE
            End Get
            Set(ByVal value As String)
                _BEFORE_EMAILADDRESSTYPE = value
            End Set
        End Property

        Public Property BEFORE_EMAILADDRESS() As String
            Get
                Return _BEFORE_EMAILADDRESS
            End Get
            Set(ByVal value As String)
                _BEFORE_EMAILADDRESS = value
            End Set
        End Property

        Public Property BEFORE_ISPRIMARY() As System.Nullable(Of Boolean)
            Get
                Return _BEFORE_ISPRIMARY
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _BEFORE_ISPRIMARY = value
            End Set
        End Property

        Public Property BEFORE_DONOTEMAIL() As System.Nullable(Of Boolean)
            Get
                Return _BEFORE_DONOTEMAIL
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _BEFORE_DONOTEMAIL = value
            End Set
        End Property

        Public Property STARTDATE() As System.Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As System.Nullable(Of Date)
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _ENDDATE = value
            End Set
        End Property

        Public Property BEFORE_STARTDATE() As System.Nullable(Of Date)
            Get
                Return _BEFORE_STARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _BEFORE_STARTDATE = value
            End Set
        End Property

        Public Property BEFORE_ENDDATE() As System.Nullable(Of Date)
            Get
                Return _BEFORE_ENDDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _BEFORE_ENDDATE = value
            End Set
        End Property

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Building from a reply that is Nothing, or that has no DataFormItem, gives an object
        ''' whose properties are all Nothing, without raising an error here.
        ''' </summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            ' The XML text is passed to the SetValuesFromDataFormItem overload that takes a
            ' String, not to the DataFormItem override below.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Reports the GUID of EmailDataReviewAuditViewForm, which ties this data object to that
        ''' form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return EmailDataReviewAuditViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Each property is filled from a fixed string key that must match the field name in the
        ''' item. The key does not follow a renamed property.
        ''' </summary>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            Dim value As Object = Nothing

            Dim fieldValue As DataFormFieldValue = Nothing

            Dim sValue As String = Nothing
            sValue = Nothing

            ' EMAILADDRESSTYPE
            sValue = Nothing
            ' sValue is cleared before every string lookup, so each lookup begins at Nothing and
            ' not at the previous field's value.
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPE", sValue) Then
                Me.EMAILADDRESSTYPE = sValue
            End If

            ' EMAILADDRESS
            sValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", sValue) Then
                Me.EMAILADDRESS = sValue
            End If

            ' ISPRIMARY
            Dim bValue As Boolean = False
            ' bValue is a non-nullable Boolean, so after a successful lookup ISPRIMARY holds True
            ' or False. After a failed lookup ISPRIMARY keeps its current value, which is Nothing
            ' on a fresh object.
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", bValue) Then
                Me.ISPRIMARY = bValue
            End If

            ' DONOTEMAIL
            bValue = False
            ' bValue is reset to False so that the next Boolean lookup starts from a fixed value.
            If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", bValue) Then
                Me.DONOTEMAIL = bValue
            End If

            ' BEFORE_EMAILADDRESSTYPE
            sValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BEFORE_EMAILADDRESSTYPE", sValue) Then
                Me.BEFORE_EMAILADDRESSTYPE = sValue
            End If

            ' BEFORE_EMAILADDRESS
            sValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BEFORE_EMAILADDRESS", sValue) Then
                Me.BEFORE_EMAILADDRESS = sValue
            End If

            ' BEFORE_ISPRIMARY
            bValue = False
            If dfi.TryGetValueForPropertyAssignment("BEFORE_ISPRIMARY", bValue) Then
                Me.BEFORE_ISPRIMARY = bValue
            End If

            ' BEFORE_DONOTEMAIL
            bValue = False
            If dfi.TryGetValueForPropertyAssignment("BEFORE_DONOTEMAIL", bValue) Then
                Me.BEFORE_DONOTEMAIL = bValue
            End If

            ' STARTDATE
            Dim tValue As DateTime? = Nothing
            ' It is stored only after a successful lookup, so absent dates stay Nothing.
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", tValue) Then
                Me.STARTDATE = tValue
            End If

            ' ENDDATE
            tValue = Nothing
            ' tValue is nullable, so after a successful lookup ENDDATE receives exactly what
            ' tValue holds, even when that is Nothing.
            If dfi.TryGetValueForPropertyAssignment("ENDDATE", tValue) Then
                Me.ENDDATE = tValue
            End If

            ' BEFORE_STARTDATE
            tValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BEFORE_STARTDATE", tValue) Then
                Me.BEFORE_STARTDATE = tValue
            End If

            ' BEFORE_ENDDATE
            tValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BEFORE_ENDDATE", tValue) Then
                Me.BEFORE_ENDDATE = tValue
            End If

        End Sub

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' This public override routes to the Friend SetValues, so all field copying happens in
            ' one method.
            SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
