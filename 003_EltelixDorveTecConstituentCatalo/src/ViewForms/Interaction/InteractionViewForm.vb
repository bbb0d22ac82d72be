Option Explicit On
Option Strict On

#Region " Imports "

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace ViewForms.Interaction

	''' <summary>
	''' Provides static methods to aid in interacting with the "Interaction View View" view form.
	''' </summary>
	''' <remarks>
	''' When the Interaction View View view form is loaded, use the LoadData method to populate an 
	''' <see cref="InteractionViewFormData" /> object with record data. 
	''' <example>
	''' The Interaction View View view form could be loaded with the code below.
	''' <code>
	'''  Dim formData As <see cref="InteractionViewFormData"/> = <see cref="InteractionViewForm"/>.<see cref="LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, String)">LoadData</see>(provider, recordId)
	''' </code>
	''' </example>
	'''	This class is part of the Eltelix.DorveTec.WebApiClient library.
	''' </remarks>
	''' <seealso cref="InteractionViewFormData" />
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionViewForm

#Region "Class Level Declarations"

		' Prevent creation of an instance of the form
		Private Sub New()
		End Sub

		''' <summary>
		''' This is the form definition every request from this class is aimed at. It is also what
		''' DataFormInstanceID reports.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{05abb695-7eab-4239-8ef5-819a362de452}")

#End Region

#Region " Interface "

		''' <summary>
		''' Returns the unique identifier associated with the form.
		''' </summary>
		''' <value>
		''' This property represents the unique identifier associated with the form.
		''' </value>
		''' <remarks>
		''' This value of this ID is <b>05abb695-7eab-4239-8ef5-819a362de452</b>
		''' </remarks>
		Public Shared ReadOnly Property [SpecId]() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates a request for the form.
		''' </summary>
		''' <param name="provider">The provider used to create the request.</param>
		''' <returns>A load request object.</returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			' The request carries this form's spec ID. The record ID is added by LoadData or the
			' caller.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Loads the form data for the record with the specified record ID. This method 
		''' calls the web service to obtain the data.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider instance through which data will be retrieved.</param>
		''' <param name="recordId">The ID of the record to load. Cannot be Nothing, Guid.Empty, or 00000000-0000-0000-0000-000000000000.</param>
		''' <returns>A strongly-typed <see cref="InteractionViewFormData"/> object populated with the record data.</returns>
		Public Shared Function LoadData(ByVal [provider] As DorveTecWebServiceProvider, ByVal [recordId] As String) As InteractionViewFormData
			' ValidateRecordId runs first, so an ID it rejects stops here before any web service
			' call.
			DataFormServices.ValidateRecordId([recordId])
			Dim request As DataFormLoadRequest = InteractionViewForm.CreateRequest(provider)
			request.RecordID = [recordId]
			Return InteractionViewForm.LoadData([provider], request)
		End Function

		''' <summary>
		''' Returns the form data by executing the specified data form load request. This method sends a request 
		''' to the web service to obtain the data.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider instance through which data will be retrieved.</param>
		''' <param name="request">The <see cref="DataFormLoadRequest"/> instance that defines the data to load.</param>
		''' <returns>A strongly-typed <see cref="InteractionViewFormData"/> object populated with record data.</returns>
		Public Shared Function LoadData(ByVal [provider] As DorveTecWebServiceProvider, ByVal [request] As DataFormLoadRequest) As InteractionViewFormData
			' The request is passed through without record ID validation. Callers building their
			' own requests must supply a usable RecordID.
			Return DataFormServices.GetFormData(Of InteractionViewFormData)([provider], [request])
		End Function

#End Region

	End Class

	''' <summary>
	''' A class which represents the form data for the "Interaction View View" view form.
	''' </summary>
	''' <remarks>
	''' This class is part of the Eltelix.DorveTec.WebApiClient library.
	''' </remarks>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionViewFormData
		Inherits ViewFormData

#Region "Class Level Declarations"

		Private _INTERACTIONTYPE As String
		Private _OBJECTIVE As String
		Private _FUNDRAISER As String
		Private _EXPECTEDDATE As Date? = Nothing
		Private _ACTUALDATE As Date? = Nothing
		Private _STATUS As String
		Private _COMMENT As String
		Private _EVENT As String
		Private _PARTICIPANTS As String
		Private _CATEGORY As String
		Private _SUBCATEGORY As String

#End Region

#Region " Interface "

