' Loads one record of a view data form and exposes its fields as typed properties. The shared
' class EmailDataReviewNewViewForm keeps the form's GUID and builds load requests for it. LoadData
' with a record id validates the id, creates that request, puts the id on it and hands it to the
' overload that calls DataFormServices.GetFormData for an EmailDataReviewNewViewFormData. The data
' class reports the same GUID through DataFormInstanceID, which ties the form and its data to one
' identity. SetValues copies each named field from a DataFormItem into the matching property, and
' it changes a property only when that field's lookup succeeds.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.EmailAddress
    ''' <summary>
    ''' Only shared members are used, so no caller creates an instance. Every request built here
    ''' carries the single GUID in _specId, and the data class must return this same GUID from
    ''' DataFormInstanceID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EmailDataReviewNewViewForm
        ' unique identifier for the data form
        Private Shared ReadOnly _specId As System.Guid = New Guid("c28108bd-640f-4999-830a-dab33a212a96")

        ' prevent this class from being instantiated.
        Private Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The property is read-only, so callers such as
        ''' EmailDataReviewNewViewFormData.DataFormInstanceID can read the form's GUID but cannot
        ''' replace it.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>Creates a data form load request for the specified record identifier.</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' The request returned here names this form but has no RecordID. A caller that builds
            ' its request here sets RecordID itself, as the record-id overload of LoadData does
            ' just below.
            Return DataFormServices.CreateDataFormLoadRequest(provider, EmailDataReviewNewViewForm._specId)
        End Function

        ''' <summary>Loads the form data for the specified form record id.</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        ''' <param name='recordId'>Identifier of the record to load.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EmailDataReviewNewViewFormData
            ' Validation runs before any request is built, so if ValidateRecordId throws, nothing
            ' is created or sent.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = EmailDataReviewNewViewForm.CreateRequest(provider)
            ' The id string goes onto the request unchanged, and the request overload of LoadData
            ' then does the actual load.
            request.RecordID = recordId

            Return EmailDataReviewNewViewForm.LoadData(provider, request)
        End Function

        ''' <summary>Loads the data form data</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        ''' <param name='request'>A dataform load request</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As EmailDataReviewNewViewFormData
            ' The type argument sets the class the result comes back as, so it has to stay
            ' EmailDataReviewNewViewFormData to match this method's return type.
            Return DataFormServices.GetFormData(Of EmailDataReviewNewViewFormData)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Holds one loaded record as a property bag. All twelve backing fields start as Nothing, so
    ''' any property that no lookup fills reads back as Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EmailDataReviewNewViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData

        Private _EMAILADDRESSTYPE As String

        Private _EMAILADDRESS As String

        Private _ISPRIMARY As System.Nullable(Of Boolean)

        Private _DONOTEMAIL As System.Nullable(Of Boolean)

        ''' <summary>
        ''' The BEFORE_ fields repeat the four fields above by name but are read under their own
        ''' keys. Either set can be filled while the other stays Nothing.
        ''' </summary>
        Private _BEFORE_EMAILADDRESSTYPE As String

        Private _BEFORE_EMAILADDRESS As String

        Private _BEFORE_ISPRIMARY As System.Nullable(Of Boolean)

        Private _BEFORE_DONOTEMAIL As System.Nullable(Of Boolean)

        ''' <summary>
        ''' The dates are nullable, so a record can have no start or end date without needing a
        ''' placeholder value.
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
        ''' A null reply, or a reply with no DataFormItem, is not treated as an error. The object
        ''' just keeps every property as Nothing.
        ''' </summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            ' The raw XML text goes to the SetValuesFromDataFormItem overload that takes a String,
            ' not to the DataFormItem override at the end of this class.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Returns the form's shared GUID, so this data object reports that it belongs to
        ''' EmailDataReviewNewViewForm.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return EmailDataReviewNewViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Each field is read by a fixed string key, and that key must match the field name in the
        ''' loaded item. Renaming a property does not change the key it is read from.
        ''' </summary>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            Dim value As Object = Nothing

            Dim fieldValue As DataFormFieldValue = Nothing

            Dim sValue As String = Nothing
            sValue = Nothing

            ' EMAILADDRESSTYPE
            sValue = Nothing
            ' sValue is set back to Nothing before each string lookup, so every lookup starts from
            ' Nothing instead of from the previous field's text.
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
            ' bValue is a plain Boolean, so a successful lookup stores True or False. When the
            ' lookup returns False, ISPRIMARY keeps its earlier value instead of becoming False;
            ' on a new object that value is Nothing.
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", bValue) Then
                Me.ISPRIMARY = bValue
            End If

            ' DONOTEMAIL
            bValue = False
            ' bValue is reset to False before each Boolean lookup, for the same reason sValue is
            ' reset before each string lookup.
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
            ' The property is set only when the lookup succeeds, so a missing date stays as it was.
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", tValue) Then
                Me.STARTDATE = tValue
            End If

            ' ENDDATE
            tValue = Nothing
            ' tValue is itself nullable, so after a successful lookup whatever it holds, Nothing
            ' included, is copied unchanged into the date property.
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
            ' This is the public override of the base-class method, and it forwards to the Friend
            ' SetValues so the field copying lives in one place.
            SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
