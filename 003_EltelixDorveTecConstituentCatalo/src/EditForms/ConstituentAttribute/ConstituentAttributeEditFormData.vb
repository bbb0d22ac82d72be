' Declares the attribute form's data class and its constructors; the reply and DataFormItem
' constructors call SetValues, and the string constructor hands XML to the base class.
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentAttribute
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Partial Public NotInheritable Class ConstituentAttributeEditFormData
		Inherits EditFormData


		Public Sub New()
			MyBase.New(DirectCast(Nothing, String))
		End Sub

		''' <summary>
		''' A Nothing reply or reply item skips SetValues, leaving the instance holding only the
		''' record id.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)

			If reply IsNot Nothing Then
				If reply.DataFormItem IsNot Nothing Then
					SetValues(reply.DataFormItem)
				End If
			End If
		End Sub

		Public Sub New(ByVal dfi As DataFormItem)
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

	End Class

End Namespace
