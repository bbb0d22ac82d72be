Namespace EditForms.ConstituentInteraction
  
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
  Public NotInheritable Class InteractionEditForm3Data
    Inherits Global.Eltelix.DorveTec.WebAPI.EditFormData
    
            Public NotInheritable Class PARTICIPANTS_DATAITEM
                Private _ID As System.Nullable(Of System.Guid)
                Private _CONSTITUENTID As System.Nullable(Of System.Guid)
                
                Public Sub New()
                    MyBase.New
                End Sub
                
                Public Property ID() As System.Nullable(Of System.Guid)
                    Get
                        Return Me._ID
                    End Get
                    Set
                        Me._ID = value
                    End Set
                End Property
                
                Public Property CONSTITUENTID() As System.Nullable(Of System.Guid)
                    Get
                        Return Me._CONSTITUENTID
                    End Get
                    Set
                        Me._CONSTITUENTID = value
                    End Set
                End Property
                
                Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                    Dim value As Object = Nothing
                    Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                    Dim guidValue As System.Guid = System.Guid.Empty
                    If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                        Me.ID = guidValue
                    End If
                    guidValue = System.Guid.Empty
                    If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
                        Me.CONSTITUENTID = guidValue
                    End If
                End Sub
                
                Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                    Dim result As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                    Dim value As Object = Nothing
                    value = Me.ID
                    result.SetValueIfNotNull("ID", value)
                    value = Me.CONSTITUENTID
                    result.SetValueIfNotNull("CONSTITUENTID", value)
                    Return result
                End Function
            End Class
            
            Public Enum STATUSCODEVALUES
                
                Pending = 1
                
                Completed = 2
            End Enum
            
            Private _INTERACTIONTYPECODEID As System.Nullable(Of System.Guid)
            
            Private _OBJECTIVE As String
            
            Private _FUNDRAISERID As System.Nullable(Of System.Guid)
            
            Private _EXPECTEDDATE As System.Nullable(Of Date)
            
            Private _ACTUALDATE As System.Nullable(Of Date)
            
            Private _STATUSCODE As InteractionEditForm3Data.STATUSCODEVALUES
            
            Private _COMMENT As String
            
            Private _ISSTEP As System.Nullable(Of Boolean)
            
            Private _EVENTID As System.Nullable(Of System.Guid)
            
            Public PARTICIPANTS() As InteractionEditForm3Data.PARTICIPANTS_DATAITEM
            
            Private _CONSTITUENTID As System.Nullable(Of System.Guid)
            
            Private _CONSTITUENTNAME As String
            
            Private _INTERACTIONCATEGORYID As System.Nullable(Of System.Guid)
            
            Private _INTERACTIONSUBCATEGORYID As System.Nullable(Of System.Guid)
            
            Public Sub New()
                MyBase.New((CType(Nothing, String)))
            End Sub
            
            Friend Sub New(ByVal reply As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
                MyBase.New(request.RecordID)
                If Not reply Is Nothing Then
                    If Not reply.DataFormItem Is Nothing Then
                        Me.SetValues(reply.DataFormItem)
                    End If
                End If
            End Sub
            
            Public Sub New(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                If Not dfi Is Nothing Then
                    Me.SetValues(dfi)
                End If
            End Sub
            
            Public Sub New(ByVal dataFormItemXml As String)
                MyBase.SetValuesFromDataFormItem(dataFormItemXml)
            End Sub
            
            Public Property INTERACTIONTYPECODEID() As System.Nullable(Of System.Guid)
                Get
                    Return Me._INTERACTIONTYPECODEID
                End Get
                Set
                    Me._INTERACTIONTYPECODEID = value
                End Set
            End Property
            
            Public Property OBJECTIVE() As String
                Get
                    Return Me._OBJECTIVE
                End Get
                Set
                    Me._OBJECTIVE = value
                End Set
            End Property
            
            Public Property FUNDRAISERID() As System.Nullable(Of System.Guid)
                Get
                    Return Me._FUNDRAISERID
                End Get
                Set
                    Me._FUNDRAISERID = value
                End Set
            End Property
            
            Public Property EXPECTEDDATE() As System.Nullable(Of Date)
                Get
                    Return Me._EXPECTEDDATE
                End Get
                Set
                    Me._EXPECTEDDATE = value
                End Set
            End Property
            
            Public Property ACTUALDATE() As System.Nullable(Of Date)
                Get
                    Return Me._ACTUALDATE
                End Get
                Set
                    Me._ACTUALDATE = value
                End Set
            End Property
            
            Public Property STATUSCODE() As InteractionEditForm3Data.STATUSCODEVALUES
                Get
                    Return Me._STATUSCODE
                End Get
                Set
                    Me._STATUSCODE = value
                End Set
            End Property
            
            Public Property COMMENT() As String
                Get
                    Return Me._COMMENT
                End Get
                Set
                    Me._COMMENT = value
                End Set
            End Property
            
            Public Property ISSTEP() As System.Nullable(Of Boolean)
                Get
                    Return Me._ISSTEP
                End Get
                Set
                    Me._ISSTEP = value
                End Set
            End Property
            
            Public Property EVENTID() As System.Nullable(Of System.Guid)
                Get
                    Return Me._EVENTID
                End Get
                Set
                    Me._EVENTID = value
                End Set
            End Property
            
            Public Property CONSTITUENTID() As System.Nullable(Of System.Guid)
                Get
                    Return Me._CONSTITUENTID
                End Get
                Set
                    Me._CONSTITUENTID = value
                End Set
            End Property
            
            Public Property CONSTITUENTNAME() As String
                Get
                    Return Me._CONSTITUENTNAME
                End Get
                Set
                    Me._CONSTITUENTNAME = value
                End Set
            End Property
            
            Public Property INTERACTIONCATEGORYID() As System.Nullable(Of System.Guid)
                Get
                    Return Me._INTERACTIONCATEGORYID
                End Get
                Set
                    Me._INTERACTIONCATEGORYID = value
                End Set
            End Property
            
            Public Property INTERACTIONSUBCATEGORYID() As System.Nullable(Of System.Guid)
                Get
                    Return Me._INTERACTIONSUBCATEGORYID
                End Get
                Set
                    Me._INTERACTIONSUBCATEGORYID = value
                End Set
            End Property
            
            Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
                Get
                    Return InteractionEditForm3.SpecId
                End Get
            End Property
            
            Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Return BuildDataFormItemForSave
            End Function
            
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim stringValue As String = Nothing
                Dim guidValue As System.Guid = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", guidValue) Then
                    Me.INTERACTIONTYPECODEID = guidValue
                End If
                stringValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("OBJECTIVE", stringValue) Then
                    Me.OBJECTIVE = stringValue
                End If
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", guidValue) Then
                    Me.FUNDRAISERID = guidValue
                End If
                Dim dateTimeValue As System.Nullable(Of Date)
                    If dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", dateTimeValue) Then
                        Me.EXPECTEDDATE = dateTimeValue
                    End If
                    If dfi.TryGetValueForPropertyAssignment("ACTUALDATE", dateTimeValue) Then
                        Me.ACTUALDATE = dateTimeValue
                    End If
                    Dim byteValue As Byte = 0
                    If dfi.TryGetValueForPropertyAssignment("STATUSCODE", byteValue) Then
                        Me.STATUSCODE = CType(byteValue, STATUSCODEVALUES)
                    End If
                    stringValue = Nothing
                    If dfi.TryGetValueForPropertyAssignment("COMMENT", stringValue) Then
                        Me.COMMENT = stringValue
                    End If
                    Dim booleanValue As Boolean = False
                    If dfi.TryGetValueForPropertyAssignment("ISSTEP", booleanValue) Then
                        Me.ISSTEP = booleanValue
                    End If
                    guidValue = System.Guid.Empty
                    If dfi.TryGetValueForPropertyAssignment("EVENTID", guidValue) Then
                        Me.EVENTID = guidValue
                    End If
                    
                value = Nothing
                dataFormFieldValue = Nothing
                If dfi.TryGetValue("PARTICIPANTS", dataFormFieldValue) Then
                    If Not dataFormFieldValue Is Nothing Then
                        value = dataFormFieldValue.Value
                        If Not value Is Nothing AndAlso value IsNot DBNull.Value Then
                            value = value.Items
                            If Not value Is Nothing Then
                                Dim pARTICIPANTSList As System.Collections.Generic.List(Of InteractionEditForm3Data.PARTICIPANTS_DATAITEM) = New System.Collections.Generic.List(Of InteractionEditForm3Data.PARTICIPANTS_DATAITEM)
                                For Each logicalObjectItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(value,System.Collections.IEnumerable)
                                    Dim pARTICIPANTSItem As InteractionEditForm3Data.PARTICIPANTS_DATAITEM = New InteractionEditForm3Data.PARTICIPANTS_DATAITEM
                                    pARTICIPANTSItem.SetValues(logicalObjectItem)
                                    pARTICIPANTSList.Add(pARTICIPANTSItem)
                                Next
                                value = pARTICIPANTSList.ToArray
                                Me.PARTICIPANTS = CType(value, InteractionEditForm3Data.PARTICIPANTS_DATAITEM())
                            End If
                        End If
                    End If
                End If
                
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
                    Me.CONSTITUENTID = guidValue
                End If
                stringValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", stringValue) Then
                    Me.CONSTITUENTNAME = stringValue
                End If
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("INTERACTIONCATEGORYID", guidValue) Then
                    Me.INTERACTIONCATEGORYID = guidValue
                End If
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("INTERACTIONSUBCATEGORYID", guidValue) Then
                    Me.INTERACTIONSUBCATEGORYID = guidValue
                End If
            End Sub
            
            Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim result As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim value As Object = Nothing
                
                value = Me.INTERACTIONTYPECODEID
                result.SetValueIfNotNull("INTERACTIONTYPECODEID", value)
                value = Me.OBJECTIVE
                result.SetValueIfNotNull("OBJECTIVE", value)
                value = Me.FUNDRAISERID
                result.SetValueIfNotNull("FUNDRAISERID", value)
                value = Me.EXPECTEDDATE
                result.SetValueIfNotNull("EXPECTEDDATE", value)
                value = Me.ACTUALDATE
                result.SetValueIfNotNull("ACTUALDATE", value)
                value = Me.STATUSCODE
                result.SetValueIfNotNull("STATUSCODE", value)
                value = Me.COMMENT
                result.SetValueIfNotNull("COMMENT", value)
                value = Me.EVENTID
                result.SetValueIfNotNull("EVENTID", value)
                value = Me.PARTICIPANTS
                If Not value Is Nothing AndAlso value IsNot DBNull.Value Then
                    Dim dataFormItems As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                    For Each logicalObject As InteractionEditForm3Data.PARTICIPANTS_DATAITEM In CType(value,System.Collections.IEnumerable)
                        Dim logicalObjectItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = logicalObject.BuildDataFormItemForSave
                        dataFormItems.Add(logicalObjectItem)
                    Next
                    value = dataFormItems.ToArray
                End If
                result.SetValueIfNotNull("PARTICIPANTS", value)
                value = Me.INTERACTIONCATEGORYID
                result.SetValueIfNotNull("INTERACTIONCATEGORYID", value)
                value = Me.INTERACTIONSUBCATEGORYID
                result.SetValueIfNotNull("INTERACTIONSUBCATEGORYID", value)
                Return result
            End Function
            
            Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Me.SetValues(dataFormItem)
            End Sub
        End Class
    End Namespace
