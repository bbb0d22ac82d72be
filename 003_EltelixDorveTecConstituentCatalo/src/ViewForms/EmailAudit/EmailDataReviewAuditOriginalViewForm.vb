' Loads one record of a view data form and exposes its fields as typed properties. The shared
' class EmailDataReviewAuditOriginalViewForm keeps the form's GUID and builds load requests for
' it. LoadData with a record id first validates the id, then creates the request, sets its
' RecordID and passes it to the overload that asks DataFormServices.GetFormData for an
' EmailDataReviewAuditOriginalViewFormData. The data class returns the same GUID from
' DataFormInstanceID. Its SetValues reads twelve named fields from a DataFormItem and writes a
' property only when that field's lookup succeeds.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.EmailAudit
    ''' <summary>
    ''' This class is used only through its shared members. Every request it builds is keyed to
    ''' _specId, which is the value the data class reports back as DataFormInstanceID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EmailDataReviewAuditOriginalViewForm
        ' unique identifier for the data form
        Private Shared ReadOnly _specId As System.Guid = New Guid("fa8869d6-2b35-4f2d-8482-4eb7e8cf7784")

        ' prevent this class from being instantiated.
        Private Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Gives read-only access to _specId, so DataFormInstanceID in the data class can return
        ''' the same GUID without keeping its own copy.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>Creates a data form load request for the specified record identifier.</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' The new request identifies the form but carries no record yet. The record-id
            ' overload of LoadData sets RecordID on it before loading.
            Return DataFormServices.CreateDataFormLoadRequest(provider, EmailDataReviewAuditOriginalViewForm._specId)
        End Function

        ''' <summary>Loads the form data for the specified form record id.</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        ''' <param name='recordId'>Identifier of the record to load.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EmailDataReviewAuditOriginalViewFormData
            ' The id is checked before anything is built, so if ValidateRecordId throws, no
            ' request is created.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = EmailDataReviewAuditOriginalViewForm.CreateRequest(provider)
            request.RecordID = recordId

            ' Both LoadData overloads end in the request overload, so a change to how data is
            ' fetched only needs to be made there.
            Return EmailDataReviewAuditOriginalViewForm.LoadData(provider, request)
        End Function

        ''' <summary>Loads the data form data</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        ''' <param name='request'>A dataform load request</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As EmailDataReviewAuditOriginalViewFormData
            ' The generic argument fixes the type of the returned object, and it must match this
            ' method's declared return type.
            Return DataFormServices.GetFormData(Of EmailDataReviewAuditOriginalViewFormData)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Holds one loaded record as a property bag. Its twelve backing fields are strings or nullable
    ''' values, so each one stays Nothing until SetValues fills it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EmailDataReviewAuditOriginalViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData

        Private _EMAILADDRESSTYPE As String

        Private _EMAILADDRESS As String

        Private _ISPRIMARY As System.Nullable(Of Boolean)

        Private _DONOTEMAIL As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Each BEFORE_ field has its own lookup key, separate from its unprefixed counterpart.
        ''' Filling one of the pair does not fill the other.
        ''' </summary>
        Private _BEFORE_EMAILADDRESSTYPE As String

        Private _BEFORE_EMAILADDRESS As String

        Private _BEFORE_ISPRIMARY As System.Nullable(Of Boolean)

        Private _BEFORE_DONOTEMAIL As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Nullable dates let a record have no start or end date without needing a placeholder
        ''' date.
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
        ''' If the reply or its DataFormItem is Nothing, SetValues is skipped and the object is left
        ''' with every property Nothing, and no exception is raised here.
        ''' </summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            ' Hands the XML string to the SetValuesFromDataFormItem overload that takes a String,
            ' which is a different overload from the DataFormItem override below.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Links this data object back to EmailDataReviewAuditOriginalViewForm by returning that
        ''' form's shared GUID.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return EmailDataReviewAuditOriginalViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Fields are looked up by fixed string keys, and each key must equal the field name in the
        ''' loaded item. Renaming a property here does not rename its key.
        ''' </summary>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            Dim value As Object = Nothing

            Dim fieldValue As DataFormFieldValue = Nothing

            Dim sValue As String = Nothing
            sValue = Nothing

            ' EMAILADDRESSTYPE
            sValue = Nothing
            ' sValue is cleared before each string lookup, so the previous field's text never
            ' becomes the starting value of the next lookup.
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
            ' The lookup fills a non-nullable Boolean, so a successful lookup leaves ISPRIMARY at
            ' True or False, and never at Nothing. A failed lookup leaves ISPRIMARY unchanged.
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", bValue) Then
                Me.ISPRIMARY = bValue
            End If

            ' DONOTEMAIL
            bValue = False
            ' bValue goes back to False before the next Boolean lookup, so that lookup starts from
            ' a known value.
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
            ' It reaches a property only if the lookup succeeds, so a missing date stays Nothing.
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", tValue) Then
                Me.STARTDATE = tValue
            End If

            ' ENDDATE
            tValue = Nothing
            ' Because tValue is nullable, a successful lookup that leaves it Nothing sets ENDDATE
            ' to Nothing, and a date value is copied as it is.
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
            ' This override is the public way into the field copy, and it delegates to the Friend
            ' SetValues.
            SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
