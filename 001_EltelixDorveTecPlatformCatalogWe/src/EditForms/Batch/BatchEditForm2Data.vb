' Holds the field values of a batch edit form and converts them to and from a DataFormItem, the
' keyed value bag used by the form service. Every constructor except the parameterless one sends
' incoming data through SetValues, which copies each recognized key into a typed property and
' leaves absent keys alone. ToDataFormItem goes the other way through BuildDataFormItemForSave,
' which emits six of the ten properties. The template, display, change-permission and
' decimal-amount values are therefore read on load but not sent back. DataFormInstanceID links
' this data to BatchEditForm2.SpecId.
Option Strict On
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Batch

  '''<summary>
  '''Edit form user control data.
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchEditForm2Data
    Inherits EditFormData

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Sub New()
      ' Starts with no record ID, so properties stay Nothing (and PROJECTEDTOTALAMOUNTDECIMAL
      ' stays 0) until an item is applied.
      MyBase.New(Nothing)
    End Sub


    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      ' request is dereferenced before any check, so a Nothing request throws
      ' NullReferenceException. A Nothing reply, or one without a DataFormItem, is accepted and
      ' leaves every property at its default.
      MyBase.New(request.RecordID)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      ' A Nothing item is skipped here because SetValues calls members on its argument without a
      ' null check.
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811")> _
    Public Sub New(ByVal dataFormItemXml As System.String)
      ' Passes the raw XML text to the String overload of SetValuesFromDataFormItem, not to the
      ' DataFormItem override declared at the end of this class.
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
    ''' Unlike its neighbours this is a plain Decimal, so it reads 0 rather than Nothing when its
    ''' key is missing or DBNull.
    ''' </summary>
    Public Property PROJECTEDTOTALAMOUNTDECIMAL As System.Decimal
    Public Property AUTOSAVEONROWCHANGE As System.Nullable(Of System.Boolean)


    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
      Get
        Return BatchEditForm2.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' A property is assigned only when its lookup succeeds, so a missing key keeps the property's
    ''' earlier value; this matters when an already filled object is re-applied. Guid, Boolean and
    ''' String keys go through TryGetValueForPropertyAssignment into typed locals, while integer and
    ''' decimal keys are unpacked by hand.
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
      ' The Guid.Empty seed only fills the ByRef argument. OWNERID receives the local only on
      ' success and otherwise keeps its prior value.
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

          ' A Nothing or DBNull value counts as absent and does not clear the property.
          If value IsNot Nothing AndAlso Not Object.ReferenceEquals(value, DBNull.Value) Then
            If TypeOf (value) Is System.String Then
              Dim parsedValue As System.Int32 = DataListUtility.DataListStringValueToInt(CType(value, System.String))
              Me.PROJECTEDNUMBEROFRECORDS = parsedValue
            Else
              ' CType on an Object uses the Visual Basic runtime conversion. A boxed Long 500
              ' becomes 500, a boxed Decimal 12.5 rounds half-to-even to 12, and anything beyond
              ' Int32 range throws OverflowException.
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
              ' Other boxed numbers widen through the runtime conversion; for example, an Int32 40
              ' becomes Decimal 40.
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

      'PROJECTEDTOTALAMOUNTDECIMAL
      value = Nothing
      dataFormFieldValue = Nothing
      If dfi.TryGetValue("PROJECTEDTOTALAMOUNTDECIMAL", dataFormFieldValue) Then
        If dataFormFieldValue IsNot Nothing Then
          'we found the value, now process it
          value = dataFormFieldValue.Value

          If value IsNot Nothing AndAlso Not Object.ReferenceEquals(value, DBNull.Value) Then
            If TypeOf (value) Is System.String Then
              Dim parsedValue As System.Decimal = DataListUtility.DataListStringValueToDec(CType(value, System.String))
              Me.PROJECTEDTOTALAMOUNTDECIMAL = parsedValue
            Else
              Me.PROJECTEDTOTALAMOUNTDECIMAL = CType(value, System.Decimal)
            End If
          End If
        End If
      End If

      'AUTOSAVEONROWCHANGE
      Dim AUTOSAVEONROWCHANGELocal As System.Boolean = False
      If dfi.TryGetValueForPropertyAssignment("AUTOSAVEONROWCHANGE", AUTOSAVEONROWCHANGELocal) Then
        Me.AUTOSAVEONROWCHANGE = AUTOSAVEONROWCHANGELocal
      End If

    End Sub
    ''' <summary>
    ''' Builds a new item from the current properties. Each value is boxed to Object first, and a
    ''' Nullable with no value boxes to Nothing, so unset properties reach SetValueIfNotNull as
    ''' Nothing.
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
    ''' Re-applies an item onto this instance. Because SetValues assigns only the keys it finds, a
    ''' partial item updates those keys and keeps the rest.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class

End Namespace
