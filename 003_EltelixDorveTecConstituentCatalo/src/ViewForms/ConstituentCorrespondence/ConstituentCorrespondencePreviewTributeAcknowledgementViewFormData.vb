' Holds the read-only fields of a tribute acknowledgement preview and fills them from a
' DataFormItem returned by a data form load. The constructors that receive data lead into
' SetValues. SetValues copies each scalar field and builds the RESPONSES array row by row through
' RESPONSES_DATAITEM.SetValues. DataFormInstanceID ties this object to the spec ID of
' ConstituentCorrespondencePreviewTributeAcknowledgementViewForm, so the two classes must stay
' paired.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.ConstituentCorrespondence

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentCorrespondencePreviewTributeAcknowledgementViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData

        Public Property DATESENT As Date?
        Public Property CORRESPONDENCETYPE As String
        Public Property DETAILS As String
        Public Property CATEGORY As String
        Public Property ADDEDBY As String
        Public Property COMMENT As String

        ''' <summary>
        ''' This is a public field rather than a property. It remains Nothing if the item has no
        ''' usable RESPONSES value. It becomes an empty array if the collection is present but holds
        ''' no rows.
        ''' </summary>
        Public RESPONSES() As RESPONSES_DATAITEM

        Public Property SITE As String

        Public Sub New()

        End Sub

        ''' <summary>
        ''' A null reply, or a reply whose DataFormItem is null, leaves all properties at their
        ''' defaults.
        ''' </summary>
        Public Sub New(reply As DataFormLoadReply)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Passes the raw XML to the String overload of SetValuesFromDataFormItem rather than to
        ''' the DataFormItem override below.
        ''' </summary>
        Public Sub New(dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return ConstituentCorrespondencePreviewTributeAcknowledgementViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Shadows hides the base SetValues for calls through this type. Every property changes
        ''' only when its lookup succeeds, so fields that are absent keep their earlier values.
        ''' </summary>
        Friend Shadows Sub SetValues(dfi As DataFormItem)

            Dim dateValue As Date? = Nothing
            Dim value As Object = Nothing
            Dim fieldValue As DataFormFieldValue = Nothing

            Dim strValue As String = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATESENT", dateValue) Then
                Me.DATESENT = dateValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCETYPE", strValue) Then
                Me.CORRESPONDENCETYPE = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DETAILS", strValue) Then
                Me.DETAILS = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CATEGORY", strValue) Then
                Me.CATEGORY = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDEDBY", strValue) Then
                Me.ADDEDBY = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENT", strValue) Then
                Me.COMMENT = strValue
            End If

            value = Nothing
            fieldValue = Nothing
            ' The collection is used only when the field exists and its value is neither Nothing
            ' nor DBNull. Without Option Strict in this file, Items is late-bound and resolved at
            ' run time.
            If dfi.TryGetValue("RESPONSES", fieldValue) AndAlso fieldValue IsNot Nothing Then
                value = fieldValue.Value
                If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                    value = CType(value, Object).Items
                    If value IsNot Nothing Then
                        Dim data As List(Of ConstituentCorrespondencePreviewTributeAcknowledgementViewFormData.RESPONSES_DATAITEM) = New List(Of ConstituentCorrespondencePreviewTributeAcknowledgementViewFormData.RESPONSES_DATAITEM)()
                        ' Every element is handled as a DataFormItem, and order is preserved. For
                        ' example, three nested items yield a three-element array in the same
                        ' order.
                        For Each item As DataFormItem In CType(value, IEnumerable)
                            Dim dataItem As New RESPONSES_DATAITEM
                            dataItem.SetValues(item)
                            data.Add(dataItem)
                        Next
                        value = data.ToArray()
                        Me.RESPONSES = CType(value, ConstituentCorrespondencePreviewTributeAcknowledgementViewFormData.RESPONSES_DATAITEM())
                    End If
                End If
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SITE", strValue) Then
                Me.SITE = strValue
            End If

        End Sub

        ''' <summary>
        ''' Routes the base class's DataFormItem entry point to the shadowing SetValues, so every
        ''' load path shares one mapping.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' One RESPONSES row. SetValues fills it when loading, and BuildDataFormItemForSave turns
        ''' it back into a DataFormItem.
        ''' </summary>
        Public NotInheritable Class RESPONSES_DATAITEM

            ''' <summary>
            ''' The brackets allow the Date keyword to be used as the name that matches the DATE
            ''' field.
            ''' </summary>
            Public Property [DATE] As Date?
            Public Property RESPONSECATEGORY As String
            Public Property RESPONSEID As String

            Friend Sub SetValues(dfi As DataFormItem)

                Dim dateValue As Date? = Nothing
                Dim fieldValue As DataFormFieldValue = Nothing

                Dim objValue As Object = Nothing
                If dfi.TryGetValueForPropertyAssignment("DATE", dateValue) Then
                    Me.DATE = dateValue
                End If
                objValue = Nothing
                fieldValue = Nothing
                ' A missing field, Nothing or DBNull leaves RESPONSECATEGORY as it was. Otherwise
                ' CType converts the value to String under Visual Basic's run-time conversion
                ' rules.
                If dfi.TryGetValue("RESPONSECATEGORY", fieldValue) AndAlso fieldValue IsNot Nothing Then
                    objValue = fieldValue.Value
                    If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
                        If TypeOf objValue Is String Then
                            Me.RESPONSECATEGORY = CType(objValue, String)
                        Else
                            Me.RESPONSECATEGORY = CType(objValue, String)
                        End If
                    End If
                End If
                objValue = Nothing
                fieldValue = Nothing
                ' RESPONSEID uses the same rules: it is skipped on a missing field, Nothing or
                ' DBNull, and converted with CType otherwise.
                If dfi.TryGetValue("RESPONSEID", fieldValue) AndAlso fieldValue IsNot Nothing Then
                    objValue = fieldValue.Value
                    If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
                        If TypeOf objValue Is String Then
                            Me.RESPONSEID = CType(objValue, String)
                        Else
                            Me.RESPONSEID = CType(objValue, String)
                        End If
                    End If
                End If

            End Sub

            ''' <summary>
            ''' Writes the three properties under the same field names SetValues reads, boxing each
            ''' into an Object before passing it to SetValueIfNotNull.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem

                Dim dfi As DataFormItem = New DataFormItem()

                Dim value As Object = Nothing
                value = Me.[DATE]
                dfi.SetValueIfNotNull("DATE", value)
                value = Me.RESPONSECATEGORY
                dfi.SetValueIfNotNull("RESPONSECATEGORY", value)
                value = Me.RESPONSEID
                dfi.SetValueIfNotNull("RESPONSEID", value)

                Return dfi

            End Function
        End Class

    End Class

End Namespace
