' View-form base that loads but cannot save: ToDataFormItem throws, so Save fails with
' NotImplementedException before any service call.
Imports Eltelix.DorveTec.XmlTypes.DataForms

Public MustInherit Class ViewFormData
    Inherits FormData

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal recordID As String)
        MyBase.New(recordID)
    End Sub

    Public Overrides Function ToDataFormItem() As DataFormItem
        Throw New NotImplementedException
    End Function

End Class
