Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.DataListDef
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Constituent
	''' <summary>
	''' Edit data for a constituent's lookup ID. It is a single string field that is both loaded and
	''' saved.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0")> _
Public NotInheritable Class ConstituentLookupIDEditFormData
		Inherits EditFormData

        Public Property LOOKUPID() As String

		''' <summary>Creates an empty form data object that can be used to create a new record.</summary>
		Public Sub New()
			MyBase.New(Nothing)
		End Sub

		''' <summary>Creates a form data object with the values returned from the data form load service call.</summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)

			' A missing reply or item leaves LOOKUPID Nothing. Request must not be Nothing,
			' because RecordID is read from it before this check.
			If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>Creates a form data object with the values in a DataFormItem.</summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If dfi IsNot Nothing Then SetValues(dfi)
		End Sub

		''' <summary>Creates a form data object with the values in a serialized DataFormItem.</summary>
		Public Sub New(ByVal dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
#Region "Form-specific Data"
		''' <summary>Returns the Guid identifying the data form definition this data object can be used with.</summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
                Return ConstituentLookupIDEditForm.SpecId
			End Get
		End Property

		''' <summary>Builds a DataFormItem with the values in this object.</summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
#Region "local values"
			Dim value As Object = Nothing
			Dim fieldValue As DataFormFieldValue = Nothing

			Dim stringValue As String = Nothing
#End Region

			stringValue = Nothing
      ' LOOKUPID is assigned only when the lookup succeeds. Otherwise it keeps its previous value,
      ' which is Nothing on a new object.
      If dfi.TryGetValueForPropertyAssignment("LOOKUPID", stringValue) Then LOOKUPID = stringValue

    End Sub

		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New DataFormItem
			Dim value As Object = Nothing

      ' A LOOKUPID still Nothing is handed to SetValueIfNotNull as Nothing. A loaded value goes
      ' back unchanged unless the caller edits it.
      value = LOOKUPID
      dfi.SetValueIfNotNull("LOOKUPID", value)

			Return dfi
		End Function
#End Region

		''' <summary>Populates the current instance with the values in a serialized DataFormItem.</summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class
End Namespace
