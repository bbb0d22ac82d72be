' Carries the values of the batch workflow task edit form: NAME, BATCHWORKFLOWSTATE,
' CURRENTSTATEID, BATCHWORKFLOWID and NEXTBATCHWORKFLOWSTATEID. SetValues, which the constructors
' and the SetValuesFromDataFormItem override call, copies each field the DataFormItem supplies
' into its String or Nullable property. ToDataFormItem builds the outgoing item through
' BuildDataFormItemForSave, which writes only NAME and NEXTBATCHWORKFLOWSTATEID, so the other
' three fields travel in one direction only.
Option Strict Off

#Region " Usings "
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
#End Region

Namespace EditForms.BatchWorkflowTask

  ' Generated via BBDataFormTool
  ' NOTE:  Do not modify this file!
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchWorkflowTaskEditFormData
    Inherits EditFormData

#Region " Private Members "

    ''' <summary>
    ''' Every field starts as Nothing and keeps that value until SetValues finds it or a caller
    ''' assigns it.
    ''' </summary>
    Private _NAME As String
    ''' <summary>
    ''' BATCHWORKFLOWSTATE, CURRENTSTATEID and BATCHWORKFLOWID are filled by SetValues but never
    ''' written by BuildDataFormItemForSave, so changing them here does not change what is saved.
    ''' </summary>
    Private _BATCHWORKFLOWSTATE As String
    Private _CURRENTSTATEID As Nullable(Of Guid)
    Private _BATCHWORKFLOWID As Nullable(Of Guid)
    Private _NEXTBATCHWORKFLOWSTATEID As Nullable(Of Guid)
#End Region

#Region " Public Constants "
#End Region

#Region " Public Fields "
#End Region

#Region " Constructors "
    Public Sub New()
      ' The CType selects the String-typed base constructor, giving the object a Nothing record
      ' id.
      MyBase.New(CType(Nothing, String))
    End Sub

    ''' <summary>
    ''' request must not be Nothing, because RecordID is read before the reply is checked; a Nothing
    ''' reply, or one with no DataFormItem, leaves every field Nothing.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      MyBase.New(request.RecordID)
      If (Nothing Is reply) OrElse (Nothing Is reply.DataFormItem) Then Return
      SetValues(reply.DataFormItem)
    End Sub

    ''' <summary>
    ''' Screens out a Nothing dfi, because SetValues dereferences its argument without a check.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
      If Not (Nothing Is dfi) Then
        SetValues(dfi)
      End If
    End Sub

    ''' <summary>
    ''' The XML is handed to the String overload of SetValuesFromDataFormItem, which is not defined
    ''' in this class, rather than to the override below.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
#End Region

#Region " Public Properties "
#Region " NAME "
    Public Property NAME() As String
      Get
        Return Me._NAME
      End Get
      Set(ByVal value As String)
        Me._NAME = value
      End Set
    End Property
#End Region

#Region " BATCHWORKFLOWSTATE "
    Public Property BATCHWORKFLOWSTATE() As String
      Get
        Return Me._BATCHWORKFLOWSTATE
      End Get
      Set(ByVal value As String)
        Me._BATCHWORKFLOWSTATE = value
      End Set
    End Property
#End Region

#Region " CURRENTSTATEID "
    Public Property CURRENTSTATEID() As Nullable(Of Guid)
      Get
        Return Me._CURRENTSTATEID
      End Get
      Set(ByVal value As Nullable(Of Guid))
        Me._CURRENTSTATEID = value
      End Set
    End Property
#End Region

#Region " BATCHWORKFLOWID "
    Public Property BATCHWORKFLOWID() As Nullable(Of Guid)
      Get
        Return Me._BATCHWORKFLOWID
      End Get
      Set(ByVal value As Nullable(Of Guid))
        Me._BATCHWORKFLOWID = value
      End Set
    End Property
#End Region

