' Pairs a static loader for the batch field options form with the data object it returns. The
' loader builds a DataFormLoadRequest keyed by the form's SpecId, sets the record ID, and asks
' DataFormServices.GetFormData to produce a BatchFieldOptionsEditFormData. That object reads six
' keys from a DataFormItem through SetValues. When saving, it writes back only BATCHFIELDS and
' CREATECUSTOMBATCH.
Option Strict On
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Batch

  '''<summary>
  '''Edit form user control related members.
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class BatchFieldOptionsEditForm

    ''' <summary>
    ''' The private constructor prevents instances; only the shared members are used.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Read-only shared identifier that both the load request and DataFormInstanceID rely on, so
    ''' loading and saving refer to the same form spec.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid

    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As BatchFieldOptionsEditFormData
      Dim request As DataFormLoadRequest = BatchFieldOptionsEditForm.CreateLoadRequest(provider)
      ' The record ID must be set before delegating, because the second overload sends the request
      ' as is.
      request.RecordID = recordID
      Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As BatchFieldOptionsEditFormData
      ' The concrete result type is chosen by the generic argument, so this overload also serves
      ' callers that built or adjusted the request themselves.
      Return DataFormServices.GetFormData(Of BatchFieldOptionsEditFormData)(provider, request)
    End Function

  End Class

  '''<summary>
  '''Edit form user control data.
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchFieldOptionsEditFormData
    Inherits EditFormData

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Sub New()
      MyBase.New(Nothing)
    End Sub


    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      ' Needs a non-Nothing request; a missing reply item leaves all six properties unset.
      MyBase.New(request.RecordID)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      ' Skips a Nothing item, since SetValues dereferences its argument directly.
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Sub New(ByVal dataFormItemXml As System.String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub


    'Public Properties
    Public Property BATCHTYPECATALOGID As System.Nullable(Of System.Guid)
    Public Property CUSTOMBATCH As System.Nullable(Of System.Boolean)
    Public Property BATCHFIELDS As System.String
    Public Property CREATECUSTOMBATCH As System.Nullable(Of System.Boolean)
    Public Property BATCHTEMPLATEID As System.Nullable(Of System.Guid)
    Public Property TEMPLATEUSECODE As System.Nullable(Of System.Int32)


    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
      Get
        Return BatchFieldOptionsEditForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Each key is optional, and a failed lookup leaves its property untouched rather than reset.
    ''' TEMPLATEUSECODE is the one key unpacked by hand so that it accepts either text or a boxed
    ''' number.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim foundValue = False
      Dim dataFormFieldValue As DataFormFieldValue = Nothing
      Dim value As Object = Nothing
      Dim returnValue = False

      'BATCHTYPECATALOGID
      Dim BATCHTYPECATALOGIDLocal As System.Guid = Guid.Empty
      ' Only a successful lookup assigns the local; the Guid.Empty seed never reaches
      ' BATCHTYPECATALOGID on its own.
      If dfi.TryGetValueForPropertyAssignment("BATCHTYPECATALOGID", BATCHTYPECATALOGIDLocal) Then
        Me.BATCHTYPECATALOGID = BATCHTYPECATALOGIDLocal
      End If

      'CUSTOMBATCH
      Dim CUSTOMBATCHLocal As System.Boolean = False
      If dfi.TryGetValueForPropertyAssignment("CUSTOMBATCH", CUSTOMBATCHLocal) Then
        Me.CUSTOMBATCH = CUSTOMBATCHLocal
      End If

      'BATCHFIELDS
      Dim BATCHFIELDSLocal As System.String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BATCHFIELDS", BATCHFIELDSLocal) Then
        Me.BATCHFIELDS = BATCHFIELDSLocal
      End If

      'CREATECUSTOMBATCH
      Dim CREATECUSTOMBATCHLocal As System.Boolean = False
      If dfi.TryGetValueForPropertyAssignment("CREATECUSTOMBATCH", CREATECUSTOMBATCHLocal) Then
        Me.CREATECUSTOMBATCH = CREATECUSTOMBATCHLocal
      End If

      'BATCHTEMPLATEID
      Dim BATCHTEMPLATEIDLocal As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATEID", BATCHTEMPLATEIDLocal) Then
        Me.BATCHTEMPLATEID = BATCHTEMPLATEIDLocal
      End If

      'TEMPLATEUSECODE
      value = Nothing
      dataFormFieldValue = Nothing
      If dfi.TryGetValue("TEMPLATEUSECODE", dataFormFieldValue) Then
        If dataFormFieldValue IsNot Nothing Then
          'we found the value, now process it
          value = dataFormFieldValue.Value

          ' Nothing and DBNull both mean "no value" and leave TEMPLATEUSECODE as it was.
          If value IsNot Nothing AndAlso Not Object.ReferenceEquals(value, DBNull.Value) Then
            If TypeOf (value) Is System.String Then
              Dim parsedValue As System.Int32 = DataListUtility.DataListStringValueToInt(CType(value, System.String))
              Me.TEMPLATEUSECODE = parsedValue
            Else
              ' The runtime conversion also accepts other numeric boxes; for example, a boxed
              ' Short 3 becomes 3, and out-of-range values throw OverflowException.
              Me.TEMPLATEUSECODE = CType(value, System.Int32)
            End If
          End If
        End If
      End If

    End Sub
    ''' <summary>
    ''' The saved item carries only these two fields, so changes to BATCHTYPECATALOGID, CUSTOMBATCH,
    ''' BATCHTEMPLATEID or TEMPLATEUSECODE are not included. An unset CREATECUSTOMBATCH boxes to
    ''' Nothing before it reaches SetValueIfNotNull.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim value As Object = Nothing

      'BATCHFIELDS
      value = Me.BATCHFIELDS
      dfi.SetValueIfNotNull("BATCHFIELDS", value)

      'CREATECUSTOMBATCH
      value = Me.CREATECUSTOMBATCH
      dfi.SetValueIfNotNull("CREATECUSTOMBATCH", value)

      Return dfi
    End Function

    ''' <summary>
    ''' Applies a parsed item to an existing instance while keeping properties whose keys are
    ''' absent.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class

End Namespace
