' Loads and saves an interaction add form through the web service proxy. InteractionAddForm2 holds
' the form's spec id and builds load requests. InteractionAddForm2Data carries the field values,
' and InteractionAddForm2Codes maps status codes to display text. A load request is created for
' the spec id, optionally given a context record id, and passed to DataFormServices.GetFormData,
' which yields an InteractionAddForm2Data. SetValues copies fields out of a DataFormItem one at a
' time, building nested participant and site rows, and BuildDataFormItemForSave does the reverse
' for saving.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Interaction

''' <summary>
''' Converts between the four status descriptions and STATUSCODEVALUES members. The three functions
''' use the same texts in the same order, so adding a status means changing all three together with
''' the enum.
''' </summary>
Public NotInheritable Class InteractionAddForm2Codes

    ''' <summary>
    ''' The private constructor keeps the class from being instantiated, so only its shared members
    ''' are used.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared Function STATUSCODEVALUES_GetList() As String()
        ' New String(3) makes four slots, indexes 0 to 3, filled with one status each in enum
        ' order.
        Dim list As String() = New String(3) {}
        list(0) = "Pending"
        list(1) = "Completed"
        list(2) = "Canceled"
        list(3) = "Declined"
        Return list
    End Function
    
    Public Shared Function STATUSCODEVALUES_GetId(ByVal description As String) As InteractionAddForm2Data.STATUSCODEVALUES
        ' Only the four exact texts match. Nothing, an empty string or any other text, such as
        ' "Pending " with a trailing space, falls to Case Else and throws.
        Select Case description
            Case "Pending"
                Return InteractionAddForm2Data.STATUSCODEVALUES.Pending
            Case "Completed"
                Return InteractionAddForm2Data.STATUSCODEVALUES.Completed
            Case "Canceled"
                Return InteractionAddForm2Data.STATUSCODEVALUES.Canceled
            Case "Declined"
                Return InteractionAddForm2Data.STATUSCODEVALUES.Declined
            Case Else
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function
    
    Public Shared Function STATUSCODEVALUES_GetDescription(ByVal id As InteractionAddForm2Data.STATUSCODEVALUES) As String
        Select Case id
            Case InteractionAddForm2Data.STATUSCODEVALUES.Pending
                Return "Pending"
            Case InteractionAddForm2Data.STATUSCODEVALUES.Completed
                Return "Completed"
            Case InteractionAddForm2Data.STATUSCODEVALUES.Canceled
                Return "Canceled"
            Case InteractionAddForm2Data.STATUSCODEVALUES.Declined
                Return "Declined"
            ' Unlike GetId, an unknown value returns an empty string instead of throwing, for
            ' example a STATUSCODEVALUES of 3, which names no member, or the default 0.
            Case Else
                Return String.Empty
        End Select
    End Function

End Class