#Region " NEXTBATCHWORKFLOWSTATEID "
    Public Property NEXTBATCHWORKFLOWSTATEID() As Nullable(Of Guid)
      Get
        Return Me._NEXTBATCHWORKFLOWSTATEID
      End Get
      Set(ByVal value As Nullable(Of Guid))
        Me._NEXTBATCHWORKFLOWSTATEID = value
      End Set
    End Property
#End Region

#End Region

#Region " Public Methods "
#Region " DataForm Info Properties "
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        ' Reads the Guid from BatchWorkflowTaskEditForm, so the data object and the form class
        ' always report the same id.
        Return BatchWorkflowTaskEditForm.SpecId
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Returns a DataFormItem constructed from this data form data
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return Me.BuildDataFormItemForSave
    End Function
#End Region

#Region " Friend Methods "
    ''' <summary>
    ''' Assigns only the fields the item supplies, so calling it on a filled object keeps any field
    ''' the item omits.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim value As Object = Nothing
      Dim dfv As DataFormFieldValue = Nothing
#Region " NAME "
      Dim tmpNAME As String = Nothing

      tmpNAME = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", tmpNAME) Then
        Me.NAME = tmpNAME
      End If
#End Region

#Region " BATCHWORKFLOWSTATE "
      Dim tmpBATCHWORKFLOWSTATE As String = Nothing

      tmpBATCHWORKFLOWSTATE = Nothing
      If dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWSTATE", tmpBATCHWORKFLOWSTATE) Then
        Me.BATCHWORKFLOWSTATE = tmpBATCHWORKFLOWSTATE
      End If
#End Region

#Region " CURRENTSTATEID "
      ' The plain Guid temporary means a successful read always leaves CURRENTSTATEID with a
      ' value, never an empty Nullable.
      Dim tmpCURRENTSTATEID As Guid = Nothing

      tmpCURRENTSTATEID = Nothing
      If dfi.TryGetValueForPropertyAssignment("CURRENTSTATEID", tmpCURRENTSTATEID) Then
        Me.CURRENTSTATEID = tmpCURRENTSTATEID
      End If
#End Region

#Region " BATCHWORKFLOWID "
      Dim tmpBATCHWORKFLOWID As Guid = Nothing

      tmpBATCHWORKFLOWID = Nothing
      If dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWID", tmpBATCHWORKFLOWID) Then
        Me.BATCHWORKFLOWID = tmpBATCHWORKFLOWID
      End If
#End Region

#Region " NEXTBATCHWORKFLOWSTATEID "
      Dim tmpNEXTBATCHWORKFLOWSTATEID As Guid = Nothing

      tmpNEXTBATCHWORKFLOWSTATEID = Nothing
      If dfi.TryGetValueForPropertyAssignment("NEXTBATCHWORKFLOWSTATEID", tmpNEXTBATCHWORKFLOWSTATEID) Then
        Me.NEXTBATCHWORKFLOWSTATEID = tmpNEXTBATCHWORKFLOWSTATEID
      End If
#End Region
    End Sub

    ''' <summary>
    ''' A fresh item is built on each call, holding NAME and NEXTBATCHWORKFLOWSTATEID; an unset
    ''' NEXTBATCHWORKFLOWSTATEID is boxed to Nothing before it reaches SetValueIfNotNull.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As DataFormItem = New DataFormItem
      Dim value As Object = Nothing

#Region " NAME "
      value = Me.NAME
      dfi.SetValueIfNotNull("NAME", value)
#End Region

#Region " NEXTBATCHWORKFLOWSTATEID "
      value = Me.NEXTBATCHWORKFLOWSTATEID
      dfi.SetValueIfNotNull("NEXTBATCHWORKFLOWSTATEID", value)
#End Region

      Return dfi
    End Function
#End Region

#Region " Explicit EditFormData Interface "
    ''' <summary>
    ''' Same effect as the DataFormItem constructor, but a Nothing argument reaches SetValues
    ''' unchecked.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

#End Region

  End Class

End Namespace
