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
	''' Edit data for a constituent's inactivity reason code and free-text details. Both fields are
	''' sent back on save.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0")> _
Public NotInheritable Class ConstituentInactiveDetailEditDataFormData
		Inherits EditFormData

        Public Property CONSTITUENTINACTIVITYREASONCODEID() As Nullable(Of Guid)
        Public Property DETAILS() As String

		''' <summary>Creates an empty form data object that can be used to create a new record.</summary>
		Public Sub New()
			MyBase.New(Nothing)
		End Sub

		''' <summary>Creates a form data object with the values returned from the data form load service call.</summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)

			' A missing reply or item leaves both properties Nothing. Request itself must be
			' non-Nothing, because RecordID is read from it before this check.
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
                Return ConstituentInactiveDetailEditDataForm.SpecId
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

            ' For a Guid, Nothing means Guid.Empty, which is the same start value set before the
            ' lookup.
            Dim guidValue As Guid = Nothing
            Dim stringValue As String = Nothing
#End Region

            guidValue = Guid.Empty
            ' The reason code is assigned only when the lookup succeeds. A missing field keeps it
            ' Nothing rather than Guid.Empty.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINACTIVITYREASONCODEID", guidValue) Then
                CONSTITUENTINACTIVITYREASONCODEID = guidValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DETAILS", stringValue) Then
                DETAILS = stringValue
            End If

		End Sub

		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New DataFormItem
			Dim value As Object = Nothing

            ' An unset Nullable(Of Guid) boxes to Nothing, and a Nothing DETAILS string stays
            ' Nothing. Either reaches SetValueIfNotNull as Nothing.
            value = CONSTITUENTINACTIVITYREASONCODEID
            dfi.SetValueIfNotNull("CONSTITUENTINACTIVITYREASONCODEID", value)

            value = DETAILS
            dfi.SetValueIfNotNull("DETAILS", value)

			Return dfi
		End Function
#End Region

		''' <summary>Populates the current instance with the values in a serialized DataFormItem.</summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class
End Namespace
