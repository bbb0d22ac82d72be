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
	''' Edit data for linking a constituent to an application user. CONSTITUENTNAME is read on load,
	''' but the save request carries only APPUSERID.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0")> _
Public NotInheritable Class ConstituentLinkToAppUserEditFormData
		Inherits EditFormData

        Public Property APPUSERID() As Nullable(Of Guid)
        Public Property CONSTITUENTNAME() As String

		''' <summary>Creates an empty form data object that can be used to create a new record.</summary>
		Public Sub New()
			MyBase.New(Nothing)
		End Sub

		''' <summary>Creates a form data object with the values returned from the data form load service call.</summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)

			' A missing reply or item leaves both properties Nothing. Request must not be Nothing,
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
                Return ConstituentLinkToAppUserEditForm.SpecId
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

            Dim guidValue As Guid = Nothing
            Dim stringValue As String = Nothing
#End Region

            ' The reset keeps the Guid.Empty start value from carrying meaning. APPUSERID changes
            ' only when the lookup succeeds, so a missing field leaves it Nothing.
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("APPUSERID", guidValue) Then
                APPUSERID = guidValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", stringValue) Then
                CONSTITUENTNAME = stringValue
            End If

		End Sub

		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New DataFormItem
			Dim value As Object = Nothing

            ' An unset APPUSERID boxes to Nothing. Since CONSTITUENTNAME is never added, the only
            ' value this item can receive is APPUSERID's.
            value = APPUSERID
            dfi.SetValueIfNotNull("APPUSERID", value)

			Return dfi
		End Function
#End Region

		''' <summary>Populates the current instance with the values in a serialized DataFormItem.</summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class
End Namespace
