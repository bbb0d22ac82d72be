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
	''' Edit data for one email address's do-not-email flag. All three fields go back in the save
	''' request, including EMAILADDRESSID and EMAILADDRESS as they were loaded.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0")> _
Public NotInheritable Class ConstituentEmailAddressDoNotEmailEditDataFormData
		Inherits EditFormData

        Public Property EMAILADDRESSID() As Nullable(Of Guid)
        Public Property EMAILADDRESS() As String
        Public Property DONOTEMAIL() As Nullable(Of Boolean)

		''' <summary>Creates an empty form data object that can be used to create a new record.</summary>
		Public Sub New()
			MyBase.New(Nothing)
		End Sub

		''' <summary>Creates a form data object with the values returned from the data form load service call.</summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)

			' Without a reply item, the properties stay Nothing. Request must not be Nothing,
			' because RecordID is read from it first.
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
                Return ConstituentEmailAddressDoNotEmailEditDataForm.SpecId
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

            ' For a Guid, Nothing means Guid.Empty, which is the same value the reset below sets.
            Dim guidValue As Guid = Nothing
            Dim stringValue As String = Nothing
            Dim booleanValue As Boolean = False
#End Region

            ' EMAILADDRESSID is assigned only when the lookup succeeds. A missing field keeps it
            ' Nothing and never turns it into Guid.Empty.
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSID", guidValue) Then
                EMAILADDRESSID = guidValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", stringValue) Then
                EMAILADDRESS = stringValue
            End If

			booleanValue = False
      If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", booleanValue) Then
        DONOTEMAIL = booleanValue
      End If

		End Sub

		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New DataFormItem
			Dim value As Object = Nothing

            ' An unset Nullable(Of Guid) boxes to Nothing. A form built without EMAILADDRESSID
            ' therefore passes Nothing for it to SetValueIfNotNull.
            value = EMAILADDRESSID
            dfi.SetValueIfNotNull("EMAILADDRESSID", value)

            value = EMAILADDRESS
            dfi.SetValueIfNotNull("EMAILADDRESS", value)

			value = DONOTEMAIL
      dfi.SetValueIfNotNull("DONOTEMAIL", value)

			Return dfi
		End Function
#End Region

		''' <summary>Populates the current instance with the values in a serialized DataFormItem.</summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class
End Namespace
