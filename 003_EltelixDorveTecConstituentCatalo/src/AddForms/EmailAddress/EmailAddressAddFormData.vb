' Holds the field values of the email address add form and moves them to and from a DataFormItem.
' A load fills the properties through SetValues, called from the constructors or from
' SetValuesFromDataFormItem. A save goes through ToDataFormItem, which writes a smaller set of
' fields than SetValues reads. DataFormInstanceID ties each instance to
' EmailAddressAddForm.SpecId.
Imports Eltelix.DorveTec.WebAPI
Imports ServiceProxy = Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.EmailAddress
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class EmailAddressAddFormData
		Inherits AddFormData
		''' <summary>
		''' The members take the implicit values 0 and 1, in the same order as
		''' EmailAddressAddFormCodes.ORIGINCODEVALUES_GetList.
		''' </summary>
		Public Enum ORIGINCODEVALUES
			[User]
			Web_Forms
		End Enum
		''' <summary>
		''' The nullable fields keep "not supplied" (Nothing) apart from False or Guid.Empty. When a
		''' Nullable with no value is boxed in BuildDataFormItemForSave, the result is Nothing.
		''' </summary>
		Private _EMAILADDRESSTYPECODEID As Nullable(Of Guid)
		Private _EMAILADDRESS As String
		Private _PRIMARY As Nullable(Of Boolean)
		Private _SPOUSENAME As String
		Private _UPDATEMATCHINGSPOUSEEMAILADDRESS As Nullable(Of Boolean)
		Private _ISHOUSEHOLD As Nullable(Of Boolean)
		Private _ISHOUSEHOLDMEMBER As Nullable(Of Boolean)
		Private _UPDATEMATCHINGHOUSEHOLDEMAILADDRESS As Nullable(Of Boolean)
		Private _DONOTEMAIL As Nullable(Of Boolean)
		Private _INFOSOURCECODEID As Nullable(Of Guid)
		Private _INFOSOURCECOMMENTS As String
		Private _CONSTITUENTDATAREVIEWROLLBACKREASONID As Nullable(Of Guid)
		Private _FORCEDPRIMARY As Nullable(Of Boolean)
		Private _CANEDITPRIMARY As Nullable(Of Boolean)
		Private _INVALIDFIELDS As String
		''' <summary>
		''' This field is not nullable and starts as User, so its boxed value is never Nothing.
		''' </summary>
		Private _ORIGINCODE As ORIGINCODEVALUES = ORIGINCODEVALUES.User
		Private _STARTDATE As Nullable(Of Date)

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' A null reply, or a reply without a DataFormItem, leaves every field at its default. The
		''' request argument is not read.
		''' </summary>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			MyBase.New()

			If reply IsNot Nothing Then

				If reply.DataFormItem IsNot Nothing Then
					SetValues(reply.DataFormItem)
				End If

			End If
		End Sub
		Public Sub New(ByVal dfi As DataFormItem)
			MyBase.New()

			SetValues(dfi)
		End Sub
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New()

			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property EMAILADDRESSTYPECODEID() As Nullable(Of Guid)
			Get
				Return _EMAILADDRESSTYPECODEID
			End Get
			Set
				_EMAILADDRESSTYPECODEID = Value
			End Set
		End Property

		Public Property EMAILADDRESS() As String
			Get
				Return _EMAILADDRESS
			End Get
			Set
				_EMAILADDRESS = Value
			End Set
		End Property

		Public Property [PRIMARY]() As Nullable(Of Boolean)
			Get
				Return _PRIMARY
			End Get
			Set
				_PRIMARY = Value
			End Set
		End Property

		Public Property SPOUSENAME() As String
			Get
				Return _SPOUSENAME
			End Get
			Set
				_SPOUSENAME = Value
			End Set
		End Property

		Public Property UPDATEMATCHINGSPOUSEEMAILADDRESS() As Nullable(Of Boolean)
			Get
				Return _UPDATEMATCHINGSPOUSEEMAILADDRESS
			End Get
			Set
				_UPDATEMATCHINGSPOUSEEMAILADDRESS = Value
			End Set
		End Property

		Public Property ISHOUSEHOLD() As Nullable(Of Boolean)
			Get
				Return _ISHOUSEHOLD
			End Get
			Set
				_ISHOUSEHOLD = Value
			End Set
		End Property

		Public Property ISHOUSEHOLDMEMBER() As Nullable(Of Boolean)
			Get
				Return _ISHOUSEHOLDMEMBER
			End Get
			Set
				_ISHOUSEHOLDMEMBER = Value
			End Set
		End Property

		Public Property UPDATEMATCHINGHOUSEHOLDEMAILADDRESS() As Nullable(Of Boolean)
			Get
				Return _UPDATEMATCHINGHOUSEHOLDEMAILADDRESS
			End Get
			Set
				_UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = Value
			End Set
		End Property

		Public Property DONOTEMAIL() As Nullable(Of Boolean)
			Get
				Return _DONOTEMAIL
			End Get
			Set
				_DONOTEMAIL = Value
			End Set
		End Property

		Public Property INFOSOURCECODEID() As Nullable(Of Guid)
			Get
				Return _INFOSOURCECODEID
			End Get
			Set
				_INFOSOURCECODEID = Value
			End Set
		End Property

		Public Property INFOSOURCECOMMENTS() As String
			Get
				Return _INFOSOURCECOMMENTS
			End Get
			Set
				_INFOSOURCECOMMENTS = Value
			End Set
		End Property

		Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID() As Nullable(Of Guid)
			Get
				Return _CONSTITUENTDATAREVIEWROLLBACKREASONID
			End Get
			Set
				_CONSTITUENTDATAREVIEWROLLBACKREASONID = Value
			End Set
		End Property

		Public Property FORCEDPRIMARY() As Nullable(Of Boolean)
			Get
				Return _FORCEDPRIMARY
			End Get
			Set
				_FORCEDPRIMARY = Value
			End Set
		End Property

		Public Property CANEDITPRIMARY() As Nullable(Of Boolean)
			Get
				Return _CANEDITPRIMARY
			End Get
			Set
				_CANEDITPRIMARY = Value
			End Set
		End Property

		Public Property INVALIDFIELDS() As String
			Get
				Return _INVALIDFIELDS
			End Get
			Set
				_INVALIDFIELDS = Value
			End Set
		End Property

		Public Property [ORIGINCODE]() As ORIGINCODEVALUES
			Get
				Return _ORIGINCODE
			End Get
			Set
				_ORIGINCODE = Value
			End Set
		End Property

		Public Property [STARTDATE]() As Nullable(Of Date)
			Get
				Return _STARTDATE
			End Get
			Set
				_STARTDATE = Value
			End Set
		End Property
		''' <summary>
		''' Returns the add form's SpecId, so this data names the same form spec it was loaded with.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return EmailAddressAddForm.SpecId
			End Get
		End Property
		''' <summary>
		''' Only the fields that BuildDataFormItemForSave writes are included in the result.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		''' <summary>
		''' A field that is missing from dfi leaves its property unchanged; for example, ORIGINCODE
		''' stays User. A null dfi changes nothing.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)

			If dfi Is Nothing Then
				Return
			End If

			' The holders g, s and b are shared between fields, so each one is reset before reuse.
			' This way every lookup starts from a default instead of the previous field's value.
			Dim vfd As DataFormFieldValue = Nothing
			Dim dt As Nullable(Of Date)
			Dim objvalue As Object = Nothing
			Dim g As Guid = Guid.Empty
			Dim s As String = Nothing
			Dim b As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", g) Then
				Me.EMAILADDRESSTYPECODEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", s) Then
				Me.EMAILADDRESS = s
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARY", b) Then
				Me.PRIMARY = b
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", s) Then
				Me.SPOUSENAME = s
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEEMAILADDRESS", b) Then
				Me.UPDATEMATCHINGSPOUSEEMAILADDRESS = b
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", b) Then
				Me.ISHOUSEHOLD = b
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", b) Then
				Me.ISHOUSEHOLDMEMBER = b
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDEMAILADDRESS", b) Then
				Me.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = b
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", b) Then
				Me.DONOTEMAIL = b
			End If
			g = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", g) Then
				Me.INFOSOURCECODEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", s) Then
				Me.INFOSOURCECOMMENTS = s
			End If
			g = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTDATAREVIEWROLLBACKREASONID", g) Then
				Me.CONSTITUENTDATAREVIEWROLLBACKREASONID = g
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("FORCEDPRIMARY", b) Then
				Me.FORCEDPRIMARY = b
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("CANEDITPRIMARY", b) Then
				Me.CANEDITPRIMARY = b
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("INVALIDFIELDS", s) Then
				Me.INVALIDFIELDS = s
			End If
			' ORIGINCODE is read by hand, not through TryGetValueForPropertyAssignment, because it
			' may arrive either as a string or as a number. A Nothing or DBNull value leaves the
			' current setting in place.
			objvalue = Nothing
			vfd = Nothing
			If dfi.TryGetValue("ORIGINCODE", vfd) Then
				If vfd IsNot Nothing Then
					objvalue = vfd.Value
					If objvalue IsNot Nothing AndAlso objvalue IsNot DBNull.Value Then
						If TypeOf objvalue Is String Then
							' A string value goes through DataListUtility.DataListStringValueToInt
							' before being cast to the enum.
							Me.ORIGINCODE = CType(DataListUtility.DataListStringValueToInt((CStr(objvalue))), ORIGINCODEVALUES)
						Else
							' A numeric value is cast directly, so 1 becomes Web_Forms. CType does
							' not check the range: 7 produces an undefined member, and
							' GetDescription returns "" for it.
							Me.ORIGINCODE = CType(CInt(objvalue), ORIGINCODEVALUES)
						End If
					End If
				End If
			End If
			' dt is declared as Nullable(Of Date) and used only once, so it is not reset first.
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", dt) Then
				Me.STARTDATE = dt
			End If
		End Sub

		''' <summary>
		''' Writes eleven fields. SPOUSENAME, ISHOUSEHOLD, ISHOUSEHOLDMEMBER, FORCEDPRIMARY,
		''' CANEDITPRIMARY and INVALIDFIELDS are read by SetValues but are not written here.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem

			Dim dfi As New DataFormItem()
			Dim objval As Object = Nothing
			objval = Me.EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", objval)
			objval = Me.EMAILADDRESS
			dfi.SetValueIfNotNull("EMAILADDRESS", objval)
			objval = Me.[PRIMARY]
			dfi.SetValueIfNotNull("PRIMARY", objval)
			objval = Me.UPDATEMATCHINGSPOUSEEMAILADDRESS
			dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEEMAILADDRESS", objval)
			objval = Me.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS
			dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDEMAILADDRESS", objval)
			objval = Me.DONOTEMAIL
			dfi.SetValueIfNotNull("DONOTEMAIL", objval)
			objval = Me.INFOSOURCECODEID
			dfi.SetValueIfNotNull("INFOSOURCECODEID", objval)
			objval = Me.INFOSOURCECOMMENTS
			dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", objval)
			objval = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID
			dfi.SetValueIfNotNull("CONSTITUENTDATAREVIEWROLLBACKREASONID", objval)
			' Boxing the enum never gives Nothing, so this field is passed on with a value
			' whenever it is saved.
			objval = Me.ORIGINCODE
			dfi.SetValueIfNotNull("ORIGINCODE", objval)
			objval = Me.STARTDATE
			dfi.SetValueIfNotNull("STARTDATE", objval)
			Return dfi

		End Function
		''' <summary>
		''' Callers working through the base type fill the properties by the same route the
		''' constructors use.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class

End Namespace
