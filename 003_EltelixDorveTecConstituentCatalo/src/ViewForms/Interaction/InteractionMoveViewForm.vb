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
	''' Provides static methods to aid in interacting with the "Interaction Move View View" view form.
	''' </summary>
	''' <remarks>
	''' When the Interaction Move View View view form is loaded, use the LoadData method to populate an 
	''' <see cref="InteractionMoveViewFormData" /> object with record data. 
	''' <example>
	''' The Interaction Move View View view form could be loaded with the code below.
	''' <code>
	'''  Dim formData As <see cref="InteractionMoveViewFormData"/> = <see cref="InteractionMoveViewForm"/>.<see cref="LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, String)">LoadData</see>(provider, recordId)
	''' </code>
	''' </example>
	'''	This class is part of the Eltelix.DorveTec.WebApiClient library.
	''' </remarks>
	''' <seealso cref="InteractionMoveViewFormData" />
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionMoveViewForm

#Region "Class Level Declarations"

		' Prevent creation of an instance of the form
		Private Sub New()
		End Sub

		''' <summary>
		''' This is the server-side form definition that every request from this class targets.
		''' Changing it points CreateRequest, LoadData and DataFormInstanceID at a different form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{a0fc2e08-0f5c-4379-9967-12d6fa348057}")

#End Region

#Region " Interface "

		''' <summary>
		''' Returns the unique identifier associated with the form.
		''' </summary>
		''' <value>
		''' This property represents the unique identifier associated with the form.
		''' </value>
		''' <remarks>
		''' This value of this ID is <b>a0fc2e08-0f5c-4379-9967-12d6fa348057</b>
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
			' The request is bound to this form's spec ID only. The caller or LoadData supplies
			' the record ID.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Loads the form data for the record with the specified record ID. This method 
		''' calls the web service to obtain the data.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider instance through which data will be retrieved.</param>
		''' <param name="recordId">The ID of the record to load. Cannot be Nothing, Guid.Empty, or 00000000-0000-0000-0000-000000000000.</param>
		''' <returns>A strongly-typed <see cref="InteractionMoveViewFormData"/> object populated with the record data.</returns>
		Public Shared Function LoadData(ByVal [provider] As DorveTecWebServiceProvider, ByVal [recordId] As String) As InteractionMoveViewFormData
			' Validation runs before the request is built, so any ID it rejects never reaches the
			' web service.
			DataFormServices.ValidateRecordId([recordId])
			Dim request As DataFormLoadRequest = InteractionMoveViewForm.CreateRequest(provider)
			' RecordID is the only request field set here. Everything else keeps what
			' CreateRequest gave it.
			request.RecordID = [recordId]
			Return InteractionMoveViewForm.LoadData([provider], request)
		End Function

		''' <summary>
		''' Returns the form data by executing the specified data form load request. This method sends a request 
		''' to the web service to obtain the data.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider instance through which data will be retrieved.</param>
		''' <param name="request">The <see cref="DataFormLoadRequest"/> instance that defines the data to load.</param>
		''' <returns>A strongly-typed <see cref="InteractionMoveViewFormData"/> object populated with record data.</returns>
		Public Shared Function LoadData(ByVal [provider] As DorveTecWebServiceProvider, ByVal [request] As DataFormLoadRequest) As InteractionMoveViewFormData
			' This overload sends the request as given and never calls ValidateRecordId. The
			' caller is responsible for the record ID on a hand-built request.
			Return DataFormServices.GetFormData(Of InteractionMoveViewFormData)([provider], [request])
		End Function

#End Region

	End Class

	''' <summary>
	''' A class which represents the form data for the "Interaction Move View View" view form.
	''' </summary>
	''' <remarks>
	''' This class is part of the Eltelix.DorveTec.WebApiClient library.
	''' </remarks>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionMoveViewFormData
		Inherits ViewFormData

#Region "Class Level Declarations"

		Private _INTERACTIONTYPE As String
		Private _OBJECTIVE As String
		Private _FUNDRAISER As String
		Private _EXPECTEDDATE As Date? = Nothing
		Private _ACTUALDATE As Date? = Nothing
		Private _STATUS As String
		Private _COMMENT As String
		Private _PROSPECTPLANTYPE As String
		Private _PROSPECTPLANSTAGETYPE As String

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

		Public Property [PROSPECTPLANTYPE]() As String
			Get
				Return _PROSPECTPLANTYPE
			End Get
			Set(ByVal value As String)
				_PROSPECTPLANTYPE = value
			End Set
		End Property

		Public Property [PROSPECTPLANSTAGETYPE]() As String
			Get
				Return _PROSPECTPLANSTAGETYPE
			End Get
			Set(ByVal value As String)
				_PROSPECTPLANSTAGETYPE = value
			End Set
		End Property

#End Region

#End Region

#Region " Constructors "

		''' <summary>
		''' Initializes a new instance of the InteractionMoveViewFormData class.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of the InteractionMoveViewFormData class from the specified reply object.
		''' </summary>
		Public Sub New(ByVal reply As DataFormLoadReply)
			' A Nothing reply or item is accepted silently and leaves all properties at their
			' defaults.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Initializes a new instance of the InteractionMoveViewFormData class from the specified XML string.
		''' </summary>
		Public Sub New(ByVal [dataFormItemXml] As String)
			' Parsing of the XML string happens in the base class. This class supplies only the
			' DataFormItem mapping.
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
		''' This value of this ID is <b>a0fc2e08-0f5c-4379-9967-12d6fa348057</b>
		''' </remarks>
		Public Overrides ReadOnly Property [DataFormInstanceID]() As Guid
			Get
				' This returns the form's spec ID, the same for every instance, and not an
				' identifier of the loaded record.
				Return InteractionMoveViewForm.SpecId
			End Get
		End Property

#End Region

#Region " Interface "

		''' <summary>
		''' Sets the values of this instance from the specified DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal [dfi] As DataFormItem)
			' Properties are assigned only when a lookup returns True. Fields absent from the item
			' leave existing values untouched, so repeated calls merge rather than reset.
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

			' tmpDate is shared by both date lookups and is not cleared between them. Assignment
			' depends only on each lookup's return value.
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
			If [dfi].TryGetValueForPropertyAssignment("PROSPECTPLANTYPE", tmpString) Then
				Me.[PROSPECTPLANTYPE] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("PROSPECTPLANSTAGETYPE", tmpString) Then
				Me.[PROSPECTPLANSTAGETYPE] = tmpString
			End If

		End Sub

		''' <summary>
		''' This public entry point exists so base class code can apply this form's mapping. It
		''' forwards to the Friend SetValues.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

#End Region

	End Class

End Namespace
