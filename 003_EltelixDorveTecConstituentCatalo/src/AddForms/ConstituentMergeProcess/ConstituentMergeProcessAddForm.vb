Option Explicit On
Option Strict On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentMergeProcess
''' <summary>
''' Maps the display text of the target criteria to TARGETCRITERIAVALUES and back. Keep GetList,
''' GetId and GetDescription in step with each other and with the enum.
''' </summary>
Public NotInheritable Class ConstituentMergeProcessAddFormCodes

  Private Sub New()
  End Sub

#Region "TargetCriteriaValues"
  Public Shared Function TARGETCRITERIAVALUES_GetList() As String()
    ' The list order matches the enum values, so a list index equals the value. For example, "Last
    ' updated" is at index 2 and Last_Updated = 2.
    Return New List(Of String) From {"Automatic", "Oldest", "Last updated", "Most gifts"}.ToArray()
  End Function

  Public Shared Function TARGETCRITERIAVALUES_GetId(description As String) As ConstituentMergeProcessAddFormData.TARGETCRITERIAVALUES
    Select Case description
      Case "Automatic"
        Return ConstituentMergeProcessAddFormData.TARGETCRITERIAVALUES.Automatic
      Case "Oldest"
        Return ConstituentMergeProcessAddFormData.TARGETCRITERIAVALUES.Oldest
      Case "Last updated"
        Return ConstituentMergeProcessAddFormData.TARGETCRITERIAVALUES.Last_Updated
      Case "Most gifts"
        Return ConstituentMergeProcessAddFormData.TARGETCRITERIAVALUES.Most_Gifts
      Case Else
        ' Any other text, including Nothing or an empty string, throws.
        Throw New ArgumentOutOfRangeException("description")
    End Select
  End Function

  Public Shared Function TARGETCRITERIAVALUES_GetDescription(id As ConstituentMergeProcessAddFormData.TARGETCRITERIAVALUES) As String
    Select Case id
      Case ConstituentMergeProcessAddFormData.TARGETCRITERIAVALUES.Automatic
        Return "Automatic"
      Case ConstituentMergeProcessAddFormData.TARGETCRITERIAVALUES.Oldest
        Return "Oldest"
      Case ConstituentMergeProcessAddFormData.TARGETCRITERIAVALUES.Last_Updated
        Return "Last updated"
      Case ConstituentMergeProcessAddFormData.TARGETCRITERIAVALUES.Most_Gifts
        Return "Most gifts"
      Case Else
        ' A value outside the enum, such as CType(7, TARGETCRITERIAVALUES), yields an empty string
        ' rather than an error.
        Return String.Empty
    End Select
  End Function
