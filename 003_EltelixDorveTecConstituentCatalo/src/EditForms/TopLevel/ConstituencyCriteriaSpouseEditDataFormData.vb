' Holds one nullable Boolean, SPOUSEISCONSTITUENT, for an edit form and converts it to and from a
' DataFormItem. SetValues reads it on load, and BuildDataFormItemForSave writes it back under the
' same name on save. DataFormInstanceID reports the spec ID of
' ConstituencyCriteriaSpouseEditDataForm.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.TopLevel
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituencyCriteriaSpouseEditDataFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        Public Property SPOUSEISCONSTITUENT As Nullable(Of Boolean)

        Public Sub New()
            ' Passes Nothing to the base as the record ID, for a form not tied to a loaded record.
            MyBase.New(Nothing)
        End Sub

        Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)
            ' RecordID comes from the request, so request must not be Nothing; a reply without an
            ' item leaves the flag Nothing.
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
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return ConstituencyCriteriaSpouseEditDataForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(dfi As DataFormItem)
            Dim t As Object = Nothing
            Dim dff As DataFormFieldValue = Nothing

            ' The flag is set only when the lookup succeeds, so on a fresh instance a missing
            ' field keeps it Nothing rather than False.
            Dim value As Boolean = False
            If dfi.TryGetValueForPropertyAssignment("SPOUSEISCONSTITUENT", value) Then
                Me.SPOUSEISCONSTITUENT = value
            End If
        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim t As Object = Nothing
            ' SPOUSEISCONSTITUENT is handed to SetValueIfNotNull under the same name SetValues
            ' reads, so loaded and saved keys match.
            t = Me.SPOUSEISCONSTITUENT
            dfi.SetValueIfNotNull("SPOUSEISCONSTITUENT", t)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
