' Carries the single LOOKUPID string of the interaction lookup ID edit form between callers and a
' DataFormItem. Values come in through the reply and item constructors or
' SetValuesFromDataFormItem, all of which end in SetValues. Values go out through ToDataFormItem,
' which builds a fresh item with BuildDataFormItemForSave. DataFormInstanceID returns
' InteractionLookupIDEditForm.SpecId, pairing this data with that form's load requests.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Interaction


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionLookupIDEditFormData
    Inherits EditFormData

    Public Sub New()
        MyBase.New(CStr(Nothing))
    End Sub
    
    Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
        ' request.RecordID is read unconditionally, so request must not be Nothing, while a
        ' Nothing reply just leaves LOOKUPID Nothing.
        MyBase.New(request.RecordID)
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub
    
    Public Sub New(dfi As DataFormItem)
        If dfi IsNot Nothing Then
            SetValues(dfi)
        End If
    End Sub
    
    ''' <summary>
    ''' Creates a strongly typed instance of InteractionLookupIDEditFormData from the contents of dataFormItemXml.
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
        ' Forwards to the inherited string overload of SetValuesFromDataFormItem.
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    '*******************************************************************************
    ' Fields
    '
    Private _LOOKUPID As String

    '*******************************************************************************
    ' Properties
    '
    Public Property LOOKUPID As String
        Get
            Return _LOOKUPID
        End Get
        Set
            _LOOKUPID = Value
        End Set
    End Property

    ''' <summary>
    ''' DataFormInstanceID is required for data forms to function.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            Return InteractionLookupIDEditForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' ToDataFormItem() is required for data forms to function.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    '*******************************************************************************
    ' Methods
    '
    Friend Sub SetValues(dfi As DataFormItem)
        Dim fieldValue As DataFormFieldValue = Nothing
        Dim refIdLookupInfo As Object = Nothing
        Dim tempString As String = Nothing

        ' Cleared before the read so that LOOKUPID is set only from what this item supplies; if
        ' the field is absent, the property keeps its earlier value.
        tempString = Nothing
        If dfi.TryGetValueForPropertyAssignment("LOOKUPID", tempString) Then
          LOOKUPID = tempString
        End If

    End Sub

    '*******************************************************************************
    ' DataFormItem serializers
    '
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()
      Dim fieldValue As Object = Nothing
      fieldValue = LOOKUPID
      ' A new DataFormItem is built on each call, and a Nothing LOOKUPID reaches SetValueIfNotNull
      ' as Nothing.
      dfi.SetValueIfNotNull("LOOKUPID", fieldValue)

      Return dfi

    End Function

    ''' <summary>
    ''' Sets properties based on values found in the DataFormItem.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub

End Class

End Namespace
