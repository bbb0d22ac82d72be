' Defines how to load the constituent merge process view form and the object that holds its
' settings. These are name and description, merge configuration, source table and target criteria,
' filter, similarity threshold, run and output flags, related ids and a source row count. The
' ViewForm class is a static entry point: its record-id LoadData builds a request from the fixed
' spec id and passes it to the request overload, which asks DataFormServices for a filled data
' object. The data class copies fields from a DataFormItem in SetValues. It uses
' TryGetValueForPropertyAssignment for most fields and reads the raw field value where a numeric
' conversion is needed.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.ConstituentMergeProcess

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentMergeProcessViewForm
    ''' <summary>
    ''' Fixed form spec identifier, shared by CreateRequest and the data class's DataFormInstanceID.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("b4c25d78-da67-492d-9421-cc4d68e70807")
    ''' <summary>
    ''' No instances can be created; every member is Shared.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return ConstituentMergeProcessViewForm._specId
      End Get
    End Property
    ''' <summary>
    ''' Exposed so callers can prepare a request themselves and pass it to the request overload of
    ''' LoadData.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, ConstituentMergeProcessViewForm._specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentMergeProcessViewFormData
      ' The id is checked first, so a value ValidateRecordId rejects never becomes a service
      ' request.
      DataFormServices.ValidateRecordId(recordId)
      Dim request As ServiceProxy.DataFormLoadRequest = ConstituentMergeProcessViewForm.CreateRequest(provider)
      request.RecordID = recordId
      Return ConstituentMergeProcessViewForm.LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentMergeProcessViewFormData
      ' The type argument fixes which data class the reply becomes.
      Return DataFormServices.GetFormData(Of ConstituentMergeProcessViewFormData)(provider, request)
    End Function
  End Class

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentMergeProcessViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData

    Private _NAME As String
    Private _DESCRIPTION As String
    Private _MERGECONFIGURATIONNAME As String
    Private _SOURCETABLE As String
    Private _TARGETCRITERIA As String
    Private _FILTERSELECTIONNAME As String
    ''' <summary>
    ''' Unlike the other numeric and flag fields, this one is not nullable. A form with no
    ''' MINSIMILARITY value therefore reads as 0 rather than as no value.
    ''' </summary>
    Private _MINSIMILARITY As Decimal
    Private _OMITINDORGMATCHES As System.Nullable(Of Boolean)
    Private _DELETEDUPES As System.Nullable(Of Boolean)
    Private _INDIVIDUALSONLY As System.Nullable(Of Boolean)
    Private _CREATEOUTPUTIDSET As System.Nullable(Of Boolean)
    Private _OUTPUTIDSETNAME As String
    Private _OVERWRITEOUTPUTIDSET As System.Nullable(Of Boolean)
    Private _BUSINESSPROCESSCATALOGID As System.Nullable(Of Guid)
    Private _PARAMETERSID As System.Nullable(Of Guid)
    Private _SOURCETABLEROWCOUNT As System.Nullable(Of Long)

    Public Property NAME() As String
      Get
        Return _NAME
      End Get
      Set(ByVal value As String)
        _NAME = value
      End Set
    End Property

    Public Property DESCRIPTION() As String
      Get
        Return _DESCRIPTION
      End Get
      Set(ByVal value As String)
        _DESCRIPTION = value
      End Set
    End Property

    Public Property MERGECONFIGURATIONNAME() As String
      Get
        Return _MERGECONFIGURATIONNAME
      End Get
      Set(ByVal value As String)
        _MERGECONFIGURATIONNAME = value
      End Set
    End Property

    Public Property SOURCETABLE() As String
      Get
        Return _SOURCETABLE
      End Get
      Set(ByVal value As String)
        _SOURCETABLE = value
      End Set
    End Property

    Public Property TARGETCRITERIA() As String
      Get
        Return _TARGETCRITERIA
      End Get
      Set(ByVal value As String)
        _TARGETCRITERIA = value
      End Set
    End Property

    Public Property FILTERSELECTIONNAME() As String
      Get
        Return _FILTERSELECTIONNAME
      End Get
      Set(ByVal value As String)
        _FILTERSELECTIONNAME = value
      End Set
    End Property

    Public Property MINSIMILARITY() As Decimal
      Get
        Return _MINSIMILARITY
      End Get
      Set(ByVal value As Decimal)
        _MINSIMILARITY = value
      End Set
    End Property

    Public Property OMITINDORGMATCHES() As System.Nullable(Of Boolean)
      Get
        Return _OMITINDORGMATCHES
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _OMITINDORGMATCHES = value
      End Set
    End Property

    Public Property DELETEDUPES() As System.Nullable(Of Boolean)
      Get
        Return _DELETEDUPES
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _DELETEDUPES = value
      End Set
    End Property

    Public Property INDIVIDUALSONLY() As System.Nullable(Of Boolean)
      Get
        Return _INDIVIDUALSONLY
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _INDIVIDUALSONLY = value
      End Set
    End Property

    Public Property CREATEOUTPUTIDSET() As System.Nullable(Of Boolean)
      Get
        Return _CREATEOUTPUTIDSET
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _CREATEOUTPUTIDSET = value
      End Set
    End Property

    Public Property OUTPUTIDSETNAME() As String
      Get
        Return _OUTPUTIDSETNAME
      End Get
      Set(ByVal value As String)
        _OUTPUTIDSETNAME = value
      End Set
    End Property

    Public Property OVERWRITEOUTPUTIDSET() As System.Nullable(Of Boolean)
      Get
        Return _OVERWRITEOUTPUTIDSET
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _OVERWRITEOUTPUTIDSET = value
      End Set
    End Property

    Public Property BUSINESSPROCESSCATALOGID() As System.Nullable(Of Guid)
      Get
        Return _BUSINESSPROCESSCATALOGID
      End Get
      Set(ByVal value As System.Nullable(Of Guid))
        _BUSINESSPROCESSCATALOGID = value
      End Set
    End Property

    Public Property PARAMETERSID() As System.Nullable(Of Guid)
      Get
        Return _PARAMETERSID
      End Get
      Set(ByVal value As System.Nullable(Of Guid))
        _PARAMETERSID = value
      End Set
    End Property

    Public Property SOURCETABLEROWCOUNT() As System.Nullable(Of Long)
      Get
        Return _SOURCETABLEROWCOUNT
      End Get
      Set(ByVal value As System.Nullable(Of Long))
        _SOURCETABLEROWCOUNT = value
      End Set
    End Property

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' A missing reply or DataFormItem leaves every property at its default without raising an
    ''' error.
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
        Return ConstituentMergeProcessViewForm.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Every field is assigned only when the item supplies it, so absent fields keep whatever the
    ''' object already held. The reused buffers are reset before each lookup so that one field's
    ''' value never seeds the next.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)

      Dim dfv As DataFormFieldValue = Nothing
      Dim value As Object = Nothing
      Dim stringValue As String = Nothing
      Dim boolValue As Boolean = Nothing
      Dim nullableDate As System.Nullable(Of Date)

      dfv = Nothing
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
        Me.NAME = stringValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue) Then
        Me.DESCRIPTION = stringValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("MERGECONFIGURATIONNAME", stringValue) Then
        Me.MERGECONFIGURATIONNAME = stringValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SOURCETABLE", stringValue) Then
        Me.SOURCETABLE = stringValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("TARGETCRITERIA", stringValue) Then
        Me.TARGETCRITERIA = stringValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("FILTERSELECTIONNAME", stringValue) Then
        Me.FILTERSELECTIONNAME = stringValue
      End If
      ' MINSIMILARITY skips the typed lookup. The raw field value is read and converted according
      ' to its runtime type, so both text and numeric payloads end up in the Decimal property.
      value = Nothing
      dfv = Nothing
      If dfi.TryGetValue("MINSIMILARITY", dfv) Then
        If dfv IsNot Nothing Then
          value = dfv.Value
          ' Nothing and DBNull are both skipped, leaving the property at its prior value (0 on a
          ' new object) instead of passing DBNull to CDec, which would throw.
          If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
            If TypeOf value Is String Then
              ' Text is converted by DataListUtility.DataListStringValueToDec. Any other boxed
              ' value goes to CDec; for example, a Double 0.85 becomes 0.85D.
              Me.MINSIMILARITY = DataListUtility.DataListStringValueToDec(CStr(value))
            Else
              Me.MINSIMILARITY = CDec(value)
            End If
          End If
        End If
      End If
      ' Each flag is read through a plain Boolean, so after a successful lookup the nullable
      ' property is True or False. It is Nothing only when the field is absent on a new object.
      boolValue = False
      If dfi.TryGetValueForPropertyAssignment("OMITINDORGMATCHES", boolValue) Then
        Me.OMITINDORGMATCHES = boolValue
      End If
      boolValue = False
      If dfi.TryGetValueForPropertyAssignment("DELETEDUPES", boolValue) Then
        Me.DELETEDUPES = boolValue
      End If
      boolValue = False
      If dfi.TryGetValueForPropertyAssignment("INDIVIDUALSONLY", boolValue) Then
        Me.INDIVIDUALSONLY = boolValue
      End If
      boolValue = False
      If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", boolValue) Then
        Me.CREATEOUTPUTIDSET = boolValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", stringValue) Then
        Me.OUTPUTIDSETNAME = stringValue
      End If
      boolValue = False
      If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", boolValue) Then
        Me.OVERWRITEOUTPUTIDSET = boolValue
      End If
      Dim idValue As Guid
      idValue = Guid.Empty
      ' The id is read through a non-nullable Guid and wrapped on assignment, so a found field
      ' always gives the property a value.
      If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSCATALOGID", idValue) Then
        Me.BUSINESSPROCESSCATALOGID = idValue
      End If
      Dim idValue1 As Guid
      idValue1 = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PARAMETERSID", idValue1) Then
        Me.PARAMETERSID = idValue1
      End If
      ' SOURCETABLEROWCOUNT follows the same raw-value path as MINSIMILARITY, but its property is
      ' nullable. An absent or DBNull field leaves it at its prior value, which is Nothing on a
      ' new object.
      value = Nothing
      dfv = Nothing
      Dim longValue As System.Nullable(Of Long)
      If dfi.TryGetValue("SOURCETABLEROWCOUNT", dfv) Then
        If dfv IsNot Nothing Then
          value = dfv.Value
          If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
            If TypeOf value Is String Then
              ' Text goes through DataListUtility.DataListStringValueToLong. A boxed Long such as
              ' 1200 is converted with CType and stored as 1200.
              Me.SOURCETABLEROWCOUNT = DataListUtility.DataListStringValueToLong(CStr(value))
            Else
              Me.SOURCETABLEROWCOUNT = If(value Is Nothing, longValue, CType(value, System.Nullable(Of Long)))
            End If
          End If
        End If
      End If

    End Sub

    ''' <summary>
    ''' Copies values from the data form instance.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      ' Sends the base class's DataFormItem entry point into SetValues, so it and the reply
      ' constructor fill fields the same way.
      Me.SetValues(dataFormItem)
    End Sub

  End Class

End Namespace
