' Carries the two dates of an edit form and converts them to and from a DataFormItem. Loads run
' through SetValues and saves run through BuildDataFormItemForSave, both keyed by the field names
' DATEFROM and DATETO. DataFormInstanceID ties an instance to StaffConstituencyEditForm's spec ID,
' the same ID that class uses to load it.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.StaffDateRange
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class StaffConstituencyEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        Public Property DATEFROM As Nullable(Of Date)
        Public Property DATETO As Nullable(Of Date)

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)
            ' The request must not be Nothing, since its RecordID goes to the base; a missing
            ' reply leaves both dates Nothing.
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
                Return StaffConstituencyEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(dfi As DataFormItem)
            Dim t As Object = Nothing
            Dim dff As DataFormFieldValue = Nothing

            ' One nullable holder serves both lookups, and each property is assigned only when its
            ' own lookup succeeds, so a missing DATETO leaves DATETO as it was.
            Dim value As DateTime? = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATEFROM", value) Then
                Me.DATEFROM = value
            End If
            If dfi.TryGetValueForPropertyAssignment("DATETO", value) Then
                Me.DATETO = value
            End If
        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim t As Object = Nothing
            ' Writes the same two names that SetValues reads, so a loaded item can be saved back
            ' under matching keys.
            t = Me.DATEFROM
            dfi.SetValueIfNotNull("DATEFROM", t)

            t = Me.DATETO
            dfi.SetValueIfNotNull("DATETO", t)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
