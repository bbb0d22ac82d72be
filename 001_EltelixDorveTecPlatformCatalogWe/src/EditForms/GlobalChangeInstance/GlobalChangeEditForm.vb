' Loads the global change edit form and maps its fields onto typed properties, some of them
' nullable. GlobalChangeEditForm holds the spec Guid and builds load requests, and LoadData sets
' the record ID and asks DataFormServices.GetFormData for a GlobalChangeEditFormData. SetValues on
' that object copies seven named fields from a DataFormItem. ToDataFormItem builds a new item
' holding just NAME, GLOBALCHANGEDATAFORMITEM and SITEID. DataFormInstanceID returns the loader's
' spec Guid, which ties both classes to one identifier.
Option Strict On
Option Explicit On
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI.Metadata

Namespace EditForms.GlobalChangeInstance

''' <summary>Edit form strong class.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class GlobalChangeEditForm
  ''' <summary>
  ''' The constructor is private and every member is shared, so the class is never instantiated
  ''' outside itself.
  ''' </summary>
  Private Sub New()
  End Sub
  ''' <summary>
  ''' Spec Guid put into each request CreateLoadRequest builds, and returned by
  ''' GlobalChangeEditFormData.DataFormInstanceID.
  ''' </summary>
  Private Shared ReadOnly _specId As Guid = New Guid("16b5821f-26e2-48c2-9e65-83fd079df8d6")
  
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

  ''' <summary>Returns a GlobalChangeEditFormData object.</summary>
  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As GlobalChangeEditFormData
    ' E.g. LoadData(provider, "abc") builds a request for this spec, sets its RecordID to "abc"
    ' and passes it to the request overload, which alone calls GetFormData.
    Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
    request.RecordID = recordID
    Return LoadData(provider, request)
  End Function

  ''' <summary>Returns a GlobalChangeEditFormData object.</summary>
  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As GlobalChangeEditFormData
    Return DataFormServices.GetFormData(Of GlobalChangeEditFormData)(provider, request)
  End Function

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class GlobalChangeEditFormData:Inherits EditFormData
  Private _DISPLAYNAME As String
  Private _NAME As String
  Private _GLOBALCHANGEDATAFORMITEM As String
  ''' <summary>
  ''' Nullable, so "not supplied" stays distinct from a value; SetValues assigns these only when a
  ''' lookup succeeds, so on a new object they otherwise stay Nothing.
  ''' </summary>
  Private _OWNERID As System.Nullable(Of Guid)
  Private _SITEID As System.Nullable(Of Guid)
  Private _ISSITEEDITABLE As System.Nullable(Of Boolean)
  Private _ISSITEREQUIRED As System.Nullable(Of Boolean)


  ''' <summary>
  ''' Creates a GlobalChangeEditFormData object.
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
  ''' Creates a GlobalChangeEditFormData object from a DataFormItem.
  ''' </summary>
  ''' <param name="dfi">The DataFormItem to create the object from.</param>
  Public Sub New(dfi As DataFormItem)
    ' A null item is skipped, leaving all seven properties unset.
    If dfi Is Nothing = False Then
      SetValues(dfi)
    End If
  End Sub

  ''' <summary>
  ''' Creates a GlobalChangeEditFormData object from serialized DataFormItem xml.
  ''' </summary>
  ''' <param name="dataFormItemXml">The serialized xml to create the object from.</param>
  Public Sub New(dataFormItemXml As String)
    ' Hands the text to the String overload of SetValuesFromDataFormItem; the DataFormItem
    ' overload, overridden below, forwards to SetValues.
    SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

    Public Property DISPLAYNAME() As String
        Get
            Return _DISPLAYNAME
        End Get
        Set(ByVal value As String)
            _DISPLAYNAME = value
        End Set
    End Property

    Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal value As String)
            _NAME = value
        End Set
    End Property

    Public Property GLOBALCHANGEDATAFORMITEM() As String
        Get
            Return _GLOBALCHANGEDATAFORMITEM
        End Get
        Set(ByVal value As String)
            _GLOBALCHANGEDATAFORMITEM = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the OWNERID value.
    ''' </summary>
    Public Property OWNERID() As System.Nullable(Of Guid)
        Get
            Return _OWNERID
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            _OWNERID = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the SITEID value.
    ''' </summary>
    Public Property SITEID() As System.Nullable(Of Guid)
        Get
            Return _SITEID
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            _SITEID = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the ISSITEEDITABLE value.
    ''' </summary>
    Public Property ISSITEEDITABLE() As System.Nullable(Of Boolean)
        Get
            Return _ISSITEEDITABLE
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISSITEEDITABLE = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the ISSITEREQUIRED value.
    ''' </summary>
    Public Property ISSITEREQUIRED() As System.Nullable(Of Boolean)
        Get
            Return _ISSITEREQUIRED
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISSITEREQUIRED = value
        End Set
    End Property
  ''' <summary>
  ''' The same Guid the loader class puts into its requests.
  ''' </summary>
  Public Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
    Get
      Return GlobalChangeEditForm.SpecId
    End Get
  End Property

  Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    Return BuildDataFormItemForSave()
  End Function

  Friend Sub SetValues(dfi As DataFormItem)
    Dim fieldValue As DataFormFieldValue = Nothing
    Dim value As Object = Nothing
    fieldValue = Nothing
  
    Dim sDISPLAYNAME As String = Nothing
    sDISPLAYNAME = Nothing
    If dfi.TryGetValueForPropertyAssignment("DISPLAYNAME", sDISPLAYNAME) = True Then
      DISPLAYNAME = sDISPLAYNAME
    End If
  
    Dim sNAME As String = Nothing
    sNAME = Nothing
    If dfi.TryGetValueForPropertyAssignment("NAME", sNAME) = True Then
      NAME = sNAME
    End If
  
    Dim sGLOBALCHANGEDATAFORMITEM As String = Nothing
    sGLOBALCHANGEDATAFORMITEM = Nothing
    If dfi.TryGetValueForPropertyAssignment("GLOBALCHANGEDATAFORMITEM", sGLOBALCHANGEDATAFORMITEM) = True Then
      GLOBALCHANGEDATAFORMITEM = sGLOBALCHANGEDATAFORMITEM
    End If
  
    ' OWNERID is set only when the lookup returns True; otherwise it stays Nothing and does not
    ' take the local's starting value.
    Dim uOWNERID As Guid = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("OWNERID", uOWNERID) = True Then
      OWNERID = uOWNERID
    End If
  
    Dim uSITEID As Guid = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("SITEID", uSITEID) = True Then
      SITEID = uSITEID
    End If
  
    ' Nothing for a Boolean is False, so the local starts as False; ISSITEEDITABLE changes only
    ' when the lookup succeeds, so a missing key stays distinct from False.
    Dim bISSITEEDITABLE As Boolean = Nothing
    If dfi.TryGetValueForPropertyAssignment("ISSITEEDITABLE", bISSITEEDITABLE) = True Then
      ISSITEEDITABLE = bISSITEEDITABLE
    End If
  
    Dim bISSITEREQUIRED As Boolean = Nothing
    If dfi.TryGetValueForPropertyAssignment("ISSITEREQUIRED", bISSITEREQUIRED) = True Then
      ISSITEREQUIRED = bISSITEREQUIRED
    End If
  
  End Sub

  Private Function BuildDataFormItemForSave() As DataFormItem
    ' A new item is built on each call and is not kept, so changes to a returned item do not
    ' affect later calls.
    Dim dfi As New DataFormItem()

    Dim value As Object = Nothing
    value = NAME
    dfi.SetValueIfNotNull( "NAME", value)

    value = GLOBALCHANGEDATAFORMITEM
    dfi.SetValueIfNotNull( "GLOBALCHANGEDATAFORMITEM", value)

    ' Boxing a Nullable(Of Guid) into Object gives Nothing when SITEID has no value, and the boxed
    ' Guid otherwise.
    value = SITEID
    dfi.SetValueIfNotNull( "SITEID", value)

    Return dfi
  End Function

  ''' <summary>
  ''' Routes the DataFormItem overload to SetValues, but unlike New(dfi) it does not check for
  ''' Nothing first.
  ''' </summary>
  Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    SetValues(dataFormItem)
  End Sub

End Class

End Namespace