#End Region
End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentMergeProcessAddForm
  ''' <summary>
  ''' The server finds the form by this ID. Changing it loads a different form.
  ''' </summary>
  Private Shared ReadOnly _specId As New Guid("5AE522A2-9FDD-4101-B0B2-CB675D183278")
  Private Sub New()
  End Sub

  Public Shared ReadOnly Property SpecId As Guid
    Get
      Return _specId
    End Get
  End Property

  ''' <summary>
  ''' This creates a load request that can be used to retrieve form data.
  ''' It is useful when your application needs to obtain the load request and
  ''' service proxy information to call the web service on another thread.
  ''' </summary>
  ''' <param name="provider">current DorveTecWebServiceProvider instance </param>
  ''' <returns>a standard DataFormLoadRequest object</returns>
  ''' <remarks>The returned DataFormLoadRequest can be used to obtain
  ''' a DataFormLoadReply via the DataFormServices.GetDataFormLoadReply method.
  ''' The DataFormLoadReply can then be passed to a constructor for
  ''' this FormData class to create a strongly-typed formdata object.</remarks>
  Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
    Return DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
  End Function

  ''' <summary>
  ''' This function makes an appropriate call to the web server and loads
  ''' a strongly-typed formdata with the data needed to construct this form.
  ''' </summary>
  ''' <param name="provider">current DorveTecWebServiceProvider instance </param>
  ''' <returns>The loaded ConstituentMergeProcessAddFormData</returns>
  ''' <remarks></remarks>
  Public Shared Function LoadData(provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMergeProcess.ConstituentMergeProcessAddFormData
    ' This form loads without a context record, so ContextRecordID is left as CreateLoadRequest
    ' set it.
    Dim loadRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
    Return LoadData(provider, loadRequest)
  End Function

  ''' <summary>
  ''' This function makes an appropriate call to the web server and loads
  ''' a strongly-typed formdata with the data needed to construct this form.
  ''' </summary>
  ''' <param name="provider">current DorveTecWebServiceProvider instance </param>
  ''' <param name="request">standard DataFormLoadRequest object containing all the 'bag' values and security context for the load request.</param>
  ''' <returns>The loaded ConstituentMergeProcessAddFormData</returns>
  ''' <remarks></remarks>
  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMergeProcess.ConstituentMergeProcessAddFormData
    Return DataFormServices.GetFormData(Of ConstituentMergeProcessAddFormData)(provider, request)
  End Function

End Class

''' <summary>
''' .Net object representation of the Add form.
''' </summary>
''' <remarks></remarks>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentMergeProcessAddFormData
  Inherits AddFormData

  Private _NAME As String
  Private _DESCRIPTION As String
  Private _MERGECONFIGURATIONID As Nullable(Of Guid)
  Private _SOURCETABLEID As Nullable(Of Guid)
  ''' <summary>
  ''' Not nullable, so it defaults to 0, which is Automatic. A boxed enum is never Nothing, so a
  ''' value is always handed to the save item.
  ''' </summary>
  Private _TARGETCRITERIA As TARGETCRITERIAVALUES
  ''' <summary>
  ''' Read in SetValues but never written by BuildDataFormItemForSave, so a change here does not
  ''' reach a save.
  ''' </summary>
  Private _CONSTITUENTRECORDTYPEID As Nullable(Of Guid)
  Private _FILTERSELECTIONID As Nullable(Of Guid)
  ''' <summary>
  ''' These are client-side defaults: MINSIMILARITY 8, INDIVIDUALSONLY False, OMITINDORGMATCHES
  ''' True, DELETEDUPES True, and both output ID set flags False. They remain whenever the loaded
  ''' item lacks the field. MINSIMILARITY is a plain Decimal, so it can never be cleared to Nothing.
  ''' </summary>
  Private _MINSIMILARITY As Decimal = 8D
  Private _INDIVIDUALSONLY As Nullable(Of Boolean) = False
  Private _OMITINDORGMATCHES As Nullable(Of Boolean) = True
  Private _DELETEDUPES As Nullable(Of Boolean) = True
  Private _CONSTITUENTINACTIVITYREASONCODEID As Nullable(Of Guid)
  Private _CONSTITUENTINACTIVITYDETAILS As String
  Private _CREATEOUTPUTIDSET As Nullable(Of Boolean) = False
  Private _OUTPUTIDSETNAME As String
  Private _OVERWRITEOUTPUTIDSET As Nullable(Of Boolean) = False

#Region "Construction"
  Public Sub New()
    ' default constructor
  End Sub

  ''' <summary>
  ''' A missing reply or reply item leaves every field at its declared default. The request argument
  ''' is not read.
  ''' </summary>
  Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)
    If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then
      Return
    End If
    SetValues(reply.DataFormItem)
  End Sub

  Public Sub New(dfi As DataFormItem)
    SetValues(dfi)
  End Sub

  Public Sub New(dataFormItemXml As String)
    SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

#End Region

#Region "Child Classes, Enums, and Structures"
  ''' <summary>
  ''' These numbers are what load reads and save sends. Load reads them as a Byte, so they must stay
  ''' within 0 to 255. Renumbering also breaks the index match with GetList.
  ''' </summary>
  Public Enum TARGETCRITERIAVALUES
    Automatic = 0
    Oldest = 1
    Last_Updated = 2
    Most_Gifts = 3
  End Enum
#End Region

