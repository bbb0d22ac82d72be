' Loads a read-only view form for one business record through the web service and maps its field
' values onto typed properties. ConstituentUpdateBatchBusinessView holds the form's spec id and
' builds load requests for it. Its LoadData sends the request through
' DataFormServices.GetFormData, which yields a ConstituentUpdateBatchBusinessViewData. That data
' class reports the same spec id through DataFormInstanceID. Its reply constructor and its
' SetValuesFromDataFormItem override both route into SetValues, which copies each field found in
' the DataFormItem.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Constituent
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentUpdateBatchBusinessView
    ''' <summary>
    ''' Parsed once, when the class is first used. Requests built here and the data class's
    ''' DataFormInstanceID both read this value, so changing it changes the load target and the data
    ''' object's identity together.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = Guid.Parse("2eafa149-48df-4bc3-a5d2-a490ff3fbda2")

    ''' <summary>
    ''' The constructor is private and every member is shared, so the class is used without
    ''' instances.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Returns a new request bound to this form's spec id. Callers can set RecordID or other
    ''' options on it before passing it to the request overload of LoadData.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' The id is checked before any request is built. RecordID is then filled in, and the request
    ''' overload does the actual load.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentUpdateBatchBusinessViewData
        DataFormServices.ValidateRecordId(recordId)

        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Passes the data class as the type argument, so GetFormData itself turns the reply into the
    ''' typed result; nothing else is checked here.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentUpdateBatchBusinessViewData
        Return DataFormServices.GetFormData(Of ConstituentUpdateBatchBusinessViewData)(provider, request)
    End Function

End Class

