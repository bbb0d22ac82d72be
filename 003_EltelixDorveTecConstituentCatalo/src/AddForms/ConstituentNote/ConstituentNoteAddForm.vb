Option Explicit On
Option Strict On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentNote

''' <summary>
''' Loads the note add form from the server. The string overload of LoadData takes the constituent
''' record ID as context.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentNoteAddForm
  Private Shared ReadOnly _specId As New Guid("5C21120F-F710-42EC-A126-040C26B5F47A")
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
  ''' <param name="contextRecordId">(SECURITYCONTEXT=Guid)--the Constituent record this note applies to.</param>
  ''' <returns>The loaded ConstituentNoteAddFormData</returns>
  ''' <remarks></remarks>
  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNote.ConstituentNoteAddFormData
    Dim loadRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
    ' The constituent record ID goes on the request as ContextRecordID before the call.
    loadRequest.ContextRecordID = contextRecordId
    Return LoadData(provider, loadRequest)
  End Function

  ''' <summary>
  ''' This function makes an appropriate call to the web server and loads
  ''' a strongly-typed formdata with the data needed to construct this form.
  ''' </summary>
  ''' <param name="provider">current DorveTecWebServiceProvider instance </param>
  ''' <param name="request">standard DataFormLoadRequest object containing all the 'bag' values and security context for the load request.</param>
  ''' <returns>The loaded ConstituentNoteAddFormData</returns>
  ''' <remarks></remarks>
  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNote.ConstituentNoteAddFormData
    Return DataFormServices.GetFormData(Of ConstituentNoteAddFormData)(provider, request)
  End Function

End Class

''' <summary>
''' .Net object representation of the Add form.
''' </summary>
''' <remarks></remarks>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentNoteAddFormData
  Inherits AddFormData

  ''' <summary>
  ''' CONTEXTTYPE is read in SetValues but never written by BuildDataFormItemForSave, so a change to
  ''' it does not reach a save.
  ''' </summary>
  Private _CONTEXTTYPE As Nullable(Of Integer)
  Private _TITLE As String
  Private _DATEENTERED As Nullable(Of DateTime)
  Private _AUTHORID As Nullable(Of Guid)
  Private _NOTETYPECODEID As Nullable(Of Guid)
  Private _TEXTNOTE As String
  Private _HTMLNOTE As String