''' <summary>
''' Shared entry point for loading the form; every request it creates is keyed by _specId.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionAddForm2
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Fixed spec identifier for this form, read by CreateLoadRequest and by
    ''' InteractionAddForm2Data.DataFormInstanceID, so loading and saving refer to the same form.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("a56b68eb-a637-4fc9-8dba-a2ea68a1e68e")
    
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    
    ''' <summary>
    ''' Returns a request that carries only the spec id; callers set other request fields, such as
    ''' ContextRecordID, before loading.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    
    ''' <summary>
    ''' Builds the request, sets the context record id, then delegates to the request overload, so
    ''' both paths end in the same GetFormData call.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As InteractionAddForm2Data
        Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
        request.ContextRecordID = contextRecordId
        Return LoadData(provider, request)
    End Function
    
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As InteractionAddForm2Data
        ' The type argument makes GetFormData return its result as InteractionAddForm2Data.
        Return DataFormServices.GetFormData(Of InteractionAddForm2Data)(provider, request)
    End Function

End Class


''' <summary>
''' Field bag for the form: each property mirrors a DataFormItem field of the same name, read by
''' SetValues and written by BuildDataFormItemForSave.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionAddForm2Data
    Inherits AddFormData
    
    ''' <summary>
    ''' Leaves every property at its default, for building a new record in code before saving.
    ''' </summary>
    Public Sub New()
    End Sub
    
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As DataFormLoadRequest)
        ' When the reply or its DataFormItem is Nothing, nothing is copied and all properties keep
        ' their defaults.
        If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
            SetValues(reply.DataFormItem)
        Else
        End If
    End Sub
    
    ''' <summary>
    ''' A Nothing item also leaves the defaults, because SetValues returns early.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
        SetValues(dfi)
    End Sub
    
    ''' <summary>
    ''' Hands the XML text to the base class's string overload instead of parsing it here.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
    
    Public Property INTERACTIONTYPECODEID As System.Nullable(Of System.Guid)
    Public Property OBJECTIVE As String
    Public Property FUNDRAISERID As System.Nullable(Of System.Guid)
    Public Property EXPECTEDDATE As System.Nullable(Of Date)
    Public Property ACTUALDATE As System.Nullable(Of Date)
    
    ''' <summary>
    ''' The underlying values are 1, 2, 4 and 5. No member has 0 or 3, so a STATUSCODE that was
    ''' never set, or was read as 3, holds an unnamed value.
    ''' </summary>
    Public Enum STATUSCODEVALUES As System.Int32
        Pending = 1
        Completed = 2
        Canceled = 4
        Declined = 5
    End Enum
    
    
    ''' <summary>
    ''' A non-nullable enum, so unlike the Nullable fields it always has a value, 0 when no status
    ''' was loaded or set.
    ''' </summary>
    Public Property STATUSCODE As STATUSCODEVALUES
    Public Property [COMMENT] As String
    Public Property EVENTID As System.Nullable(Of System.Guid)
    Public Property CONSTITUENTNAME As String
    
    ''' <summary>
    ''' A public array field, not a property. It stays Nothing until SetValues finds a PARTICIPANTS
    ''' collection or a caller assigns it.
    ''' </summary>
    Public PARTICIPANTS As PARTICIPANTS_DATAITEM()
    
    ''' <summary>
    ''' One participant row of the PARTICIPANTS collection, converted to and from its own child
    ''' DataFormItem.
    ''' </summary>
    Public NotInheritable Class PARTICIPANTS_DATAITEM

        Public Property ID As System.Nullable(Of System.Guid)
        Public Property CONSTITUENTID As System.Nullable(Of System.Guid)

        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim propertyValue As System.Object = Nothing
            Dim dataFormFieldValue As DataFormFieldValue = Nothing
            ' Read into a non-nullable Guid and stored into the Nullable property; when a lookup
            ' returns False, the property keeps its previous value.
            Dim value As System.Guid
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("ID", value) Then
                Me.ID = value
            End If
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", value) Then
                Me.CONSTITUENTID = value
            End If
        End Sub
        
        Friend Function BuildDataFormItemForSave() As DataFormItem
            ' Boxing a Nullable with no value into the Object fieldValue yields Nothing, so an
            ' unset ID or CONSTITUENTID reaches SetValueIfNotNull as Nothing.
            Dim dfi As DataFormItem = New DataFormItem()
            Dim fieldValue As System.Object = Nothing
            fieldValue = Me.ID
            dfi.SetValueIfNotNull("ID", fieldValue)
            fieldValue = Me.CONSTITUENTID
            dfi.SetValueIfNotNull("CONSTITUENTID", fieldValue)
            Return dfi
        End Function

    End Class 
    Public Property INTERACTIONCATEGORYID As System.Nullable(Of System.Guid)
    Public Property INTERACTIONSUBCATEGORYID As System.Nullable(Of System.Guid)
    
    Public SITES As SITES_DATAITEM()
    
    ''' <summary>
    ''' Same shape and conversion as PARTICIPANTS_DATAITEM, with SITEID in place of CONSTITUENTID.
    ''' </summary>
    Public NotInheritable Class SITES_DATAITEM

        Public Property ID As System.Nullable(Of System.Guid)
        Public Property SITEID As System.Nullable(Of System.Guid)

        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim propertyValue As System.Object = Nothing
            Dim dataFormFieldValue As DataFormFieldValue = Nothing
            Dim value As System.Guid
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("ID", value) Then
                Me.ID = value
            End If
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("SITEID", value) Then
                Me.SITEID = value
            End If
        End Sub
        
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()
            Dim fieldValue As System.Object = Nothing
            fieldValue = Me.ID
            dfi.SetValueIfNotNull("ID", fieldValue)
            fieldValue = Me.SITEID
            dfi.SetValueIfNotNull("SITEID", fieldValue)
            Return dfi
        End Function

    End Class 
    Public Property SITEREQUIRED As System.Nullable(Of System.Boolean)
    Public Property SELECTEDCONSTITUENTID As System.Nullable(Of System.Guid)
    Public Property EXPECTEDSTARTTIME As HourMinute
    Public Property EXPECTEDENDTIME As HourMinute
    Public Property ISALLDAYEVENT As System.Nullable(Of System.Boolean)
    Public Property TIMEZONEENTRYID As System.Nullable(Of System.Guid)
    Public Property ACTUALSTARTTIME As HourMinute
    Public Property ACTUALENDTIME As HourMinute
    
    ''' <summary>
    ''' Reports the same spec id that InteractionAddForm2 uses for loading, which ties a saved item
    ''' to this form.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return InteractionAddForm2.SpecId
        End Get
    End Property
    
    ''' <summary>
    ''' The base class's public save entry point, built by BuildDataFormItemForSave.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave
    End Function
    
    ''' <summary>
    ''' Copies each known field out of dfi. A field whose lookup returns False leaves its property
    ''' unchanged, so calling this on an object that already has values merges into it rather than
    ''' replacing it. A Nothing dfi is ignored.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
        If (dfi Is Nothing) Then
            Return
        End If
        Dim propertyValue As System.Object = Nothing
        Dim dataFormFieldValue As DataFormFieldValue = Nothing
        Dim value As System.String
        Dim valueAsGuid As System.Guid
        Dim valueAsDateTimeNullable As System.Nullable(Of System.DateTime)
        Dim valueAsByte As System.Byte
        Dim valueAsBoolean As Boolean
        ' Each typed local is read only inside the If of a successful lookup, so a leftover value
        ' from an earlier field is never stored into a later one.
        value = Nothing
        valueAsGuid = Nothing
        If dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", valueAsGuid) Then
            Me.INTERACTIONTYPECODEID = valueAsGuid
        End If
        value = Nothing
        If dfi.TryGetValueForPropertyAssignment("OBJECTIVE", value) Then
            Me.OBJECTIVE = value
        End If
        valueAsGuid = Nothing
        If dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", valueAsGuid) Then
            Me.FUNDRAISERID = valueAsGuid
        End If
        valueAsDateTimeNullable = Nothing
        If dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", valueAsDateTimeNullable) Then
            Me.EXPECTEDDATE = valueAsDateTimeNullable
        End If
        If dfi.TryGetValueForPropertyAssignment("ACTUALDATE", valueAsDateTimeNullable) Then
            Me.ACTUALDATE = valueAsDateTimeNullable
        End If
        valueAsByte = Nothing
        ' STATUSCODE is fetched as a Byte and cast to the enum. For example, a stored 4 becomes
        ' Canceled, while a 3 becomes an enum value with no name.
        If dfi.TryGetValueForPropertyAssignment("STATUSCODE", valueAsByte) Then
            Me.STATUSCODE = CType(valueAsByte,STATUSCODEVALUES)
        End If
        value = Nothing
        If dfi.TryGetValueForPropertyAssignment("COMMENT", value) Then
            Me.COMMENT = value
        End If
        valueAsGuid = Nothing
        If dfi.TryGetValueForPropertyAssignment("EVENTID", valueAsGuid) Then
            Me.EVENTID = valueAsGuid
        End If
        value = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", value) Then
            Me.CONSTITUENTNAME = value
        End If
        propertyValue = Nothing
        dataFormFieldValue = Nothing
        ' The field value's Items() is called late-bound on Object, and each DataFormItem it
        ' yields becomes a PARTICIPANTS_DATAITEM through that row's own SetValues. A missing
        ' field, a Nothing or DBNull value, or Nothing from Items() leaves PARTICIPANTS as it was.
        ' An empty collection produces an empty array.
        If dfi.TryGetValue("PARTICIPANTS", dataFormFieldValue) Then
            If (Not (dataFormFieldValue) Is Nothing) Then
                propertyValue = dataFormFieldValue.Value
                If ((Not (propertyValue) Is Nothing) AndAlso Not Object.Equals(propertyValue, System.DBNull.Value)) Then
                    propertyValue = propertyValue.Items()
                    If Not (propertyValue) Is Nothing Then
                        Dim list As List(Of PARTICIPANTS_DATAITEM) = New List(Of PARTICIPANTS_DATAITEM)()
                        Dim instance As PARTICIPANTS_DATAITEM
                        For Each dfiItem As DataFormItem In propertyValue
                            instance = New PARTICIPANTS_DATAITEM()
                            instance.SetValues(dfiItem)
                            list.Add(instance)
                        Next
                        propertyValue = list.ToArray()
                        Me.PARTICIPANTS = CType(propertyValue,PARTICIPANTS_DATAITEM())
                    Else
                    End If
                Else
                End If
            Else
            End If
        Else
        End If
        valueAsGuid = Nothing
        If dfi.TryGetValueForPropertyAssignment("INTERACTIONCATEGORYID", valueAsGuid) Then
            Me.INTERACTIONCATEGORYID = valueAsGuid
        End If
        valueAsGuid = Nothing
        If dfi.TryGetValueForPropertyAssignment("INTERACTIONSUBCATEGORYID", valueAsGuid) Then
            Me.INTERACTIONSUBCATEGORYID = valueAsGuid
        End If
        propertyValue = Nothing
        dataFormFieldValue = Nothing
        ' Same collection handling as PARTICIPANTS, producing SITES_DATAITEM rows.
        If dfi.TryGetValue("SITES", dataFormFieldValue) Then
            If (Not (dataFormFieldValue) Is Nothing) Then
                propertyValue = dataFormFieldValue.Value
                If ((Not (propertyValue) Is Nothing) AndAlso Not Object.Equals(propertyValue, System.DBNull.Value)) Then
                    propertyValue = propertyValue.Items()
                    If Not (propertyValue) Is Nothing Then
                        Dim list As List(Of SITES_DATAITEM) = New List(Of SITES_DATAITEM)()
                        Dim instance As SITES_DATAITEM
                        For Each dfiItem As DataFormItem In propertyValue
                            instance = New SITES_DATAITEM()
                            instance.SetValues(dfiItem)
                            list.Add(instance)
                        Next
                        propertyValue = list.ToArray()
                        Me.SITES = CType(propertyValue,SITES_DATAITEM())
                    Else
                    End If
                Else
                End If
            Else
            End If
        Else
        End If
        ' Read into a non-nullable Boolean, then stored as Nullable; a failed lookup leaves
        ' SITEREQUIRED unchanged.
        valueAsBoolean = False
        If dfi.TryGetValueForPropertyAssignment("SITEREQUIRED", valueAsBoolean) Then
            Me.SITEREQUIRED = valueAsBoolean
        End If
        valueAsGuid = Nothing
        If dfi.TryGetValueForPropertyAssignment("SELECTEDCONSTITUENTID", valueAsGuid) Then
            Me.SELECTEDCONSTITUENTID = valueAsGuid
        End If
        propertyValue = Nothing
        dataFormFieldValue = Nothing
        ' A time field may arrive as a string, which
        ' DataListUtility.DataListStringValueToHourMinute parses, or as an HourMinute, which is
        ' cast directly. A value of any other type makes the CType fail at run time.
        If dfi.TryGetValue("EXPECTEDSTARTTIME", dataFormFieldValue) Then
            If (Not (dataFormFieldValue) Is Nothing) Then
                propertyValue = dataFormFieldValue.Value
                If ((Not (propertyValue) Is Nothing) AndAlso Not Object.Equals(propertyValue, System.DBNull.Value)) Then
                    If (TypeOf (propertyValue) Is String) Then
                        Me.EXPECTEDSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(propertyValue,String))
                    Else
                        Me.EXPECTEDSTARTTIME = CType(propertyValue,HourMinute)
                    End If
                Else
                End If
            Else
            End If
        Else
        End If
        propertyValue = Nothing
        dataFormFieldValue = Nothing
        ' Same string-or-HourMinute handling as EXPECTEDSTARTTIME.
        If dfi.TryGetValue("EXPECTEDENDTIME", dataFormFieldValue) Then
            If (Not (dataFormFieldValue) Is Nothing) Then
                propertyValue = dataFormFieldValue.Value
                If ((Not (propertyValue) Is Nothing) AndAlso Not Object.Equals(propertyValue, System.DBNull.Value)) Then
                    If (TypeOf (propertyValue) Is String) Then
                        Me.EXPECTEDENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(propertyValue,String))
                    Else
                        Me.EXPECTEDENDTIME = CType(propertyValue,HourMinute)
                    End If
                Else
                End If
            Else
            End If
        Else
        End If
        valueAsBoolean = False
        If dfi.TryGetValueForPropertyAssignment("ISALLDAYEVENT", valueAsBoolean) Then
            Me.ISALLDAYEVENT = valueAsBoolean
        End If
        valueAsGuid = Nothing
        If dfi.TryGetValueForPropertyAssignment("TIMEZONEENTRYID", valueAsGuid) Then
            Me.TIMEZONEENTRYID = valueAsGuid
        End If
        propertyValue = Nothing
        dataFormFieldValue = Nothing
        ' Same string-or-HourMinute handling for the actual start time.
        If dfi.TryGetValue("ACTUALSTARTTIME", dataFormFieldValue) Then
            If (Not (dataFormFieldValue) Is Nothing) Then
                propertyValue = dataFormFieldValue.Value
                If ((Not (propertyValue) Is Nothing) AndAlso Not Object.Equals(propertyValue, System.DBNull.Value)) Then
                    If (TypeOf (propertyValue) Is String) Then
                        Me.ACTUALSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(propertyValue,String))
                    Else
                        Me.ACTUALSTARTTIME = CType(propertyValue,HourMinute)
                    End If
                Else
                End If
            Else
            End If
        Else
        End If
        propertyValue = Nothing
        dataFormFieldValue = Nothing
        ' Same string-or-HourMinute handling for the actual end time.
        If dfi.TryGetValue("ACTUALENDTIME", dataFormFieldValue) Then
            If (Not (dataFormFieldValue) Is Nothing) Then
                propertyValue = dataFormFieldValue.Value
                If ((Not (propertyValue) Is Nothing) AndAlso Not Object.Equals(propertyValue, System.DBNull.Value)) Then
                    If (TypeOf (propertyValue) Is String) Then
                        Me.ACTUALENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(propertyValue,String))
                    Else
                        Me.ACTUALENDTIME = CType(propertyValue,HourMinute)
                    End If
                Else
                End If
            Else
            End If
        Else
        End If
    End Sub
    
    ''' <summary>
    ''' Builds the save item field by field, boxing each property into fieldValue before handing it
    ''' to SetValueIfNotNull; an unset Nullable boxes to Nothing.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
        Dim dataFormItem As DataFormItem = New DataFormItem()
        Dim fieldValue As System.Object = Nothing
        fieldValue = Me.INTERACTIONTYPECODEID
        dataFormItem.SetValueIfNotNull("INTERACTIONTYPECODEID", fieldValue)
        fieldValue = Me.OBJECTIVE
        dataFormItem.SetValueIfNotNull("OBJECTIVE", fieldValue)
        fieldValue = Me.FUNDRAISERID
        dataFormItem.SetValueIfNotNull("FUNDRAISERID", fieldValue)
        fieldValue = Me.EXPECTEDDATE
        dataFormItem.SetValueIfNotNull("EXPECTEDDATE", fieldValue)
        fieldValue = Me.ACTUALDATE
        dataFormItem.SetValueIfNotNull("ACTUALDATE", fieldValue)
        ' Because STATUSCODE is a non-nullable enum, the boxed value here is never Nothing; it is
        ' 0 when no status was set.
        fieldValue = Me.STATUSCODE
        dataFormItem.SetValueIfNotNull("STATUSCODE", fieldValue)
        fieldValue = Me.COMMENT
        dataFormItem.SetValueIfNotNull("COMMENT", fieldValue)
        fieldValue = Me.EVENTID
        dataFormItem.SetValueIfNotNull("EVENTID", fieldValue)
        fieldValue = Me.PARTICIPANTS
        ' Child rows are turned one at a time into a DataFormItem array. When PARTICIPANTS is
        ' Nothing, fieldValue stays Nothing, and an empty array becomes an empty DataFormItem
        ' array.
        If ((Not (fieldValue) Is Nothing) AndAlso Not Object.Equals(fieldValue, System.DBNull.Value)) Then
            Dim list As List(Of DataFormItem) = New List(Of DataFormItem)()
            Dim itemForSave As DataFormItem
            For Each instance As PARTICIPANTS_DATAITEM In fieldValue
                itemForSave = instance.BuildDataFormItemForSave()
                list.Add(itemForSave)
            Next
            fieldValue = list.ToArray()
        End If
        dataFormItem.SetValueIfNotNull("PARTICIPANTS", fieldValue)
        fieldValue = Me.INTERACTIONCATEGORYID
        dataFormItem.SetValueIfNotNull("INTERACTIONCATEGORYID", fieldValue)
        fieldValue = Me.INTERACTIONSUBCATEGORYID
        dataFormItem.SetValueIfNotNull("INTERACTIONSUBCATEGORYID", fieldValue)
        fieldValue = Me.SITES
        ' Same child-row conversion as PARTICIPANTS, applied to SITES.
        If ((Not (fieldValue) Is Nothing) AndAlso Not Object.Equals(fieldValue, System.DBNull.Value)) Then
            Dim list As List(Of DataFormItem) = New List(Of DataFormItem)()
            Dim itemForSave As DataFormItem
            For Each instance As SITES_DATAITEM In fieldValue
                itemForSave = instance.BuildDataFormItemForSave()
                list.Add(itemForSave)
            Next
            fieldValue = list.ToArray()
        End If
        dataFormItem.SetValueIfNotNull("SITES", fieldValue)
        fieldValue = Me.SELECTEDCONSTITUENTID
        dataFormItem.SetValueIfNotNull("SELECTEDCONSTITUENTID", fieldValue)
        ' Time values are written as strings from ToStorageString. On load, string values take the
        ' DataListStringValueToHourMinute branch of SetValues.
        fieldValue = Me.EXPECTEDSTARTTIME.ToStorageString
        dataFormItem.SetValueIfNotNull("EXPECTEDSTARTTIME", fieldValue)
        fieldValue = Me.EXPECTEDENDTIME.ToStorageString
        dataFormItem.SetValueIfNotNull("EXPECTEDENDTIME", fieldValue)
        fieldValue = Me.ISALLDAYEVENT
        dataFormItem.SetValueIfNotNull("ISALLDAYEVENT", fieldValue)
        fieldValue = Me.TIMEZONEENTRYID
        dataFormItem.SetValueIfNotNull("TIMEZONEENTRYID", fieldValue)
        fieldValue = Me.ACTUALSTARTTIME.ToStorageString
        dataFormItem.SetValueIfNotNull("ACTUALSTARTTIME", fieldValue)
        fieldValue = Me.ACTUALENDTIME.ToStorageString
        dataFormItem.SetValueIfNotNull("ACTUALENDTIME", fieldValue)
        Return dataFormItem
    End Function
    
    ''' <summary>
    ''' Public override that delegates to the Friend SetValues, so callers outside the assembly get
    ''' the same field copying.
    ''' </summary>
    Public Overloads Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

End Class 


End Namespace
