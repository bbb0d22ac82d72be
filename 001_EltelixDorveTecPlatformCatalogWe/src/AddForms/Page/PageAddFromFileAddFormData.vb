' Carries the FILEXML string of the page-from-file add form between code and a DataFormItem. The
' constructors and SetValuesFromDataFormItem all route into SetValues, which reads the "FILEXML"
' field. ToDataFormItem writes the same key into a new item, so the value survives a load and save
' round trip. DataFormInstanceID returns PageAddFromFileAddForm.SpecId, which ties this data to
' that form's loader.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Page
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageAddFromFileAddFormData
	Inherits AddFormData

#Region "Properties"
    Public Property FILEXML As String
#End Region

	Public Sub New()
		MyBase.New
	End Sub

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

	''' <summary>
	''' The XML string is passed to the base class's string overload of SetValuesFromDataFormItem
	''' instead of being parsed here.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub


    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            Return AddForms.Page.PageAddFromFileAddForm.SpecId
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
		' FILEXML is assigned only when the lookup succeeds, so a missing field leaves the
		' previous value as it was.
		If dfi.TryGetValueForPropertyAssignment("FILEXML", str) Then
            Me.FILEXML = str
		End If
	End Sub


	Private Function BuildDataFormItemForSave() As DataFormItem
		Dim item As New DataFormItem
        Dim obj2 As Object = Nothing
        obj2 = Me.FILEXML
		item.SetValueIfNotNull("FILEXML", obj2)
		Return item
	End Function


	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub

End Class
End Namespace
