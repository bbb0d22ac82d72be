' Edit-form base that carries TSLong from load to save, alongside FormData's record ID.
Imports Eltelix.DorveTec.XmlTypes.DataForms

Public MustInherit Class EditFormData
    Inherits FormData

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal recordID As String)
        MyBase.New(recordID)
    End Sub

#End Region

    Public Property TSLong() As Long

End Class
