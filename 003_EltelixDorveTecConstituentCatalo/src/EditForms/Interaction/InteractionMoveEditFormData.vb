' Holds the editable fields of one interaction move and converts them to and from the DataFormItem
' used by the data form services. The reply and item constructors and SetValuesFromDataFormItem
' send incoming values through SetValues. SetValues copies each field the item supplies onto its
' property and turns the status byte into STATUSCODEVALUES. ToDataFormItem builds a new item from
' the properties with BuildDataFormItemForSave. DataFormInstanceID returns
' InteractionMoveEditForm.SpecId, which ties this data to that form's load requests.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Interaction


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionMoveEditFormData
    Inherits EditFormData

    Public Sub New()
        ' Starts with no record ID and every field at its default; STATUSCODE is 0 here, which is
        ' neither Pending nor Completed.
        MyBase.New(CStr(Nothing))
    End Sub
    
    Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
        ' request must not be Nothing, because its RecordID is read first; a Nothing reply or
        ' reply item skips SetValues.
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
    ''' Creates a strongly typed instance of InteractionMoveEditFormData from the contents of dataFormItemXml.
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    '*******************************************************************************
    ' Fields
    '
    Private _INTERACTIONTYPECODEID As Nullable(Of Guid)
    Private _OBJECTIVE As String
    Private _FUNDRAISERID As Nullable(Of Guid)
    Private _EXPECTEDDATE As Nullable(Of DateTime)
    Private _ACTUALDATE As Nullable(Of DateTime)
    ''' <summary>
    ''' A plain enum rather than a Nullable, so it always has a value, which is 0 when nothing has
    ''' been loaded or set.
    ''' </summary>
    Private _STATUSCODE As STATUSCODEVALUES
    Private _COMMENT As String
    Private _ISSTEP As Nullable(Of Boolean)

    '*******************************************************************************
    ' Properties
    '
    Public Property INTERACTIONTYPECODEID As Nullable(Of Guid)
        Get
            Return _INTERACTIONTYPECODEID
        End Get
        Set
            _INTERACTIONTYPECODEID = Value
        End Set
    End Property

    Public Property OBJECTIVE As String
        Get
            Return _OBJECTIVE
        End Get
        Set
            _OBJECTIVE = Value
        End Set
    End Property

    Public Property FUNDRAISERID As Nullable(Of Guid)
        Get
            Return _FUNDRAISERID
        End Get
        Set
            _FUNDRAISERID = Value
        End Set
    End Property

    Public Property EXPECTEDDATE As Nullable(Of DateTime)
        Get
            Return _EXPECTEDDATE
        End Get
        Set
            _EXPECTEDDATE = Value
        End Set
    End Property

    Public Property ACTUALDATE As Nullable(Of DateTime)
        Get
            Return _ACTUALDATE
        End Get
        Set
            _ACTUALDATE = Value
        End Set
    End Property

    Public Property STATUSCODE As STATUSCODEVALUES
        Get
            Return _STATUSCODE
        End Get
        Set
            _STATUSCODE = Value
        End Set
    End Property

    Public Property COMMENT As String
        Get
            Return _COMMENT
        End Get
        Set
            _COMMENT = Value
        End Set
    End Property

    Public Property ISSTEP As Nullable(Of Boolean)
        Get
            Return _ISSTEP
        End Get
        Set
            _ISSTEP = Value
        End Set
    End Property

    ''' <summary>
    ''' DataFormInstanceID is required for data forms to function.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            Return InteractionMoveEditForm.SpecId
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
        Dim tempIsStep As Boolean
        Dim tempStatusCode As Byte
        Dim tempNullableDate As Nullable(Of DateTime)
        Dim fieldValue As DataFormFieldValue = Nothing
        Dim tempGuid As Guid
        Dim tempString As String = Nothing
        Dim refIdLookupInfo As Object = Nothing

        tempGuid = Guid.Empty
        ' The value is read into a plain Guid, so after a successful read the property always
        ' holds a value and cannot become Nothing this way; a missing field leaves it unchanged.
        If dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", tempGuid) Then
          INTERACTIONTYPECODEID = tempGuid
        End If

        tempString = Nothing
        If dfi.TryGetValueForPropertyAssignment("OBJECTIVE", tempString) Then
          OBJECTIVE = tempString
        End If

        ' Reset so that the INTERACTIONTYPECODEID value is no longer in tempGuid when FUNDRAISERID
        ' is read.
        tempGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", tempGuid) Then
          FUNDRAISERID = tempGuid
        End If

        ' Dates use a Nullable temp, so unlike the Guid fields the assignment does not force the
        ' property to hold a value.
        If dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", tempNullableDate) Then
          EXPECTEDDATE = tempNullableDate
        End If

        If dfi.TryGetValueForPropertyAssignment("ACTUALDATE", tempNullableDate) Then
          ACTUALDATE = tempNullableDate
        End If

        tempStatusCode = 0
        ' The status arrives as a Byte and is cast to the enum without a range check. For example,
        ' 2 becomes Completed, while 3 is kept as an unnamed enum value, which
        ' InteractionMoveEditFormCodes.STATUSCODEVALUES_GetDescription turns into String.Empty.
        If dfi.TryGetValueForPropertyAssignment("STATUSCODE", tempStatusCode) Then
          STATUSCODE = CType(tempStatusCode, STATUSCODEVALUES)
        End If

        tempString = Nothing
        If dfi.TryGetValueForPropertyAssignment("COMMENT", tempString) Then
          COMMENT = tempString
        End If

        tempIsStep = False
        ' The value is read into a plain Boolean, so a successful read always leaves ISSTEP with a
        ' value.
        If dfi.TryGetValueForPropertyAssignment("ISSTEP", tempIsStep) Then
          ISSTEP = tempIsStep
        End If

    End Sub

    '*******************************************************************************
    ' DataFormItem serializers
    '
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()
      Dim fieldValue As Object = Nothing
      ' Empty Nullable values box to Nothing, so unset Guid and date fields reach
      ' SetValueIfNotNull as Nothing, as do Nothing strings.
      fieldValue = INTERACTIONTYPECODEID
      dfi.SetValueIfNotNull("INTERACTIONTYPECODEID", fieldValue)
      fieldValue = OBJECTIVE
      dfi.SetValueIfNotNull("OBJECTIVE", fieldValue)
      fieldValue = FUNDRAISERID
      dfi.SetValueIfNotNull("FUNDRAISERID", fieldValue)
      fieldValue = EXPECTEDDATE
      dfi.SetValueIfNotNull("EXPECTEDDATE", fieldValue)
      fieldValue = ACTUALDATE
      dfi.SetValueIfNotNull("ACTUALDATE", fieldValue)
      ' STATUSCODE is a value type, so it boxes to an object that is never Nothing, even when its
      ' value is 0.
      fieldValue = STATUSCODE
      dfi.SetValueIfNotNull("STATUSCODE", fieldValue)
      fieldValue = COMMENT
      dfi.SetValueIfNotNull("COMMENT", fieldValue)

      Return dfi

    End Function

    ''' <summary>
    ''' Sets properties based on values found in the DataFormItem.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
        ' Fields absent from dataFormItem keep their current values, so this overwrites only what
        ' the item carries.
        Me.SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' The values 1 and 2 arrive from the form as a Byte and are cast to this Integer-backed enum;
    ''' InteractionMoveEditFormCodes maps them to and from their names.
    ''' </summary>
    Public Enum STATUSCODEVALUES As Integer
        Pending = 1
        Completed = 2
    End Enum

End Class

End Namespace
