' Holds the single PAGESPECXML string for an add form and converts it to and from a DataFormItem,
' the field-keyed container passed to and from the service layer. Data comes in through any of the
' constructors or SetValuesFromDataFormItem, and all of these end in SetValues. It goes out
' through ToDataFormItem, which builds a new item under the same "PAGESPECXML" key, so a load
' followed by a save carries the value through. DataFormInstanceID links the object to
' PageAddForm.SpecId.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Page
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageAddFormData
	Inherits AddFormData


#Region "Properties"
    Public Property PAGESPECXML As String
#End Region

	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>
	''' A Nothing reply, or a reply with no DataFormItem, leaves PAGESPECXML at Nothing instead of
	''' throwing.
	''' </summary>
	Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
		MyBase.New
		If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
			Me.SetValues(reply.DataFormItem)
		End If
	End Sub

	Public Sub New(ByVal dfi As DataFormItem)
		MyBase.New
		Me.SetValues(dfi)
	End Sub

	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            Return AddForms.Page.PageAddForm.SpecId
        End Get
    End Property

	Public Overrides Function ToDataFormItem() As DataFormItem
		Return Me.BuildDataFormItemForSave
	End Function

    Friend Sub SetValues(ByVal dfi As DataFormItem)
        If (dfi Is Nothing) Then
            Return
        End If
        Dim item As Object = Nothing
        Dim dataFormFieldValue As DataFormFieldValue = Nothing
        Dim str As String = Nothing
        item = Nothing
        dataFormFieldValue = Nothing
        str = Nothing
        str = Nothing
        ' The property changes only when the field is found. An absent field keeps the earlier
        ' value, so calling SetValues on a filled instance merges values rather than resetting
        ' them.
        If dfi.TryGetValueForPropertyAssignment("PAGESPECXML", str) Then
            Me.PAGESPECXML = str
        End If
    End Sub


    Private Function BuildDataFormItemForSave() As DataFormItem
        Dim item As New DataFormItem
        Dim obj2 As Object = Nothing
        obj2 = Me.PAGESPECXML
        item.SetValueIfNotNull("PAGESPECXML", obj2)
        Return item
    End Function


    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub


End Class
End Namespace
