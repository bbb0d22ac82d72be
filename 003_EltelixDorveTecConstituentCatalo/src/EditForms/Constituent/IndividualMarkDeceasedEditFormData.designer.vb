#Region "Option Strict / Explicit"
    Option Strict On
    Option Explicit On
#End Region

#Region "Imports statements"
    Imports Eltelix.DorveTec.WebAPI
    Imports Eltelix.DorveTec.WebAPI.ServiceProxy
    Imports Eltelix.DorveTec.XmlTypes.DataForms
#End Region

Namespace EditForms.Constituent

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualMarkDeceasedEditFormData
        Inherits EditFormData
        ' -- DesignerID 7be83807-94b8-4f0e-8d8b-77ac16b6faa2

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
        Public Property DECEASED() As Nullable(Of Boolean)
        Public Property DECEASEDDATE() As FuzzyDate

        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return IndividualMarkDeceasedEditForm.SpecId
            End Get
        End Property

        ' -- Methods            
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim value As Object = Nothing
            Dim valueAsDataFormFieldValue As DataFormFieldValue = Nothing

            Dim tDECEASED As Boolean = False
            If dfi.TryGetValueForPropertyAssignment("DECEASED", tDECEASED) Then DECEASED = tDECEASED

            value = Nothing
            valueAsDataFormFieldValue = Nothing
            If dfi.TryGetValue("DECEASEDDATE", valueAsDataFormFieldValue) Then
                If valueAsDataFormFieldValue IsNot Nothing Then
                    value = valueAsDataFormFieldValue.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        Dim stringValue As String = (TryCast(value, String))
                        If stringValue IsNot Nothing Then
                            DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(stringValue)
                        Else
                            DECEASEDDATE = DirectCast(value, FuzzyDate)
                        End If
                    End If
                End If
            End If
        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim item As New DataFormItem
            Dim value_Object As Object = Nothing
            value_Object = Me.DECEASEDDATE.ToStorageString
            item.SetValueIfNotNull("DECEASEDDATE", value_Object)
            Return item
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
