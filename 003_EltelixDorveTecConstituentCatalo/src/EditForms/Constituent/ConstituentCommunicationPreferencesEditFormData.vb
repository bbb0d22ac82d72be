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
	''' Edit data for the communication preferences form. NAME is read on load but never written to
	''' the save request, so only the three opt-out flags go back.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0")> _
Public NotInheritable Class ConstituentCommunicationPreferencesEditFormData
		Inherits EditFormData

Public Property NAME() As String
Public Property DONOTMAIL() As Nullable(Of Boolean)
Public Property DONOTEMAIL() As Nullable(Of Boolean)
Public Property DONOTPHONE() As Nullable(Of Boolean)

		''' <summary>Creates an empty form data object that can be used to create a new record.</summary>
		Public Sub New()
			MyBase.New(Nothing)
		End Sub

		''' <summary>Creates a form data object with the values returned from the data form load service call.</summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)

			' A missing reply or item leaves every property Nothing. RecordID is read from request
			' before this check, so request must not be Nothing.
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
				Return ConstituentCommunicationPreferencesEditForm.SpecId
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
			Dim booleanValue As Boolean = False
#End Region

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
				NAME = stringValue
			End If

			' Each flag starts from the same default, so no earlier field's result becomes the
			' next lookup's starting value.
			booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", booleanValue) Then
        DONOTMAIL = booleanValue
      End If

			booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", booleanValue) Then
        DONOTEMAIL = booleanValue
      End If

			booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("DONOTPHONE", booleanValue) Then
        DONOTPHONE = booleanValue
      End If

		End Sub

		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New DataFormItem
			Dim value As Object = Nothing

			' Boxing a Nullable(Of Boolean) with no value gives Nothing, so an unset flag reaches
			' SetValueIfNotNull as Nothing. For example, DONOTMAIL True with the other two unset
			' hands over True once and Nothing twice.
			value = DONOTMAIL
      dfi.SetValueIfNotNull("DONOTMAIL", value)

			value = DONOTEMAIL
      dfi.SetValueIfNotNull("DONOTEMAIL", value)

			value = DONOTPHONE
      dfi.SetValueIfNotNull("DONOTPHONE", value)

			Return dfi
		End Function
#End Region

		''' <summary>Populates the current instance with the values in a serialized DataFormItem.</summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class
End Namespace
