Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec

Namespace EditForms.ProspectDateRange

	''' <summary>
	''' EditFormData data for <see cref="ProspectConstituencyEditForm"/>.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ProspectConstituencyEditFormData
		Inherits EditFormData

		''' <summary>
		''' Initializes a new instance of ProspectConstituencyEditFormData
		''' </summary>
		Public Sub New()
			' No record ID; both dates start as Nothing.
			MyBase.New(Nothing)
		End Sub

		Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
			' The record ID comes from the request, so request must not be Nothing; the reply may
			' be.
			MyBase.New(request.RecordID)

			' An empty reply leaves both dates Nothing instead of failing.
			If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(dfi As DataFormItem)
			' Nothing leaves both dates unset.
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' The string overload of SetValuesFromDataFormItem is inherited from the base class.
		''' </summary>
		Public Sub New(dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Private _DATEFROM As Date?

		Public Property DATEFROM As Date?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _DATEFROM
			End Get
			Set(value As Date?)
				_DATEFROM = value
			End Set
		End Property


		Private _DATETO As Date?

		Public Property DATETO As Date?
			' Note: An Attribute could be added here that allows for specifying an element name.
			Get
				Return _DATETO
			End Get
			Set(value As Date?)
				_DATETO = value
			End Set
		End Property


		''' <summary>
		''' The ID of the instance of <see cref="ProspectConstituencyEditForm"/> with which
		''' this data is associated.
		''' </summary>
		''' <returns>The data form ID.</returns>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				' Ties this data to the form's fixed spec ID.
				Return ProspectConstituencyEditForm.SpecId
			End Get
		End Property


		''' <summary>
		''' Returns a data form item for all fields and properties in this data with no metadata.
		''' </summary>
		''' <returns>The data form item.</returns>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		Friend Sub SetValues(dfi As DataFormItem)
			Dim ptrDateTime As Date? = Nothing
			Dim dfv As DataFormFieldValue = Nothing

			Dim value As Object = Nothing

			dfv = Nothing
			' A date absent from the item leaves its property as it was. ptrDateTime is shared by
			' both lookups.
			If dfi.TryGetValueForPropertyAssignment("DATEFROM", ptrDateTime) Then
				DATEFROM = ptrDateTime
			End If
			If dfi.TryGetValueForPropertyAssignment("DATETO", ptrDateTime) Then
				DATETO = ptrDateTime
			End If

		End Sub

		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim retVal As New DataFormItem()
			Dim objectValue As Object = Nothing

			' Boxing a Date? with no value gives Nothing, so an unset date reaches
			' SetValueIfNotNull as Nothing.
			objectValue = DATEFROM
			retVal.SetValueIfNotNull("DATEFROM", objectValue)
			objectValue = DATETO
			retVal.SetValueIfNotNull("DATETO", objectValue)

			Return retVal
		End Function


		''' <summary>
		''' Sets the values for this data object from the provided data form item.
		''' </summary>
		''' <param name="dataFormItem">The data form item.</param>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class

End Namespace
