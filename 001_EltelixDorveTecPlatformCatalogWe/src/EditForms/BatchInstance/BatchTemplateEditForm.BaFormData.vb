' Holds the field values of the batch template edit form and converts them to and from the
' DataFormItem name/value structure that its load and save calls exchange. Loading runs through
' SetValues, which copies each named field that is present onto a property and leaves absent
' fields as they were. Saving runs through ToDataFormItem, which builds a fresh DataFormItem from
' the current properties. The two permission lists are nested collections: each element is its own
' DataFormItem, read and written by the matching nested class's SetValues and
' BuildDataFormItemForSave. The save side writes fewer fields than the load side reads, so some
' loaded values are never sent back by this class.
Option Explicit On

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchInstance
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.BatchInstance

    ''' <summary>
    ''' The class is sealed; its record identity goes to the base constructor, and
    ''' DataFormInstanceID ties every instance to the one form spec.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
    Public NotInheritable Class BatchTemplateEditFormData
        Inherits EditFormData

        ''' <summary>
        ''' Creates an empty form with no record ID: every nullable property is Nothing and the two
        ''' enum-typed properties sit at their zero members.
        ''' </summary>
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Used once a load reply arrives. The record ID always comes from the request, while
        ''' values are copied only if both the reply and its item are present, so a missing reply
        ''' yields an object that knows its record but holds only defaults.
        ''' </summary>
        Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Fills from an existing item; a Nothing item leaves every property at its default. No
        ''' record ID is passed to the base here.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Takes the item as text and hands it to the base class's string overload of
        ''' SetValuesFromDataFormItem, not to the DataFormItem override further down.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#Region "Properties"

        ''' <summary>
        ''' Nullable and reference-typed properties hold Nothing when the loaded item lacked the
        ''' field or nothing was ever assigned.
        ''' </summary>
        Public Property [NAME] As System.String
        
        
        Public Property [DESCRIPTION] As System.String
        
        
        Public Property [BATCHWORKFLOWID] As System.Nullable(Of System.Guid)
        
        
        Public Property [NUMBERINGSCHEMEID] As System.Nullable(Of System.Guid)
        
        
        Public Property [AUTOSAVEONROWCHANGE] As System.Nullable(Of System.Boolean)
        
        
        Public Property [CREATEEXCEPTIONBATCH] As System.Nullable(Of System.Boolean)
        
        
        Public Property [PURGEBATCH] As System.Nullable(Of System.Boolean)
        
        
        Public Property [CHECKFORDUPLICATERECORDS] As System.Nullable(Of System.Boolean)
        
        
        ''' <summary>
        ''' Loaded from the item but not included by BuildDataFormItemForSave, so changing it does
        ''' not alter what is saved.
        ''' </summary>
        Public Property [BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS] As System.Nullable(Of System.Boolean)
        
        
        Public Property [VALIDATEBATCH] As System.Nullable(Of System.Boolean)
        
        
        Public Property [CREATECONTROLREPORT] As System.Nullable(Of System.Boolean)
        
        
        Public Property [BATCHTYPECATALOGID] As System.Nullable(Of System.Guid)
        
        
        Public Property [IMPORTONLY] As System.Nullable(Of System.Boolean)
        
        
        ''' <summary>
        ''' The numbers match the stored code. On load a byte of 2 becomes Import_Only, and on save
        ''' the enum value is written back.
        ''' </summary>
        Public Enum TEMPLATEUSECODEVALUES
        
            [Batch_Entry_And_Import] = 0
        
            [Batch_Entry_Only] = 1
        
            [Import_Only] = 2
        
            [SystemDefined] = 3
        
        
        End Enum
            
        
        ''' <summary>
        ''' Not nullable, so an item without TEMPLATEUSECODE leaves it at Batch_Entry_And_Import
        ''' (0). Because a boxed enum is never Nothing, the save always supplies a value for it.
        ''' </summary>
        Public Property [TEMPLATEUSECODE] As TEMPLATEUSECODEVALUES
        
        
        Public Property [BATCHFIELDS] As System.String
        
        
        ''' <summary>
        ''' One row of the TEMPLATEPERMISSIONS list. The outer SetValues creates one per nested
        ''' DataFormItem, and the outer save calls BuildDataFormItemForSave on each.
        ''' </summary>
        Public NotInheritable Class TEMPLATEPERMISSIONS_DATAITEM
            
            ''' <summary>
            ''' Reads one row. Fields missing from the row leave their properties untouched, so a
            ''' new row keeps Nothing IDs and GRANTORDENY at Denied (0).
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                
                Dim fieldValueObj As Object = Nothing
                Dim fieldValue As DataFormFieldValue = Nothing
                Dim tempStringValue As String = Nothing
        
        
                tempStringValue = Nothing
                
                Dim tempGuid As Guid
                
                ' Each Guid lookup starts from Guid.Empty, so a failed lookup cannot carry the
                ' previous field's value into the next check. The property is written only when
                ' the lookup succeeds.
                tempGuid = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", tempGuid)) Then
                
                    Me.[ID] = tempGuid
                    
                End If
        
                tempGuid = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", tempGuid)) Then
                
                    Me.[SYSTEMROLEID] = tempGuid
                    
                End If
        
                ' NAME is read here, but BuildDataFormItemForSave does not write it back.
                tempStringValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("NAME", tempStringValue)) Then
                
                    Me.[NAME] = tempStringValue
                    
                End If
        
                fieldValueObj = Nothing
                fieldValue = Nothing
                
                ' GRANTORDENY is read as a raw field value, not through
                ' TryGetValueForPropertyAssignment, because it may arrive either as text or as a
                ' number; both forms are handled below.
                If (dfi.TryGetValue("GRANTORDENY", fieldValue)) Then
            
                    If (fieldValue IsNot Nothing) Then
                    
                        fieldValueObj = fieldValue.Value
                        
                        ' Nothing and DBNull both leave GRANTORDENY at its current value, which is
                        ' Denied (0) on a new row.
                        If (fieldValueObj IsNot Nothing AndAlso fieldValueObj IsNot DBNull.Value) Then
                        
                            If (TypeOf (fieldValueObj) Is String) Then
                                ' Text is parsed as a member name or a number, so "Granted" and
                                ' "1" both give Granted. The 0 to 2 range is not checked.
                                Me.[GRANTORDENY] = CType([Enum].Parse(GetType(GRANTORDENYVALUES), CStr(fieldValueObj)), GRANTORDENYVALUES)
                            Else
                                ' A numeric value goes through CInt and is then cast, so a stored
                                ' 1 gives Granted and a stored 0 gives Denied.
                                Me.[GRANTORDENY] = CType(CInt(fieldValueObj), GRANTORDENYVALUES)
                            End If
                            
                        End If
                        
                    End If
                       
                End If
               
            End Sub
        
            ''' <summary>
            ''' Builds a new item for one row. NAME is not included, so only ID, SYSTEMROLEID and
            ''' GRANTORDENY reach the saved list.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
        
                Dim dfi As New DataFormItem()
                
                Dim propertyValueObj As Object = Nothing
               
                propertyValueObj = Me.[ID]
                dfi.SetValueIfNotNull("ID", propertyValueObj)
        
                propertyValueObj = Me.[SYSTEMROLEID]
                dfi.SetValueIfNotNull("SYSTEMROLEID", propertyValueObj)
        
                ' GRANTORDENY is an enum, so its boxed value is never Nothing. It is therefore
                ' always written, even for a row that never loaded one.
                propertyValueObj = Me.[GRANTORDENY]
                dfi.SetValueIfNotNull("GRANTORDENY", propertyValueObj)
                
                Return dfi
        
            End Function
        
            
            Public Enum GRANTORDENYVALUES
        
                [Value2] = 2
        
                [Granted] = 1
        
                [Denied] = 0
        
        
            End Enum
            
            
            Public Property [ID] As System.Nullable(Of System.Guid)
            
            
            Public Property [SYSTEMROLEID] As System.Nullable(Of System.Guid)
            
            
            Public Property [NAME] As System.String
            
            
            ''' <summary>
            ''' Non-nullable, so it reads as Denied (0) until a value is loaded or assigned.
            ''' </summary>
            Public Property [GRANTORDENY] As GRANTORDENYVALUES
            
        End Class
        
        
        ''' <summary>
        ''' Same layout and behaviour as TEMPLATEPERMISSIONS_DATAITEM, with its own
        ''' GRANTORDENYVALUES enum, used for the CUSTOMIZEPERMISSIONS list.
        ''' </summary>
        Public NotInheritable Class CUSTOMIZEPERMISSIONS_DATAITEM
            
            ''' <summary>
            ''' Reads one customize-permission row with the same field names and rules as the
            ''' template rows.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                
                Dim fieldValueObj As Object = Nothing
                Dim fieldValue As DataFormFieldValue = Nothing
                Dim tempStringValue As String = Nothing
        
        
                tempStringValue = Nothing
                
                Dim tempGuid As Guid
                
                tempGuid = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", tempGuid)) Then
                
                    Me.[ID] = tempGuid
                    
                End If
        
                tempGuid = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", tempGuid)) Then
                
                    Me.[SYSTEMROLEID] = tempGuid
                    
                End If
        
                tempStringValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("NAME", tempStringValue)) Then
                
                    Me.[NAME] = tempStringValue
                    
                End If
        
                fieldValueObj = Nothing
                fieldValue = Nothing
                
                ' Read as a raw value because both text and numbers are accepted. Nothing or
                ' DBNull leaves Denied (0) on a new row.
                If (dfi.TryGetValue("GRANTORDENY", fieldValue)) Then
            
                    If (fieldValue IsNot Nothing) Then
                    
                        fieldValueObj = fieldValue.Value
                        
                        If (fieldValueObj IsNot Nothing AndAlso fieldValueObj IsNot DBNull.Value) Then
                        
                            If (TypeOf (fieldValueObj) Is String) Then
                                ' Text is parsed as a member name or a number. The range is not
                                ' checked.
                                Me.[GRANTORDENY] = CType([Enum].Parse(GetType(GRANTORDENYVALUES), CStr(fieldValueObj)), GRANTORDENYVALUES)
                            Else
                                ' A numeric value such as 2 passes through CInt and is cast
                                ' straight to the enum.
                                Me.[GRANTORDENY] = CType(CInt(fieldValueObj), GRANTORDENYVALUES)
                            End If
                            
                        End If
                        
                    End If
                       
                End If
               
            End Sub
        
            ''' <summary>
            ''' Writes ID, SYSTEMROLEID and GRANTORDENY for one row; NAME is left out.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
        
                Dim dfi As New DataFormItem()
                
                Dim propertyValueObj As Object = Nothing
               
                propertyValueObj = Me.[ID]
                dfi.SetValueIfNotNull("ID", propertyValueObj)
        
                propertyValueObj = Me.[SYSTEMROLEID]
                dfi.SetValueIfNotNull("SYSTEMROLEID", propertyValueObj)
        
                propertyValueObj = Me.[GRANTORDENY]
                dfi.SetValueIfNotNull("GRANTORDENY", propertyValueObj)
                
                Return dfi
        
            End Function
        
            
            ''' <summary>
            ''' A separate enum type from the template-permission one, even though the numbers
            ''' match. A value of one cannot be assigned to the other without a cast.
            ''' </summary>
            Public Enum GRANTORDENYVALUES
        
                [Value2] = 2
        
                [Granted] = 1
        
                [Denied] = 0
        
        
            End Enum
            
            
            Public Property [ID] As System.Nullable(Of System.Guid)
            
            
            Public Property [SYSTEMROLEID] As System.Nullable(Of System.Guid)
            
            
            Public Property [NAME] As System.String
            
            
            ''' <summary>
            ''' Non-nullable, so it is always written on save.
            ''' </summary>
            Public Property [GRANTORDENY] As GRANTORDENYVALUES
            
        End Class
        
        
        ''' <summary>
        ''' Public fields rather than properties. Nothing means the list was absent or never set,
        ''' while an empty array means the loaded item held a list with no rows.
        ''' </summary>
        Public [TEMPLATEPERMISSIONS] As TEMPLATEPERMISSIONS_DATAITEM()
        
        Public [CUSTOMIZEPERMISSIONS] As CUSTOMIZEPERMISSIONS_DATAITEM()
        
        Public Property [SITEID] As System.Nullable(Of System.Guid)
        
        
        ''' <summary>
        ''' This ID, the three row data form instance IDs that follow, and DEFAULTTEMPLATE are all
        ''' loaded by SetValues but not written by BuildDataFormItemForSave.
        ''' </summary>
        Public Property [ADDROWDATAFORMINSTANCEID] As System.Nullable(Of System.Guid)
        
        
        Public Property [EDITROWDATAFORMINSTANCEID] As System.Nullable(Of System.Guid)
        
        
        Public Property [COMMITROWADDDATAFORMINSTANCEID] As System.Nullable(Of System.Guid)
        
        
        Public Property [COMMITROWEDITDATAFORMINSTANCEID] As System.Nullable(Of System.Guid)
        
        
        Public Property [DEFAULTTEMPLATE] As System.Nullable(Of System.Boolean)
        
#End Region

#Region "Overrides"

        ''' <summary>
        ''' Always returns the form's SpecId, whatever record is loaded, so every instance targets
        ''' the same form definition.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return BatchTemplateEditForm.SpecId
            End Get
        End Property
        
        ''' <summary>
        ''' Builds a fresh item on each call from the current properties. Changes made to properties
        ''' afterwards do not reach an item already returned.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

#End Region

#Region "Private Methods"
				
        ''' <summary>
        ''' Copies every field present in dfi onto its matching property. Missing fields leave their
        ''' property as it was, so calling this on an object that already holds values merges rather
        ''' than resets. Each permission list present in dfi is rebuilt from scratch.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
                
            Dim fieldValueObj As Object = Nothing
            Dim fieldValue As DataFormFieldValue = Nothing
            Dim tempStringValue As String = Nothing
        
            tempStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("NAME", tempStringValue)) Then
            
                Me.[NAME] = tempStringValue
                
            End If
        
            tempStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempStringValue)) Then
            
                Me.[DESCRIPTION] = tempStringValue
                
            End If
        
            Dim tempGuid As Guid
            
            ' Guid lookups start from Guid.Empty and Boolean lookups from False (Nothing), so one
            ' field's result never leaks into the next. The property is assigned only when the
            ' lookup returns True.
            tempGuid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWID", tempGuid)) Then
            
                Me.[BATCHWORKFLOWID] = tempGuid
                
            End If
        
            tempGuid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("NUMBERINGSCHEMEID", tempGuid)) Then
            
                Me.[NUMBERINGSCHEMEID] = tempGuid
                
            End If
        
            Dim tempBooleanValue As Boolean
            
            ' Assigning Nothing to a Boolean sets it to False, which only resets the scratch
            ' value. An absent field still leaves the nullable property as it was.
            tempBooleanValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("AUTOSAVEONROWCHANGE", tempBooleanValue)) Then
            
                Me.[AUTOSAVEONROWCHANGE] = tempBooleanValue
                
            End If
        
            tempBooleanValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("CREATEEXCEPTIONBATCH", tempBooleanValue)) Then
            
                Me.[CREATEEXCEPTIONBATCH] = tempBooleanValue
                
            End If
        
            tempBooleanValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("PURGEBATCH", tempBooleanValue)) Then
            
                Me.[PURGEBATCH] = tempBooleanValue
                
            End If
        
            tempBooleanValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("CHECKFORDUPLICATERECORDS", tempBooleanValue)) Then
            
                Me.[CHECKFORDUPLICATERECORDS] = tempBooleanValue
                
            End If
        
            tempBooleanValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS", tempBooleanValue)) Then
            
                Me.[BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS] = tempBooleanValue
                
            End If
        
            tempBooleanValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("VALIDATEBATCH", tempBooleanValue)) Then
            
                Me.[VALIDATEBATCH] = tempBooleanValue
                
            End If
        
            tempBooleanValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("CREATECONTROLREPORT", tempBooleanValue)) Then
            
                Me.[CREATECONTROLREPORT] = tempBooleanValue
                
            End If
        
            tempGuid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("BATCHTYPECATALOGID", tempGuid)) Then
            
                Me.[BATCHTYPECATALOGID] = tempGuid
                
            End If
        
            tempBooleanValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("IMPORTONLY", tempBooleanValue)) Then
            
                Me.[IMPORTONLY] = tempBooleanValue
                
            End If
        
            Dim tempByteValue As Byte
            
            tempByteValue = Nothing
            ' The code is read as a Byte and then cast, so a stored 1 becomes Batch_Entry_Only.
            If (dfi.TryGetValueForPropertyAssignment("TEMPLATEUSECODE", tempByteValue)) Then
            
                Me.[TEMPLATEUSECODE] = CType(tempByteValue, TEMPLATEUSECODEVALUES)
            
            End If
        
            tempStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("BATCHFIELDS", tempStringValue)) Then
            
                Me.[BATCHFIELDS] = tempStringValue
                
            End If
        
            fieldValueObj = Nothing
            fieldValue = Nothing
            
            ' The permission list arrives as a field whose value exposes an Items collection of
            ' nested DataFormItems.
            If (dfi.TryGetValue("TEMPLATEPERMISSIONS", fieldValue)) Then
            
                If (fieldValue IsNot Nothing) Then
                    
                    fieldValueObj = fieldValue.Value
                        
                    If (fieldValueObj IsNot Nothing AndAlso fieldValueObj IsNot DBNull.Value) Then
                    
                        ' Items is resolved at run time, because fieldValueObj is typed Object and
                        ' this file only sets Option Explicit.
                        fieldValueObj = fieldValueObj.Items
                        
                        ' A Nothing Items leaves TEMPLATEPERMISSIONS unchanged, while an empty
                        ' Items replaces it with an empty array.
                        If (fieldValueObj IsNot Nothing) Then
                            
                            Dim localList As New System.Collections.Generic.List(Of TEMPLATEPERMISSIONS_DATAITEM)
                            
                            ' Every element is cast to DataFormItem, so an element of any other
                            ' type fails the cast and stops the load.
                            For Each itemsDfi As DataFormItem In CType(fieldValueObj, System.Collections.IEnumerable)
                                
                                Dim listValue As New TEMPLATEPERMISSIONS_DATAITEM()
                                listValue.SetValues(itemsDfi)
                                localList.Add(listValue)
                                
                            Next
                            
                            ' Each row object is newly created, so rows loaded earlier are
                            ' replaced rather than updated in place.
                            fieldValueObj = localList.ToArray()
                                
                            Me.[TEMPLATEPERMISSIONS] = DirectCast(fieldValueObj, TEMPLATEPERMISSIONS_DATAITEM())
                            
                        End If
                        
                    End If
                        
                End If
                   
            End If
        
            fieldValueObj = Nothing
            fieldValue = Nothing
            
            ' Same steps as the template list, producing CUSTOMIZEPERMISSIONS_DATAITEM rows.
            If (dfi.TryGetValue("CUSTOMIZEPERMISSIONS", fieldValue)) Then
            
                If (fieldValue IsNot Nothing) Then
                    
                    fieldValueObj = fieldValue.Value
                        
                    If (fieldValueObj IsNot Nothing AndAlso fieldValueObj IsNot DBNull.Value) Then
                    
                        fieldValueObj = fieldValueObj.Items
                        
                        If (fieldValueObj IsNot Nothing) Then
                            
                            Dim localList As New System.Collections.Generic.List(Of CUSTOMIZEPERMISSIONS_DATAITEM)
                            
                            For Each itemsDfi As DataFormItem In CType(fieldValueObj, System.Collections.IEnumerable)
                                
                                Dim listValue As New CUSTOMIZEPERMISSIONS_DATAITEM()
                                listValue.SetValues(itemsDfi)
                                localList.Add(listValue)
                                
                            Next
                            
                            fieldValueObj = localList.ToArray()
                                
                            Me.[CUSTOMIZEPERMISSIONS] = DirectCast(fieldValueObj, CUSTOMIZEPERMISSIONS_DATAITEM())
                            
                        End If
                        
                    End If
                        
                End If
                   
            End If
        
            ' SITEID is loaded here, and it is the last field the save writes.
            tempGuid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("SITEID", tempGuid)) Then
            
                Me.[SITEID] = tempGuid
                
            End If
        
            tempGuid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDROWDATAFORMINSTANCEID", tempGuid)) Then
            
                Me.[ADDROWDATAFORMINSTANCEID] = tempGuid
                
            End If
        
            tempGuid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("EDITROWDATAFORMINSTANCEID", tempGuid)) Then
            
                Me.[EDITROWDATAFORMINSTANCEID] = tempGuid
                
            End If
        
            tempGuid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("COMMITROWADDDATAFORMINSTANCEID", tempGuid)) Then
            
                Me.[COMMITROWADDDATAFORMINSTANCEID] = tempGuid
                
            End If
        
            tempGuid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("COMMITROWEDITDATAFORMINSTANCEID", tempGuid)) Then
            
                Me.[COMMITROWEDITDATAFORMINSTANCEID] = tempGuid
                
            End If
        
            tempBooleanValue = Nothing
            ' DEFAULTTEMPLATE stays Nothing when absent, and it is not written back on save.
            If (dfi.TryGetValueForPropertyAssignment("DEFAULTTEMPLATE", tempBooleanValue)) Then
            
                Me.[DEFAULTTEMPLATE] = tempBooleanValue
                
            End If
        
        End Sub
        
        ''' <summary>
        ''' Builds a fresh item from the properties in a fixed order.
        ''' BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS, the four row data form instance IDs and
        ''' DEFAULTTEMPLATE are not written.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
        
            Dim dfi As New DataFormItem()
            
                    
            Dim propertyValueObj As Object = Nothing
            
            propertyValueObj = Me.[NAME]
            dfi.SetValueIfNotNull("NAME", propertyValueObj)
        
            propertyValueObj = Me.[DESCRIPTION]
            dfi.SetValueIfNotNull("DESCRIPTION", propertyValueObj)
        
            propertyValueObj = Me.[BATCHWORKFLOWID]
            dfi.SetValueIfNotNull("BATCHWORKFLOWID", propertyValueObj)
        
            propertyValueObj = Me.[NUMBERINGSCHEMEID]
            dfi.SetValueIfNotNull("NUMBERINGSCHEMEID", propertyValueObj)
        
            propertyValueObj = Me.[AUTOSAVEONROWCHANGE]
            dfi.SetValueIfNotNull("AUTOSAVEONROWCHANGE", propertyValueObj)
        
            propertyValueObj = Me.[CREATEEXCEPTIONBATCH]
            dfi.SetValueIfNotNull("CREATEEXCEPTIONBATCH", propertyValueObj)
        
            propertyValueObj = Me.[PURGEBATCH]
            dfi.SetValueIfNotNull("PURGEBATCH", propertyValueObj)
        
            propertyValueObj = Me.[CHECKFORDUPLICATERECORDS]
            dfi.SetValueIfNotNull("CHECKFORDUPLICATERECORDS", propertyValueObj)
        
            propertyValueObj = Me.[VALIDATEBATCH]
            dfi.SetValueIfNotNull("VALIDATEBATCH", propertyValueObj)
        
            propertyValueObj = Me.[CREATECONTROLREPORT]
            dfi.SetValueIfNotNull("CREATECONTROLREPORT", propertyValueObj)
        
            propertyValueObj = Me.[BATCHTYPECATALOGID]
            dfi.SetValueIfNotNull("BATCHTYPECATALOGID", propertyValueObj)
        
            propertyValueObj = Me.[IMPORTONLY]
            dfi.SetValueIfNotNull("IMPORTONLY", propertyValueObj)
        
            ' TEMPLATEUSECODE is a non-nullable enum, so it is always written, as
            ' Batch_Entry_And_Import (0) if it was never set.
            propertyValueObj = Me.[TEMPLATEUSECODE]
            dfi.SetValueIfNotNull("TEMPLATEUSECODE", propertyValueObj)
        
            propertyValueObj = Me.[BATCHFIELDS]
            dfi.SetValueIfNotNull("BATCHFIELDS", propertyValueObj)
                        
            ' The array of rows is turned element by element into an array of nested DataFormItems
            ' before it is stored.
            propertyValueObj = Me.[TEMPLATEPERMISSIONS]
            
            ' When the array is Nothing the conversion is skipped and Nothing is passed on below.
            ' An empty array becomes an empty DataFormItem array, so the list is still sent with
            ' no rows.
            If (propertyValueObj IsNot Nothing AndAlso propertyValueObj IsNot DBNull.Value) Then
            
                Dim localList As New System.Collections.Generic.List(Of DataFormItem)
                
                For Each listItem As TEMPLATEPERMISSIONS_DATAITEM In CType(propertyValueObj, System.Collections.IEnumerable)
                
                    ' A Nothing element in the array raises a NullReferenceException at this call.
                    Dim listItemDfi As DataFormItem = listItem.BuildDataFormItemForSave()
                    localList.Add(listItemDfi)
                
                Next
            
                propertyValueObj = localList.ToArray()
                
            End If
        
            ' The same variable holds either the converted DataFormItem array or Nothing, never
            ' the original row objects.
            dfi.SetValueIfNotNull("TEMPLATEPERMISSIONS", propertyValueObj)
                        
            ' Converted the same way as the template list, one nested item per
            ' customize-permission row.
            propertyValueObj = Me.[CUSTOMIZEPERMISSIONS]
            
            If (propertyValueObj IsNot Nothing AndAlso propertyValueObj IsNot DBNull.Value) Then
            
                Dim localList As New System.Collections.Generic.List(Of DataFormItem)
                
                For Each listItem As CUSTOMIZEPERMISSIONS_DATAITEM In CType(propertyValueObj, System.Collections.IEnumerable)
                
                    Dim listItemDfi As DataFormItem = listItem.BuildDataFormItemForSave()
                    localList.Add(listItemDfi)
                
                Next
            
                propertyValueObj = localList.ToArray()
                
            End If
        
            ' As above, this receives either the converted array or Nothing.
            dfi.SetValueIfNotNull("CUSTOMIZEPERMISSIONS", propertyValueObj)
                        
            propertyValueObj = Me.[SITEID]
            dfi.SetValueIfNotNull("SITEID", propertyValueObj)
        
            ' The returned item holds only the fields written above; loaded-only fields are not
            ' carried over from the item SetValues read.
            Return dfi
        
        End Function
        
        ''' <summary>
        ''' Refills this object from an item by running SetValues directly. Values already held are
        ''' not cleared first, so fields absent from the new item keep their old values.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
        
#End Region

    End Class

End Namespace
