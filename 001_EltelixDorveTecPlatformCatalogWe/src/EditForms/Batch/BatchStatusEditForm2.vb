#Region "Namespaces"

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region

Namespace EditForms.Batch

#Region "BatchStatusEditForm2"

''' <summary>
''' Static entry point for this form. The private constructor means no instance is ever created, so
''' every member is Shared.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchStatusEditForm2

  Private Sub New()
    ' No one creates instances of this class.
  End Sub

  ''' <summary>
  ''' Identifies this form to the web service. Every request from CreateLoadRequest carries it, and
  ''' BatchStatusEditForm2Data returns it as its DataFormInstanceID.
  ''' </summary>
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
  ''' The request is bound to SpecId first and then pointed at recordID, so both overloads load the
  ''' same form.
  ''' </summary>
  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As BatchStatusEditForm2Data
    Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
    request.RecordID = recordID
    Return LoadData(provider, request)
  End Function

  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchStatusEditForm2Data
    Return DataFormServices.GetFormData(Of BatchStatusEditForm2Data)(provider, request)
  End Function

End Class

#End Region

#Region "BatchStatusEditForm2Data"

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchStatusEditForm2Data
  Inherits EditFormData

  Public Sub New()
    MyBase.New(Nothing)
  End Sub

  ''' <summary>
  ''' The request's record id is passed to the base so a later save targets the same record. The
  ''' request must not be Nothing, because RecordID is read before any check. A missing reply or
  ''' DataFormItem leaves every property Nothing.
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
      Return BatchStatusEditForm2.SpecId
    End Get
  End Property

  ''' <summary>
  ''' Populates a <c>DataFormItem</c> using values from this object.
  ''' </summary>
  Public Overrides Function ToDataFormItem() As DataFormItem
    Return BuildDataFormItemForSave()
  End Function

  ''' <summary>
  ''' Sets values of this <c>BatchStatusEditForm2Data</c> object
  ''' using the values from <paramref name="dfi" />.
  ''' </summary>
  Friend Shadows Sub SetValues(dfi As DataFormItem)

    ' Shadows hides the base SetValues, so code holding an EditFormData reference reaches this
    ' only through SetValuesFromDataFormItem. Each property is assigned only when its field is
    ' present, so a missing field keeps the current value rather than clearing it.
    Dim dff As DataFormFieldValue = Nothing
    Dim rhsObj As Object = Nothing
    Dim rhsGuid As Guid
    Dim rhsString As String = Nothing

    rhsObj = Nothing
    dff = Nothing
    rhsString = Nothing

    ' Get the value for OWNERID.
    rhsGuid = Guid.Empty
    ' A successful read always stores a Guid, so this path never sets the Nullable back to
    ' Nothing.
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
  ''' Creates a <c>DataFormItem</c> for updating an instance of the <c>BatchStatusEditForm2Data</c>
  ''' object in the database. 
  ''' </summary>
  Private Function BuildDataFormItemForSave() As DataFormItem

    ' Only OWNERID, NEXTBATCHWORKFLOWTASKID and COMMENTS are sent back. The state name, state id,
    ' previous owner and current batch id are loaded but never written by this object.
    Dim result As DataFormItem = New DataFormItem()
    Dim rhsObj As Object = Nothing

    ' Set the value for OWNERID.
    rhsObj = Me.OWNERID
    ' Boxing a Nullable with no value yields Nothing, so an unset id reaches SetValueIfNotNull as
    ' Nothing.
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
