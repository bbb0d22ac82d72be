Option Explicit On
Option Strict On

#Region " Imports "

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace ViewForms.InteractionAttachment

	''' <summary>
	''' Provides static methods to aid in interacting with the "Interaction Attachment View" view form.
	''' </summary>
	''' <remarks>
	''' When the Interaction Attachment View view form is loaded, use the LoadData method to populate an 
	''' <see cref="InteractionAttachmentViewFormData" /> object with record data. 
	''' <example>
	''' The Interaction Attachment View view form could be loaded with the code below.
	''' <code>
	'''  Dim formData As <see cref="InteractionAttachmentViewFormData"/> = <see cref="InteractionAttachmentViewForm"/>.<see cref="LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, String)">LoadData</see>(provider, recordId)
	''' </code>
	''' </example>
	'''	This class is part of the Eltelix.DorveTec.WebApiClient library.
	''' </remarks>
	''' <seealso cref="InteractionAttachmentViewFormData" />
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionAttachmentViewForm

#Region "Class Level Declarations"

		' Prevent creation of an instance of the form
		Private Sub New()
		End Sub

		''' <summary>
		''' This is the server-side form definition targeted by CreateRequest and LoadData and
		''' reported by DataFormInstanceID.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{f4b4ddf1-1807-402b-8b49-18fa51202fa4}")

#End Region

#Region " Interface "

		''' <summary>
		''' Returns the unique identifier associated with the form.
		''' </summary>
		''' <value>
		''' This property represents the unique identifier associated with the form.
		''' </value>
		''' <remarks>
		''' This value of this ID is <b>f4b4ddf1-1807-402b-8b49-18fa51202fa4</b>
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
			' The request is bound to the spec ID only. The record ID is set later.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Loads the form data for the record with the specified record ID. This method 
		''' calls the web service to obtain the data.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider instance through which data will be retrieved.</param>
		''' <param name="recordId">The ID of the record to load. Cannot be Nothing, Guid.Empty, or 00000000-0000-0000-0000-000000000000.</param>
		''' <returns>A strongly-typed <see cref="InteractionAttachmentViewFormData"/> object populated with the record data.</returns>
		Public Shared Function LoadData(ByVal [provider] As DorveTecWebServiceProvider, ByVal [recordId] As String) As InteractionAttachmentViewFormData
			' Validation comes before the request is built, so rejected IDs never reach the
			' service.
			DataFormServices.ValidateRecordId([recordId])
			Dim request As DataFormLoadRequest = InteractionAttachmentViewForm.CreateRequest(provider)
			request.RecordID = [recordId]
			Return InteractionAttachmentViewForm.LoadData([provider], request)
		End Function

		''' <summary>
		''' Returns the form data by executing the specified data form load request. This method sends a request 
		''' to the web service to obtain the data.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider instance through which data will be retrieved.</param>
		''' <param name="request">The <see cref="DataFormLoadRequest"/> instance that defines the data to load.</param>
		''' <returns>A strongly-typed <see cref="InteractionAttachmentViewFormData"/> object populated with record data.</returns>
		Public Shared Function LoadData(ByVal [provider] As DorveTecWebServiceProvider, ByVal [request] As DataFormLoadRequest) As InteractionAttachmentViewFormData
			' This overload skips ValidateRecordId and sends the caller's request unchanged.
			Return DataFormServices.GetFormData(Of InteractionAttachmentViewFormData)([provider], [request])
		End Function

#End Region

	End Class

	''' <summary>
	''' A class which represents the form data for the "Interaction Attachment View" view form.
	''' </summary>
	''' <remarks>
	''' This class is part of the Eltelix.DorveTec.WebApiClient library.
	''' </remarks>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionAttachmentViewFormData
		Inherits ViewFormData

#Region "Class Level Declarations"

		Private _DATEENTERED As Date? = Nothing
		Private _TITLE As String
		Private _AUTHOR As String
		Private _ATTACHMENTTYPE As String
		''' <summary>
		''' FILE holds the attachment's content as bytes. It stays Nothing when the reply has no
		''' usable file value.
		''' </summary>
		Private _FILE As Byte()
		Private _FILENAME As String

