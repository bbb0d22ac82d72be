#Region " Option Statements "

Option Compare Binary
Option Explicit On
Option Strict Off

#End Region

#Region " Imports "

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms

#End Region

Namespace ViewForms.ConstituentAppeal

''' <summary>
''' Shared entry point for loading the appeal mailing correspondence preview. The private
''' constructor means it is never instantiated.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentCorrespondencePreviewAppealMailingViewForm

	Private Sub New()
	End Sub 'New

	Private Shared ReadOnly _specId As Guid

	''' <summary>
	''' Gets the type-specific Guid, which identifies a specific "form" to the datalet framework
	''' </summary>
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property 'SpecId

	''' <summary>
	''' Creates a new DataFormLoadRequest for this view, to be used when sending a load request to the service endpoint
	''' </summary>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
		' The request is bound to this form's spec id only. The caller must still set RecordID
		' before sending it, as the record ID overload of LoadData does.
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function 'CreateRequest

	''' <summary>
	''' Loads the viewform data for a given record ID
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentCorrespondencePreviewAppealMailingViewFormData
		' The record ID is checked before any request is built.
		DataFormServices.ValidateRecordId(recordId)

		Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
		request.RecordID = recordId
		Return LoadData(provider, request)
	End Function 'LoadData

	''' <summary>
	''' Loads the viewform data for a given request
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentCorrespondencePreviewAppealMailingViewFormData
		' Takes a caller-built request as is, with no record ID check. Use it when other request
		' settings are needed.
		Return DataFormServices.GetFormData(Of ConstituentCorrespondencePreviewAppealMailingViewFormData)(provider, request)
	End Function 'LoadData

End Class

''' <summary>
''' View form data class for "ConstituentCorrespondencePreviewAppealMailingViewForm".
''' </summary>
''' <remarks>
''' This class allows referencing field names from the form by object property, as well
''' as providing convenience methods for creating and populating instances directly from
''' DataFormItem objects.
''' </remarks>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentCorrespondencePreviewAppealMailingViewFormData
	Inherits ViewFormData

	Private _DATESENT As DateTime?
	Private _CORRESPONDENCETYPE As String
	Private _DETAILS As String
	Private _CATEGORY As String
	Private _ADDEDBY As String
	Private _COMMENT As String
	''' <summary>
	''' This is a public field, not a property. It stays Nothing when the reply has no RESPONSES,
	''' and an empty item list gives an empty array.
	''' </summary>
	Public RESPONSES As RESPONSES_DATAITEM()
	Private _SITE As String

	''' <summary>
	''' DATESENT property
	''' </summary>
	Public Property DATESENT() As DateTime?
		Get
			Return Me._DATESENT
		End Get
		Set(ByVal value As DateTime?)
			Me._DATESENT = value
		End Set
	End Property 'DATESENT

	''' <summary>
	''' CORRESPONDENCETYPE property
	''' </summary>
	Public Property CORRESPONDENCETYPE() As String
		Get
			Return Me._CORRESPONDENCETYPE
		End Get
		Set(ByVal value As String)
			Me._CORRESPONDENCETYPE = value
		End Set
	End Property 'CORRESPONDENCETYPE

	''' <summary>
	''' DETAILS property
	''' </summary>
	Public Property DETAILS() As String
		Get
			Return Me._DETAILS
		End Get
		Set(ByVal value As String)
			Me._DETAILS = value
		End Set
	End Property 'DETAILS

	''' <summary>
	''' CATEGORY property
	''' </summary>
	Public Property CATEGORY() As String
		Get
			Return Me._CATEGORY
		End Get
		Set(ByVal value As String)
			Me._CATEGORY = value
		End Set
	End Property 'CATEGORY

	''' <summary>
	''' ADDEDBY property
	''' </summary>
	Public Property ADDEDBY() As String
		Get
			Return Me._ADDEDBY
		End Get
		Set(ByVal value As String)
			Me._ADDEDBY = value
		End Set
	End Property 'ADDEDBY

	''' <summary>
	''' COMMENT property
	''' </summary>
	Public Property COMMENT() As String
		Get
			Return Me._COMMENT
		End Get
		Set(ByVal value As String)
			Me._COMMENT = value
		End Set
	End Property 'COMMENT

	''' <summary>
	''' SITE property
	''' </summary>
	Public Property SITE() As String
		Get
			Return Me._SITE
		End Get
		Set(ByVal value As String)
			Me._SITE = value
		End Set
	End Property 'SITE

	''' <summary>
	''' Initializes a new, blank <see cref="ConstituentCorrespondencePreviewAppealMailingViewFormData"/> instance, with default values.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub 'New

	''' <summary>
	''' Initializes a new, blank <see cref="ConstituentCorrespondencePreviewAppealMailingViewFormData"/> instance, setting values using the provided object.
	''' </summary>
	Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
		MyBase.New
		If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
			Me.SetValues(reply.DataFormItem)
		End If 'If
	End Sub 'New

	''' <summary>
	''' Initializes a new, blank <see cref="ConstituentCorrespondencePreviewAppealMailingViewFormData"/> instance, setting values using the provided xml.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New
		Me.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub 'New

	''' <summary>
	''' Gets the type-specific unique Guid for the view form
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			Return ConstituentCorrespondencePreviewAppealMailingViewForm.SpecId
		End Get
	End Property 'DataFormInstanceID

	''' <summary>
	''' Sets the form data members' values from the DataFormItem objects.
	''' </summary>
	Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
		Dim DATESENT_temp As DateTime?
		Dim value As Object = Nothing
		Dim field As DataFormFieldValue = Nothing

		Dim CORRESPONDENCETYPE_temp As String = Nothing
		Dim DETAILS_temp As String = Nothing
		Dim CATEGORY_temp As String = Nothing
		Dim ADDEDBY_temp As String = Nothing
		Dim COMMENT_temp As String = Nothing
		Dim SITE_temp As String = Nothing
		DATESENT_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("DATESENT", DATESENT_temp) Then
			Me.DATESENT = DATESENT_temp
		End If 'If
		CORRESPONDENCETYPE_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCETYPE", CORRESPONDENCETYPE_temp) Then
			Me.CORRESPONDENCETYPE = CORRESPONDENCETYPE_temp
		End If 'If
		DETAILS_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("DETAILS", DETAILS_temp) Then
			Me.DETAILS = DETAILS_temp
		End If 'If
		CATEGORY_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("CATEGORY", CATEGORY_temp) Then
			Me.CATEGORY = CATEGORY_temp
		End If 'If
		ADDEDBY_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDEDBY", ADDEDBY_temp) Then
			Me.ADDEDBY = ADDEDBY_temp
		End If 'If
		COMMENT_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("COMMENT", COMMENT_temp) Then
			Me.COMMENT = COMMENT_temp
		End If 'If
		value = Nothing
		field = Nothing
		If dfi.TryGetValue("RESPONSES", field) Then
			If (Not (field) Is Nothing) Then
				value = field.Value
				If ((Not (value) Is Nothing) AndAlso (value IsNot System.DBNull.Value)) Then
					' This is a late-bound member access on Object. It compiles only because
					' Option Strict is Off in this file, and it throws MissingMemberException at
					' run time if the value has no Items member.
					value = value.Items
					If (Not (value) Is Nothing) Then
						Dim valueList As List(Of RESPONSES_DATAITEM)
						valueList = New List(Of RESPONSES_DATAITEM)
						Dim dfiItem As DataFormItem
						Dim dataItem As RESPONSES_DATAITEM
						' Each element is converted to DataFormItem implicitly, and a non-matching
						' element throws InvalidCastException. The reply's item order is kept in
						' the array.
						For Each dfiItem In CType(value, IEnumerable)
							dataItem = New RESPONSES_DATAITEM

							dataItem.SetValues(dfiItem)
							valueList.Add(dataItem)
						Next dfiItem
						' The new array replaces any earlier RESPONSES entirely. Items are not
						' merged with a previous load.
						value = valueList.ToArray()
						Me.RESPONSES = CType(value, RESPONSES_DATAITEM())
					End If 'If
				End If 'If
			End If 'If
		End If 'If
		SITE_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("SITE", SITE_temp) Then
			Me.SITE = SITE_temp
		End If 'If
	End Sub 'SetValues

	''' <summary>
	''' Sets the form data members' values from the DataFormItem objects.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub 'SetValuesFromDataFormItem

	''' <summary>
	''' RESPONSES data item class
	''' </summary>
	Public NotInheritable Class RESPONSES_DATAITEM

		Private _DATE As DateTime?
		Private _RESPONSECATEGORY As String
		Private _RESPONSEID As String

		''' <summary>
		''' DATE property
		''' </summary>
		Public Property [DATE]() As DateTime?
			Get
				Return Me._DATE
			End Get
			Set(ByVal value As DateTime?)
				Me._DATE = value
			End Set
		End Property 'DATE

		''' <summary>
		''' RESPONSECATEGORY property
		''' </summary>
		Public Property RESPONSECATEGORY() As String
			Get
				Return Me._RESPONSECATEGORY
			End Get
			Set(ByVal value As String)
				Me._RESPONSECATEGORY = value
			End Set
		End Property 'RESPONSECATEGORY

		''' <summary>
		''' RESPONSEID property
		''' </summary>
		Public Property RESPONSEID() As String
			Get
				Return Me._RESPONSEID
			End Get
			Set(ByVal value As String)
				Me._RESPONSEID = value
			End Set
		End Property 'RESPONSEID

		''' <summary>
		''' Sets the datalet data members' values from the DataFormItem instance
		''' </summary>
		Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
			Dim DATE_temp As DateTime?
			Dim value As Object = Nothing
			Dim field As DataFormFieldValue = Nothing

			DATE_temp = Nothing
			If dfi.TryGetValueForPropertyAssignment("DATE", DATE_temp) Then
				Me.[DATE] = DATE_temp
			End If 'If
			value = Nothing
			field = Nothing
			' A null or DBNull value leaves RESPONSECATEGORY as it was, and the same holds for
			' RESPONSEID below.
			If dfi.TryGetValue("RESPONSECATEGORY", field) Then
				If (Not (field) Is Nothing) Then
					value = field.Value
					If ((Not (value) Is Nothing) AndAlso (value IsNot System.DBNull.Value)) Then
						If TypeOf value Is String Then
							Me.RESPONSECATEGORY = CType(value, String)
						Else
							Me.RESPONSECATEGORY = CType(value, String)
						End If 'If
					End If 'If
				End If 'If
			End If 'If
			value = Nothing
			field = Nothing
			If dfi.TryGetValue("RESPONSEID", field) Then
				If (Not (field) Is Nothing) Then
					value = field.Value
					If ((Not (value) Is Nothing) AndAlso (value IsNot System.DBNull.Value)) Then
						If TypeOf value Is String Then
							Me.RESPONSEID = CType(value, String)
						Else
							Me.RESPONSEID = CType(value, String)
						End If 'If
					End If 'If
				End If 'If
			End If 'If
		End Sub 'SetValues

		''' <summary>
		''' Writes each property under the same field key that SetValues reads. Renaming a key in
		''' one method without the other breaks a round trip.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As DataFormItem
			dfi = New DataFormItem
			Dim value As Object = Nothing
			' The value is boxed into Object so that one variable serves all three fields.
			value = Me.DATE
			dfi.SetValueIfNotNull("DATE", value)
			value = Me.RESPONSECATEGORY
			dfi.SetValueIfNotNull("RESPONSECATEGORY", value)
			value = Me.RESPONSEID
			dfi.SetValueIfNotNull("RESPONSEID", value)

			Return dfi
		End Function 'BuildDataFormItemForSave

	End Class 'RESPONSES_DATAITEM

End Class 'ConstituentCorrespondencePreviewAppealMailingViewFormData

End Namespace
