Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ImportSelectionProcess
  ''' <summary>
  ''' This class is automatically generated to expose the strongly-typed data form data
  ''' and system-defined values associated with the data form.
  ''' </summary>
  ''' <remarks></remarks>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ImportSelectionEditDataFormData
    Inherits EditFormData

    ''' <summary>
    ''' Initializes a new instance of the ImportSelectionEditDataFormData class.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
      MyBase.New(Nothing) 'null must be passed to ensure no reader is created
    End Sub

    ''' <summary>
    ''' Loads data into the class instance; use whevener returning data from a 
    ''' DataFormLoadReply object. 
    ''' </summary>
    ''' <param name="reply"></param>
    ''' <param name="request"></param>
    ''' <remarks></remarks>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      ' request is dereferenced first, so it must not be Nothing. A reply of Nothing, or a reply
      ' without a DataFormItem, is accepted and leaves every property at its default.
      MyBase.New(request.RecordID)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the ImportSelectionEditDataFormData class 
    ''' from a DataFormItem instance.
    ''' </summary>
    ''' <param name="dfi">The DataFormItem instance to load values from.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal dfi As DataFormItem)
      ' A dfi of Nothing is accepted and leaves every property at its default.
      If dfi IsNot Nothing Then SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the ImportSelectionEditDataFormData class 
    ''' from a DataFormItem XML string.
    ''' </summary>
    ''' <param name="dataFormItemXml">The DataFormItem instance in XML to load from.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets or sets the value of the 'Name' field.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property NAME() As String

    ''' <summary>
    ''' Gets or sets the value of the 'Description' field.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property DESCRIPTION() As String

    ''' <summary>
    ''' Gets or sets the value of the 'Record type' field.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property RECORDTYPEID() As Nullable(Of Guid)

    ''' <summary>
    ''' Gets or sets the value of the 'Category' field.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property QUERYCATEGORYCODEID() As Nullable(Of Guid)

    ''' <summary>
    ''' Gets or sets the value of the 'Site' field.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property SITEID() As Nullable(Of Guid)

    ''' <summary>
    ''' Gets or sets the value of the 'Use in query designer' field.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property USEINQUERYDESIGNER() As Nullable(Of Boolean)

    ''' <summary>
    ''' Gets the GUID associated with the data form that this class represents.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        ' This class reports the spec ID of ImportSelectionEditDataForm, so it is tied to that
        ' form and not to ImportSelectionProcessEditForm below.
        Return ImportSelectionEditDataForm.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Serializes the form data to an XML node suitable for saving.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' From the configured DataFormItem instance, this code sets the field values to
    ''' the corresponding public properties in the form data class.
    ''' </summary>
    ''' <param name="dfi"></param>
    ''' <remarks></remarks>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim value As Object = Nothing
      Dim dffv As DataFormFieldValue = Nothing
      Dim strVALUE As String = Nothing

      strVALUE = Nothing
      ' A field is assigned only when the lookup succeeds. A field absent from dfi leaves its
      ' property untouched: Nothing on a fresh instance, or the earlier value when
      ' SetValuesFromDataFormItem runs again on an instance that was already loaded.
      If dfi.TryGetValueForPropertyAssignment("NAME", strVALUE) Then
        NAME = strVALUE
      End If

      strVALUE = Nothing
      If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strVALUE) Then
        DESCRIPTION = strVALUE
      End If

      Dim guidVALUE As Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", guidVALUE) Then
        ' The conversion always yields a Nullable that holds a value. RECORDTYPEID,
        ' QUERYCATEGORYCODEID and SITEID therefore stay Nothing only when their field is absent
        ' from dfi.
        RECORDTYPEID = CType(guidVALUE, Nullable(Of Guid))
      End If

      guidVALUE = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("QUERYCATEGORYCODEID", guidVALUE) Then
        QUERYCATEGORYCODEID = CType(guidVALUE, Nullable(Of Guid))
      End If

      guidVALUE = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SITEID", guidVALUE) Then
        SITEID = CType(guidVALUE, Nullable(Of Guid))
      End If

      Dim boolVALUE As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("USEINQUERYDESIGNER", boolVALUE) Then
        ' Likewise, USEINQUERYDESIGNER becomes True or False only when the field is present.
        ' Otherwise it keeps Nothing.
        USEINQUERYDESIGNER = CType(boolVALUE, Nullable(Of Boolean))
      End If
    End Sub

    ''' <summary>
    ''' From the currently configured field values in the class's public properties,
    ''' this code builds a DataFormItem instance suitable for saving.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()
      Dim value As Object = Nothing

      value = NAME
      ' value is typed Object, so a Nullable property with no value boxes to Nothing. That Nothing
      ' is what SetValueIfNotNull receives for a field that was never loaded or set.
      dfi.SetValueIfNotNull("NAME", value)

      value = DESCRIPTION
      dfi.SetValueIfNotNull("DESCRIPTION", value)

      ' Only NAME, DESCRIPTION, QUERYCATEGORYCODEID, SITEID and USEINQUERYDESIGNER are written.
      ' RECORDTYPEID is filled in by SetValues but never sent back, so changing it on this object
      ' does not change what this form saves.
      value = QUERYCATEGORYCODEID
      dfi.SetValueIfNotNull("QUERYCATEGORYCODEID", value)

      value = SITEID
      dfi.SetValueIfNotNull("SITEID", value)

      value = USEINQUERYDESIGNER
      dfi.SetValueIfNotNull("USEINQUERYDESIGNER", value)

      Return dfi
    End Function

    ''' <summary>
    ''' See EditFormData.SetValuesFromDataFormItem(DataFormItem).
    ''' </summary>
    ''' <param name="dataFormItem"></param>
    ''' <remarks></remarks>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub
  End Class

  ''' <summary>
  ''' This class is automatically generated to expose the strongly-typed data form data
  ''' and system-defined values associated with the data form.
  ''' </summary>
  ''' <remarks></remarks>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ImportSelectionProcessEditFormData
    Inherits EditFormData

    ''' <summary>
    ''' Initializes a new instance of the ImportSelectionProcessEditFormData class.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
      MyBase.New(Nothing) 'null must be passed to ensure no reader is created
    End Sub

    ''' <summary>
    ''' Loads data into the class instance; use whevener returning data from a 
    ''' DataFormLoadReply object. 
    ''' </summary>
    ''' <param name="reply"></param>
    ''' <param name="request"></param>
    ''' <remarks></remarks>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      ' request must not be Nothing. A reply of Nothing, or a reply without a DataFormItem, leaves
      ' every property at its default, with IDTYPECODE at System_Record_ID.
      MyBase.New(request.RecordID)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the ImportSelectionProcessEditFormData class 
    ''' from a DataFormItem instance.
    ''' </summary>
    ''' <param name="dfi">The DataFormItem instance to load values from.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal dfi As DataFormItem)
      If dfi IsNot Nothing Then SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the ImportSelectionProcessEditFormData class 
    ''' from a DataFormItem XML string.
    ''' </summary>
    ''' <param name="dataFormItemXml">The DataFormItem instance in XML to load from.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets or sets the value of the 'Name' field, which the Import Selection name that will be displayed in Import Selection list
    ''' </summary>
    ''' <remarks></remarks>
    Public Property NAME() As String

    ''' <summary>
    ''' Gets or sets the value of the 'Record type' field, which The record type that the data file contains
    ''' </summary>
    ''' <remarks></remarks>
    Public Property RECORDTYPE() As String

    ''' <summary>
    ''' Gets or sets the value of the 'Record type' ID field.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property RECORDTYPEID() As Nullable(Of Guid)

    ''' <summary>
    ''' Gets or sets the value of the 'File' field, which The file to read records from
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FILE() As String

    ''' <summary>
    ''' Gets or sets the value of the 'Name' field, which The file name on the server
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FILENAME() As String

    ''' <summary>
    ''' Gets or sets the value of the 'ID field' field, which The field in the file to use to retrieve the existing record
    ''' </summary>
    ''' <remarks></remarks>
    Public Property IDFIELD() As String

    ''' <summary>
    ''' Gets or sets the value of the 'Type' field, which The values inside the ID field
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum IDTYPECODEVALUES
      ' Summary:
      '     Gets or sets the value of the 'System record ID' item, which indicates values
      '     that represent the primary key of the record stored in the system.
      System_Record_ID = 0
      '
      ' Summary:
      '     Gets or sets the value of the 'Lookup ID' item, which indicates values
      '     used to link similar records.
      Lookup_ID = 1
      '
      ' Summary:
      '     Gets or sets the value of the 'Alternate lookup ID' item, which indicates
      '     values used to link similar records, from a different client database.
      Alternate_Lookup_ID = 2
    End Enum

    ''' <summary>
    ''' Gets or sets the value of the 'Type' field, which The values inside the ID field
    ''' </summary>
    ''' <remarks></remarks>
    Public Property IDTYPECODE() As IDTYPECODEVALUES = IDTYPECODEVALUES.System_Record_ID

    ''' <summary>
    ''' Gets or sets the value of the 'Lookup ID type' field, which The type of custom lookup id being imported
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ALTERNATELOOKUPIDTYPECODEID() As Nullable(Of Guid)

    ''' <summary>
    ''' Gets the GUID associated with the data form that this class represents.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ImportSelectionProcessEditForm.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Serializes the form data to an XML node suitable for saving.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' From the configured DataFormItem instance, this code sets the field values to
    ''' the corresponding public properties in the form data class.
    ''' </summary>
    ''' <param name="dfi"></param>
    ''' <remarks></remarks>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim value As Object = Nothing
      Dim dffv As DataFormFieldValue = Nothing
      Dim strVALUE As String = Nothing

      strVALUE = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", strVALUE) Then
        NAME = strVALUE
      End If

      strVALUE = Nothing
      If dfi.TryGetValueForPropertyAssignment("RECORDTYPE", strVALUE) Then
        RECORDTYPE = strVALUE
      End If

      Dim guidKEY_VALUEID As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", guidKEY_VALUEID) Then
        RECORDTYPEID = CType(guidKEY_VALUEID, Nullable(Of Guid))
      End If

      value = Nothing
      dffv = Nothing
      ' FILE is read from the raw field value instead of through TryGetValueForPropertyAssignment.
      ' A missing field, a Nothing entry, a Nothing value or DBNull all leave FILE as it was. Any
      ' other value is converted to String with CType.
      If dfi.TryGetValue("FILE", dffv) Then
        If dffv IsNot Nothing Then
          value = dffv.Value
          If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
            If TypeOf value Is String Then
              FILE = CType(value, String)
            Else
              FILE = CType(value, String)
            End If
          End If
        End If
      End If

      strVALUE = Nothing
      If dfi.TryGetValueForPropertyAssignment("FILENAME", strVALUE) Then
        FILENAME = strVALUE
      End If

      strVALUE = Nothing
      If dfi.TryGetValueForPropertyAssignment("IDFIELD", strVALUE) Then
        IDFIELD = strVALUE
      End If

      Dim byteIDTYPECODEid As Byte = Nothing
      If dfi.TryGetValueForPropertyAssignment("IDTYPECODE", byteIDTYPECODEid) Then
        ' The cast to the enum does not check the range. A stored byte of 5 becomes
        ' IDTYPECODEVALUES 5, which IDTYPECODEVALUES_GetDescription maps to String.Empty.
        IDTYPECODE = CType(byteIDTYPECODEid, IDTYPECODEVALUES)
      End If

      Dim guidKEYV2_VALUEID As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", guidKEYV2_VALUEID) Then
        ALTERNATELOOKUPIDTYPECODEID = CType(guidKEYV2_VALUEID, Nullable(Of Guid))
      End If
    End Sub

    ''' <summary>
    ''' From the currently configured field values in the class's public properties,
    ''' this code builds a DataFormItem instance suitable for saving.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()
      Dim value As Object = Nothing

      ' Only FILE, FILENAME, IDFIELD, IDTYPECODE and ALTERNATELOOKUPIDTYPECODEID are written.
      ' NAME, RECORDTYPE and RECORDTYPEID are loaded by SetValues but never sent back, so setting
      ' them here does not change what is saved.
      value = FILE
      dfi.SetValueIfNotNull("FILE", value)

      value = FILENAME
      dfi.SetValueIfNotNull("FILENAME", value)

      value = IDFIELD
      dfi.SetValueIfNotNull("IDFIELD", value)

      ' IDTYPECODE is a non-nullable enum, so the boxed value is never Nothing and the field is
      ' always written. An instance that was never loaded sends System_Record_ID, the declared
      ' default.
      value = IDTYPECODE
      dfi.SetValueIfNotNull("IDTYPECODE", value)

      value = ALTERNATELOOKUPIDTYPECODEID
      dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", value)

      Return dfi
    End Function

    ''' <summary>
    ''' See EditFormData.SetValuesFromDataFormItem(DataFormItem).
    ''' </summary>
    ''' <param name="dataFormItem"></param>
    ''' <remarks></remarks>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub
  End Class

  ''' <summary>
  ''' This class has shared methods that provide constant values for use in application code
  ''' that will reference these fields and values in an edit form. 
  ''' The constants are equivalent to the system codes of this form.
  ''' </summary>
  ''' <remarks></remarks>
  Public NotInheritable Class ImportSelectionProcessEditFormCodes

    Private Sub New()
      'this class has only shared methods, so it should never be constructed.
    End Sub

    ''' <summary>
    ''' Returns a list of descriptions for the selection.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function IDTYPECODEVALUES_GetList() As String()
      ' descriptions(2) declares an upper bound of 2, so the array holds three entries. Each index
      ' equals the enum value it describes; for example, index 1 is Lookup_ID = 1. Keep that order
      ' if members are added.
      Dim descriptions(2) As String
      descriptions(0) = "System record ID"
      descriptions(1) = "Lookup ID"
      descriptions(2) = "Alternate lookup ID"
      Return descriptions
    End Function

    ''' <summary>
    ''' Returns the proper enum ID from a description. Raises an exception if the 
    ''' description is not found.
    ''' </summary>
    ''' <param name="description"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function IDTYPECODEVALUES_GetId(ByVal description As String) As ImportSelectionProcessEditFormData.IDTYPECODEVALUES
      ' Only the exact texts returned by IDTYPECODEVALUES_GetList match. Any other text, including
      ' Nothing, throws ArgumentOutOfRangeException naming the description parameter.
      Select Case description
        Case "System record ID" : Return ImportSelectionProcessEditFormData.IDTYPECODEVALUES.System_Record_ID
        Case "Lookup ID" : Return ImportSelectionProcessEditFormData.IDTYPECODEVALUES.Lookup_ID
        Case "Alternate lookup ID" : Return ImportSelectionProcessEditFormData.IDTYPECODEVALUES.Alternate_Lookup_ID
        Case Else : Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function

    ''' <summary>
    ''' Returns the description associated with an IDTYPECODEVALUES enum member.
    ''' </summary>
    ''' <param name="id"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function IDTYPECODEVALUES_GetDescription(ByVal id As ImportSelectionProcessEditFormData.IDTYPECODEVALUES) As String
      Select Case id
        Case ImportSelectionProcessEditFormData.IDTYPECODEVALUES.System_Record_ID : Return "System record ID"
        Case ImportSelectionProcessEditFormData.IDTYPECODEVALUES.Lookup_ID : Return "Lookup ID"
        Case ImportSelectionProcessEditFormData.IDTYPECODEVALUES.Alternate_Lookup_ID : Return "Alternate lookup ID"
        ' An undefined value, such as one produced by casting an out-of-range code, returns
        ' String.Empty. Unlike IDTYPECODEVALUES_GetId, this method does not throw.
        Case Else : Return String.Empty
      End Select
    End Function

  End Class

  ''' <summary>
  ''' This class provides loading services for the data form.
  ''' </summary>
  ''' <remarks></remarks>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ImportSelectionProcessEditForm

    ''' <summary>
    ''' Every request from CreateLoadRequest carries this ID.
    ''' ImportSelectionProcessEditFormData.DataFormInstanceID returns the same ID through SpecId, so
    ''' loading and saving name the same form.
    ''' </summary>
    Private Shared ReadOnly _specId As New Guid("{9800A921-6915-4690-85C1-4E0F6F9B009C}")

    ''' <summary>
    ''' Private constructor ensures that forms are only used in a
    ''' shared manner via the defined Shared methods.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the GUID ID associated with the data form with which this editdataform class
    ''' is associated.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Returns a DataFormLoadRequest object that is preset with the specification
    ''' (edit form dialog) id of this form. Configure this request with a valid
    ''' record ID and pass it to LoadData() to load the data form.
    ''' </summary>
    ''' <param name="provider"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      ' The returned request carries only the spec ID. RecordID must still be set before the
      ' request is passed to LoadData.
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Loads the data form based on the record ID.
    ''' </summary>
    ''' <param name="provider"></param>
    ''' <param name="recordID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ImportSelectionProcessEditFormData
      Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
      ' recordID is passed through as given. This method does not check that it is present or well
      ' formed.
      request.RecordID = recordID
      Return LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Loads the data form.
    ''' </summary>
    ''' <param name="provider"></param>
    ''' <param name="request"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ImportSelectionProcessEditFormData
      Return DataFormServices.GetFormData(Of ImportSelectionProcessEditFormData)(provider, request)
    End Function

  End Class

End Namespace