#End Region

#Region " Interface "

#Region " Properties "

		Public Property [DATEENTERED]() As Date?
			Get
				Return _DATEENTERED
			End Get
			Set(ByVal value As Date?)
				_DATEENTERED = value
			End Set
		End Property

		Public Property [TITLE]() As String
			Get
				Return _TITLE
			End Get
			Set(ByVal value As String)
				_TITLE = value
			End Set
		End Property

		Public Property [AUTHOR]() As String
			Get
				Return _AUTHOR
			End Get
			Set(ByVal value As String)
				_AUTHOR = value
			End Set
		End Property

		Public Property [ATTACHMENTTYPE]() As String
			Get
				Return _ATTACHMENTTYPE
			End Get
			Set(ByVal value As String)
				_ATTACHMENTTYPE = value
			End Set
		End Property

		Public Property [FILE]() As Byte()
			Get
				' The stored array itself is returned, not a copy. A caller that changes its bytes
				' changes this instance's FILE.
				Return _FILE
			End Get
			Set(ByVal value As Byte())
				_FILE = value
			End Set
		End Property

		Public Property [FILENAME]() As String
			Get
				Return _FILENAME
			End Get
			Set(ByVal value As String)
				_FILENAME = value
			End Set
		End Property

#End Region

#End Region

#Region " Constructors "

		''' <summary>
		''' Initializes a new instance of the InteractionAttachmentViewFormData class.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of the InteractionAttachmentViewFormData class from the specified reply object.
		''' </summary>
		Public Sub New(ByVal reply As DataFormLoadReply)
			' A Nothing reply or item leaves all properties, including FILE, at their defaults
			' without raising an error.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Initializes a new instance of the InteractionAttachmentViewFormData class from the specified XML string.
		''' </summary>
		Public Sub New(ByVal [dataFormItemXml] As String)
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
		''' This value of this ID is <b>f4b4ddf1-1807-402b-8b49-18fa51202fa4</b>
		''' </remarks>
		Public Overrides ReadOnly Property [DataFormInstanceID]() As Guid
			Get
				' This returns the form's spec ID, identical for every instance, not the
				' attachment record's ID.
				Return InteractionAttachmentViewForm.SpecId
			End Get
		End Property

#End Region

#Region " Interface "

		''' <summary>
		''' Sets the values of this instance from the specified DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal [dfi] As DataFormItem)
			' Properties are assigned only for fields found in the item. Missing ones keep their
			' current values.
			Dim tmpDate As Date? = Nothing
			Dim tmp As Object = Nothing
			Dim tmpField As DataFormFieldValue = Nothing
			Dim tmpString As String = Nothing


			' Try to get values from Property Assignments first
			If [dfi].TryGetValueForPropertyAssignment("DATEENTERED", tmpDate) Then
				Me.[DATEENTERED] = tmpDate
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("TITLE", tmpString) Then
				Me.[TITLE] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("AUTHOR", tmpString) Then
				Me.[AUTHOR] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("ATTACHMENTTYPE", tmpString) Then
				Me.[ATTACHMENTTYPE] = tmpString
			End If

			tmp = Nothing
			tmpField = Nothing
			' FILE is read as a raw field value because it may arrive either as a string or
			' already as a byte array.
			If [dfi].TryGetValue("FILE", tmpField) Then
				If tmpField IsNot Nothing Then
					tmp = tmpField.Value
					' Nothing and DBNull are skipped, leaving FILE unchanged, which is Nothing on
					' a fresh instance.
					If tmp IsNot Nothing AndAlso tmp IsNot DBNull.Value Then
						' The string form is converted to bytes by the data list converter.
						If TypeOf tmp Is String Then
							Me.[FILE] = DataListUtility.DataListStringValueToByteArray(CType(tmp, String))
						Else
							' Any value that is neither a string nor a Byte() fails this cast.
							Me.[FILE] = CType(tmp, Byte())
						End If
					End If
				End If
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("FILENAME", tmpString) Then
				Me.[FILENAME] = tmpString
			End If

		End Sub

		''' <summary>
		''' This public override routes base class population from a DataFormItem through this
		''' form's mapping.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

#End Region

	End Class

End Namespace
