' Loads and holds the editable properties of a batch. A static loader builds a request for the
' form's SpecId, fills in the record ID and has DataFormServices.GetFormData return a
' BatchPropertiesEditDataFormData. That data object copies nine keys from a DataFormItem into
' typed properties through SetValues, taking nullable values when a key is found and leaving the
' rest unchanged. For saving, BuildDataFormItemForSave writes back six of them. BATCHTEMPLATEID,
' DISPLAYTOTALAMOUNT and CANCHANGEBATCHNUMBERS are loaded only.
Option Strict On
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Batch

  '''<summary>
  '''Edit form user control related members.
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class BatchPropertiesEditDataForm

    ''' <summary>
    ''' Not instantiable; the class exists for its shared members.
    ''' </summary>
    Private Sub New()
    End Sub

    Private Shared ReadOnly _specId As System.Guid

    ''' <summary>
    ''' Used both to build load requests and, through DataFormInstanceID, to label the data object,
    ''' so the two always refer to the same spec.
    ''' </summary>
    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As BatchPropertiesEditDataFormData
      Dim request As DataFormLoadRequest = BatchPropertiesEditDataForm.CreateLoadRequest(provider)
      ' RecordID is set on the newly created request before it is sent, because the request
      ' overload does not take an ID.
      request.RecordID = recordID
      Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As BatchPropertiesEditDataFormData
      ' The generic argument fixes the returned data type, so callers can also pass a request they
      ' built themselves.
      Return DataFormServices.GetFormData(Of BatchPropertiesEditDataFormData)(provider, request)
    End Function

  End Class

  '''<summary>
  '''Edit form user control data.
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchPropertiesEditDataFormData
    Inherits EditFormData

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Sub New()
      MyBase.New(Nothing)
    End Sub


    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      ' A Nothing request throws here. A reply without a DataFormItem yields an object whose
      ' properties are all Nothing.
      MyBase.New(request.RecordID)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      ' Guards SetValues, which dereferences the item without a null check.
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Sub New(ByVal dataFormItemXml As System.String)
      ' Hands the XML text to the String overload of SetValuesFromDataFormItem rather than to the
      ' DataFormItem override below.
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub


    'Public Properties
    Public Property BATCHNUMBER As System.String
    Public Property DESCRIPTION As System.String
    Public Property OWNERID As System.Nullable(Of System.Guid)
    Public Property PROJECTEDNUMBEROFRECORDS As System.Nullable(Of System.Int32)
    Public Property PROJECTEDTOTALAMOUNT As System.Nullable(Of System.Decimal)
    Public Property BATCHTEMPLATEID As System.Nullable(Of System.Guid)
    Public Property DISPLAYTOTALAMOUNT As System.Nullable(Of System.Boolean)
    Public Property CANCHANGEBATCHNUMBERS As System.Nullable(Of System.Boolean)
    ''' <summary>
    ''' Every property here is nullable, so Nothing means the key was absent or never set, and such
    ''' values drop out of the saved item.
    ''' </summary>
    Public Property AUTOSAVEONROWCHANGE As System.Nullable(Of System.Boolean)


    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
      Get
        Return BatchPropertiesEditDataForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Lookups run key by key, and each property changes only when its key is found with a usable
    ''' value, so calling this again merges rather than replaces. Strings, Guids and Booleans use
    ''' typed lookups, while the record count and amount are unpacked by hand to accept text or
    ''' boxed numbers.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim foundValue = False
      Dim dataFormFieldValue As DataFormFieldValue = Nothing
      Dim value As Object = Nothing
      Dim returnValue = False

      'BATCHNUMBER
      Dim BATCHNUMBERLocal As System.String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", BATCHNUMBERLocal) Then
        Me.BATCHNUMBER = BATCHNUMBERLocal
      End If

      'DESCRIPTION
      Dim DESCRIPTIONLocal As System.String = Nothing
      If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", DESCRIPTIONLocal) Then
        Me.DESCRIPTION = DESCRIPTIONLocal
      End If

      'OWNERID
      Dim OWNERIDLocal As System.Guid = Guid.Empty
      ' The Guid.Empty seed only satisfies the ByRef parameter; OWNERID stays as it was when the
      ' lookup fails.
      If dfi.TryGetValueForPropertyAssignment("OWNERID", OWNERIDLocal) Then
        Me.OWNERID = OWNERIDLocal
      End If

      'PROJECTEDNUMBEROFRECORDS
      value = Nothing
      dataFormFieldValue = Nothing
      If dfi.TryGetValue("PROJECTEDNUMBEROFRECORDS", dataFormFieldValue) Then
        If dataFormFieldValue IsNot Nothing Then
          'we found the value, now process it
          value = dataFormFieldValue.Value

          ' Nothing and DBNull are treated as absent, so a null in the reply does not clear a
          ' value already held.
          If value IsNot Nothing AndAlso Not Object.ReferenceEquals(value, DBNull.Value) Then
            If TypeOf (value) Is System.String Then
              Dim parsedValue As System.Int32 = DataListUtility.DataListStringValueToInt(CType(value, System.String))
              Me.PROJECTEDNUMBEROFRECORDS = parsedValue
            Else
              ' The runtime conversion accepts other numeric boxes; for example, a boxed Decimal
              ' 7.5 rounds half-to-even to 8, and values beyond Int32 range throw
              ' OverflowException.
              Me.PROJECTEDNUMBEROFRECORDS = CType(value, System.Int32)
            End If
          End If
        End If
      End If

      'PROJECTEDTOTALAMOUNT
      value = Nothing
      dataFormFieldValue = Nothing
      If dfi.TryGetValue("PROJECTEDTOTALAMOUNT", dataFormFieldValue) Then
        If dataFormFieldValue IsNot Nothing Then
          'we found the value, now process it
          value = dataFormFieldValue.Value

          If value IsNot Nothing AndAlso Not Object.ReferenceEquals(value, DBNull.Value) Then
            If TypeOf (value) Is System.String Then
              Dim parsedValue As System.Decimal = DataListUtility.DataListStringValueToDec(CType(value, System.String))
              Me.PROJECTEDTOTALAMOUNT = parsedValue
            Else
              ' Non-text values are converted by the runtime; for example, a boxed Int32 250
              ' becomes Decimal 250, and an unconvertible object throws InvalidCastException.
              Me.PROJECTEDTOTALAMOUNT = CType(value, System.Decimal)
            End If
          End If
        End If
      End If

      'BATCHTEMPLATEID
      Dim BATCHTEMPLATEIDLocal As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATEID", BATCHTEMPLATEIDLocal) Then
        Me.BATCHTEMPLATEID = BATCHTEMPLATEIDLocal
      End If

      'DISPLAYTOTALAMOUNT
      Dim DISPLAYTOTALAMOUNTLocal As System.Boolean = False
      If dfi.TryGetValueForPropertyAssignment("DISPLAYTOTALAMOUNT", DISPLAYTOTALAMOUNTLocal) Then
        Me.DISPLAYTOTALAMOUNT = DISPLAYTOTALAMOUNTLocal
      End If

      'CANCHANGEBATCHNUMBERS
      Dim CANCHANGEBATCHNUMBERSLocal As System.Boolean = False
      If dfi.TryGetValueForPropertyAssignment("CANCHANGEBATCHNUMBERS", CANCHANGEBATCHNUMBERSLocal) Then
        Me.CANCHANGEBATCHNUMBERS = CANCHANGEBATCHNUMBERSLocal
      End If

      'AUTOSAVEONROWCHANGE
      Dim AUTOSAVEONROWCHANGELocal As System.Boolean = False
      If dfi.TryGetValueForPropertyAssignment("AUTOSAVEONROWCHANGE", AUTOSAVEONROWCHANGELocal) Then
        Me.AUTOSAVEONROWCHANGE = AUTOSAVEONROWCHANGELocal
      End If

    End Sub
    ''' <summary>
    ''' Starts from an empty item and adds each property after boxing it to Object. A Nullable
    ''' without a value boxes to Nothing, so unset fields reach SetValueIfNotNull as Nothing.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim value As Object = Nothing

      'BATCHNUMBER
      value = Me.BATCHNUMBER
      dfi.SetValueIfNotNull("BATCHNUMBER", value)

      'DESCRIPTION
      value = Me.DESCRIPTION
      dfi.SetValueIfNotNull("DESCRIPTION", value)

      'OWNERID
      value = Me.OWNERID
      dfi.SetValueIfNotNull("OWNERID", value)

      'PROJECTEDNUMBEROFRECORDS
      value = Me.PROJECTEDNUMBEROFRECORDS
      dfi.SetValueIfNotNull("PROJECTEDNUMBEROFRECORDS", value)

      'PROJECTEDTOTALAMOUNT
      value = Me.PROJECTEDTOTALAMOUNT
      dfi.SetValueIfNotNull("PROJECTEDTOTALAMOUNT", value)

      'AUTOSAVEONROWCHANGE
      value = Me.AUTOSAVEONROWCHANGE
      dfi.SetValueIfNotNull("AUTOSAVEONROWCHANGE", value)

      Return dfi
    End Function

    ''' <summary>
    ''' Lets callers refresh an existing instance from a new item; keys missing from that item keep
    ''' their current values.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class

End Namespace