#Region "Properties"

  ''' <summary>
  ''' Maxiumum length: 120
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Property NAME As String
    Get
      Return _NAME
    End Get
    Set
      _NAME = Value
    End Set
  End Property

  ''' <summary>
  ''' Maxiumum length: 512
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Property DESCRIPTION As String
    Get
      Return _DESCRIPTION
    End Get
    Set
      _DESCRIPTION = Value
    End Set
  End Property

  Public Property MERGECONFIGURATIONID As Nullable(Of Guid)
    Get
      Return _MERGECONFIGURATIONID
    End Get
    Set
      _MERGECONFIGURATIONID = Value
    End Set
  End Property

  Public Property SOURCETABLEID As Nullable(Of Guid)
    Get
      Return _SOURCETABLEID
    End Get
    Set
      _SOURCETABLEID = Value
    End Set
  End Property

  Public Property TARGETCRITERIA As TARGETCRITERIAVALUES
    Get
      Return _TARGETCRITERIA
    End Get
    Set
      _TARGETCRITERIA = Value
    End Set
  End Property

  Public Property CONSTITUENTRECORDTYPEID As Nullable(Of Guid)
    Get
      Return _CONSTITUENTRECORDTYPEID
    End Get
    Set
      _CONSTITUENTRECORDTYPEID = Value
    End Set
  End Property

  Public Property FILTERSELECTIONID As Nullable(Of Guid)
    Get
      Return _FILTERSELECTIONID
    End Get
    Set
      _FILTERSELECTIONID = Value
    End Set
  End Property

  Public Property MINSIMILARITY As Decimal
    Get
      Return _MINSIMILARITY
    End Get
    Set
      _MINSIMILARITY = Value
    End Set
  End Property

  Public Property INDIVIDUALSONLY As Nullable(Of Boolean)
    Get
      Return _INDIVIDUALSONLY
    End Get
    Set
      _INDIVIDUALSONLY = Value
    End Set
  End Property

  Public Property OMITINDORGMATCHES As Nullable(Of Boolean)
    Get
      Return _OMITINDORGMATCHES
    End Get
    Set
      _OMITINDORGMATCHES = Value
    End Set
  End Property

  Public Property DELETEDUPES As Nullable(Of Boolean)
    Get
      Return _DELETEDUPES
    End Get
    Set
      _DELETEDUPES = Value
    End Set
  End Property

  Public Property CONSTITUENTINACTIVITYREASONCODEID As Nullable(Of Guid)
    Get
      Return _CONSTITUENTINACTIVITYREASONCODEID
    End Get
    Set
      _CONSTITUENTINACTIVITYREASONCODEID = Value
    End Set
  End Property

  ''' <summary>
  ''' Maxiumum length: 255
  ''' Free form primary detailing the reason for dupe.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Property CONSTITUENTINACTIVITYDETAILS As String
    Get
      Return _CONSTITUENTINACTIVITYDETAILS
    End Get
    Set
      _CONSTITUENTINACTIVITYDETAILS = Value
    End Set
  End Property

  Public Property CREATEOUTPUTIDSET As Nullable(Of Boolean)
    Get
      Return _CREATEOUTPUTIDSET
    End Get
    Set
      _CREATEOUTPUTIDSET = Value
    End Set
  End Property

  ''' <summary>
  ''' The name of the generated current set that contains the list of records to be merged.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Property OUTPUTIDSETNAME As String
    Get
      Return _OUTPUTIDSETNAME
    End Get
    Set
      _OUTPUTIDSETNAME = Value
    End Set
  End Property

  Public Property OVERWRITEOUTPUTIDSET As Nullable(Of Boolean)
    Get
      Return _OVERWRITEOUTPUTIDSET
    End Get
    Set
      _OVERWRITEOUTPUTIDSET = Value
    End Set
  End Property

#End Region

#Region "Base Overrides"
  ''' <summary>
  ''' The data form spec ID. This is always just a simple call to the
  ''' static (or shared) property. It is needed in this generic way to
  ''' facilitate code reuse.
  ''' </summary>
  Public Overrides ReadOnly Property DataFormInstanceID As Guid
    Get
      Return ConstituentMergeProcessAddForm.SpecId
    End Get
  End Property

  ''' <summary>
  ''' Returns the save item, so CONSTITUENTRECORDTYPEID is absent from it.
  ''' </summary>
  Public Overrides Function ToDataFormItem() As DataFormItem
    Return BuildDataFormItemForSave()
  End Function
#End Region

#Region "Private Support"
  ''' <summary>
  ''' Sets all values for this form data using the supplied DataFormItem.
  ''' </summary>
  ''' <param name="dfi"></param>
  ''' <remarks>Assumes default values for all fields in this formdata object
  ''' except for form fields whose value you want to set explicitly
  ''' from the given DataFormItem, dfi.</remarks>
  Friend Sub SetValues(dfi As DataFormItem)
    ' A Nothing item leaves the object unchanged.
    If dfi Is Nothing Then
      Return
    End If

    Dim nullableTypedValue As Object = Nothing

    Dim untypedFormFieldValue As DataFormFieldValue = Nothing
    Dim stringValue As String = Nothing

    stringValue = DirectCast(Nothing, String)
    ' Each field is assigned only when the item holds it, so loading into an existing object keeps
    ' the current values of absent fields, including the defaults above.
    If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
      NAME = stringValue
    End If

    stringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue) Then
      DESCRIPTION = stringValue
    End If

    'legacy type 'ID ID TO ANOTHER TABLE'
    Dim idValue As Guid = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("MERGECONFIGURATIONID", idValue) Then
      MERGECONFIGURATIONID = idValue
    End If

    'legacy type 'ID ID TO ANOTHER TABLE'
    idValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("SOURCETABLEID", idValue) Then
      SOURCETABLEID = idValue
    End If

    'legacy type 'SL SHORT USER DEFINED LIST'
    Dim byteEnumValue As Byte = CType(0, Byte)
    ' The conversion to the enum does no range check. A stored 9 becomes an undefined member,
    ' which GetDescription turns into an empty string.
    If dfi.TryGetValueForPropertyAssignment("TARGETCRITERIA", byteEnumValue) Then
      TARGETCRITERIA = CType(byteEnumValue, TARGETCRITERIAVALUES)
    End If

    'legacy type 'LU ID TO LOOKUP TABLE'
    idValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", idValue) Then
      CONSTITUENTRECORDTYPEID = idValue
    End If

    'legacy type 'ID ID TO ANOTHER TABLE'
    idValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("FILTERSELECTIONID", idValue) Then
      FILTERSELECTIONID = idValue
    End If

    'legacy type 'DE DECIMAL'
    nullableTypedValue = Nothing
    untypedFormFieldValue = Nothing
    ' Read untyped because the value may arrive as list text or as a boxed Decimal. A missing
    ' field, Nothing or DBNull keeps the current value, which is 8 on a new object.
    If dfi.TryGetValue("MINSIMILARITY", untypedFormFieldValue) Then
      If untypedFormFieldValue IsNot Nothing Then
        nullableTypedValue = untypedFormFieldValue.Value
        If nullableTypedValue IsNot Nothing AndAlso nullableTypedValue IsNot DBNull.Value Then
          If TypeOf nullableTypedValue Is String Then
            MINSIMILARITY = DataListUtility.DataListStringValueToDec(DirectCast(nullableTypedValue, String))
          Else
            ' Only a boxed Decimal unboxes here. A boxed Double or Integer throws
            ' InvalidCastException.
            MINSIMILARITY = DirectCast(nullableTypedValue, Decimal)
          End If
        End If
      End If
    End If

    'legacy type 'BO BOOLEAN'
    Dim booleanValue As Boolean = DirectCast(False, Boolean)
    ' The loaded value is a plain Boolean, so a load can set these flags to True or False but
    ' never back to Nothing.
    If dfi.TryGetValueForPropertyAssignment("INDIVIDUALSONLY", booleanValue) Then
      INDIVIDUALSONLY = booleanValue
    End If

    'legacy type 'BO BOOLEAN'
    booleanValue = DirectCast(False, Boolean)
    If dfi.TryGetValueForPropertyAssignment("OMITINDORGMATCHES", booleanValue) Then
      OMITINDORGMATCHES = booleanValue
    End If

    'legacy type 'BO BOOLEAN'
    booleanValue = DirectCast(False, Boolean)
    If dfi.TryGetValueForPropertyAssignment("DELETEDUPES", booleanValue) Then
      DELETEDUPES = booleanValue
    End If

    'legacy type 'ID ID TO ANOTHER TABLE'
    idValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINACTIVITYREASONCODEID", idValue) Then
      CONSTITUENTINACTIVITYREASONCODEID = idValue
    End If

    stringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINACTIVITYDETAILS", stringValue) Then
      CONSTITUENTINACTIVITYDETAILS = stringValue
    End If

    'legacy type 'BO BOOLEAN'
    booleanValue = DirectCast(False, Boolean)
    If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", booleanValue) Then
      CREATEOUTPUTIDSET = booleanValue
    End If

    stringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", stringValue) Then
      OUTPUTIDSETNAME = stringValue
    End If

    'legacy type 'BO BOOLEAN'
    booleanValue = DirectCast(False, Boolean)
    If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", booleanValue) Then
      OVERWRITEOUTPUTIDSET = booleanValue
    End If
  End Sub

  ''' <summary>
  ''' Use BuildDataFormItemForSave if you want to save using
  ''' a DataFormItem which includes only those values which have
  ''' been explicitly set in this object. 
  ''' </summary>
  ''' <returns>DataFormItem with explicit values from this FormData.</returns>
  ''' <remarks>In other words, those values explicitly set or assigned in this formdata will be save to the database.
  ''' Useful for scenarios such as building a DataFormItem for use by one form onload,
  ''' then using another FormData class to make the values explicit prior to
  ''' a save operation.
  ''' </remarks>
  Private Function BuildDataFormItemForSave() As DataFormItem
    ' Builds a fresh item on each call from the current properties.
    Dim dfi As New DataFormItem

    Dim valueAsObject As Object = Nothing

    valueAsObject = NAME
    dfi.SetValueIfNotNull("NAME", valueAsObject)

    valueAsObject = DESCRIPTION
    dfi.SetValueIfNotNull("DESCRIPTION", valueAsObject)

    valueAsObject = MERGECONFIGURATIONID
    dfi.SetValueIfNotNull("MERGECONFIGURATIONID", valueAsObject)

    valueAsObject = SOURCETABLEID
    dfi.SetValueIfNotNull("SOURCETABLEID", valueAsObject)

    valueAsObject = TARGETCRITERIA
    dfi.SetValueIfNotNull("TARGETCRITERIA", valueAsObject)

    valueAsObject = FILTERSELECTIONID
    dfi.SetValueIfNotNull("FILTERSELECTIONID", valueAsObject)

    valueAsObject = MINSIMILARITY
    ' TARGETCRITERIA and MINSIMILARITY are value types, so they are never Nothing here. The
    ' nullable properties box to Nothing when unset.
    dfi.SetValueIfNotNull("MINSIMILARITY", valueAsObject)

    valueAsObject = INDIVIDUALSONLY
    dfi.SetValueIfNotNull("INDIVIDUALSONLY", valueAsObject)

    valueAsObject = OMITINDORGMATCHES
    dfi.SetValueIfNotNull("OMITINDORGMATCHES", valueAsObject)

    valueAsObject = DELETEDUPES
    dfi.SetValueIfNotNull("DELETEDUPES", valueAsObject)

    valueAsObject = CONSTITUENTINACTIVITYREASONCODEID
    dfi.SetValueIfNotNull("CONSTITUENTINACTIVITYREASONCODEID", valueAsObject)

    valueAsObject = CONSTITUENTINACTIVITYDETAILS
    dfi.SetValueIfNotNull("CONSTITUENTINACTIVITYDETAILS", valueAsObject)

    valueAsObject = CREATEOUTPUTIDSET
    dfi.SetValueIfNotNull("CREATEOUTPUTIDSET", valueAsObject)

    valueAsObject = OUTPUTIDSETNAME
    dfi.SetValueIfNotNull("OUTPUTIDSETNAME", valueAsObject)

    valueAsObject = OVERWRITEOUTPUTIDSET
    dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", valueAsObject)

    Return dfi
  End Function

#End Region
#Region "Public Methods"
  ''' <summary>
  ''' Sets all values for this form data object from the supplied DataFormItem.
  ''' This method is similar to SetValues except that it 'resets' all form fields
  ''' to 'default' values before setting those values for which the supplied 
  ''' dataFormItem contains an explicit value for the field.
  ''' </summary>
  ''' <param name="dataFormItem"></param>
  ''' <remarks>Assumes default values for all fields in this formdata object
  ''' except for form fields whose value you want to set explicitly
  ''' from the given DataFormItem, dfi.</remarks>
  ''' 
  Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
    ' Calls SetValues with no reset first, so fields the item lacks keep their current values,
    ' including the client-side defaults.
    SetValues(dataFormItem)
  End Sub
#End Region
End Class

End Namespace
