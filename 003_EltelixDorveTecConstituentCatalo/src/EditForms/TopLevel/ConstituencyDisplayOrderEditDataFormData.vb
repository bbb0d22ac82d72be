' Holds an ordered list of constituency rows, each with ID, description, sequence and system flag,
' and converts it to and from the DataFormItem the web API loads and saves. SetValues turns each
' nested item of the CONSTITUENCIES value into a CONSTITUENCIES_DATAITEM. BuildDataFormItemForSave
' turns each row back into a DataFormItem in array order. The nested class reads four fields but
' writes three; DESCRIPTION is loaded but not included when a row is saved. DataFormInstanceID
' ties instances to the spec ID of ConstituencyDisplayOrderEditDataForm, the class that loads this
' data.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.TopLevel
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituencyDisplayOrderEditDataFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' A public array field that stays Nothing until a load finds CONSTITUENCIES; its element
        ''' order becomes the row order on save.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2211:NonConstantFieldsShouldNotBeVisible")>
        Public CONSTITUENCIES() As CONSTITUENCIES_DATAITEM

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)
            ' The request must not be Nothing, as its RecordID goes to the base; a missing reply
            ' item leaves CONSTITUENCIES Nothing.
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
            ' Goes to the base's string overload; the DataFormItem overload below is the one that
            ' calls SetValues.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return ConstituencyDisplayOrderEditDataForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(dfi As DataFormItem)
            Dim t As Object = Nothing
            Dim dff As DataFormFieldValue = Nothing

            t = Nothing
            dff = Nothing
            ' The value is read late-bound through Object; Nothing, DBNull or no Items leaves
            ' CONSTITUENCIES as it was.
            If dfi.TryGetValue("CONSTITUENCIES", dff) AndAlso dff IsNot Nothing Then
                t = dff.Value
                If t IsNot Nothing AndAlso t IsNot DBNull.Value Then
                    t = t.Items
                    If t IsNot Nothing Then
                        Dim list As New List(Of CONSTITUENCIES_DATAITEM)
                        ' Rows stay in source order: four items give four rows, and zero items
                        ' give an empty array rather than Nothing.
                        For Each item As DataFormItem In t
                            Dim instance = New CONSTITUENCIES_DATAITEM()
                            instance.SetValues(item)
                            list.Add(instance)
                        Next
                        t = list.ToArray()
                        Me.CONSTITUENCIES = t
                    End If
                End If
            End If
        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim t As Object = Nothing
            t = Me.CONSTITUENCIES
            ' Nothing is passed on as Nothing; otherwise each element, which must not be Nothing,
            ' is rebuilt in the same order.
            If t IsNot Nothing AndAlso t IsNot DBNull.Value Then
                Dim list As New List(Of DataFormItem)
                For Each instance As CONSTITUENCIES_DATAITEM In t
                    Dim item As DataFormItem = instance.BuildDataFormItemForSave()
                    list.Add(item)
                Next
                t = list.ToArray()
            End If
            dfi.SetValueIfNotNull("CONSTITUENCIES", t)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' One row of CONSTITUENCIES; each field is set only when the source item holds it, so
        ''' absent fields stay Nothing on a new row.
        ''' </summary>
        <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
        Public NotInheritable Class CONSTITUENCIES_DATAITEM
            Public Property ID As Nullable(Of Guid)
            Public Property DESCRIPTION As String
            Public Property SEQUENCE As Nullable(Of Integer)
            Public Property ISSYSTEM As Nullable(Of Boolean)

            Friend Sub SetValues(dfi As DataFormItem)
                Dim t As Object = Nothing
                Dim dff As DataFormFieldValue = Nothing

                Dim value As String = Nothing
                Dim value2 As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", value2) Then
                    Me.ID = value2
                End If

                value = Nothing
                If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", value) Then
                    Me.DESCRIPTION = value
                End If

                t = Nothing
                dff = Nothing
                If dfi.TryGetValue("SEQUENCE", dff) AndAlso dff IsNot Nothing Then
                    t = dff.Value
                    If t IsNot Nothing AndAlso t IsNot DBNull.Value Then
                        ' Text goes through DataListStringValueToInt, and other boxed values are
                        ' converted at run time on assignment; for example "2" takes the first
                        ' path and a boxed Integer 2 the second.
                        If TypeOf (t) Is String Then
                            Me.SEQUENCE = DataListUtility.DataListStringValueToInt(t)
                        Else
                            Me.SEQUENCE = t
                        End If
                    End If
                End If

                Dim value3 As Boolean = False
                If dfi.TryGetValueForPropertyAssignment("ISSYSTEM", value3) Then
                    Me.ISSYSTEM = value3
                End If

            End Sub

            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As New DataFormItem
                Dim t As Object = Nothing
                ' Only ID, SEQUENCE and ISSYSTEM are written; DESCRIPTION is not part of the saved
                ' row.
                t = Me.ID
                dfi.SetValueIfNotNull("ID", t)

                t = Me.SEQUENCE
                dfi.SetValueIfNotNull("SEQUENCE", t)

                t = Me.ISSYSTEM
                dfi.SetValueIfNotNull("ISSYSTEM", t)

                Return dfi
            End Function

        End Class

    End Class
End Namespace
