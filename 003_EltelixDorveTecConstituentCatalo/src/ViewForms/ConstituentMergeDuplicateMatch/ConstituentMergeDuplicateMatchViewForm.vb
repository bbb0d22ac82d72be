' Defines how to load the duplicate-match view form for constituent merging and the object that
' receives its fields. ConstituentMergeDuplicateMatchViewForm is a static entry point: LoadData by
' record id builds a request from the fixed spec id and passes it to the request overload. That
' overload asks DataFormServices for a filled ConstituentMergeDuplicateMatchViewFormData. The data
' class holds source and target id, name, address and email fields, plus an inclusion flag and a
' comment, and copies them from a DataFormItem in SetValues. Both classes share the spec id, which
' the data class reports through DataFormInstanceID.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.ConstituentMergeDuplicateMatch

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentMergeDuplicateMatchViewForm
    ''' <summary>
    ''' Fixed identifier of the form spec. Every request built here and the data class's
    ''' DataFormInstanceID use this one value.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("95688e47-16e3-4e72-b27f-3c6700d3c6c0")
    ''' <summary>
    ''' The private constructor keeps the class from being instantiated; all members are Shared.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return ConstituentMergeDuplicateMatchViewForm._specId
      End Get
    End Property
    ''' <summary>
    ''' Public so a caller can build a request, set more options on it, and pass it to the request
    ''' overload of LoadData instead of the record-id overload.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, ConstituentMergeDuplicateMatchViewForm._specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentMergeDuplicateMatchViewFormData
      ' The record id is checked before any request is built, so anything ValidateRecordId rejects
      ' never reaches the service.
      DataFormServices.ValidateRecordId(recordId)
      Dim request As ServiceProxy.DataFormLoadRequest = ConstituentMergeDuplicateMatchViewForm.CreateRequest(provider)
      request.RecordID = recordId
      Return ConstituentMergeDuplicateMatchViewForm.LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentMergeDuplicateMatchViewFormData
      ' The type argument decides which data class the service reply is turned into.
      Return DataFormServices.GetFormData(Of ConstituentMergeDuplicateMatchViewFormData)(provider, request)
    End Function
  End Class

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentMergeDuplicateMatchViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData

    Private _SOURCEID As String
    Private _SOURCENAME As String
    Private _SOURCEADDRESS As String
    Private _TARGETID As String
    Private _TARGETNAME As String
    Private _TARGETADDRESS As String
    Private _ISINCLUDED As System.Nullable(Of Boolean)
    Private _COMMENT As String
    Private _SOURCEEMAILADDRESS As String
    Private _TARGETEMAILADDRESS As String

    Public Property SOURCEID() As String
      Get
        Return _SOURCEID
      End Get
      Set(ByVal value As String)
        _SOURCEID = value
      End Set
    End Property

    Public Property SOURCENAME() As String
      Get
        Return _SOURCENAME
      End Get
      Set(ByVal value As String)
        _SOURCENAME = value
      End Set
    End Property

    Public Property SOURCEADDRESS() As String
      Get
        Return _SOURCEADDRESS
      End Get
      Set(ByVal value As String)
        _SOURCEADDRESS = value
      End Set
    End Property

    Public Property TARGETID() As String
      Get
        Return _TARGETID
      End Get
      Set(ByVal value As String)
        _TARGETID = value
      End Set
    End Property

    Public Property TARGETNAME() As String
      Get
        Return _TARGETNAME
      End Get
      Set(ByVal value As String)
        _TARGETNAME = value
      End Set
    End Property

    Public Property TARGETADDRESS() As String
      Get
        Return _TARGETADDRESS
      End Get
      Set(ByVal value As String)
        _TARGETADDRESS = value
      End Set
    End Property

    Public Property ISINCLUDED() As System.Nullable(Of Boolean)
      Get
        Return _ISINCLUDED
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _ISINCLUDED = value
      End Set
    End Property

    Public Property COMMENT() As String
      Get
        Return _COMMENT
      End Get
      Set(ByVal value As String)
        _COMMENT = value
      End Set
    End Property

    Public Property SOURCEEMAILADDRESS() As String
      Get
        Return _SOURCEEMAILADDRESS
      End Get
      Set(ByVal value As String)
        _SOURCEEMAILADDRESS = value
      End Set
    End Property

    Public Property TARGETEMAILADDRESS() As String
      Get
        Return _TARGETEMAILADDRESS
      End Get
      Set(ByVal value As String)
        _TARGETEMAILADDRESS = value
      End Set
    End Property

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' A null reply, or one without a DataFormItem, is accepted and leaves every property at its
    ''' default.
    ''' </summary>
    Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
      If reply IsNot Nothing Then
        If reply.DataFormItem IsNot Nothing Then
          Me.SetValues(reply.DataFormItem)
        End If
      End If
    End Sub

    ''' <summary>
    ''' The XML text goes to the SetValuesFromDataFormItem overload that takes a string instead of
    ''' being parsed here.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentMergeDuplicateMatchViewForm.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Fields are copied in a fixed order, each only when TryGetValueForPropertyAssignment reports
    ''' it present. An absent field leaves the property as it was, so running this again on a filled
    ''' object merges into it rather than resetting it.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)

      Dim dfv As DataFormFieldValue = Nothing
      Dim value As Object = Nothing
      Dim stringValue As String = Nothing
      Dim boolValue As Boolean = Nothing
      Dim nullableDate As System.Nullable(Of Date)

      dfv = Nothing
      ' stringValue is reused for every text field and cleared before each lookup, so no earlier
      ' field's value is the starting point.
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SOURCEID", stringValue) Then
        Me.SOURCEID = stringValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SOURCENAME", stringValue) Then
        Me.SOURCENAME = stringValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SOURCEADDRESS", stringValue) Then
        Me.SOURCEADDRESS = stringValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("TARGETID", stringValue) Then
        Me.TARGETID = stringValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("TARGETNAME", stringValue) Then
        Me.TARGETNAME = stringValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("TARGETADDRESS", stringValue) Then
        Me.TARGETADDRESS = stringValue
      End If
      ' ISINCLUDED is read through a plain Boolean, so after a successful lookup the nullable
      ' property holds True or False. It stays Nothing only when the field is absent on a new
      ' instance.
      boolValue = False
      If dfi.TryGetValueForPropertyAssignment("ISINCLUDED", boolValue) Then
        Me.ISINCLUDED = boolValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("COMMENT", stringValue) Then
        Me.COMMENT = stringValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SOURCEEMAILADDRESS", stringValue) Then
        Me.SOURCEEMAILADDRESS = stringValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("TARGETEMAILADDRESS", stringValue) Then
        Me.TARGETEMAILADDRESS = stringValue
      End If

    End Sub

    ''' <summary>
    ''' Copies values from the data form instance.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class

End Namespace
