''' <summary>
''' Checks a table definition's fields, indexes and triggers, throwing an Exception on the first
''' rule it finds broken. A first pass over the fields rejects names reserved for system columns. A
''' second pass applies type-specific rules by testing each field's runtime type. Then single-field
''' indexes are checked against CanBeIndexed, and each trigger's SQL must contain the trigger's
''' name. The enableAuditTrail flag decides whether audit column names and RowVersionFields are
''' allowed, and each section runs only when its array is not Nothing.
''' </summary>
Friend Module TSCommon

    Friend Sub Validate(ByVal fields() As FieldBaseType, ByVal indexTypes() As IndexType, ByVal tableTriggers() As Trigger, ByVal tableName As String)
        ' Callers that omit the flag get the stricter, audit-enabled rules.
        Validate(fields, indexTypes, tableTriggers, tableName, True)
    End Sub

    Friend Sub Validate(ByVal fields() As FieldBaseType, ByVal indexTypes() As IndexType, ByVal tableTriggers() As Trigger, ByVal tableName As String, ByVal enableAuditTrail As Boolean)
        Dim fieldName As String
        Dim invalidFieldNameFormat As String = "Invalid field name - '{0}' is reserved for system use."
        If Not (fields Is Nothing) Then
            'On this first loop through the fields, we look for all the field types where
            'the type implicitly defines a single field in the TABLE (ID fields, timestamp fields, etc).
            'So, if we have a timestamp field, for example, we can't have a field named TSLONG
            'because that would try to create two fields in the table named TSLONG.
            For Each field As FieldBaseType In fields
                fieldName = field.GetName
                Select Case fieldName
                    ' These four names are refused whatever the audit setting.
                    Case "ID", "CUSTOMIDENTIFIER", "LOOKUPID", "RACSID"
                        Throw New Exception(String.Format(invalidFieldNameFormat, fieldName))
                    ' Audit columns are reserved only while the audit trail is on. With
                    ' enableAuditTrail False, a field named TS or DATEADDED is accepted.
                    Case "DATEADDED", "DATECHANGED", "ADDEDBYID", "CHANGEDBYID", "TS", "TSLONG"
                        If enableAuditTrail Then
                            Throw New Exception(String.Format(invalidFieldNameFormat, fieldName))
                        End If
                    Case "AUDITID", "AUDITRECORDID", "AUDITKEY", "AUDITCHANGEAGENTID", "AUDITDATE", "AUDITTYPECODE", "AUDITTYPE"
                        If enableAuditTrail Then
                            Throw New Exception(String.Format(invalidFieldNameFormat, fieldName))
                        End If
                    ' SEQUENCE is allowed only on a SequenceField, whatever the audit setting.
                    Case "SEQUENCE"
                        If field.DBFieldType <> TableSpecFieldType.SequenceField Then
                            Throw New Exception("Only SequenceFields can be named 'SEQUENCE'")
                        End If
                End Select
            Next
            Dim enumField As EnumFieldType
            Dim relatedField As FieldBaseType


            Dim decimalField As DecimalFieldType
            Dim numberField As NumberFieldType
            Dim nonIdentityIntegerField As FieldBaseType
            Dim scale As Integer
            Dim precision As Integer
            Dim possibleIdentityField As NumberFieldType
            For Each field As FieldBaseType In fields
                If TypeOf field Is EnumFieldType Then
                    enumField = DirectCast(field, EnumFieldType)
                    ' Drops the last four characters of the enum field's name, so STATUSCODE gives
                    ' STATUS, and the inner loop then rejects any field named STATUS. The enum
                    ' field itself can never match, because its own name is four characters
                    ' longer.
                    fieldName = Left(enumField.GetName, Len(enumField.GetName) - 4)
                    'If this is an EnumField, the name must end in "CODE", and we'll
                    'get the associated name by removing the code from the end.
                    'Now we loop through the fields again looking for anything whose name
                    'matches the enumField's "translation" code field.  If we find one,
                    'we have a conflict.
                    For Each relatedField In fields
                        If relatedField.GetName = fieldName Then
                            Throw New Exception("Field '" & enumField.GetName & "' is incorrectly named.  Name conflicts with the translation field name of the '" & fieldName & "CODE' field.")
                        End If
                    Next
                ElseIf TypeOf field Is DecimalFieldType Then
                    decimalField = DirectCast(field, DecimalFieldType)
                    precision = decimalField.Precision
                    scale = decimalField.Scale
                    ' Equal values are allowed. Precision 5 with scale 6 throws, while precision 5
                    ' with scale 5 passes.
                    If scale > precision Then
                        Throw New Exception("The scale (" & scale.ToString & ") for DecimalField '" & field.GetName & "' cannot exceed the precision (" & precision.ToString & ".")
                    End If
                ElseIf TypeOf field Is ForeignKeyFieldType Then
                    'Check if Required is set as well as OnDelete = SetToNull
                    Dim foreignKey As ForeignKeyFieldType = DirectCast(field, ForeignKeyFieldType)
                    ' A required key cannot also be set to null when its parent row is deleted, so
                    ' this pair of settings is refused.
                    If foreignKey.Required AndAlso foreignKey.OnDelete = OnDeleteEnumType.SetToNull Then
                        Throw New Exception(String.Format("ForeignKeyField '{0}' specified mutually exclusive settings: Required=true and OnDelete=SetToNull.", field.GetName))
                    End If
                ElseIf TypeOf field Is NumberFieldType Then
                    fieldName = field.GetName
                    numberField = DirectCast(field, NumberFieldType)
                    If Not (numberField.Identity Is Nothing) Then
                        ' An identity field must keep DefaultValue 0 and must be int or bigint.
                        ' Only after both hold does the code scan for a second identity field.
                        If numberField.DefaultValue <> 0 Then
                            Throw New Exception(String.Format("Invalid field definition for '{0}'. Default values are not allowed for identity fields.", fieldName))
                        ElseIf numberField.Type = NumericEnumType.int OrElse numberField.Type = NumericEnumType.bigint Then
                            ' Rescans all fields and skips the current one by name. With identity
                            ' fields A and B, processing A finds B and throws an error naming
                            ' both.
                            For Each nonIdentityIntegerField In fields
                                If TypeOf nonIdentityIntegerField Is NumberFieldType Then
                                    possibleIdentityField = DirectCast(nonIdentityIntegerField, NumberFieldType)
                                    If Not (possibleIdentityField.Identity Is Nothing) AndAlso Not (nonIdentityIntegerField.GetName = fieldName) Then
                                        Throw New Exception(String.Format("Only one identity field can be specified for a table.  Found identity fields '{0}' and '{1}'.", fieldName, nonIdentityIntegerField.GetName))
                                    End If
                                End If
                            Next
                        Else
                            Throw New Exception(String.Format("Invalid field definition for '{0}'. Identity fields are only valid for int and bigint data types.", fieldName))
                        End If
                    End If
                ElseIf TypeOf field Is RowVersionFieldType Then
                    ' RowVersionFields are refused while the audit trail is on.
                    If enableAuditTrail Then
                        Throw New Exception(String.Format("Invalid field definition for '{0}'.  RowVersionFields are only allowed if 'EnableAudit' is set to 'False'.", field.GetName))
                    End If
                End If
            Next
        End If

        If Not (indexTypes Is Nothing) Then
            Dim tableField As FieldBaseType
            For Each index As IndexType In indexTypes
                ' Only single-field indexes are checked, and multi-field indexes pass through
                ' without examination.
                If index.IndexFields.Length = 1 Then
                    For Each tableField In fields
                        ' Names are compared ignoring case through ToUpper. The first matching
                        ' field decides the outcome, either throwing or ending the search.
                        If tableField.GetName.ToUpper = index.IndexFields(0).Name.ToUpper Then
                            If Not tableField.CanBeIndexed Then
                                Throw New Exception("Field '" & tableField.GetName() & "' should not be indexed.")
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
            Next
        End If
        If Not (tableTriggers Is Nothing) Then
            Dim trig As Trigger
            For Each trig In tableTriggers
                ' InStr returns 0 when the trigger name does not appear in its SQL. Like the spec
                ' classes, this is a plain text search, not SQL parsing.
                If InStr(trig.CreateTriggerSQL, trig.Name) = 0 Then
                    Throw New Exception("The trigger name " + trig.Name + " is not found in the CreateTriggerSQL definition")
                End If
            Next
        End If
    End Sub

End Module
