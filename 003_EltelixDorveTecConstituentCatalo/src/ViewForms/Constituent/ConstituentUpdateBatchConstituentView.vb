' Loads the view form for a person's name, gender, birth date and lookup id, using the same
' request-and-map arrangement as the business view. ConstituentUpdateBatchConstituentView builds
' requests for its own spec id and loads them through DataFormServices.GetFormData.
' ConstituentUpdateBatchConstituentViewData reports that spec id back and fills its properties in
' SetValues. Gender and birth date are converted from raw field values; the other fields use typed
' lookups.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Constituent
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentUpdateBatchConstituentView
    Private Shared ReadOnly _specId As Guid = Guid.Parse("14292fdd-7178-40e2-b4fc-b2e02f76b1ac")

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' The id is validated first. It is then placed in RecordID before the request overload sends
    ''' the request.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentUpdateBatchConstituentViewData
        DataFormServices.ValidateRecordId(recordId)

        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentUpdateBatchConstituentViewData
        Return DataFormServices.GetFormData(Of ConstituentUpdateBatchConstituentViewData)(provider, request)
    End Function

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentUpdateBatchConstituentViewData
    Inherits ViewFormData

    Public Property TITLECODEID As Nullable(Of Guid)

    Public Property FIRSTNAME As String

    Public Property NICKNAME As String

    Public Property MIDDLENAME As String

    Public Property MAIDENNAME As String

    Public Property KEYNAME As String

    Public Property SUFFIXCODEID As Nullable(Of Guid)

    ''' <summary>
    ''' The three named values match the integers read in SetValues: 0 is Unknown, 1 is Male and 2
    ''' is Female.
    ''' </summary>
    Public Enum GENDERCODEVALUES
        Unknown = 0
        Male = 1
        Female = 2
    End Enum

    ''' <summary>
    ''' This property is not nullable, so when no gender field is supplied it keeps its default,
    ''' Unknown (0).
    ''' </summary>
    Public Property GENDERCODE As GENDERCODEVALUES

    Public Property BIRTHDATE As FuzzyDate

    Public Property LOOKUP_ID As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal reply As DataFormLoadReply)
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return ConstituentUpdateBatchConstituentView.SpecId
        End Get
    End Property

    ''' <summary>
    ''' A field is copied only when its lookup succeeds. A missing key leaves the property at its
    ''' current value.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim dataValue As Object = Nothing
        Dim val As DataFormFieldValue = Nothing
        Dim stringValue As String = Nothing

        Dim edv As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("TITLECODEID", edv) Then
            Me.TITLECODEID = edv
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", stringValue) Then
            Me.FIRSTNAME = stringValue
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NICKNAME", stringValue) Then
            Me.NICKNAME = stringValue
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", stringValue) Then
            Me.MIDDLENAME = stringValue
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", stringValue) Then
            Me.MAIDENNAME = stringValue
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("KEYNAME", stringValue) Then
            Me.KEYNAME = stringValue
        End If
        edv = Nothing
        If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", edv) Then
            Me.SUFFIXCODEID = edv
        End If

        dataValue = Nothing
        val = Nothing
        ' A string is parsed by DataListStringValueToInt; any other value goes through CInt.
        ' Either way, the integer is cast to the enum, so a boxed 2 becomes Female. The cast does
        ' not check the range, so an integer outside 0 to 2 is stored as an unnamed enum value.
        If dfi.TryGetValue("GENDERCODE", val) AndAlso val IsNot Nothing Then
            dataValue = val.Value
            If dataValue IsNot Nothing AndAlso Not dataValue Is DBNull.Value Then
                If TypeOf (dataValue) Is String Then
                    Me.GENDERCODE = CType(DataListUtility.DataListStringValueToInt(CStr(dataValue)), ConstituentUpdateBatchConstituentViewData.GENDERCODEVALUES)
                Else
                    Me.GENDERCODE = CType(CInt(dataValue), ConstituentUpdateBatchConstituentViewData.GENDERCODEVALUES)
                End If
            End If
        End If

        dataValue = Nothing
        val = Nothing
        ' A string is converted by DataListStringValueToFuzzyDate; any other value is cast
        ' straight to FuzzyDate. A null or DBNull value leaves BIRTHDATE unchanged.
        If dfi.TryGetValue("BIRTHDATE", val) AndAlso val IsNot Nothing Then
            dataValue = val.Value
            If dataValue IsNot Nothing AndAlso Not dataValue Is DBNull.Value Then
                If TypeOf (dataValue) Is String Then
                    Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(dataValue))
                Else
                    Me.BIRTHDATE = CType(dataValue, FuzzyDate)
                End If
            End If
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("LOOKUP_ID", stringValue) Then
            Me.LOOKUP_ID = stringValue
        End If
    End Sub

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub

End Class
End Namespace