#Region "Construction"
  Public Sub New()
    ' default constructor
  End Sub

  ''' <summary>
  ''' A missing reply or reply item leaves every field at its default of Nothing. The request
  ''' argument is not read.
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

#Region "Properties"

  Public Property CONTEXTTYPE As Nullable(Of Integer)
    Get
      Return _CONTEXTTYPE
    End Get
    Set
      _CONTEXTTYPE = Value
    End Set
  End Property

  ''' <summary>
  ''' Maxiumum length: 120
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Property TITLE As String
    Get
      Return _TITLE
    End Get
    Set
      _TITLE = Value
    End Set
  End Property

  Public Property DATEENTERED As Nullable(Of DateTime)
    Get
      Return _DATEENTERED
    End Get
    Set
      _DATEENTERED = Value
    End Set
  End Property

  ''' <summary>
  ''' author is a system user
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Property AUTHORID As Nullable(Of Guid)
    Get
      Return _AUTHORID
    End Get
    Set
      _AUTHORID = Value
    End Set
  End Property

  ''' <summary>
  ''' Code value from the NOTETYPECODES table.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Property NOTETYPECODEID As Nullable(Of Guid)
    Get
      Return _NOTETYPECODEID
    End Get
    Set
      _NOTETYPECODEID = Value
    End Set
  End Property

  ''' <summary>
  ''' The actual text of the note. NULL if there is no text note. This is basically the plain text version of the note. The HTMLNOTEID column points to the HTML version of the note.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Property TEXTNOTE As String
    Get
      Return _TEXTNOTE
    End Get
    Set
      _TEXTNOTE = Value
    End Set
  End Property

  ''' <summary>
  ''' Maxiumum length: 2147483647
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Property HTMLNOTE As String
    Get
      Return _HTMLNOTE
    End Get
    Set
      _HTMLNOTE = Value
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
      ' Returns the same ID as ConstituentNoteAddForm.SpecId, so the loader and this data object
      ' always name one form.
      Return ConstituentNoteAddForm.SpecId
    End Get
  End Property

  Public Overrides Function ToDataFormItem() As DataFormItem
    ' Returns the save item, so CONTEXTTYPE is absent from it as well.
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
    stringValue = Nothing

    'legacy type 'NU INTEGER USER DEFINED LIST'
    nullableTypedValue = Nothing
    untypedFormFieldValue = Nothing
    ' Read untyped because the value may arrive as list text or as a boxed integer. A missing
    ' field, Nothing or DBNull leaves CONTEXTTYPE as it was.
    If dfi.TryGetValue("CONTEXTTYPE", untypedFormFieldValue) Then
      If untypedFormFieldValue IsNot Nothing Then
        nullableTypedValue = untypedFormFieldValue.Value
        If nullableTypedValue IsNot Nothing AndAlso nullableTypedValue IsNot DBNull.Value Then
          If TypeOf nullableTypedValue Is String Then
            CONTEXTTYPE = DataListUtility.DataListStringValueToInt(DirectCast(nullableTypedValue, String))
          Else
            ' Unboxing works only for a boxed Int32. A boxed value of another numeric type throws
            ' InvalidCastException.
            CONTEXTTYPE = DirectCast(nullableTypedValue, Nullable(Of Int32))
          End If
        End If
      End If
    End If

    stringValue = Nothing
    ' Each field is assigned only when the item holds it, so loading into an existing object keeps
    ' the current values of absent fields.
    If dfi.TryGetValueForPropertyAssignment("TITLE", stringValue) Then
      TITLE = stringValue
    End If

    'legacy type 'DI DATE/TIME DEFAULTED TO TODAY'
    Dim dateTimeValue As Nullable(Of DateTime)
    If dfi.TryGetValueForPropertyAssignment("DATEENTERED", dateTimeValue) Then
      DATEENTERED = dateTimeValue
    End If

    'legacy type 'ID ID TO ANOTHER TABLE'
    Dim idValue As Guid = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("AUTHORID", idValue) Then
      AUTHORID = idValue
    End If

    'legacy type 'LU ID TO LOOKUP TABLE'
    idValue = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("NOTETYPECODEID", idValue) Then
      NOTETYPECODEID = idValue
    End If

    stringValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("TEXTNOTE", stringValue) Then
      TEXTNOTE = stringValue
    End If

    'legacy type 'SS STRING (SPELL CHECKER)'
    nullableTypedValue = Nothing
    untypedFormFieldValue = Nothing
    ' Read untyped so that Nothing or DBNull leaves HTMLNOTE as it was. Both branches cast to
    ' String, so any non-string value throws InvalidCastException.
    If dfi.TryGetValue("HTMLNOTE", untypedFormFieldValue) Then
      If untypedFormFieldValue IsNot Nothing Then
        nullableTypedValue = untypedFormFieldValue.Value
        If nullableTypedValue IsNot Nothing AndAlso nullableTypedValue IsNot DBNull.Value Then
          If TypeOf nullableTypedValue Is String Then
            HTMLNOTE = DirectCast(nullableTypedValue, String)
          Else
            HTMLNOTE = DirectCast(nullableTypedValue, String)
          End If
        End If
      End If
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
    ' Builds a fresh item on each call. Only the six fields below are written, in this order.
    Dim dfi As New DataFormItem

    Dim valueAsObject As Object = Nothing

    valueAsObject = TITLE
    ' An unset nullable property boxes to Nothing here, so whether a field appears in the item is
    ' left to SetValueIfNotNull.
    dfi.SetValueIfNotNull("TITLE", valueAsObject)

    valueAsObject = DATEENTERED
    dfi.SetValueIfNotNull("DATEENTERED", valueAsObject)

    valueAsObject = AUTHORID
    dfi.SetValueIfNotNull("AUTHORID", valueAsObject)

    valueAsObject = NOTETYPECODEID
    dfi.SetValueIfNotNull("NOTETYPECODEID", valueAsObject)

    valueAsObject = TEXTNOTE
    dfi.SetValueIfNotNull("TEXTNOTE", valueAsObject)

    valueAsObject = HTMLNOTE
    dfi.SetValueIfNotNull("HTMLNOTE", valueAsObject)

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
    ' Calls SetValues with no reset first, so fields the item lacks keep their current values.
    SetValues(dataFormItem)
  End Sub
#End Region
End Class

End Namespace
