' Holds one form's ID and its list of response rows, and converts them to and from the
' DataFormItem that the web API loads and saves. Loading runs through SetValues, which copies ID
' and builds one RESPONSES_DATAITEM per nested item. Saving runs through BuildDataFormItemForSave,
' which turns each row back into a DataFormItem. Both methods hand the per-row work to the nested
' class. DataFormInstanceID ties every instance to the spec ID that ResponseOrderForm keeps.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ResponseCategory

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ResponseOrderFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        Public Property ID As Nullable(Of Guid)

        ''' <summary>
        ''' A public array field rather than a property; it stays Nothing until a load finds a
        ''' RESPONSES value, and its element order is the order in which rows are written on save.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2211:NonConstantFieldsShouldNotBeVisible")>
        Public RESPONSES() As RESPONSES_DATAITEM

        Public Sub New()
            ' Passes Nothing to the base as the record ID, for a form built in code rather than
            ' loaded.
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' The record ID comes from the request, so request must not be Nothing; a missing reply or
        ''' reply item leaves every property unset.
        ''' </summary>
        Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(dfi As DataFormItem)
            If dfi IsNot Nothing Then
                Me.SetValues(dfi)
            End If
        End Sub

        Public Sub New(dataFormItemXml As String)
            ' Goes to the base's string overload; the DataFormItem overload is the one overridden
            ' below to call SetValues.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return ResponseOrderForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(dfi As DataFormItem)
            Dim t As Object = Nothing
            Dim dff As DataFormFieldValue = Nothing

            Dim value As Guid = Guid.Empty
            ' ID changes only when the lookup succeeds, so a missing field keeps the ID the
            ' instance already had.
            If dfi.TryGetValueForPropertyAssignment("ID", value) Then
                Me.ID = value
            End If

            t = Nothing
            dff = Nothing
            ' The value is read late-bound through Object and its Items are enumerated as
            ' DataFormItem rows; Nothing, DBNull or no Items leaves RESPONSES untouched.
            If dfi.TryGetValue("RESPONSES", dff) AndAlso dff IsNot Nothing Then
                t = dff.Value
                If t IsNot Nothing AndAlso t IsNot DBNull.Value Then
                    t = t.Items
                    If t IsNot Nothing Then
                        Dim list As New List(Of RESPONSES_DATAITEM)
                        ' Rows stay in source order: three items give a three-element array, and
                        ' zero items give an empty array rather than Nothing.
                        For Each item As DataFormItem In t
                            Dim instance = New RESPONSES_DATAITEM()
                            instance.SetValues(item)
                            list.Add(instance)
                        Next
                        t = list.ToArray()
                        Me.RESPONSES = t
                    End If
                End If
            End If
        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim t As Object = Nothing
            t = Me.ID
            dfi.SetValueIfNotNull("ID", t)

            t = Me.RESPONSES
            ' Nothing is passed on as Nothing; otherwise each element, which must not be Nothing,
            ' is rebuilt in the same order.
            If t IsNot Nothing AndAlso t IsNot DBNull.Value Then
                Dim list As New List(Of DataFormItem)
                For Each instance As RESPONSES_DATAITEM In t
                    Dim item As DataFormItem = instance.BuildDataFormItemForSave()
                    list.Add(item)
                Next
                t = list.ToArray()
            End If
            dfi.SetValueIfNotNull("RESPONSES", t)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' One response row whose load and save use the same three names, ID, RESPONSE and
        ''' SEQUENCE, so a row survives a round trip.
        ''' </summary>
        <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
        Public NotInheritable Class RESPONSES_DATAITEM
            Public Property ID As Nullable(Of Guid)
            Public Property RESPONSE As String
            Public Property SEQUENCE As Nullable(Of Integer)

            Friend Sub SetValues(dfi As DataFormItem)
                Dim t As Object = Nothing
                Dim dff As DataFormFieldValue = Nothing

                Dim value As String = Nothing
                Dim value2 As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", value2) Then
                    Me.ID = value2
                End If

                value = Nothing
                If dfi.TryGetValueForPropertyAssignment("RESPONSE", value) Then
                    Me.RESPONSE = value
                End If

                t = Nothing
                dff = Nothing
                If dfi.TryGetValue("SEQUENCE", dff) AndAlso dff IsNot Nothing Then
                    t = dff.Value
                    If t IsNot Nothing AndAlso t IsNot DBNull.Value Then
                        ' Text goes through DataListStringValueToInt, and other boxed values are
                        ' converted at run time on assignment; for example "3" takes the first
                        ' path and a boxed Integer 3 the second.
                        If TypeOf (t) Is String Then
                            Me.SEQUENCE = DataListUtility.DataListStringValueToInt(t)
                        Else
                            Me.SEQUENCE = t
                        End If
                    End If
                End If
            End Sub

            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As New DataFormItem
                Dim t As Object = Nothing
                t = Me.ID
                dfi.SetValueIfNotNull("ID", t)

                t = Me.RESPONSE
                dfi.SetValueIfNotNull("RESPONSE", t)

                t = Me.SEQUENCE
                dfi.SetValueIfNotNull("SEQUENCE", t)

                Return dfi
            End Function

        End Class

    End Class
End Namespace
