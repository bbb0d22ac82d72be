' Holds a report folder's name, parent path and description, and moves them between properties and
' a DataFormItem keyed by FOLDERNAME, PARENTPATH and DESCRIPTION. The constructors and
' SetValuesFromDataFormItem all reach SetValues. ToDataFormItem uses BuildDataFormItemForSave to
' write the same keys, so load and save agree on names. DataFormInstanceID returns
' ReportFolderAddDataForm.SpecId.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.ReportFolder
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ReportFolderAddDataFormData
	Inherits AddFormData

#Region "Properties"
    Public Property FOLDERNAME As String
    Public Property PARENTPATH As String
    Public Property DESCRIPTION As String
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

	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            Return AddForms.ReportFolder.ReportFolderAddDataForm.SpecId
        End Get
    End Property

	Public Overrides Function ToDataFormItem() As DataFormItem
		Return Me.BuildDataFormItemForSave
	End Function

	Friend Sub SetValues(ByVal dfi As DataFormItem)
		' A Nothing item is ignored and the current values stay in place.
		If (dfi Is Nothing) Then
			Return
		End If
		Dim item As Object = Nothing
		Dim dataFormFieldValue As DataFormFieldValue = Nothing
		Dim str As String = Nothing
		item = Nothing
		dataFormFieldValue = Nothing
		str = Nothing
		' Each string is reset before its lookup and copied only on success. A field missing from
		' the item leaves its property as it was, so SetValues lays new values over old ones
		' rather than clearing them.
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("FOLDERNAME", str) Then
			Me.FOLDERNAME = str
		End If
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("PARENTPATH", str) Then
			Me.PARENTPATH = str
		End If
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", str) Then
			Me.DESCRIPTION = str
		End If
	End Sub


	Private Function BuildDataFormItemForSave() As DataFormItem
		Dim item As New DataFormItem
		Dim obj2 As Object = Nothing
		' These key strings must match the ones SetValues reads, or a saved value would not load
		' back.
		obj2 = Me.FOLDERNAME
		item.SetValueIfNotNull("FOLDERNAME", obj2)
		obj2 = Me.PARENTPATH
		item.SetValueIfNotNull("PARENTPATH", obj2)
		obj2 = Me.DESCRIPTION
		item.SetValueIfNotNull("DESCRIPTION", obj2)
		Return item
	End Function


	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub

End Class
End Namespace
