#If CONFIG = "Debug" OrElse CONFIG = "Release" Then

Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Constituent

	''' <summary>
	''' Holds the values of one organisation edit form. Every property can be Nothing, meaning the
	''' value was not loaded or not set. This class has no ISPRIMARY field;
	''' OrganizationDataEditForm2Data does.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class OrganizationDataEditFormData
		Inherits EditFormData

		''' <summary>	
		''' Constructor for OrganizationDataEditFormData. 	
		''' Load values by setting <see cref="FormData.RecordID"/>. 	
		''' </summary>	
		Public Sub New()
			' The record ID starts as Nothing. Values are loaded later by setting RecordID.
			MyBase.New(Nothing)
		End Sub

		''' <summary>	
		''' Constructor for OrganizationDataEditFormData. 	
		''' </summary>	
		''' <param name="reply">A <b>DataFormLoadReply</b> object containing values for the form.</param>	
		''' <param name="request">A <b>DataFormLoadRequest</b> object.</param>	
		Friend Sub New(ByVal reply As DataFormLoadReply,
		ByVal request As DataFormLoadRequest)
			' request is read before reply is checked, so request must not be Nothing. If reply or
			' its item is Nothing, every property stays Nothing.
			MyBase.New(request.RecordID)
			If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>		
		''' Constructor for OrganizationDataEditFormData. 		
		''' </summary>		
		''' <param name="dfi">A <b>DataFormItem</b> object containing values for the form. 		</param>		
		Public Sub New(ByVal dfi As DataFormItem)
			' A Nothing item leaves every property Nothing and no record ID is set.
			If Not dfi Is Nothing Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>	
		''' Constructor for OrganizationDataEditFormData.  	
		''' </summary>	
		''' <param name="dataFormItemXml">An XML string containing values for the form.</param>	
		Public Sub New(ByVal dataFormItemXml As String)
			' This goes through the base class's string overload rather than calling SetValues
			' directly.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Private _ORGANIZATIONNAME As String

		''' <summary>		
		''' Organization Name		
		''' </summary>		
		Public Property ORGANIZATIONNAME() As String
			Get
				Return _ORGANIZATIONNAME
			End Get
			Set(ByVal value As String)
				_ORGANIZATIONNAME = value
			End Set
		End Property

		Private _INDUSTRYCODEID As Nullable(Of Guid)

		''' <summary>		
		''' Industry ID		
		''' </summary>		
		Public Property INDUSTRYCODEID() As Nullable(Of Guid)
			Get
				Return _INDUSTRYCODEID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_INDUSTRYCODEID = value
			End Set
		End Property

		Private _NUMEMPLOYEES As Nullable(Of Int32)

		''' <summary>		
		''' Number of Employees		
		''' </summary>		
		Public Property NUMEMPLOYEES() As Nullable(Of Int32)
			Get
				Return _NUMEMPLOYEES
			End Get
			Set(ByVal value As Nullable(Of Int32))
				_NUMEMPLOYEES = value
			End Set
		End Property

		Private _NUMSUBSIDIARIES As Nullable(Of Int32)

		''' <summary>		
		''' Number of Subsidaries		
		''' </summary>		
		Public Property NUMSUBSIDIARIES() As Nullable(Of Int32)
			Get
				Return _NUMSUBSIDIARIES
			End Get
			Set(ByVal value As Nullable(Of Int32))
				_NUMSUBSIDIARIES = value
			End Set
		End Property

		Private _PARENTCORPID As Nullable(Of Guid)

		''' <summary>		
		''' Parent Corp ID		
		''' </summary>		
		Public Property PARENTCORPID() As Nullable(Of Guid)
			Get
				Return _PARENTCORPID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_PARENTCORPID = value
			End Set
		End Property

		Private _PICTURE As Byte()

		''' <summary>		
		''' Image		
		''' </summary>		
		Public Property PICTURE() As Byte()
			Get
				Return _PICTURE
			End Get
			Set(ByVal value As Byte())
				_PICTURE = value
			End Set
		End Property

		Private _PICTURETHUMBNAIL As Byte()

		''' <summary>		
		''' Image Thumbnail		
		''' </summary>		
		Public Property PICTURETHUMBNAIL() As Byte()
			Get
				Return _PICTURETHUMBNAIL
			End Get
			Set(ByVal value As Byte())
				_PICTURETHUMBNAIL = value
			End Set
		End Property

		Private _PICTURECHANGED As Nullable(Of Boolean)

		''' <summary>		
		''' Image Changed		
		''' </summary>		
		Public Property PICTURECHANGED() As Nullable(Of Boolean)
			Get
				Return _PICTURECHANGED
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_PICTURECHANGED = value
			End Set
		End Property

		Private _WEBADDRESS As String

		''' <summary>		
		''' Web Address		
		''' </summary>		
		Public Property WEBADDRESS() As String
			Get
				Return _WEBADDRESS
			End Get
			Set(ByVal value As String)
				_WEBADDRESS = value
			End Set
		End Property

		''' <summary>	
		''' Gets the Data Form ID for this form.	
		''' </summary>	
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return OrganizationDataEditForm.SpecId
			End Get
		End Property

		''' <summary>	
		''' Formats the form values into a <see cref="DataFormItem"/> object to be saved.	
		''' </summary>	
		''' <returns></returns>	
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>	
		''' Sets the form values based on the values in the <see cref="DataFormItem"/> passed in.	
		''' </summary>	
		''' <param name="dfi"></param>	
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			' Each field is read into a temporary that is reset just before its lookup, so a value
			' from an earlier field is never carried over. A field that is absent, Nothing or
			' DBNull leaves its property as it was; it is not cleared.
			Dim _Val As Object = Nothing
			Dim _Field As DataFormFieldValue = Nothing
			Dim strTemp As String = Nothing
			Dim dtTemp As Nullable(Of DateTime)
			Dim _Boolean As Boolean
			Dim _Guid As Guid
			strTemp = Nothing
			If dfi.TryGetValueForPropertyAssignment("ORGANIZATIONNAME", strTemp) Then
				ORGANIZATIONNAME = strTemp
			End If

			' The property is assigned only when the lookup succeeds. An absent field therefore
			' stays Nothing rather than becoming Guid.Empty.
			_Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", _Guid) Then
				INDUSTRYCODEID = _Guid
			End If

			_Val = Nothing
			_Field = Nothing
			' The count may arrive as a string or as a typed value, and each form is converted
			' separately.
			If dfi.TryGetValue("NUMEMPLOYEES", _Field) Then
				If Not _Field Is Nothing Then
					_Val = _Field.Value
					If Not _Val Is Nothing AndAlso _Val IsNot DBNull.Value Then
						If TypeOf _Val Is String Then
							NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CStr(_Val))
						Else
							NUMEMPLOYEES = CType(_Val, Int32?)
						End If
					End If
				End If
			End If

			_Val = Nothing
			_Field = Nothing
			If dfi.TryGetValue("NUMSUBSIDIARIES", _Field) Then
				If Not _Field Is Nothing Then
					_Val = _Field.Value
					If Not _Val Is Nothing AndAlso _Val IsNot DBNull.Value Then
						If TypeOf _Val Is String Then
							NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CStr(_Val))
						Else
							NUMSUBSIDIARIES = CType(_Val, Int32?)
						End If
					End If
				End If
			End If

			_Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", _Guid) Then
				PARENTCORPID = _Guid
			End If

			_Val = Nothing
			_Field = Nothing
			' A picture sent as a string is converted to bytes; a value that is already typed is
			' cast to Byte().
			If dfi.TryGetValue("PICTURE", _Field) Then
				If Not _Field Is Nothing Then
					_Val = _Field.Value
					If Not _Val Is Nothing AndAlso _Val IsNot DBNull.Value Then
						If TypeOf _Val Is String Then
							PICTURE = DataListUtility.DataListStringValueToByteArray(CStr(_Val))
						Else
							PICTURE = CType(_Val, Byte())
						End If
					End If
				End If
			End If

			_Val = Nothing
			_Field = Nothing
			If dfi.TryGetValue("PICTURETHUMBNAIL", _Field) Then
				If Not _Field Is Nothing Then
					_Val = _Field.Value
					If Not _Val Is Nothing AndAlso _Val IsNot DBNull.Value Then
						If TypeOf _Val Is String Then
							PICTURETHUMBNAIL = DataListUtility.DataListStringValueToByteArray(CStr(_Val))
						Else
							PICTURETHUMBNAIL = CType(_Val, Byte())
						End If
					End If
				End If
			End If

			' The temporary is a plain Boolean, but the property is assigned only on a successful
			' lookup. A missing field therefore leaves PICTURECHANGED as Nothing rather than
			' False.
			_Boolean = False
			If dfi.TryGetValueForPropertyAssignment("PICTURECHANGED", _Boolean) Then
				PICTURECHANGED = _Boolean
			End If

			strTemp = Nothing
			If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", strTemp) Then
				WEBADDRESS = strTemp
			End If

		End Sub

		''' <summary>	
		''' Builds a <see cref="DataFormItem"/> object for saving.	
		''' </summary>	
		''' <returns>A <b>DataFormItem</b> object for saving.</returns>	
		Private Function BuildDataFormItemForSave() As DataFormItem
			' Each property is boxed into _val. A Nullable with no value boxes to Nothing, so an
			' unset Guid, count or flag is passed on as Nothing, not as a default of zero or
			' False.
			Dim dfi As New DataFormItem
			Dim _val As Object = Nothing
			_val = ORGANIZATIONNAME
			dfi.SetValueIfNotNull("ORGANIZATIONNAME", _val)
			_val = INDUSTRYCODEID
			dfi.SetValueIfNotNull("INDUSTRYCODEID", _val)
			_val = NUMEMPLOYEES
			dfi.SetValueIfNotNull("NUMEMPLOYEES", _val)
			_val = NUMSUBSIDIARIES
			dfi.SetValueIfNotNull("NUMSUBSIDIARIES", _val)
			_val = PARENTCORPID
			dfi.SetValueIfNotNull("PARENTCORPID", _val)
			_val = PICTURE
			dfi.SetValueIfNotNull("PICTURE", _val)
			_val = PICTURETHUMBNAIL
			dfi.SetValueIfNotNull("PICTURETHUMBNAIL", _val)
			_val = PICTURECHANGED
			dfi.SetValueIfNotNull("PICTURECHANGED", _val)
			_val = WEBADDRESS
			dfi.SetValueIfNotNull("WEBADDRESS", _val)
			Return dfi
		End Function

		''' <summary>	
		''' Sets the form values based on the values in the <see cref="DataFormItem"/> passed in.	
		''' </summary>	
		''' <param name="dataFormItem"></param>	
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			' No Nothing check is made here, unlike the constructor that takes a DataFormItem.
			SetValues(dataFormItem)
		End Sub

	End Class

	''' <summary>
	''' Shared entry points for the second organisation form. Its data class holds the same fields
	''' as the first form plus ISPRIMARY.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class OrganizationDataEditForm2

		''' <summary>
		''' Only shared members are used, so instances are never created.
		''' </summary>
		Private Sub New()
			' Prevent instantiation.
		End Sub

		''' <summary>
		''' This ID picks the form on the server. OrganizationDataEditForm2Data.DataFormInstanceID
		''' returns it, so loads and saves both go to the same form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("870ce2c3-fd16-4d08-8ae8-835dc4b7c345")

		''' <summary>	
		''' Gets the Data Form ID for this form.	
		''' </summary>	
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>	
		''' Creates a <b>DataFormLoadRequest</b> to be used in loading this form.	
		''' </summary>	
		''' <param name="provider"></param>	
		''' <returns></returns>	
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>		
		''' Load the form data using the specified record ID. 		
		''' </summary>		
		''' <param name="provider">An <see cref="DorveTecWebServiceProvider"/> object.</param>		
		''' <param name="recordID">A string.</param>		
		''' <returns>A <b>OrganizationDataEditForm2Data</b> object.</returns>		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider,
		ByVal recordID As String) As OrganizationDataEditForm2Data
			' A fresh request is built for each call, so a record ID set here never leaks into
			' another load.
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		''' <summary>		
		''' Load the form data using the specified request. 		
		''' </summary>		
		''' <param name="provider">An <see cref="DorveTecWebServiceProvider"/> object.</param>		
		''' <param name="request">A <b>DataFormLoadRequest</b> object.</param>		
		''' <returns>A <b>OrganizationDataEditForm2Data</b> object.</returns>		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider,
		ByVal request As DataFormLoadRequest) As OrganizationDataEditForm2Data
			Return DataFormServices.GetFormData(Of OrganizationDataEditForm2Data)(provider, request)
		End Function

	End Class

	''' <summary>
	''' The field names read in SetValues must match those written in BuildDataFormItemForSave, or a
	''' loaded value would not be saved back.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class OrganizationDataEditForm2Data
		Inherits EditFormData

		''' <summary>	
		''' Constructor for OrganizationDataEditForm2Data. 	
		''' Load values by setting <see cref="FormData.RecordID"/>. 	
		''' </summary>	
		Public Sub New()
			MyBase.New(Nothing)
		End Sub

		''' <summary>	
		''' Constructor for OrganizationDataEditForm2Data. 	
		''' </summary>	
		''' <param name="reply">A <b>DataFormLoadReply</b> object containing values for the form.</param>	
		''' <param name="request">A <b>DataFormLoadRequest</b> object.</param>	
		Friend Sub New(ByVal reply As DataFormLoadReply,
		ByVal request As DataFormLoadRequest)
			' request is read before reply is checked, so request must not be Nothing.
			MyBase.New(request.RecordID)
			If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>		
		''' Constructor for OrganizationDataEditForm2Data. 		
		''' </summary>		
		''' <param name="dfi">A <b>DataFormItem</b> object containing values for the form. 		</param>		
		Public Sub New(ByVal dfi As DataFormItem)
			If Not dfi Is Nothing Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>	
		''' Constructor for OrganizationDataEditForm2Data.  	
		''' </summary>	
		''' <param name="dataFormItemXml">An XML string containing values for the form.</param>	
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub


		Private _ORGANIZATIONNAME As String

		''' <summary>		
		''' Organization Name		
		''' </summary>		
		Public Property ORGANIZATIONNAME() As String
			Get
				Return _ORGANIZATIONNAME
			End Get
			Set(ByVal value As String)
				_ORGANIZATIONNAME = value
			End Set
		End Property

		Private _INDUSTRYCODEID As Nullable(Of Guid)

		''' <summary>		
		''' Industry ID		
		''' </summary>		
		Public Property INDUSTRYCODEID() As Nullable(Of Guid)
			Get
				Return _INDUSTRYCODEID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_INDUSTRYCODEID = value
			End Set
		End Property

		Private _NUMEMPLOYEES As Nullable(Of Int32)

		''' <summary>		
		''' Number of Employees		
		''' </summary>		
		Public Property NUMEMPLOYEES() As Nullable(Of Int32)
			Get
				Return _NUMEMPLOYEES
			End Get
			Set(ByVal value As Nullable(Of Int32))
				_NUMEMPLOYEES = value
			End Set
		End Property

		Private _NUMSUBSIDIARIES As Nullable(Of Int32)

		''' <summary>		
		''' Number of Subsidaries		
		''' </summary>		
		Public Property NUMSUBSIDIARIES() As Nullable(Of Int32)
			Get
				Return _NUMSUBSIDIARIES
			End Get
			Set(ByVal value As Nullable(Of Int32))
				_NUMSUBSIDIARIES = value
			End Set
		End Property

		Private _PARENTCORPID As Nullable(Of Guid)

		''' <summary>		
		''' Parent Corp ID		
		''' </summary>		
		Public Property PARENTCORPID() As Nullable(Of Guid)
			Get
				Return _PARENTCORPID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_PARENTCORPID = value
			End Set
		End Property

		Private _PICTURE As Byte()

		''' <summary>		
		''' Image		
		''' </summary>		
		Public Property PICTURE() As Byte()
			Get
				Return _PICTURE
			End Get
			Set(ByVal value As Byte())
				_PICTURE = value
			End Set
		End Property

		Private _PICTURETHUMBNAIL As Byte()

		''' <summary>		
		''' Image Thumbnail		
		''' </summary>		
		Public Property PICTURETHUMBNAIL() As Byte()
			Get
				Return _PICTURETHUMBNAIL
			End Get
			Set(ByVal value As Byte())
				_PICTURETHUMBNAIL = value
			End Set
		End Property

		Private _PICTURECHANGED As Nullable(Of Boolean)

		''' <summary>		
		''' Image Changed		
		''' </summary>		
		Public Property PICTURECHANGED() As Nullable(Of Boolean)
			Get
				Return _PICTURECHANGED
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_PICTURECHANGED = value
			End Set
		End Property

		Private _WEBADDRESS As String

		''' <summary>		
		''' Web Address		
		''' </summary>		
		Public Property WEBADDRESS() As String
			Get
				Return _WEBADDRESS
			End Get
			Set(ByVal value As String)
				_WEBADDRESS = value
			End Set
		End Property

		Private _ISPRIMARY As Nullable(Of Boolean)

		''' <summary>		
		''' Primary Address		
		''' </summary>		
		Public Property ISPRIMARY() As Nullable(Of Boolean)
			Get
				Return _ISPRIMARY
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_ISPRIMARY = value
			End Set
		End Property

		''' <summary>	
		''' Gets the Data Form ID for this form.	
		''' </summary>	
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				' This ties saves to the same form ID that OrganizationDataEditForm2 loads from.
				Return OrganizationDataEditForm2.SpecId
			End Get
		End Property

		''' <summary>	
		''' Formats the form values into a <see cref="DataFormItem"/> object to be saved.	
		''' </summary>	
		''' <returns></returns>	
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>	
		''' Sets the form values based on the values in the <see cref="DataFormItem"/> passed in.	
		''' </summary>	
		''' <param name="dfi"></param>	
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim _Val As Object = Nothing
			Dim _Field As DataFormFieldValue = Nothing
			Dim strTemp As String = Nothing
			Dim dtTemp As Nullable(Of DateTime)
			Dim _Boolean As Boolean
			Dim _Guid As Guid
			strTemp = Nothing
			If dfi.TryGetValueForPropertyAssignment("ORGANIZATIONNAME", strTemp) Then
				ORGANIZATIONNAME = strTemp
			End If

			_Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", _Guid) Then
				INDUSTRYCODEID = _Guid
			End If

			_Val = Nothing
			_Field = Nothing
			If dfi.TryGetValue("NUMEMPLOYEES", _Field) Then
				If Not _Field Is Nothing Then
					_Val = _Field.Value
					If Not _Val Is Nothing AndAlso _Val IsNot DBNull.Value Then
						If TypeOf _Val Is String Then
							NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CStr(_Val))
						Else
							NUMEMPLOYEES = CType(_Val, Int32?)
						End If
					End If
				End If
			End If

			_Val = Nothing
			_Field = Nothing
			If dfi.TryGetValue("NUMSUBSIDIARIES", _Field) Then
				If Not _Field Is Nothing Then
					_Val = _Field.Value
					If Not _Val Is Nothing AndAlso _Val IsNot DBNull.Value Then
						If TypeOf _Val Is String Then
							NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CStr(_Val))
						Else
							NUMSUBSIDIARIES = CType(_Val, Int32?)
						End If
					End If
				End If
			End If

			_Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", _Guid) Then
				PARENTCORPID = _Guid
			End If

			_Val = Nothing
			_Field = Nothing
			If dfi.TryGetValue("PICTURE", _Field) Then
				If Not _Field Is Nothing Then
					_Val = _Field.Value
					If Not _Val Is Nothing AndAlso _Val IsNot DBNull.Value Then
						If TypeOf _Val Is String Then
							PICTURE = DataListUtility.DataListStringValueToByteArray(CStr(_Val))
						Else
							PICTURE = CType(_Val, Byte())
						End If
					End If
				End If
			End If

			_Val = Nothing
			_Field = Nothing
			If dfi.TryGetValue("PICTURETHUMBNAIL", _Field) Then
				If Not _Field Is Nothing Then
					_Val = _Field.Value
					If Not _Val Is Nothing AndAlso _Val IsNot DBNull.Value Then
						If TypeOf _Val Is String Then
							PICTURETHUMBNAIL = DataListUtility.DataListStringValueToByteArray(CStr(_Val))
						Else
							PICTURETHUMBNAIL = CType(_Val, Byte())
						End If
					End If
				End If
			End If

			_Boolean = False
			If dfi.TryGetValueForPropertyAssignment("PICTURECHANGED", _Boolean) Then
				PICTURECHANGED = _Boolean
			End If

			strTemp = Nothing
			If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", strTemp) Then
				WEBADDRESS = strTemp
			End If

			' ISPRIMARY is assigned only when its lookup succeeds. A missing field leaves it
			' Nothing rather than False.
			_Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", _Boolean) Then
				ISPRIMARY = _Boolean
			End If

		End Sub

		''' <summary>	
		''' Builds a <see cref="DataFormItem"/> object for saving.	
		''' </summary>	
		''' <returns>A <b>DataFormItem</b> object for saving.</returns>	
		Private Function BuildDataFormItemForSave() As DataFormItem
			' Keys are written in the same order SetValues reads them, with ISPRIMARY last. An
			' unset nullable boxes to Nothing.
			Dim dfi As New DataFormItem
			Dim _val As Object = Nothing
			_val = ORGANIZATIONNAME
			dfi.SetValueIfNotNull("ORGANIZATIONNAME", _val)
			_val = INDUSTRYCODEID
			dfi.SetValueIfNotNull("INDUSTRYCODEID", _val)
			_val = NUMEMPLOYEES
			dfi.SetValueIfNotNull("NUMEMPLOYEES", _val)
			_val = NUMSUBSIDIARIES
			dfi.SetValueIfNotNull("NUMSUBSIDIARIES", _val)
			_val = PARENTCORPID
			dfi.SetValueIfNotNull("PARENTCORPID", _val)
			_val = PICTURE
			dfi.SetValueIfNotNull("PICTURE", _val)
			_val = PICTURETHUMBNAIL
			dfi.SetValueIfNotNull("PICTURETHUMBNAIL", _val)
			_val = PICTURECHANGED
			dfi.SetValueIfNotNull("PICTURECHANGED", _val)
			_val = WEBADDRESS
			dfi.SetValueIfNotNull("WEBADDRESS", _val)
			_val = ISPRIMARY
			dfi.SetValueIfNotNull("ISPRIMARY", _val)
			Return dfi
		End Function

		''' <summary>	
		''' Sets the form values based on the values in the <see cref="DataFormItem"/> passed in.	
		''' </summary>	
		''' <param name="dataFormItem"></param>	
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			' No Nothing check is made here, unlike the constructor that takes a DataFormItem.
			SetValues(dataFormItem)
		End Sub

	End Class

End Namespace

#End If
