' Holds the read-only fields of a planned gift acknowledgement preview and fills them from a
' DataFormItem returned by a data form load. Each constructor that receives data leads into
' SetValues. SetValues copies the scalar fields one at a time and builds the RESPONSES array from
' the nested collection, with RESPONSES_DATAITEM.SetValues filling each row. DataFormInstanceID
' returns the spec ID of the matching view form class, so the two classes have to stay paired.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.ConstituentCorrespondence

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentCorrespondencePreviewPlannedGiftAcknowledgementViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData

        Public Property DATESENT As Date?
        Public Property CORRESPONDENCETYPE As String
        Public Property DETAILS As String
        Public Property CATEGORY As String
        Public Property ADDEDBY As String
        Public Property COMMENT As String

        ''' <summary>
        ''' RESPONSES is a public field, not a property. It stays Nothing when the loaded item has
        ''' no usable RESPONSES value. It becomes an empty array when the collection exists but
        ''' holds no rows.
        ''' </summary>
        Public RESPONSES() As RESPONSES_DATAITEM

        Public Property SITE As String

        Public Sub New()

        End Sub

        ''' <summary>
        ''' A null reply, or a reply without a DataFormItem, leaves every property at its default
        ''' instead of failing.
        ''' </summary>
        Public Sub New(reply As DataFormLoadReply)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Passes the raw XML to the String overload of SetValuesFromDataFormItem, which is not the
        ''' DataFormItem override below.
        ''' </summary>
        Public Sub New(dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return ConstituentCorrespondencePreviewPlannedGiftAcknowledgementViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Shadows hides the base SetValues, so calls through this type use this field mapping. A
        ''' property is assigned only when its lookup reports success, so a missing field keeps
        ''' whatever value the property already had.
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
            ' RESPONSES needs a found field and a value that is neither Nothing nor DBNull. Items
            ' is then read through late binding, which this file allows because it sets Option
            ' Explicit but not Option Strict, so the member is resolved at run time.
            If dfi.TryGetValue("RESPONSES", fieldValue) AndAlso fieldValue IsNot Nothing Then
                value = fieldValue.Value
                If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                    value = CType(value, Object).Items
                    If value IsNot Nothing Then
                        Dim data As List(Of ConstituentCorrespondencePreviewPlannedGiftAcknowledgementViewFormData.RESPONSES_DATAITEM) = New List(Of ConstituentCorrespondencePreviewPlannedGiftAcknowledgementViewFormData.RESPONSES_DATAITEM)()
                        ' Each element is treated as a DataFormItem, and rows keep their source
                        ' order. For example, two nested items produce a two-element array with
                        ' the first item at index 0.
                        For Each item As DataFormItem In CType(value, IEnumerable)
                            Dim dataItem As New RESPONSES_DATAITEM
                            dataItem.SetValues(item)
                            data.Add(dataItem)
                        Next
                        value = data.ToArray()
                        Me.RESPONSES = CType(value, ConstituentCorrespondencePreviewPlannedGiftAcknowledgementViewFormData.RESPONSES_DATAITEM())
                    End If
                End If
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SITE", strValue) Then
                Me.SITE = strValue
            End If

        End Sub

        ''' <summary>
        ''' Sends the base class's DataFormItem entry point into the shadowing SetValues, so both
        ''' load paths apply the same mapping.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' One row of the RESPONSES collection. SetValues fills it on load, and
        ''' BuildDataFormItemForSave turns it back into a DataFormItem.
        ''' </summary>
        Public NotInheritable Class RESPONSES_DATAITEM

            ''' <summary>
            ''' The brackets let the Date keyword serve as the property name that matches the DATE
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
                ' Nothing or DBNull leaves RESPONSECATEGORY unchanged. Any other value goes
                ' through CType to String, so a value that is not a string is converted by Visual
                ' Basic's run-time conversion rules.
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
                ' RESPONSEID follows the same rules as RESPONSECATEGORY: it is skipped on a
                ' missing field, Nothing or DBNull, and converted with CType otherwise.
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
            ''' Writes the three properties back under the same field names that SetValues reads.
            ''' Each one is boxed into an Object before it goes to SetValueIfNotNull.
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
