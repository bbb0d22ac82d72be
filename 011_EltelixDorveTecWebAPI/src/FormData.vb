' Base for every form data object: a subclass supplies its form instance ID and its conversion to
' a DataFormItem, and may override SetValuesFromDataFormItem to read one back. Save sends the
' object through DataFormServices.SaveData.
Imports Eltelix.DorveTec.XmlTypes.DataForms

Public MustInherit Class FormData

#Region " Constructors "

    Public Sub New()
    End Sub

    Public Sub New(ByVal recordID As String)
        Me.RecordID = recordID
    End Sub

#End Region

    Public MustOverride ReadOnly Property DataFormInstanceID() As Guid
    Public MustOverride Function ToDataFormItem() As DataFormItem

    Private _recordID As String
    Public Property RecordID() As String
        Get
            Return _recordID
        End Get
        Set(ByVal value As String)
            _recordID = value
        End Set
    End Property

    Public Function Save(ByVal provider As DorveTecWebServiceProvider) As String
        Return DataFormServices.SaveData(provider, Me)
    End Function

    ''' <summary>
    ''' The base version throws, so any type that GetFormData fills from a reply item must override
    ''' it.
    ''' </summary>
    Public Overridable Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        Throw New NotImplementedException
    End Sub

    Public Sub SetValuesFromDataFormItem(ByVal dataFormItemXml As String)

        ' A null or empty XML string leaves the object untouched and does not call the override.
        If Not String.IsNullOrEmpty(dataFormItemXml) Then
            Dim dataFormItem As DataFormItem
            dataFormItem = DataFormItem.CreateFromXml(dataFormItemXml)
            SetValuesFromDataFormItem(dataFormItem)
        End If

    End Sub

End Class
