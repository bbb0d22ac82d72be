' Holds the values of the constituent data review email address add form and converts them to and
' from DataFormItem. SetValues fills the private backing fields through plain properties, and
' ToDataFormItem builds a new DataFormItem for saving from a subset of those properties. The form
' ID comes from ConstituentDataReviewEmailAddressAddDataForm.SpecId, and the codes class beside
' that form maps ORIGINCODEVALUES to display text.
Imports Eltelix.DorveTec.WebAPI
Imports ServiceProxy = Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.EmailAddress
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentDataReviewEmailAddressAddDataFormData
		Inherits AddFormData
		''' <summary>
		''' Declaration order gives User = 0 and Web_Forms = 1; stored integers are cast straight to
		''' these values, and the codes class lists the same two members.
		''' </summary>
		Public Enum ORIGINCODEVALUES
			[User]
			Web_Forms
		End Enum
		''' <summary>
		''' These back the public properties below, each of which just reads or writes its own field
		''' with no checks, so whatever is set through a property is what the save builder sees.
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
		''' Starts as User, so data with no ORIGINCODE leaves it at User, and the enum value is
		''' always written on save.
		''' </summary>
		Private _ORIGINCODE As ORIGINCODEVALUES = ORIGINCODEVALUES.User
		Private _STARTDATE As Nullable(Of Date)

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' A missing reply or reply item leaves every field at its default, with ORIGINCODE still
		''' User.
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
		''' <summary>
		''' The XML goes to the base class's string overload of SetValuesFromDataFormItem, since
		''' only the DataFormItem overload is overridden here.
		''' </summary>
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
		''' Links this data to its form through the SpecId exposed by
		''' ConstituentDataReviewEmailAddressAddDataForm.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return ConstituentDataReviewEmailAddressAddDataForm.SpecId
			End Get
		End Property
		''' <summary>
		''' Delegates to BuildDataFormItemForSave, so each call produces a new item.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		''' <summary>
		''' A Nothing dfi returns with no change; each field is assigned only when its lookup
		''' succeeds, so fields absent from dfi keep the values they had.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)

			If dfi Is Nothing Then
				Return
			End If

			Dim vfd As DataFormFieldValue = Nothing
			Dim dt As Nullable(Of Date)
			Dim objvalue As Object = Nothing
			Dim g As Guid = Guid.Empty
			Dim s As String = Nothing
			' g, s and b are reused for every field and reset before each lookup, so a value read
			' for one field does not carry into the next.
			Dim b As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", g) Then
				Me.EMAILADDRESSTYPECODEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", s) Then
				Me.EMAILADDRESS = s
			End If
			b = False
			' A successful lookup always stores a definite True or False here, so the property
			' stays Nothing only when the lookup fails.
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
			objvalue = Nothing
			vfd = Nothing
			' ORIGINCODE is read raw: a string is parsed with DataListStringValueToInt before the
			' cast, a boxed 1 goes through CInt and becomes Web_Forms, and Nothing or DBNull keeps
			' the current value.
			If dfi.TryGetValue("ORIGINCODE", vfd) Then
				If vfd IsNot Nothing Then
					objvalue = vfd.Value
					If objvalue IsNot Nothing AndAlso objvalue IsNot DBNull.Value Then
						If TypeOf objvalue Is String Then
							Me.ORIGINCODE = CType(DataListUtility.DataListStringValueToInt((CStr(objvalue))), ORIGINCODEVALUES)
						Else
							Me.ORIGINCODE = CType(CInt(objvalue), ORIGINCODEVALUES)
						End If
					End If
				End If
			End If
			' dt is a Nullable Date, so whatever the lookup yields is stored without conversion.
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", dt) Then
				Me.STARTDATE = dt
			End If
		End Sub

		''' <summary>
		''' Builds the item from eleven properties; SPOUSENAME, ISHOUSEHOLD, ISHOUSEHOLDMEMBER,
		''' FORCEDPRIMARY, CANEDITPRIMARY and INVALIDFIELDS are loaded by SetValues but are not
		''' written here.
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
			' ORIGINCODE is boxed from a non-nullable enum, so it is never Nothing and is always
			' handed to the item, falling back to User when nothing was loaded.
			objval = Me.ORIGINCODE
			dfi.SetValueIfNotNull("ORIGINCODE", objval)
			objval = Me.STARTDATE
			dfi.SetValueIfNotNull("STARTDATE", objval)
			Return dfi

		End Function
		''' <summary>
		''' Routes the base class's DataFormItem entry point to SetValues, so it shares that
		''' method's null check and merge behaviour.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class

End Namespace