#Region " Properties "

		Public Property [INTERACTIONTYPE]() As String
			Get
				Return _INTERACTIONTYPE
			End Get
			Set(ByVal value As String)
				_INTERACTIONTYPE = value
			End Set
		End Property

		Public Property [OBJECTIVE]() As String
			Get
				Return _OBJECTIVE
			End Get
			Set(ByVal value As String)
				_OBJECTIVE = value
			End Set
		End Property

		Public Property [FUNDRAISER]() As String
			Get
				Return _FUNDRAISER
			End Get
			Set(ByVal value As String)
				_FUNDRAISER = value
			End Set
		End Property

		Public Property [EXPECTEDDATE]() As Date?
			Get
				Return _EXPECTEDDATE
			End Get
			Set(ByVal value As Date?)
				_EXPECTEDDATE = value
			End Set
		End Property

		Public Property [ACTUALDATE]() As Date?
			Get
				Return _ACTUALDATE
			End Get
			Set(ByVal value As Date?)
				_ACTUALDATE = value
			End Set
		End Property

		Public Property [STATUS]() As String
			Get
				Return _STATUS
			End Get
			Set(ByVal value As String)
				_STATUS = value
			End Set
		End Property

		Public Property [COMMENT]() As String
			Get
				Return _COMMENT
			End Get
			Set(ByVal value As String)
				_COMMENT = value
			End Set
		End Property

		Public Property [EVENT]() As String
			Get
				Return _EVENT
			End Get
			Set(ByVal value As String)
				_EVENT = value
			End Set
		End Property

		Public Property [PARTICIPANTS]() As String
			Get
				Return _PARTICIPANTS
			End Get
			Set(ByVal value As String)
				_PARTICIPANTS = value
			End Set
		End Property

		Public Property [CATEGORY]() As String
			Get
				Return _CATEGORY
			End Get
			Set(ByVal value As String)
				_CATEGORY = value
			End Set
		End Property

		Public Property [SUBCATEGORY]() As String
			Get
				Return _SUBCATEGORY
			End Get
			Set(ByVal value As String)
				_SUBCATEGORY = value
			End Set
		End Property

#End Region

#End Region

#Region " Constructors "

		''' <summary>
		''' Initializes a new instance of the InteractionViewFormData class.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of the InteractionViewFormData class from the specified reply object.
		''' </summary>
		Public Sub New(ByVal reply As DataFormLoadReply)
			' A Nothing reply or item yields an instance with all properties at their defaults and
			' no error.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Initializes a new instance of the InteractionViewFormData class from the specified XML string.
		''' </summary>
		Public Sub New(ByVal [dataFormItemXml] As String)
			' The base class handles the XML string. Field mapping comes from the DataFormItem
			' override below.
			MyBase.SetValuesFromDataFormItem([dataFormItemXml])
		End Sub

#End Region

#Region " DataFormInstanceID Override "

		''' <summary>
		''' Returns the unique identifier associated with the record.
		''' </summary>
		''' <value>
		''' This property represents the unique identifier associated with the record.
		''' </value>
		''' <remarks>
		''' This value of this ID is <b>05abb695-7eab-4239-8ef5-819a362de452</b>
		''' </remarks>
		Public Overrides ReadOnly Property [DataFormInstanceID]() As Guid
			Get
				' This is the form's spec ID, the same for every instance, and not an identifier
				' of the record.
				Return InteractionViewForm.SpecId
			End Get
		End Property

#End Region

#Region " Interface "

		''' <summary>
		''' Sets the values of this instance from the specified DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal [dfi] As DataFormItem)
			' Each property is set only when its lookup returns True. Absent fields keep prior
			' values, so calling this twice merges the two items.
			Dim tmpDate As Date? = Nothing
			Dim tmp As Object = Nothing
			Dim tmpField As DataFormFieldValue = Nothing
			Dim tmpString As String = Nothing


			' Try to get values from Property Assignments first
			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("INTERACTIONTYPE", tmpString) Then
				Me.[INTERACTIONTYPE] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("OBJECTIVE", tmpString) Then
				Me.[OBJECTIVE] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("FUNDRAISER", tmpString) Then
				Me.[FUNDRAISER] = tmpString
			End If

			' The two date lookups share tmpDate without clearing it. Only the return value
			' controls assignment.
			If [dfi].TryGetValueForPropertyAssignment("EXPECTEDDATE", tmpDate) Then
				Me.[EXPECTEDDATE] = tmpDate
			End If

			If [dfi].TryGetValueForPropertyAssignment("ACTUALDATE", tmpDate) Then
				Me.[ACTUALDATE] = tmpDate
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("STATUS", tmpString) Then
				Me.[STATUS] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("COMMENT", tmpString) Then
				Me.[COMMENT] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("EVENT", tmpString) Then
				Me.[EVENT] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("PARTICIPANTS", tmpString) Then
				Me.[PARTICIPANTS] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("CATEGORY", tmpString) Then
				Me.[CATEGORY] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("SUBCATEGORY", tmpString) Then
				Me.[SUBCATEGORY] = tmpString
			End If

		End Sub

		''' <summary>
		''' This public override lets base class code apply this form's mapping. It forwards to the
		''' Friend SetValues.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

#End Region

	End Class

End Namespace
