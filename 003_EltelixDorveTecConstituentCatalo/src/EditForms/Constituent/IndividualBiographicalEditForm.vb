' Supports loading and editing an individual's biographical details through a data form service.
' The Codes classes translate the gender enum to and from its display text.
' IndividualBiographicalEditForm and IndividualBiographicalEditForm2 build a load request for
' their spec ID, set the record ID, and fetch typed form data through
' DataFormServices.GetFormData. IndividualBiographicalEditFormData holds the loaded fields. Its
' SetValues fills them from a DataFormItem, and BuildDataFormItemForSave turns them back into one
' for saving. The numeric gender values must stay aligned across the enum, the description list
' and both lookup functions.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Constituent
	
	''' <summary>
	''' Static lookup helpers for GENDERCODEVALUES; the private constructor prevents instances.
	''' </summary>
	Public NotInheritable Class IndividualBiographicalEditFormCodes
		
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Array position equals the enum's numeric value, so index 2 ("Female") corresponds to
		''' GENDERCODEVALUES 2; a new array is returned on every call.
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetList() As String()
			Dim GENDERCODEVALUES_Descriptions(2) As String
			GENDERCODEVALUES_Descriptions(0) = "Unknown"
			GENDERCODEVALUES_Descriptions(1) = "Male"
			GENDERCODEVALUES_Descriptions(2) = "Female"
			Return GENDERCODEVALUES_Descriptions
		End Function
		
		''' <summary>
		''' The text must match a listed description exactly, for example "Male" gives 1; any other
		''' text, including Nothing, throws ArgumentOutOfRangeException.
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As IndividualBiographicalEditFormData.GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return CType(0,IndividualBiographicalEditFormData.GENDERCODEVALUES)
				Case "Male"
					Return CType(1,IndividualBiographicalEditFormData.GENDERCODEVALUES)
				Case "Female"
					Return CType(2,IndividualBiographicalEditFormData.GENDERCODEVALUES)
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		''' <summary>
		''' Unlike GetId, this does not throw: a value outside 0 to 2, such as one cast from 5,
		''' returns String.Empty.
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As IndividualBiographicalEditFormData.GENDERCODEVALUES) As String
			Select Case id
				Case CType(0,IndividualBiographicalEditFormData.GENDERCODEVALUES)
					Return "Unknown"
				Case CType(1,IndividualBiographicalEditFormData.GENDERCODEVALUES)
					Return "Male"
				Case CType(2,IndividualBiographicalEditFormData.GENDERCODEVALUES)
					Return "Female"
				Case Else
					Return System.String.Empty
			End Select
		End Function
	End Class
	
	'''<summary>
	'''get form data for IndividualBiographicalEditForm
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _ 
	Public NotInheritable Class IndividualBiographicalEditForm
		
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Spec ID that CreateLoadRequest puts on every request and that the data class reports as
		''' its DataFormInstanceID.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Overloads Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Convenience overload that stamps the record ID on a fresh request and then uses the
		''' request-based overload.
		''' </summary>
		Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As IndividualBiographicalEditFormData
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' GetFormData(Of T) returns the reply already turned into the typed data object.
		''' </summary>
		Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As IndividualBiographicalEditFormData
			Return DataFormServices.GetFormData(Of IndividualBiographicalEditFormData)(provider, request)
		End Function
	End Class
	
	'''<summary>
	'''form data for IndividualBiographicalEditForm
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _ 
	Public NotInheritable Class IndividualBiographicalEditFormData
		Inherits EditFormData
		
		Private _LASTNAME As System.String
		
		Private _FIRSTNAME As System.String
		
		Private _MIDDLENAME As System.String
		
		Private _MAIDENNAME As System.String
		
		Private _NICKNAME As System.String
		
		Private _TITLECODEID As System.Nullable(Of System.Guid)
		
		Private _SUFFIXCODEID As System.Nullable(Of System.Guid)
		
		''' <summary>
		''' Not nullable, so a record without GENDERCODE reads as value 0, Unknown.
		''' </summary>
		Private _GENDERCODE As GENDERCODEVALUES
		
		Private _BIRTHDATE As FuzzyDate
		
		Private _AGE As System.Nullable(Of System.Int32)
		
		Private _GIVESANONYMOUSLY As System.Nullable(Of System.Boolean)
		
		''' <summary>
		''' Raw image bytes; PICTURETHUMBNAIL and PICTURECHANGED travel with it on save.
		''' </summary>
		Private _PICTURE As System.Byte()
		
		Private _PICTURETHUMBNAIL As System.Byte()
		
		Private _PICTURECHANGED As System.Nullable(Of System.Boolean)
		
		Private _WEBADDRESS As System.String
		
		Public Sub New()
			MyBase.New(CType(Nothing,String))
			Return
		End Sub
		
		''' <summary>
		''' Used on the load path: the record ID comes from the request, and a Nothing reply or item
		''' leaves every property at its default.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)
			
			If ((reply IsNot Nothing) _
						AndAlso (reply.DataFormItem IsNot Nothing)) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' A Nothing item leaves all properties at their defaults.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property LASTNAME() As System.String
			Get
				Return Me._LASTNAME
			End Get
			Set
				Me._LASTNAME = value
			End Set
		End Property
		
		Public Property FIRSTNAME() As System.String
			Get
				Return Me._FIRSTNAME
			End Get
			Set
				Me._FIRSTNAME = value
			End Set
		End Property
		
		Public Property MIDDLENAME() As System.String
			Get
				Return Me._MIDDLENAME
			End Get
			Set
				Me._MIDDLENAME = value
			End Set
		End Property
		
		Public Property MAIDENNAME() As System.String
			Get
				Return Me._MAIDENNAME
			End Get
			Set
				Me._MAIDENNAME = value
			End Set
		End Property
		
		Public Property NICKNAME() As System.String
			Get
				Return Me._NICKNAME
			End Get
			Set
				Me._NICKNAME = value
			End Set
		End Property
		
		Public Property TITLECODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._TITLECODEID
			End Get
			Set
				Me._TITLECODEID = value
			End Set
		End Property
		
		Public Property SUFFIXCODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._SUFFIXCODEID
			End Get
			Set
				Me._SUFFIXCODEID = value
			End Set
		End Property
		
		Public Property GENDERCODE() As GENDERCODEVALUES
			Get
				Return Me._GENDERCODE
			End Get
			Set
				Me._GENDERCODE = value
			End Set
		End Property
		
		Public Property BIRTHDATE() As FuzzyDate
			Get
				Return Me._BIRTHDATE
			End Get
			Set
				Me._BIRTHDATE = value
			End Set
		End Property
		
		Public Property AGE() As System.Nullable(Of System.Int32)
			Get
				Return Me._AGE
			End Get
			Set
				Me._AGE = value
			End Set
		End Property
		
		Public Property GIVESANONYMOUSLY() As System.Nullable(Of System.Boolean)
			Get
				Return Me._GIVESANONYMOUSLY
			End Get
			Set
				Me._GIVESANONYMOUSLY = value
			End Set
		End Property
		
		Public Property PICTURE() As System.Byte()
			Get
				Return Me._PICTURE
			End Get
			Set
				Me._PICTURE = value
			End Set
		End Property
		
		Public Property PICTURETHUMBNAIL() As System.Byte()
			Get
				Return Me._PICTURETHUMBNAIL
			End Get
			Set
				Me._PICTURETHUMBNAIL = value
			End Set
		End Property
		
		Public Property PICTURECHANGED() As System.Nullable(Of System.Boolean)
			Get
				Return Me._PICTURECHANGED
			End Get
			Set
				Me._PICTURECHANGED = value
			End Set
		End Property
		
		Public Property WEBADDRESS() As System.String
			Get
				Return Me._WEBADDRESS
			End Get
			Set
				Me._WEBADDRESS = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return IndividualBiographicalEditForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' Fields are read one at a time and each is assigned only when the item supplies it, so
		''' fields missing from dfi keep their current values.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim objValue As Object = Nothing
			Dim val As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			
			objValue = Nothing
			val = Nothing
			' sval is reset before every string lookup so each attempt starts from Nothing, not
			' from the previous field's text.
			Dim sval As String = Nothing
			sval = Nothing
			If dfi.TryGetValueForPropertyAssignment("LASTNAME", sval) Then
				Me.LASTNAME = sval
			End If
			
			sval = Nothing
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", sval) Then
				Me.FIRSTNAME = sval
			End If
			
			sval = Nothing
			If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", sval) Then
				Me.MIDDLENAME = sval
			End If
			
			sval = Nothing
			If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", sval) Then
				Me.MAIDENNAME = sval
			End If
			
			sval = Nothing
			If dfi.TryGetValueForPropertyAssignment("NICKNAME", sval) Then
				Me.NICKNAME = sval
			End If
			
			' A single Guid variable serves both TITLECODEID and SUFFIXCODEID; it is reset to
			' Guid.Empty between the two lookups.
			Dim guid_TITLECODEID As System.Guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guid_TITLECODEID) Then
				Me.TITLECODEID = guid_TITLECODEID
			End If
			
			guid_TITLECODEID = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guid_TITLECODEID) Then
				Me.SUFFIXCODEID = guid_TITLECODEID
			End If
			
			' Gender is read as a Byte and cast to the enum, so byte 2 becomes Female; values
			' outside 0 to 2 are cast without any check.
			Dim byte_GENDERCODE As Byte = CType(0,Byte)
			If dfi.TryGetValueForPropertyAssignment("GENDERCODE", byte_GENDERCODE) Then
				Me.GENDERCODE = CType(byte_GENDERCODE,GENDERCODEVALUES)
			End If
			
			objValue = Nothing
			val = Nothing
			' Birth date arrives either as a string, parsed by DataListUtility, or as a FuzzyDate
			' object that is cast directly; Nothing or DBNull leaves BIRTHDATE unchanged.
			If dfi.TryGetValue("BIRTHDATE", val) AndAlso (Not val Is Nothing) Then
				objValue = val.Value
				If (Not objValue Is Nothing) AndAlso (Not objValue Is System.DBNull.Value) Then
					If TypeOf objValue Is String Then
						Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(objValue))
					Else
						Me.BIRTHDATE = CType(objValue,FuzzyDate)
					End If
				End If
			End If
			
			objValue = Nothing
			val = Nothing
			' Same string-or-object handling as the birth date: strings go through
			' DataListStringValueToInt, and other values are cast to a nullable Int32.
			If dfi.TryGetValue("AGE", val) AndAlso (Not val Is Nothing) Then
				objValue = val.Value
				If (Not objValue Is Nothing) AndAlso (Not objValue Is System.DBNull.Value) Then
					If TypeOf objValue Is String Then
						Me.AGE = DataListUtility.DataListStringValueToInt(CStr(objValue))
					Else
						Me.AGE = CType(objValue,System.Nullable(Of System.Int32))
					End If
				End If
			End If
			
			Dim bval As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("GIVESANONYMOUSLY", bval) Then
				Me.GIVESANONYMOUSLY = bval
			End If
			
			objValue = Nothing
			val = Nothing
			' Picture bytes may come as a string converted by DataListStringValueToByteArray, or
			' already as a Byte array.
			If dfi.TryGetValue("PICTURE", val) AndAlso (Not val Is Nothing) Then
				objValue = val.Value
				If (Not objValue Is Nothing) AndAlso (Not objValue Is System.DBNull.Value) Then
					If TypeOf objValue Is String Then
						Me.PICTURE = DataListUtility.DataListStringValueToByteArray(CStr(objValue))
					Else
						Me.PICTURE = CType(objValue,Byte())
					End If
				End If
			End If
			
			objValue = Nothing
			val = Nothing
			If dfi.TryGetValue("PICTURETHUMBNAIL", val) AndAlso (Not val Is Nothing) Then
				objValue = val.Value
				If (Not objValue Is Nothing) AndAlso (Not objValue Is System.DBNull.Value) Then
					If TypeOf objValue Is String Then
						Me.PICTURETHUMBNAIL = DataListUtility.DataListStringValueToByteArray(CStr(objValue))
					Else
						Me.PICTURETHUMBNAIL = CType(objValue,Byte())
					End If
				End If
			End If
			
			' bval is reused from GIVESANONYMOUSLY and is reset before this lookup.
			bval = False
			If dfi.TryGetValueForPropertyAssignment("PICTURECHANGED", bval) Then
				Me.PICTURECHANGED = bval
			End If
			
			sval = Nothing
			If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", sval) Then
				Me.WEBADDRESS = sval
			End If
			
		End Sub
		
		''' <summary>
		''' Each value is boxed into objValue; a Nullable with no value boxes to Nothing, and that
		''' Nothing is what SetValueIfNotNull receives.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim objValue As Object = Nothing
			objValue = Me.LASTNAME
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("LASTNAME", objValue)
			
			objValue = Me.FIRSTNAME
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("FIRSTNAME", objValue)
			
			objValue = Me.MIDDLENAME
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("MIDDLENAME", objValue)
			
			objValue = Me.MAIDENNAME
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("MAIDENNAME", objValue)
			
			objValue = Me.NICKNAME
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("NICKNAME", objValue)
			
			objValue = Me.TITLECODEID
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("TITLECODEID", objValue)
			
			objValue = Me.SUFFIXCODEID
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("SUFFIXCODEID", objValue)
			
			' The enum boxes to a real value, never Nothing, so GENDERCODE is always passed with a
			' value, Unknown (0) by default.
			objValue = Me.GENDERCODE
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("GENDERCODE", objValue)
			
			' Written as the FuzzyDate storage string, a form SetValues can read back through its
			' string branch.
			objValue = Me.BIRTHDATE.ToStorageString
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("BIRTHDATE", objValue)
			
			objValue = Me.GIVESANONYMOUSLY
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("GIVESANONYMOUSLY", objValue)
			
			objValue = Me.PICTURE
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("PICTURE", objValue)
			
			objValue = Me.PICTURETHUMBNAIL
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("PICTURETHUMBNAIL", objValue)
			
			objValue = Me.PICTURECHANGED
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("PICTURECHANGED", objValue)
			
			objValue = Me.WEBADDRESS
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("WEBADDRESS", objValue)
			
			Return dfi
		End Function
		
		''' <summary>
		''' Numeric values must match the array positions and cases used in
		''' IndividualBiographicalEditFormCodes.
		''' </summary>
		Public Enum GENDERCODEVALUES
			
			Unknown = 0
			
			Male = 1
			
			Female = 2
		End Enum
		
		''' <summary>
		''' Routes base-class loading through the same field-by-field SetValues used by the
		''' constructors.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
	
	''' <summary>
	''' Same gender description mapping, typed against IndividualBiographicalEditForm2Data's enum.
	''' </summary>
	Public NotInheritable Class IndividualBiographicalEditForm2Codes
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared Function GENDERCODEVALUES_GetList() As String()
			Dim GENDERCODEVALUES_Descriptions(2) As String
			GENDERCODEVALUES_Descriptions(0) = "Unknown"
			GENDERCODEVALUES_Descriptions(1) = "Male"
			GENDERCODEVALUES_Descriptions(2) = "Female"
			Return GENDERCODEVALUES_Descriptions
		End Function
		
		Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As IndividualBiographicalEditForm2Data.GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return CType(0,IndividualBiographicalEditForm2Data.GENDERCODEVALUES)
				Case "Male"
					Return CType(1,IndividualBiographicalEditForm2Data.GENDERCODEVALUES)
				Case "Female"
					Return CType(2,IndividualBiographicalEditForm2Data.GENDERCODEVALUES)
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As IndividualBiographicalEditForm2Data.GENDERCODEVALUES) As String
			Select Case id
				Case CType(0,IndividualBiographicalEditForm2Data.GENDERCODEVALUES)
					Return "Unknown"
				Case CType(1,IndividualBiographicalEditForm2Data.GENDERCODEVALUES)
					Return "Male"
				Case CType(2,IndividualBiographicalEditForm2Data.GENDERCODEVALUES)
					Return "Female"
				Case Else
					Return System.String.Empty
			End Select
		End Function
	End Class
	
	'''<summary>
	'''get form data for IndividualBiographicalEditForm2
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _ 
	Public NotInheritable Class IndividualBiographicalEditForm2
		
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Spec ID that CreateLoadRequest places on requests for the second form.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Overloads Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Stamps the record ID on a fresh request, then loads through the request-based overload.
		''' </summary>
		Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As IndividualBiographicalEditForm2Data
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Returns the reply as an IndividualBiographicalEditForm2Data object via GetFormData(Of
		''' T).
		''' </summary>
		Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As IndividualBiographicalEditForm2Data
			Return DataFormServices.GetFormData(Of IndividualBiographicalEditForm2Data)(provider, request)
		End Function
	End Class
End Namespace
