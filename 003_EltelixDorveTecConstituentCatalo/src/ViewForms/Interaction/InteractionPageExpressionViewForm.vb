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
	''' Provides static methods to aid in interacting with the "Interaction Page Expression View" view form.
	''' </summary>
	''' <remarks>
	''' When the Interaction Page Expression View view form is loaded, use the LoadData method to populate an 
	''' <see cref="InteractionPageExpressionViewFormData" /> object with record data. 
	''' <example>
	''' The Interaction Page Expression View view form could be loaded with the code below.
	''' <code>
	'''  Dim formData As <see cref="InteractionPageExpressionViewFormData"/> = <see cref="InteractionPageExpressionViewForm"/>.<see cref="LoadData(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, String)">LoadData</see>(provider, recordId)
	''' </code>
	''' </example>
	'''	This class is part of the Eltelix.DorveTec.WebApiClient library.
	''' </remarks>
	''' <seealso cref="InteractionPageExpressionViewFormData" />
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionPageExpressionViewForm

#Region "Class Level Declarations"

		' Prevent creation of an instance of the form
		Private Sub New()
		End Sub

		''' <summary>
		''' This identifies the server-side form definition used by CreateRequest, LoadData and
		''' DataFormInstanceID. A changed value targets another form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{a9d8b98d-4685-4c8f-9fa1-099dde3342ac}")

#End Region

#Region " Interface "

		''' <summary>
		''' Returns the unique identifier associated with the form.
		''' </summary>
		''' <value>
		''' This property represents the unique identifier associated with the form.
		''' </value>
		''' <remarks>
		''' This value of this ID is <b>a9d8b98d-4685-4c8f-9fa1-099dde3342ac</b>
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
			' The new request knows only the spec ID. The record ID is set afterwards.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Loads the form data for the record with the specified record ID. This method 
		''' calls the web service to obtain the data.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider instance through which data will be retrieved.</param>
		''' <param name="recordId">The ID of the record to load. Cannot be Nothing, Guid.Empty, or 00000000-0000-0000-0000-000000000000.</param>
		''' <returns>A strongly-typed <see cref="InteractionPageExpressionViewFormData"/> object populated with the record data.</returns>
		Public Shared Function LoadData(ByVal [provider] As DorveTecWebServiceProvider, ByVal [recordId] As String) As InteractionPageExpressionViewFormData
			' Validation precedes building the request, so anything it rejects causes no service
			' call.
			DataFormServices.ValidateRecordId([recordId])
			Dim request As DataFormLoadRequest = InteractionPageExpressionViewForm.CreateRequest(provider)
			request.RecordID = [recordId]
			Return InteractionPageExpressionViewForm.LoadData([provider], request)
		End Function

		''' <summary>
		''' Returns the form data by executing the specified data form load request. This method sends a request 
		''' to the web service to obtain the data.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider instance through which data will be retrieved.</param>
		''' <param name="request">The <see cref="DataFormLoadRequest"/> instance that defines the data to load.</param>
		''' <returns>A strongly-typed <see cref="InteractionPageExpressionViewFormData"/> object populated with record data.</returns>
		Public Shared Function LoadData(ByVal [provider] As DorveTecWebServiceProvider, ByVal [request] As DataFormLoadRequest) As InteractionPageExpressionViewFormData
			' No record ID validation happens on this path. A request built by the caller is sent
			' unchanged.
			Return DataFormServices.GetFormData(Of InteractionPageExpressionViewFormData)([provider], [request])
		End Function

#End Region

	End Class

	''' <summary>
	''' A class which represents the form data for the "Interaction Page Expression View" view form.
	''' </summary>
	''' <remarks>
	''' This class is part of the Eltelix.DorveTec.WebApiClient library.
	''' </remarks>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionPageExpressionViewFormData
		Inherits ViewFormData

#Region "Class Level Declarations"

		Private _CONSTITUENT As String
		Private _CONSTITUENTID As Guid? = Nothing
		Private _TYPE As String
		Private _DATE As Date? = Nothing
		''' <summary>
		''' ISMOVE is nullable so that "not returned" (Nothing) stays distinct from False.
		''' </summary>
		Private _ISMOVE As Boolean? = Nothing

#End Region

#Region " Interface "

#Region " Properties "

		Public Property [CONSTITUENT]() As String
			Get
				Return _CONSTITUENT
			End Get
			Set(ByVal value As String)
				_CONSTITUENT = value
			End Set
		End Property

		Public Property [CONSTITUENTID]() As Guid?
			Get
				Return _CONSTITUENTID
			End Get
			Set(ByVal value As Guid?)
				_CONSTITUENTID = value
			End Set
		End Property

		Public Property [TYPE]() As String
			Get
				Return _TYPE
			End Get
			Set(ByVal value As String)
				_TYPE = value
			End Set
		End Property

		Public Property [DATE]() As Date?
			Get
				Return _DATE
			End Get
			Set(ByVal value As Date?)
				_DATE = value
			End Set
		End Property

		Public Property [ISMOVE]() As Boolean?
			Get
				Return _ISMOVE
			End Get
			Set(ByVal value As Boolean?)
				_ISMOVE = value
			End Set
		End Property

#End Region

#End Region

#Region " Constructors "

		''' <summary>
		''' Initializes a new instance of the InteractionPageExpressionViewFormData class.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of the InteractionPageExpressionViewFormData class from the specified reply object.
		''' </summary>
		Public Sub New(ByVal reply As DataFormLoadReply)
			' A missing reply or item leaves every property at its default without raising an
			' error.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Initializes a new instance of the InteractionPageExpressionViewFormData class from the specified XML string.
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
		''' This value of this ID is <b>a9d8b98d-4685-4c8f-9fa1-099dde3342ac</b>
		''' </remarks>
		Public Overrides ReadOnly Property [DataFormInstanceID]() As Guid
			Get
				' This is the form's spec ID, identical across instances, not the ID of the record
				' loaded.
				Return InteractionPageExpressionViewForm.SpecId
			End Get
		End Property

#End Region

#Region " Interface "

		''' <summary>
		''' Sets the values of this instance from the specified DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal [dfi] As DataFormItem)
			' Properties are written only for fields the lookup finds. Others keep their current
			' values.
			Dim tmpBoolean As Boolean = False
			Dim tmpDate As Date? = Nothing
			Dim tmpDateField As DataFormFieldValue = Nothing
			Dim tmp As Object = Nothing
			Dim tmpGuid As Guid = Nothing
			Dim tmpString As String = Nothing

			' Try to get values from Property Assignments first
			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("CONSTITUENT", tmpString) Then
				Me.[CONSTITUENT] = tmpString
			End If

			' tmpGuid is a non-nullable Guid, so when the lookup succeeds CONSTITUENTID receives a
			' Guid value. It stays Nothing only when the field is not found.
			tmpGuid = Nothing
			If [dfi].TryGetValueForPropertyAssignment("CONSTITUENTID", tmpGuid) Then
				Me.[CONSTITUENTID] = tmpGuid
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("TYPE", tmpString) Then
				Me.[TYPE] = tmpString
			End If

			If [dfi].TryGetValueForPropertyAssignment("DATE", tmpDate) Then
				Me.[DATE] = tmpDate
			End If

			' tmpBoolean is a plain Boolean, so a successful lookup always sets True or False.
			' ISMOVE stays Nothing only when the field is absent.
			tmpBoolean = False
			If [dfi].TryGetValueForPropertyAssignment("ISMOVE", tmpBoolean) Then
				Me.[ISMOVE] = tmpBoolean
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
