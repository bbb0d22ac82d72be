' Holds the typed values of one data form whose only field, ADDRESSES, is a list of nested address
' rows. SetValues turns each nested DataFormItem into an ADDRESSES_DATAITEM, and
' BuildDataFormItemForSave turns the array back into nested items for saving. A constructor picks
' where the data comes from: a load reply, a DataFormItem, or an XML string. DataFormInstanceID
' links the instance to the companion form class through its SpecId.
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Server
Imports BBAF = Eltelix.DorveTec
Imports tsvc = Eltelix.DorveTec.WebAPI.ServiceProxy
Imports dfi = Eltelix.DorveTec.XmlTypes.DataForms
Imports afw = Eltelix.DorveTec.WebAPI

Namespace EditForms.BatchConstituentUpdate

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentUpdateBatchAddressValidationEditDataFormData
  Inherits EditFormData

  ''' <summary>
  ''' This is a public field, not a property. It stays Nothing until a load supplies ADDRESSES, and
  ''' while it is Nothing a save leaves the field out.
  ''' </summary>
  Public ADDRESSES As ADDRESSES_DATAITEM()

  ''' <summary>
  ''' Creates an unbound ConstituentUpdateBatchAddressValidationEditDataFormData instance.
  ''' </summary>
  Public Sub New()
    MyBase.New(Nothing)
  End Sub

  ''' <summary>
  ''' Creates a ConstituentUpdateBatchAddressValidationEditDataFormData instance using the data loaded by the supplied load
  ''' request/reply.
  ''' <param name="reply">The DataFormLoadReply from a Data Form service operation.</param>
  ''' <param name="request">The DataFormLoadRequest from a Data Form service operation.</param>
  ''' </summary>
  Friend Sub New(ByVal reply As tsvc.DataFormLoadReply, ByVal request As tsvc.DataFormLoadRequest)
    ' RecordID is read from request before any check, so request must not be Nothing. A Nothing
    ' reply, or one with no DataFormItem, leaves ADDRESSES unset.
    MyBase.New(request.RecordID)
    If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
  End Sub

  ''' <summary>
  ''' Creates a ConstituentUpdateBatchAddressValidationEditDataFormData instance using the values from the supplied data form item.
  ''' </summary>
  Public Sub New(ByVal dfi As dfi.DataFormItem)
    ' A Nothing item gives an instance with ADDRESSES still Nothing.
    If (dfi IsNot Nothing) Then
      SetValues(dfi)
    End If
  End Sub

  ''' <summary>
  ''' Creates a ConstituentUpdateBatchAddressValidationEditDataFormData instance using values from the supplied xml that
  ''' represents a data form item for ConstituentUpdateBatchAddressValidationEditForm.
  ''' </summary>
  Public Sub New(ByVal dataFormItemXml As String)
    MyBase.SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

  ''' <summary>
  ''' Returns the DataFormInstanceID for this form (instance of ConstituentUpdateBatchAddressValidationEditForm).
  ''' </summary>
  Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
    Get
      Return ConstituentUpdateBatchAddressValidationEditDataForm.SpecId
    End Get
  End Property

  ''' <summary>
  ''' Converts the data to a DataFormItem to be used for saving.
  ''' </summary>
  ''' <returns>The DataFormItem containing the state of the DataForm.</returns>
  Public Overrides Function ToDataFormItem() As dfi.DataFormItem
    Return BuildDataFormItemForSave()
  End Function

  Friend Sub SetValues(ByVal dfi As dfi.DataFormItem)
    Dim value As Object = Nothing
    Dim fieldValue As dfi.DataFormFieldValue = Nothing

    value = Nothing
    fieldValue = Nothing
    ' If the field is missing, Nothing or DBNull, ADDRESSES keeps whatever it held before instead
    ' of being cleared.
    If dfi.TryGetValue("ADDRESSES", fieldValue) Then
      If fieldValue IsNot Nothing Then
        value = fieldValue.Value
        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
          ' This reaches Items through late binding, which compiles only because this file does
          ' not turn Option Strict on. Each element of Items is expected to be a nested
          ' DataFormItem.
          value = CType(value, Object).Items
          If value IsNot Nothing Then
            Dim objList As New Generic.List(Of ADDRESSES_DATAITEM)
            ' Rows are converted in collection order, so three nested items become a three-element
            ' array in the same order.
            For Each dfiAddresses As dfi.DataFormItem In CType(value, IEnumerable)
              Dim objAddresses As New ADDRESSES_DATAITEM
              objAddresses.SetValues(dfiAddresses)
              objList.Add(objAddresses)
            Next
            ' The new array replaces ADDRESSES as a whole; rows are never merged with earlier
            ' contents.
            value = objList.ToArray()
            Me.ADDRESSES = CType(value, ADDRESSES_DATAITEM())
          End If
        End If
      End If
    End If

  End Sub

  Private Function BuildDataFormItemForSave() As dfi.DataFormItem
    Dim dataFormItem As New BBAF.XmlTypes.DataForms.DataFormItem

    Dim value As Object = Nothing

    value = CType(ADDRESSES, Object)
    ' A Nothing array leaves value as Nothing, so SetValueIfNotNull skips ADDRESSES. An empty
    ' array still writes an empty item array.
    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
      Dim myList As New Generic.List(Of BBAF.XmlTypes.DataForms.DataFormItem)
      For Each objADDRESSES As ADDRESSES_DATAITEM In CType(value, IEnumerable)
        ' This calls the nested class's Friend builder, which is why that builder is not Private.
        Dim myDFI As dfi.DataFormItem = objADDRESSES.BuildDataFormItemForSave()
        myList.Add(myDFI)
      Next
      value = myList.ToArray()
    End If
    dataFormItem.SetValueIfNotNull("ADDRESSES", value)

    Return dataFormItem
  End Function

  ''' <summary>
  ''' Assigns the data in the supplied xml to the data form data item.
  ''' </summary>
  Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As dfi.DataFormItem)
    Me.SetValues(dataFormItem)
  End Sub

  ''' <summary>
  ''' One address row. It is filled by SetValues and written back by BuildDataFormItemForSave, and
  ''' each property maps to a field of the same name.
  ''' </summary>
  Public NotInheritable Class ADDRESSES_DATAITEM

    Public Property ID As Nullable(Of Guid)
    Public Property COUNTRYID As Nullable(Of Guid)
    Public Property ADDRESSBLOCK As String
    Public Property CITY As String
    Public Property STATEID As Nullable(Of Guid)
    Public Property POSTCODE As String
    Public Property CART As String
    Public Property DPC As String
    Public Property LOT As String
    Public Property CONGRESSIONALDISTRICTCODEID As Nullable(Of Guid)
    Public Property CERTIFICATIONDATA As Nullable(Of Integer)
    Public Property COUNTYCODEID As Nullable(Of Guid)
    Public Property OMITFROMVALIDATION As Nullable(Of Boolean)

    ''' <summary>
    ''' A property is assigned only when its lookup succeeds. A missing field therefore leaves the
    ''' property at its current value, which is Nothing for a new row.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As dfi.DataFormItem)
      Dim value As Object = Nothing
      Dim fieldValue As dfi.DataFormFieldValue = Nothing

      Dim tempString As String = Nothing
      Dim tempGuid As Guid = Nothing

      Dim tempBoolean As Boolean

      ' tempGuid is reset before each lookup so that no earlier GUID is in the temporary when the
      ' next field is read.
      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ID", tempGuid) Then
        Me.ID = tempGuid
      End If
      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tempGuid) Then
        Me.COUNTRYID = tempGuid
      End If
      tempString = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", tempString) Then
        Me.ADDRESSBLOCK = tempString
      End If
      tempString = Nothing
      If dfi.TryGetValueForPropertyAssignment("CITY", tempString) Then
        Me.CITY = tempString
      End If
      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("STATEID", tempGuid) Then
        Me.STATEID = tempGuid
      End If
      tempString = Nothing
      If dfi.TryGetValueForPropertyAssignment("POSTCODE", tempString) Then
        Me.POSTCODE = tempString
      End If
      tempString = Nothing
      If dfi.TryGetValueForPropertyAssignment("CART", tempString) Then
        Me.CART = tempString
      End If
      tempString = Nothing
      If dfi.TryGetValueForPropertyAssignment("DPC", tempString) Then
        Me.DPC = tempString
      End If
      tempString = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOT", tempString) Then
        Me.LOT = tempString
      End If
      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", tempGuid) Then
        Me.CONGRESSIONALDISTRICTCODEID = tempGuid
      End If
      value = Nothing
      fieldValue = Nothing
      ' CERTIFICATIONDATA is read by hand rather than through TryGetValueForPropertyAssignment. A
      ' string is converted with DataListUtility.DataListStringValueToInt. Any other value goes
      ' through CType, so a boxed 5 becomes 5, and a value that cannot convert to Integer throws.
      If dfi.TryGetValue("CERTIFICATIONDATA", fieldValue) Then
        If fieldValue IsNot Nothing Then
          value = fieldValue.Value
          If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
            If TypeOf value Is String Then
              Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(value, String))
            Else
              Me.CERTIFICATIONDATA = CType(value, Integer)
            End If
          End If
        End If
      End If
      tempGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", tempGuid) Then
        Me.COUNTYCODEID = tempGuid
      End If
      ' Assigning Nothing to a Boolean sets it to False. This resets the temporary the same way
      ' the other fields are reset.
      tempBoolean = Nothing
      If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", tempBoolean) Then
        Me.OMITFROMVALIDATION = tempBoolean
      End If

    End Sub

    ''' <summary>
    ''' Friend so that the parent's BuildDataFormItemForSave can build one nested item per row.
    ''' Properties that are Nothing are left out of the item.
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As dfi.DataFormItem
      Dim dataFormItem As New BBAF.XmlTypes.DataForms.DataFormItem

      Dim value As Object = Nothing

      value = Me.ID
      dataFormItem.SetValueIfNotNull("ID", value)
      value = Me.COUNTRYID
      dataFormItem.SetValueIfNotNull("COUNTRYID", value)
      value = Me.ADDRESSBLOCK
      dataFormItem.SetValueIfNotNull("ADDRESSBLOCK", value)
      value = Me.CITY
      dataFormItem.SetValueIfNotNull("CITY", value)
      value = Me.STATEID
      dataFormItem.SetValueIfNotNull("STATEID", value)
      value = Me.POSTCODE
      dataFormItem.SetValueIfNotNull("POSTCODE", value)
      value = Me.CART
      dataFormItem.SetValueIfNotNull("CART", value)
      value = Me.DPC
      dataFormItem.SetValueIfNotNull("DPC", value)
      value = Me.LOT
      dataFormItem.SetValueIfNotNull("LOT", value)
      value = Me.CONGRESSIONALDISTRICTCODEID
      dataFormItem.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", value)
      ' A Nullable Integer with no value boxes to Nothing and is skipped. A value of 0 is not
      ' null, so it is written.
      value = Me.CERTIFICATIONDATA
      dataFormItem.SetValueIfNotNull("CERTIFICATIONDATA", value)
      value = Me.COUNTYCODEID
      dataFormItem.SetValueIfNotNull("COUNTYCODEID", value)

      Return dataFormItem
    End Function

  End Class

End Class

End Namespace
