' Loads the functional area edit form and maps its fields onto typed properties.
' FunctionalAreaEditForm holds the spec Guid and builds load requests for it, and LoadData sets
' the record ID and has DataFormServices.GetFormData produce a FunctionalAreaEditFormData. That
' data object reads a DataFormItem in SetValues, copying the spec XML string and turning each
' nested TRANSLATIONS item into a TRANSLATIONS_DATAITEM. ToDataFormItem builds a fresh
' DataFormItem from the current spec XML. Option Strict Off is what allows SetValues to read Items
' from a value typed as Object.
Option Strict Off
Option Explicit On
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI.Metadata

Namespace EditForms.FunctionalArea

''' <summary>Edit form strong class.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class FunctionalAreaEditForm
  ''' <summary>
  ''' The constructor is private and every member is shared, so this class serves as a set of static
  ''' helpers.
  ''' </summary>
  Private Sub New()
  End Sub
  ''' <summary>
  ''' Spec Guid put into every request CreateLoadRequest builds, and also returned by
  ''' FunctionalAreaEditFormData.DataFormInstanceID, so changing it changes both.
  ''' </summary>
  Private Shared ReadOnly _specId As Guid = New Guid("396da724-8fcb-4678-be26-5c88da0d85a3")
  
  ''' <summary>Id of the spec used to load and save records.</summary>
  Public Shared ReadOnly Property SpecId As Guid
    Get
      Return _specId
    End Get
  End Property

  ''' <summary>Creates a request for a data form.</summary>
  Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function

  ''' <summary>Returns a FunctionalAreaEditFormData object.</summary>
  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As FunctionalAreaEditFormData
    ' Only the request overload does the fetch, so a load by record ID and a load with a
    ' caller-built request both end in GetFormData.
    Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
    request.RecordID = recordID
    Return LoadData(provider, request)
  End Function

  ''' <summary>Returns a FunctionalAreaEditFormData object.</summary>
  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As FunctionalAreaEditFormData
    Return DataFormServices.GetFormData(Of FunctionalAreaEditFormData)(provider, request)
  End Function

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class FunctionalAreaEditFormData:Inherits EditFormData
  Private _FUNCTIONALAREASPECXML As String
  ''' <summary>
  ''' Public array field, not a property; SetValues replaces it only when the TRANSLATIONS field
  ''' carries a non-null Items collection, so on a new object it otherwise stays Nothing.
  ''' </summary>
  Public TRANSLATIONS As TRANSLATIONS_DATAITEM()


  ''' <summary>
  ''' Creates a FunctionalAreaEditFormData object.
  ''' </summary>
  Public Sub New()
    MyBase.New(CType(Nothing, String))
  End Sub

  Friend Sub New(ByVal reply As DataFormLoadReply,ByVal request As DataFormLoadRequest)
    ' The record ID comes from the request, not the reply; a null reply or reply item still yields
    ' an object, with every property unset.
    MyBase.New(request.RecordID)
    If reply Is Nothing = False AndAlso reply.DataFormItem Is Nothing = False Then
      SetValues(reply.DataFormItem)
    End If
  End Sub

  ''' <summary>
  ''' Creates a FunctionalAreaEditFormData object from a DataFormItem.
  ''' </summary>
  ''' <param name="dfi">The DataFormItem to create the object from.</param>
  Public Sub New(dfi As DataFormItem)
    If dfi Is Nothing = False Then
      SetValues(dfi)
    End If
  End Sub

  ''' <summary>
  ''' Creates a FunctionalAreaEditFormData object from serialized DataFormItem xml.
  ''' </summary>
  ''' <param name="dataFormItemXml">The serialized xml to create the object from.</param>
  Public Sub New(dataFormItemXml As String)
    ' Hands the text to the String overload of SetValuesFromDataFormItem; the DataFormItem
    ' overload, overridden below, forwards to SetValues.
    SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

    Public Property FUNCTIONALAREASPECXML() As String
        Get
            Return _FUNCTIONALAREASPECXML
        End Get
        Set(ByVal value As String)
            _FUNCTIONALAREASPECXML = value
        End Set
    End Property

  Public Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
    Get
      Return FunctionalAreaEditForm.SpecId
    End Get
  End Property

  Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    Return BuildDataFormItemForSave()
  End Function

  Friend Sub SetValues(dfi As DataFormItem)
    Dim fieldValue As DataFormFieldValue = Nothing
    Dim value As Object = Nothing
    fieldValue = Nothing
    Dim sFUNCTIONALAREASPECXML As String = Nothing
    sFUNCTIONALAREASPECXML = Nothing
    ' A key is copied only when the lookup returns True, so a key absent from the item leaves the
    ' property at its earlier value.
    If dfi.TryGetValueForPropertyAssignment("FUNCTIONALAREASPECXML", sFUNCTIONALAREASPECXML) = True Then
      FUNCTIONALAREASPECXML = sFUNCTIONALAREASPECXML
    End If

    value = Nothing
    fieldValue = Nothing
    If dfi.TryGetValue("TRANSLATIONS", fieldValue) AndAlso fieldValue Is Nothing = False Then
      value = fieldValue.Value
      ' Both Nothing and DBNull count as no collection, e.g. a TRANSLATIONS field holding DBNull
      ' leaves TRANSLATIONS unchanged.
      If (value Is Nothing = False) AndAlso (value Is DBNull.Value = False) Then
        ' Late-bound access on Object, allowed by Option Strict Off; if the runtime value has no
        ' Items member, this throws MissingMemberException.
        value = value.Items
        If value IsNot Nothing Then
          Dim translationsList As New List(Of TRANSLATIONS_DATAITEM)
          For Each translationsDfi In DirectCast(value, IEnumerable)
            Dim translation As New TRANSLATIONS_DATAITEM
            ' Each element is cast to DataFormItem, so an element of another type throws
            ' InvalidCastException; e.g. Items holding two items gives a two-element array in the
            ' same order, and an empty Items gives an empty array.
            translation.SetValues(CType(translationsDfi, DataFormItem))
            translationsList.Add(translation)
          Next
          value = translationsList.ToArray()
          TRANSLATIONS = CType(value, Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.FunctionalArea.FunctionalAreaEditFormData.TRANSLATIONS_DATAITEM())
        End If
      End If
    End If
  End Sub

  Private Function BuildDataFormItemForSave() As DataFormItem
    Dim dfi As New DataFormItem()

    Dim value As Object = Nothing
    value = FUNCTIONALAREASPECXML
    ' Only the spec XML goes into the outgoing item; the TRANSLATIONS rows are not added here.
    dfi.SetValueIfNotNull( "FUNCTIONALAREASPECXML", value)

    Return dfi
  End Function

  Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    SetValues(dataFormItem)
  End Sub


  ''' <summary>
  ''' Typed row of the TRANSLATIONS collection, filled by SetValues from one nested DataFormItem per
  ''' row.
  ''' </summary>
  Public NotInheritable Class TRANSLATIONS_DATAITEM
    Private _KEYVALUE As String
    Private _DESCRIPTION As String
    Public Property KEYVALUE() As String
      Get
        Return _KEYVALUE
      End Get
      Set(ByVal value As String)
        _KEYVALUE = value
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

    Friend Sub SetValues(dfi As DataFormItem)
      Dim fieldValue As DataFormFieldValue = Nothing
      Dim value As Object = Nothing
      fieldValue = Nothing
  
      Dim sKEYVALUE As String = Nothing
      sKEYVALUE = Nothing
      If dfi.TryGetValueForPropertyAssignment("KEYVALUE", sKEYVALUE) = True Then
        KEYVALUE = sKEYVALUE
      End If
    
      Dim sDESCRIPTION As String = Nothing
      sDESCRIPTION = Nothing
      If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", sDESCRIPTION) = True Then
        DESCRIPTION = sDESCRIPTION
      End If
    
    End Sub

    Friend Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()

      Dim value As Object = Nothing
      value = KEYVALUE
      dfi.SetValueIfNotNull( "KEYVALUE", value)

      value = DESCRIPTION
      dfi.SetValueIfNotNull( "DESCRIPTION", value)

      Return dfi
    End Function
  End Class
  
End Class

End Namespace
