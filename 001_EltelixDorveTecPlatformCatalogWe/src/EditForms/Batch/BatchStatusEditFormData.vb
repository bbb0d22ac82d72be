#Region "Namespaces"

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region

Namespace EditForms.Batch

#Region "BatchStatusEditFormData"

''' <summary>
''' Same fields and the same load and save rules as BatchStatusEditForm2Data. Only the source of
''' DataFormInstanceID differs.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchStatusEditFormData
  Inherits EditFormData

  Public Sub New()
    MyBase.New(Nothing)
  End Sub

  Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
    ' The request must not be Nothing, because RecordID is read unconditionally. A missing reply
    ' or DataFormItem leaves all properties Nothing.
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

  Public Property OWNERID() As Nullable(Of Guid)

  Public Property BATCHWORKFLOWSTATENAME() As String

  Public Property BATCHWORKFLOWSTATEID() As Nullable(Of Guid)

  Public Property PREVIOUSOWNER() As String

  Public Property NEXTBATCHWORKFLOWTASKID() As Nullable(Of Guid)

  Public Property COMMENTS() As String

  Public Property CURRENTBATCHID() As Nullable(Of Guid)


#End Region

  Public Overrides ReadOnly Property DataFormInstanceID As Guid
    Get
      ' Taken from BatchStatusEditForm.SpecId, not BatchStatusEditForm2.SpecId, so this object
      ' loads and saves against that form's id.
      Return BatchStatusEditForm.SpecId
    End Get
  End Property

  ''' <summary>
  ''' Populates a <c>DataFormItem</c> using values from this object.
  ''' </summary>
  Public Overrides Function ToDataFormItem() As DataFormItem
    Return BuildDataFormItemForSave()
  End Function

  ''' <summary>
  ''' Sets values of this <c>BatchStatusEditFormData</c> object
  ''' using the values from <paramref name="dfi" />.
  ''' </summary>
  Friend Shadows Sub SetValues(dfi As DataFormItem)

    ' Fields absent from dfi leave their properties unchanged, so calling this on a filled object
    ' merges rather than replaces.
    Dim dff As DataFormFieldValue = Nothing
    Dim rhsObj As Object = Nothing
    Dim rhsGuid As Guid
    Dim rhsString As String = Nothing

    rhsObj = Nothing
    dff = Nothing
    rhsString = Nothing

    ' Get the value for OWNERID.
    rhsGuid = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("OWNERID", rhsGuid) Then
      Me.OWNERID = rhsGuid
    End If

    ' Get the value for BATCHWORKFLOWSTATENAME.
    rhsString = Nothing
    If dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWSTATENAME", rhsString) Then
      Me.BATCHWORKFLOWSTATENAME = rhsString
    End If

    ' Get the value for BATCHWORKFLOWSTATEID.
    rhsGuid = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWSTATEID", rhsGuid) Then
      Me.BATCHWORKFLOWSTATEID = rhsGuid
    End If

    ' Get the value for PREVIOUSOWNER.
    rhsString = Nothing
    If dfi.TryGetValueForPropertyAssignment("PREVIOUSOWNER", rhsString) Then
      Me.PREVIOUSOWNER = rhsString
    End If

    ' Get the value for NEXTBATCHWORKFLOWTASKID.
    rhsGuid = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("NEXTBATCHWORKFLOWTASKID", rhsGuid) Then
      Me.NEXTBATCHWORKFLOWTASKID = rhsGuid
    End If

    ' Get the value for COMMENTS.
    rhsString = Nothing
    If dfi.TryGetValueForPropertyAssignment("COMMENTS", rhsString) Then
      Me.COMMENTS = rhsString
    End If

    ' Get the value for CURRENTBATCHID.
    rhsGuid = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("CURRENTBATCHID", rhsGuid) Then
      Me.CURRENTBATCHID = rhsGuid
    End If

  End Sub

  ''' <summary>
  ''' Creates a <c>DataFormItem</c> for updating an instance of the <c>BatchStatusEditFormData</c>
  ''' object in the database. 
  ''' </summary>
  Private Function BuildDataFormItemForSave() As DataFormItem

    ' Only OWNERID, NEXTBATCHWORKFLOWTASKID and COMMENTS are written. An unset Nullable boxes to
    ' Nothing before it reaches SetValueIfNotNull.
    Dim result As DataFormItem = New DataFormItem()
    Dim rhsObj As Object = Nothing

    ' Set the value for OWNERID.
    rhsObj = Me.OWNERID
    result.SetValueIfNotNull("OWNERID", rhsObj)

    ' Set the value for NEXTBATCHWORKFLOWTASKID.
    rhsObj = Me.NEXTBATCHWORKFLOWTASKID
    result.SetValueIfNotNull("NEXTBATCHWORKFLOWTASKID", rhsObj)

    ' Set the value for COMMENTS.
    rhsObj = Me.COMMENTS
    result.SetValueIfNotNull("COMMENTS", rhsObj)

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
