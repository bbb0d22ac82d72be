#Region "Namespaces"

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region

Namespace EditForms.BatchDesign

#Region "BatchDesignEditForm"

''' <summary>
''' Static loader for the batch design form. It is never instantiated, and every request it builds
''' carries SpecId.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchDesignEditForm

  Private Sub New()
    ' No one creates instances of this class.
  End Sub

  Private Shared ReadOnly _specId As Guid

  Public Shared ReadOnly Property SpecId As Guid
    Get
      Return _specId
    End Get
  End Property

  Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function

  ''' <summary>
  ''' The request is bound to SpecId before RecordID is set, so this overload and the request
  ''' overload load the same form.
  ''' </summary>
  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As BatchDesignEditFormData
    Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
    request.RecordID = recordID
    Return LoadData(provider, request)
  End Function

  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchDesignEditFormData
    Return DataFormServices.GetFormData(Of BatchDesignEditFormData)(provider, request)
  End Function

End Class

#End Region

#Region "BatchDesignEditFormData"

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchDesignEditFormData
  Inherits EditFormData

  Public Sub New()
    MyBase.New(Nothing)
  End Sub

  ''' <summary>
  ''' The request must not be Nothing, because RecordID is read unconditionally. Without a reply
  ''' item, all properties stay Nothing.
  ''' </summary>
  Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
    MyBase.New(request.RecordID)
    If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
  End Sub

  Public Sub New(dfi As DataFormItem)
    If dfi IsNot Nothing Then SetValues(dfi)
  End Sub

  Public Sub New(dataFormItemXml As String)
    MyBase.SetValuesFromDataFormItem(dataFormItemXml)
  End Sub


#Region "Properties"

  Public Property NAME() As String

  Public Property DESCRIPTION() As String

  Public Property BATCHTYPECATALOGID() As Nullable(Of Guid)

  Public Property BATCHWORKFLOWID() As Nullable(Of Guid)

  ''' <summary>
  ''' Named with a FIELD suffix because VB names ignore case, and DATAFORMINSTANCEID would clash
  ''' with the overridden DataFormInstanceID. The wire key is still DATAFORMINSTANCEID.
  ''' </summary>
  Public Property DATAFORMINSTANCEIDFIELD() As Nullable(Of Guid)

  ''' <summary>
  ''' A public field, not a property. It stays Nothing until a load supplies the collection.
  ''' </summary>
  Public TEMPLATEPERMISSIONS As TEMPLATEPERMISSIONS_DATAITEM()

  Public NotInheritable Class TEMPLATEPERMISSIONS_DATAITEM

    <DebuggerNonUserCode()> _
    Public Sub New()
    End Sub

    Public Property ID() As Nullable(Of Guid)

    Public Property SYSTEMROLEID() As Nullable(Of Guid)

    Public Property NAME() As String

    ''' <summary>
    ''' A non-nullable enum, so it defaults to Denied (0) when never loaded, and it is always
    ''' written on save.
    ''' </summary>
    Public Property GRANTORDENY() As GRANTORDENYVALUES

    Public Enum GRANTORDENYVALUES
      Value2 = 2
      Granted = 1
      Denied = 0
    End Enum

    ''' <summary>
    ''' Sets values of this <c>TEMPLATEPERMISSIONS_DATAITEM</c> object
    ''' using the values from <paramref name="dfi" />.
    ''' </summary>
    Friend Sub SetValues(dfi As DataFormItem)

      Dim dff As DataFormFieldValue = Nothing
      Dim rhsObj As Object = Nothing
      Dim rhsGuid As Guid
      Dim rhsString As String = Nothing

      rhsObj = Nothing
      dff = Nothing
      rhsString = Nothing

      ' Get the value for ID.
      rhsGuid = Guid.Empty
      ' Fields absent from dfi leave the matching property at its current value.
      If dfi.TryGetValueForPropertyAssignment("ID", rhsGuid) Then
        Me.ID = rhsGuid
      End If

      ' Get the value for SYSTEMROLEID.
      rhsGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", rhsGuid) Then
        Me.SYSTEMROLEID = rhsGuid
      End If

      ' Get the value for NAME.
      rhsString = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", rhsString) Then
        Me.NAME = rhsString
      End If

      ' Get the value for GRANTORDENY.
      rhsObj = Nothing
      dff = Nothing
      ' A missing, Nothing or DBNull value leaves GRANTORDENY unchanged.
      If dfi.TryGetValue("GRANTORDENY", dff) Then
        If dff IsNot Nothing Then
          rhsObj = dff.Value
          If rhsObj IsNot Nothing AndAlso rhsObj IsNot System.DBNull.Value Then

            If TypeOf rhsObj Is String Then
              ' A string may hold a member name such as "Granted" or a number such as "1".
              Me.GRANTORDENY = CType([Enum].Parse(GetType(GRANTORDENYVALUES), CStr(rhsObj)), GRANTORDENYVALUES)
            Else
              Me.GRANTORDENY = CType(rhsObj, GRANTORDENYVALUES)
            End If

          End If
        End If
      End If
    End Sub

    ''' <summary>
    ''' Creates a <c>DataFormItem</c> for updating an instance of the <c>TEMPLATEPERMISSIONS_DATAITEM</c>
    ''' object in the database. 
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As DataFormItem

      ' NAME is loaded but never sent back. The ID and SYSTEMROLEID values go out only when set.
      Dim result As DataFormItem = New DataFormItem()
      Dim rhsObj As Object = Nothing

      ' Set the value for ID.
      rhsObj = Me.ID
      result.SetValueIfNotNull("ID", rhsObj)

      ' Set the value for SYSTEMROLEID.
      rhsObj = Me.SYSTEMROLEID
      result.SetValueIfNotNull("SYSTEMROLEID", rhsObj)

      ' Set the value for GRANTORDENY.
      rhsObj = Me.GRANTORDENY
      result.SetValueIfNotNull("GRANTORDENY", rhsObj)

      Return result

    End Function

  End Class

  Public Property BATCHFIELDS() As String

  Public Property BATCHSPEC() As String


#End Region

  Public Overrides ReadOnly Property DataFormInstanceID As Guid
    Get
      Return BatchDesignEditForm.SpecId
    End Get
  End Property

  ''' <summary>
  ''' Populates a <c>DataFormItem</c> using values from this object.
  ''' </summary>
  Public Overrides Function ToDataFormItem() As DataFormItem
    Return BuildDataFormItemForSave()
  End Function

  ''' <summary>
  ''' Sets values of this <c>BatchDesignEditFormData</c> object
  ''' using the values from <paramref name="dfi" />.
  ''' </summary>
  Friend Shadows Sub SetValues(dfi As DataFormItem)

    ' Shadows hides the base SetValues; code holding an EditFormData reference reaches this
    ' through SetValuesFromDataFormItem.
    Dim dff As DataFormFieldValue = Nothing
    Dim rhsObj As Object = Nothing
    Dim rhsGuid As Guid
    Dim rhsString As String = Nothing

    rhsObj = Nothing
    dff = Nothing
    rhsString = Nothing

    ' Get the value for NAME.
    rhsString = Nothing
    If dfi.TryGetValueForPropertyAssignment("NAME", rhsString) Then
      Me.NAME = rhsString
    End If

    ' Get the value for DESCRIPTION.
    rhsString = Nothing
    If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", rhsString) Then
      Me.DESCRIPTION = rhsString
    End If

    ' Get the value for BATCHTYPECATALOGID.
    rhsGuid = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("BATCHTYPECATALOGID", rhsGuid) Then
      Me.BATCHTYPECATALOGID = rhsGuid
    End If

    ' Get the value for BATCHWORKFLOWID.
    rhsGuid = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWID", rhsGuid) Then
      Me.BATCHWORKFLOWID = rhsGuid
    End If

    ' Get the value for DATAFORMINSTANCEIDFIELD.
    rhsGuid = Guid.Empty
    ' The key differs from the property name; see DATAFORMINSTANCEIDFIELD.
    If dfi.TryGetValueForPropertyAssignment("DATAFORMINSTANCEID", rhsGuid) Then
      Me.DATAFORMINSTANCEIDFIELD = rhsGuid
    End If

    ' Get the value for TEMPLATEPERMISSIONS.
    rhsObj = Nothing
    dff = Nothing
    If dfi.TryGetValue("TEMPLATEPERMISSIONS", dff) Then
      If dff IsNot Nothing Then
        rhsObj = dff.Value
        If rhsObj IsNot Nothing AndAlso rhsObj IsNot System.DBNull.Value Then
          ' Late-bound member access: the field value must expose Items, or a runtime error is
          ' raised.
          rhsObj = rhsObj.Items
          If rhsObj IsNot Nothing Then
            Dim valueList As New List(Of TEMPLATEPERMISSIONS_DATAITEM)()
            ' Each element must be a DataFormItem, or the loop raises InvalidCastException. An
            ' empty Items gives an empty array, which replaces any earlier permissions.
            For Each item As DataFormItem In rhsObj
              Dim newItem As TEMPLATEPERMISSIONS_DATAITEM = New TEMPLATEPERMISSIONS_DATAITEM()
              newItem.SetValues(item)
              valueList.Add(newItem)
            Next item
            rhsObj = valueList.ToArray()
            Me.TEMPLATEPERMISSIONS = rhsObj
          End If
        End If
      End If
    End If

    ' Get the value for BATCHFIELDS.
    rhsString = Nothing
    If dfi.TryGetValueForPropertyAssignment("BATCHFIELDS", rhsString) Then
      Me.BATCHFIELDS = rhsString
    End If

    ' Get the value for BATCHSPEC.
    rhsString = Nothing
    If dfi.TryGetValueForPropertyAssignment("BATCHSPEC", rhsString) Then
      Me.BATCHSPEC = rhsString
    End If

  End Sub

  ''' <summary>
  ''' Creates a <c>DataFormItem</c> for updating an instance of the <c>BatchDesignEditFormData</c>
  ''' object in the database. 
  ''' </summary>
  Private Function BuildDataFormItemForSave() As DataFormItem

    ' BATCHTYPECATALOGID, DATAFORMINSTANCEIDFIELD and BATCHSPEC are loaded but never sent back.
    Dim result As DataFormItem = New DataFormItem()
    Dim rhsObj As Object = Nothing

    ' Set the value for NAME.
    rhsObj = Me.NAME
    result.SetValueIfNotNull("NAME", rhsObj)

    ' Set the value for DESCRIPTION.
    rhsObj = Me.DESCRIPTION
    result.SetValueIfNotNull("DESCRIPTION", rhsObj)

    ' Set the value for BATCHWORKFLOWID.
    rhsObj = Me.BATCHWORKFLOWID
    result.SetValueIfNotNull("BATCHWORKFLOWID", rhsObj)

    ' Set the value for TEMPLATEPERMISSIONS.
    rhsObj = Me.TEMPLATEPERMISSIONS
    ' Each permission is serialized by its own BuildDataFormItemForSave. A Nothing array passes
    ' through as Nothing.
    If rhsObj IsNot Nothing AndAlso rhsObj IsNot System.DBNull.Value Then

      Dim dfiList As List(Of DataFormItem) = New List(Of DataFormItem)()

      For Each item As TEMPLATEPERMISSIONS_DATAITEM In rhsObj
        Dim dfItem As DataFormItem = item.BuildDataFormItemForSave()
        dfiList.Add(dfItem)
      Next item

      rhsObj = dfiList.ToArray()
    End If
    result.SetValueIfNotNull("TEMPLATEPERMISSIONS", rhsObj)

    ' Set the value for BATCHFIELDS.
    rhsObj = Me.BATCHFIELDS
    result.SetValueIfNotNull("BATCHFIELDS", rhsObj)

    Return result

  End Function

  ''' <summary>
  ''' Sets all values of this <c>EditFormData</c> object
  ''' from a single <c>DataFormItem</c>.
  ''' </summary>
  ''' <param name="dataFormItem">The <c>DataFormItem</c> that holds the values.</param>
  Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)

    SetValues(dataFormItem)

  End Sub

End Class

#End Region

End Namespace
