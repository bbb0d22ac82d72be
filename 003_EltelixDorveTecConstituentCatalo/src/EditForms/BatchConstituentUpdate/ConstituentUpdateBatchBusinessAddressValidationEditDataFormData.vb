Option Strict On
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
Public NotInheritable Class ConstituentUpdateBatchBusinessAddressValidationEditDataFormData
  Inherits EditFormData

  ''' <summary>
  ''' These are flat fields for a single business address, unlike the ADDRESSES array on the
  ''' personal form. Each property name is also the key used by SetValues and the save item.
  ''' </summary>
  Public Property BUSINESS_COUNTRYID As Nullable(Of Guid)
  Public Property BUSINESS_ADDRESSBLOCK As String
  Public Property BUSINESS_CITY As String
  Public Property BUSINESS_STATEID As Nullable(Of Guid)
  Public Property BUSINESS_POSTCODE As String
  Public Property BUSINESS_CART As String
  Public Property BUSINESS_DPC As String
  Public Property BUSINESS_LOT As String

  ''' <summary>
  ''' Creates an unbound ConstituentUpdateBatchBusinessAddressValidationEditDataFormData instance.
  ''' </summary>
  Public Sub New()
    MyBase.New(Nothing)
  End Sub

  ''' <summary>
  ''' Creates a ConstituentUpdateBatchBusinessAddressValidationEditDataFormData instance using the data loaded by the supplied load
  ''' request/reply.
  ''' <param name="reply">The DataFormLoadReply from a Data Form service operation.</param>
  ''' <param name="request">The DataFormLoadRequest from a Data Form service operation.</param>
  ''' </summary>
  Friend Sub New(ByVal reply As tsvc.DataFormLoadReply, ByVal request As tsvc.DataFormLoadRequest)
    MyBase.New(request.RecordID)
    ' request is dereferenced before reply is checked, so request must not be Nothing. A Nothing
    ' reply or DataFormItem leaves every field unset.
    If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
  End Sub

  ''' <summary>
  ''' Creates a ConstituentUpdateBatchBusinessAddressValidationEditDataFormData instance using the values from the supplied data form item.
  ''' </summary>
  Public Sub New(ByVal dfi As dfi.DataFormItem)
    ' There is no explicit MyBase.New here, so the base parameterless constructor runs implicitly.
    ' A Nothing item gives an empty instance.
    If (dfi IsNot Nothing) Then
      SetValues(dfi)
    End If
  End Sub

  ''' <summary>
  ''' Creates a ConstituentUpdateBatchBusinessAddressValidationEditDataFormData instance using values from the supplied xml that
  ''' represents a data form item for ConstituentUpdateBatchBusinessAddressValidationEditForm.
  ''' </summary>
  Public Sub New(ByVal dataFormItemXml As String)
    MyBase.SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

  ''' <summary>
  ''' Returns the DataFormInstanceID for this form (instance of ConstituentUpdateBatchBusinessAddressValidationEditForm).
  ''' </summary>
  Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
    Get
      Return ConstituentUpdateBatchBusinessAddressValidationEditDataForm.SpecId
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

    Dim tempString As String = Nothing
    Dim tempGuid As Guid = Nothing

    ' Setting a Guid to Nothing gives its default value. Each temp is reset before its lookup so
    ' the previous field's value is never passed in.
    tempGuid = Nothing
    ' A property is assigned only when the lookup returns True. Calling this on a filled instance
    ' therefore overwrites only the fields present and keeps the rest.
    If dfi.TryGetValueForPropertyAssignment("BUSINESS_COUNTRYID", tempGuid) Then
      Me.BUSINESS_COUNTRYID = tempGuid
    End If
    tempString = Nothing
    If dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSBLOCK", tempString) Then
      Me.BUSINESS_ADDRESSBLOCK = tempString
    End If
    tempString = Nothing
    If dfi.TryGetValueForPropertyAssignment("BUSINESS_CITY", tempString) Then
      Me.BUSINESS_CITY = tempString
    End If
    tempGuid = Nothing
    If dfi.TryGetValueForPropertyAssignment("BUSINESS_STATEID", tempGuid) Then
      Me.BUSINESS_STATEID = tempGuid
    End If
    tempString = Nothing
    If dfi.TryGetValueForPropertyAssignment("BUSINESS_POSTCODE", tempString) Then
      Me.BUSINESS_POSTCODE = tempString
    End If
    tempString = Nothing
    If dfi.TryGetValueForPropertyAssignment("BUSINESS_CART", tempString) Then
      Me.BUSINESS_CART = tempString
    End If
    tempString = Nothing
    If dfi.TryGetValueForPropertyAssignment("BUSINESS_DPC", tempString) Then
      Me.BUSINESS_DPC = tempString
    End If
    tempString = Nothing
    If dfi.TryGetValueForPropertyAssignment("BUSINESS_LOT", tempString) Then
      Me.BUSINESS_LOT = tempString
    End If
  End Sub

  Private Function BuildDataFormItemForSave() As dfi.DataFormItem
    Dim dataFormItem As New BBAF.XmlTypes.DataForms.DataFormItem

    Dim value As Object = Nothing

    ' Boxing a Nullable that has no value gives Nothing, so an unset BUSINESS_COUNTRYID or
    ' BUSINESS_STATEID reaches SetValueIfNotNull as Nothing, as do unset strings.
    value = Me.BUSINESS_COUNTRYID
    dataFormItem.SetValueIfNotNull("BUSINESS_COUNTRYID", value)
    value = Me.BUSINESS_ADDRESSBLOCK
    dataFormItem.SetValueIfNotNull("BUSINESS_ADDRESSBLOCK", value)
    value = Me.BUSINESS_CITY
    dataFormItem.SetValueIfNotNull("BUSINESS_CITY", value)
    value = Me.BUSINESS_STATEID
    dataFormItem.SetValueIfNotNull("BUSINESS_STATEID", value)
    value = Me.BUSINESS_POSTCODE
    dataFormItem.SetValueIfNotNull("BUSINESS_POSTCODE", value)
    value = Me.BUSINESS_CART
    dataFormItem.SetValueIfNotNull("BUSINESS_CART", value)
    value = Me.BUSINESS_DPC
    dataFormItem.SetValueIfNotNull("BUSINESS_DPC", value)
    value = Me.BUSINESS_LOT
    dataFormItem.SetValueIfNotNull("BUSINESS_LOT", value)

    Return dataFormItem
  End Function

  ''' <summary>
  ''' Assigns the data in the supplied xml to the data form data item.
  ''' </summary>
  Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As dfi.DataFormItem)
    Me.SetValues(dataFormItem)
  End Sub

End Class

End Namespace