''' <summary>
''' Each property mirrors the field key of the same name in the DataFormItem. Nullable types let a
''' field that is not supplied stay Nothing instead of taking a default value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentUpdateBatchBusinessViewData
    Inherits ViewFormData

    Public Property BUSINESS_ADDRESSBLOCK As String

    Public Property BUSINESS_ADDRESSTYPECODEID As Nullable(Of Guid)

    Public Property BUSINESS_CART As String

    Public Property BUSINESS_CITY As String

    Public Property BUSINESS_COUNTRYID As Nullable(Of Guid)

    Public Property BUSINESS_DONOTMAIL As Nullable(Of Boolean)

    Public Property BUSINESS_DONOTMAILREASONCODEID As Nullable(Of Guid)

    Public Property BUSINESS_DPC As String

    Public Property BUSINESS_EMAILADDRESS As String

    Public Property BUSINESS_EMAILADDRESSTYPECODEID As Nullable(Of Guid)

    Public Property BUSINESS_INDUSTRYCODEID As Nullable(Of Guid)

    Public Property BUSINESS_LOOKUPID As String

    Public Property BUSINESS_LOT As String

    Public Property BUSINESS_NAME As String

    Public Property BUSINESS_NUMEMPLOYEES As Nullable(Of Int32)

    Public Property BUSINESS_NUMSUBSIDIARIES As Nullable(Of Int32)

    Public Property BUSINESS_PARENTCORPID As Nullable(Of Guid)

    Public Property BUSINESS_PHONENUMBER As String

    Public Property BUSINESS_PHONETYPECODEID As Nullable(Of Guid)

    Public Property BUSINESS_PHONE_COUNTRYID As Nullable(Of Guid)

    Public Property BUSINESS_STATEID As Nullable(Of Guid)

    Public Property BUSINESS_WEBADDRESS As String

    Public Property BUSINESS_POSTCODE As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' A null reply, or a reply with no DataFormItem, gives an object whose properties are all
    ''' Nothing rather than an exception.
    ''' </summary>
    Public Sub New(ByVal reply As DataFormLoadReply)
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Calls the string overload of SetValuesFromDataFormItem inherited from ViewFormData; only the
    ''' DataFormItem overload is overridden in this class.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return ConstituentUpdateBatchBusinessView.SpecId
        End Get
    End Property

    ''' <summary>
    ''' A property is assigned only when its lookup succeeds, so a key missing from dfi leaves that
    ''' property as it was, which is Nothing on a new object. The Guid and Boolean lookups write
    ''' into non-nullable locals, so every successful lookup stores a value whose HasValue is True.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim dataValue As Object = Nothing
        Dim flag As Boolean
        Dim val As DataFormFieldValue = Nothing
        Dim edv As Guid

        Dim stringValue As String
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSBLOCK", stringValue) Then
            Me.BUSINESS_ADDRESSBLOCK = stringValue
        End If
        edv = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSTYPECODEID", edv) Then
            Me.BUSINESS_ADDRESSTYPECODEID = edv
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_CART", stringValue) Then
            Me.BUSINESS_CART = stringValue
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_CITY", stringValue) Then
            Me.BUSINESS_CITY = stringValue
        End If
        edv = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_COUNTRYID", edv) Then
            Me.BUSINESS_COUNTRYID = edv
        End If
        ' Assigning Nothing sets the Boolean local to False. That value reaches the property only
        ' if the lookup succeeds.
        flag = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAIL", flag) Then
            Me.BUSINESS_DONOTMAIL = flag
        End If
        edv = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAILREASONCODEID", edv) Then
            Me.BUSINESS_DONOTMAILREASONCODEID = edv
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_DPC", stringValue) Then
            Me.BUSINESS_DPC = stringValue
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESS", stringValue) Then
            Me.BUSINESS_EMAILADDRESS = stringValue
        End If
        edv = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESSTYPECODEID", edv) Then
            Me.BUSINESS_EMAILADDRESSTYPECODEID = edv
        End If
        edv = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_INDUSTRYCODEID", edv) Then
            Me.BUSINESS_INDUSTRYCODEID = edv
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_LOOKUPID", stringValue) Then
            Me.BUSINESS_LOOKUPID = stringValue
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_LOT", stringValue) Then
            Me.BUSINESS_LOT = stringValue
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_NAME", stringValue) Then
            Me.BUSINESS_NAME = stringValue
        End If

        ' The integer fields read the raw field value. A missing key, a null value or DBNull
        ' leaves the property unchanged. A string goes through DataListStringValueToInt; any other
        ' value is converted with CType, so a boxed Int32 of 12 becomes a nullable 12.
        dataValue = Nothing
        val = Nothing
        If dfi.TryGetValue("BUSINESS_NUMEMPLOYEES", val) AndAlso val IsNot Nothing Then
            dataValue = val.Value
            If dataValue IsNot Nothing AndAlso Not dataValue Is DBNull.Value Then
                If TypeOf (dataValue) Is String Then
                    Me.BUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CStr(dataValue))
                Else
                    Me.BUSINESS_NUMEMPLOYEES = CType(dataValue, Nullable(Of Int32))
                End If
            End If
        End If

        dataValue = Nothing
        val = Nothing
        If dfi.TryGetValue("BUSINESS_NUMSUBSIDIARIES", val) AndAlso val IsNot Nothing Then
            dataValue = val.Value
            If dataValue IsNot Nothing AndAlso Not dataValue Is DBNull.Value Then
                If TypeOf (dataValue) Is String Then
                    Me.BUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CStr(dataValue))
                Else
                    Me.BUSINESS_NUMSUBSIDIARIES = CType(dataValue, Nullable(Of Int32))
                End If
            End If
        End If

        ' The remaining fields go back to typed lookups. Each property is set on its own, so the
        ' order of these blocks does not change the result.
        edv = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_PARENTCORPID", edv) Then
            Me.BUSINESS_PARENTCORPID = edv
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONENUMBER", stringValue) Then
            Me.BUSINESS_PHONENUMBER = stringValue
        End If
        edv = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONETYPECODEID", edv) Then
            Me.BUSINESS_PHONETYPECODEID = edv
        End If
        edv = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONE_COUNTRYID", edv) Then
            Me.BUSINESS_PHONE_COUNTRYID = edv
        End If
        edv = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_STATEID", edv) Then
            Me.BUSINESS_STATEID = edv
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_WEBADDRESS", stringValue) Then
            Me.BUSINESS_WEBADDRESS = stringValue
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BUSINESS_POSTCODE", stringValue) Then
            Me.BUSINESS_POSTCODE = stringValue
        End If
    End Sub

    ''' <summary>
    ''' Sends item-based loading through SetValues without the null check that the reply constructor
    ''' performs.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub

End Class
End Namespace
