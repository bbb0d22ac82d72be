' Add-form base whose constructor assigns a new GUID string as RecordID, with ContextRecordID
' carried into saves.
Imports Eltelix.DorveTec.XmlTypes.DataForms

Public MustInherit Class AddFormData
    Inherits FormData

#Region " Constructors "

    Public Sub New()
        MyBase.New(Guid.NewGuid().ToString())
    End Sub

#End Region

    Public Property ContextRecordID() As String

End Class
