#Region "Option Strict / Explicit"
    Option Strict Off
    Option Explicit On
#End Region

#Region "Imports statements"
    Imports Eltelix.DorveTec.WebAPI
    Imports Eltelix.DorveTec.WebAPI.ServiceProxy
    Imports Eltelix.DorveTec.XmlTypes.DataForms
    Imports System.Collections.Generic
#End Region

Namespace EditForms.Constituent

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class MatchingGiftConditionOrderEditFormData
        Inherits EditFormData
        ' -- DesignerID c7ea1a0c-8a51-4492-8d73-eaa05eb36ea2

        ' -- Constructors
        Public Sub New()
            MyBase.New()
        End Sub

        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Return
            SetValues(reply.DataFormItem)
        End Sub

        Public Sub New(ByVal dfi As DataFormItem)
            If dfi Is Nothing Then Return
            SetValues(dfi)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ' -- Properties
        Public Property ID() As Nullable(Of Guid)
        Public MATCHINGGIFTCONDITIONS() As MATCHINGGIFTCONDITIONS_DATAITEM

        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return MatchingGiftConditionOrderEditForm.SpecId
            End Get
        End Property

        Public NotInheritable Class MATCHINGGIFTCONDITIONS_DATAITEM
            Public Property ID() As Nullable(Of Guid)
            Public Property TYPE() As String
            Public Property SEQUENCE() As Nullable(Of Long)

            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim value As Object = Nothing
                Dim valueAsDataFormFieldValue As DataFormFieldValue = Nothing

                Dim tID As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", tID) Then ID = tID

                Dim tTYPE As String = Nothing
                If dfi.TryGetValueForPropertyAssignment("TYPE", tTYPE) Then TYPE = tTYPE

                value = Nothing
                valueAsDataFormFieldValue = Nothing
                If dfi.TryGetValue("SEQUENCE", valueAsDataFormFieldValue) Then
                    If valueAsDataFormFieldValue IsNot Nothing Then
                        value = valueAsDataFormFieldValue.Value
                        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                            Dim stringValue As String = (TryCast(value, String))
                            If stringValue IsNot Nothing Then
                                SEQUENCE = DataListUtility.DataListStringValueToLong(stringValue)
                            Else
                                SEQUENCE = DirectCast(value, Nullable(Of Long))
                            End If
                        End If
                    End If
                End If

            End Sub

            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim item As New DataFormItem
                Dim value_Object As Object = Nothing
                value_Object = Me.ID
                item.SetValueIfNotNull("ID", value_Object)
                value_Object = Me.SEQUENCE
                item.SetValueIfNotNull("SEQUENCE", value_Object)
                Return item
            End Function

        End Class

        ' -- Methods            
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim value As Object = Nothing
            Dim valueAsDataFormFieldValue As DataFormFieldValue = Nothing

            Dim tID As Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", tID) Then ID = tID

            value = Nothing
            valueAsDataFormFieldValue = Nothing
            If dfi.TryGetValue("MATCHINGGIFTCONDITIONS", valueAsDataFormFieldValue) Then
                If valueAsDataFormFieldValue IsNot Nothing Then
                    value = valueAsDataFormFieldValue.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim items As New List(Of MATCHINGGIFTCONDITIONS_DATAITEM)
                            Dim item As MATCHINGGIFTCONDITIONS_DATAITEM
                            Dim itemDataFormItem As DataFormItem
                            For Each itemDataFormItem In DirectCast(value, IEnumerable)
                                item = New MATCHINGGIFTCONDITIONS_DATAITEM
                                item.SetValues(itemDataFormItem)
                                items.Add(item)
                            Next
                            value = items.ToArray
                            MATCHINGGIFTCONDITIONS = DirectCast(value, MATCHINGGIFTCONDITIONS_DATAITEM())
                        End If
                    End If
                End If
            End If

        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim item As New DataFormItem
            Dim value_Object As Object = Nothing
            value_Object = Me.ID
            item.SetValueIfNotNull("ID", value_Object)
            value_Object = Me.MATCHINGGIFTCONDITIONS
            If value_Object IsNot Nothing AndAlso value_Object IsNot DBNull.Value Then
                Dim itemList As List(Of DataFormItem) = New List(Of DataFormItem)
                Dim dataItem As MATCHINGGIFTCONDITIONS_DATAITEM
                Dim fieldValueList As DataFormItem
                For Each dataItem In DirectCast(value_Object, IEnumerable)
                    fieldValueList = dataItem.BuildDataFormItemForSave
                    itemList.Add(fieldValueList)
                Next
                value_Object = itemList.ToArray
            End If
            item.SetValueIfNotNull("MATCHINGGIFTCONDITIONS", value_Object)
            Return item
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
