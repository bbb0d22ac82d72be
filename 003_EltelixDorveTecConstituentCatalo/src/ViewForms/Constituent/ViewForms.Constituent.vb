Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace ViewForms.Constituent
	
	''' <summary>
	''' Loads read-only view data for constituent records from the web service and maps each reply
	''' onto typed, nullable properties. Each shared form class holds a spec ID, builds a
	''' DataFormLoadRequest for it through DataFormServices, and asks GetFormData for its paired
	''' data class; that data class reports the same ID through DataFormInstanceID and fills its
	''' properties from the returned DataFormItem in SetValues. The form classes keep no per-call
	''' state, and a load by record ID always runs in one order: validate the ID, build the request,
	''' set RecordID, then fetch. A field whose lookup fails leaves its property null.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentIsOrganizationViewForm
		
		''' <summary>
		''' The server identifies the form by this ID; CreateRequest sends it with every load, so it
		''' must match the server-side form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{b60fec02-2054-4d60-bf53-35aa44659877}")
		
		''' <summary>
		''' Private so the class cannot be instantiated; it is used only through its shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Public so the paired data class can return it from DataFormInstanceID and callers can
		''' build requests by hand; it reads the same shared field that CreateRequest sends.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' The request comes back without a RecordID; the record-ID overload of LoadData fills it
		''' in, and callers of the request overload must set it themselves.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentIsOrganizationViewFormData
			' The record ID is validated before any request object is built.
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			' Hands off to the request-based overload, so both entry points reach GetFormData by
			' one path.
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Overload for callers who build the request themselves; the caller is responsible for
		''' setting RecordID and any other request options.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentIsOrganizationViewFormData
			' The type argument decides the result class, so the reply is returned as
			' ConstituentIsOrganizationViewFormData rather than some other form's data.
			Return DataFormServices.GetFormData(Of ConstituentIsOrganizationViewFormData)(provider, request)
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentIsOrganizationViewFormData
		Inherits ViewFormData
		
		''' <summary>
		''' Nullable so that a field the reply did not supply (null) stays distinct from an explicit
		''' False.
		''' </summary>
		Private _ISORGANIZATION As Boolean?
		
		Public Property ISORGANIZATION() As Boolean?
			Get
				Return Me._ISORGANIZATION
			End Get
			Set
				Me._ISORGANIZATION = value
			End Set
		End Property
		
		''' <summary>
		''' Leaves ISORGANIZATION null; the property setter is the only other way to fill it.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal reply As DataFormLoadReply)
			MyBase.New
			' A null reply or a reply without a DataFormItem yields an instance whose properties
			' are all null, not an exception.
			If ((reply Is Nothing)  _
						= false) Then
				If ((reply.DataFormItem Is Nothing)  _
							= false) Then
					SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		
		''' <summary>
		''' Passes the raw XML to the inherited String overload of SetValuesFromDataFormItem; the
		''' DataFormItem override below forwards to SetValues, which maps fields to properties.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		''' <summary>
		''' Ties this data class to its form's spec ID; the two must name the same form, so change
		''' them together.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return ConstituentIsOrganizationViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Friend, so only code in this assembly calls it directly; other callers go through
		''' SetValuesFromDataFormItem. The field is found by its exact name, so if the server
		''' renames it the property stays null and no error is raised.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim value As Object = Nothing
			Dim fv As DataFormFieldValue = Nothing
			Dim b As Boolean = false
			' ISORGANIZATION is only assigned when the lookup succeeds, so it stays null when the
			' field is absent; the False default of b never reaches the property.
			If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", b) Then
				Me.ISORGANIZATION = b
			End If
		End Sub
		
		''' <summary>
		''' Does nothing but forward, which keeps the mapping from field names to properties in
		''' SetValues alone.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentNameViewForm
		
		''' <summary>
		''' Spec ID of the name form; ConstituentNameViewFormData.DataFormInstanceID returns this
		''' value, so a new ID must be set here and nowhere else.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{faaf516d-40c5-4e86-8686-f535f150a2d9}")
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentNameViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			' RecordID is the only request member this overload sets; every other option stays as
			' CreateRequest returned it.
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentNameViewFormData
			Return DataFormServices.GetFormData(Of ConstituentNameViewFormData)(provider, request)
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentNameViewFormData
		Inherits ViewFormData
		
		''' <summary>
		''' The four name parts are separate strings, and any of them may stay null when the reply
		''' leaves that field out.
		''' </summary>
		Private _CONSTITUENTNAME As String
		
		Private _CONSTITUENTFIRSTNAME As String
		
		Private _CONSTITUENTKEYNAME As String
		
		Private _CONSTITUENTNICKNAME As String
		
		Public Property CONSTITUENTNAME() As String
			Get
				Return Me._CONSTITUENTNAME
			End Get
			Set
				Me._CONSTITUENTNAME = value
			End Set
		End Property
		
		Public Property CONSTITUENTFIRSTNAME() As String
			Get
				Return Me._CONSTITUENTFIRSTNAME
			End Get
			Set
				Me._CONSTITUENTFIRSTNAME = value
			End Set
		End Property
		
		Public Property CONSTITUENTKEYNAME() As String
			Get
				Return Me._CONSTITUENTKEYNAME
			End Get
			Set
				Me._CONSTITUENTKEYNAME = value
			End Set
		End Property
		
		Public Property CONSTITUENTNICKNAME() As String
			Get
				Return Me._CONSTITUENTNICKNAME
			End Get
			Set
				Me._CONSTITUENTNICKNAME = value
			End Set
		End Property
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' As in the other data classes, a missing reply or DataFormItem gives an object whose four
		''' names are all null.
		''' </summary>
		Public Sub New(ByVal reply As DataFormLoadReply)
			MyBase.New
			If ((reply Is Nothing)  _
						= false) Then
				If ((reply.DataFormItem Is Nothing)  _
							= false) Then
					SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return ConstituentNameViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Each lookup stands alone, so a reply that carries only CONSTITUENTNAME sets that
		''' property and leaves the other three null.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim value As Object = Nothing
			Dim fv As DataFormFieldValue = Nothing
			Dim s As String = Nothing
			' s is reset before every lookup so a value read for one name field cannot carry over
			' into the next.
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", s) Then
				Me.CONSTITUENTNAME = s
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTFIRSTNAME", s) Then
				Me.CONSTITUENTFIRSTNAME = s
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTKEYNAME", s) Then
				Me.CONSTITUENTKEYNAME = s
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNICKNAME", s) Then
				Me.CONSTITUENTNICKNAME = s
			End If
		End Sub
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentOriginViewForm
		
		''' <summary>
		''' Spec ID of the origin form; ConstituentOriginViewFormData reports it as its
		''' DataFormInstanceID.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{26391721-74bb-41e5-9B6f-8d7231905fad}")
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentOriginViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentOriginViewFormData
			Return DataFormServices.GetFormData(Of ConstituentOriginViewFormData)(provider, request)
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentOriginViewFormData
		Inherits ViewFormData
		
		Private _INFOSOURCE As String
		
		''' <summary>
		''' Dates, Guids, the amount and the finder number use nullable types, so a missing field
		''' reads as null instead of a default such as zero.
		''' </summary>
		Private _DATEADDED As Date?
		
		Private _REVENUEID As Guid?
		
		Private _REVENUE_TYPE As String
		
		Private _REVENUE_DATE As Date?
		
		''' <summary>
		''' Decimal holds the amount exactly, and this class applies no rounding to it.
		''' </summary>
		Private _REVENUE_AMOUNT As Decimal?
		
		Private _REVENUE_FINDERNUMBER As Int64?
		
		Private _REVENUE_APPEAL As String
		
		Private _REVENUE_MAILING As String
		
		Private _REVENUE_CHANNEL As String
		
		Private _REVENUE_TRANSACTIONCURRENCYID As Guid?
		
		Public Property INFOSOURCE() As String
			Get
				Return Me._INFOSOURCE
			End Get
			Set
				Me._INFOSOURCE = value
			End Set
		End Property
		
		Public Property DATEADDED() As Date?
			Get
				Return Me._DATEADDED
			End Get
			Set
				Me._DATEADDED = value
			End Set
		End Property
		
		Public Property REVENUEID() As Guid?
			Get
				Return Me._REVENUEID
			End Get
			Set
				Me._REVENUEID = value
			End Set
		End Property
		
		Public Property REVENUE_TYPE() As String
			Get
				Return Me._REVENUE_TYPE
			End Get
			Set
				Me._REVENUE_TYPE = value
			End Set
		End Property
		
		Public Property REVENUE_DATE() As Date?
			Get
				Return Me._REVENUE_DATE
			End Get
			Set
				Me._REVENUE_DATE = value
			End Set
		End Property
		
		Public Property REVENUE_AMOUNT() As Decimal?
			Get
				Return Me._REVENUE_AMOUNT
			End Get
			Set
				Me._REVENUE_AMOUNT = value
			End Set
		End Property
		
		Public Property REVENUE_FINDERNUMBER() As Int64?
			Get
				Return Me._REVENUE_FINDERNUMBER
			End Get
			Set
				Me._REVENUE_FINDERNUMBER = value
			End Set
		End Property
		
		Public Property REVENUE_APPEAL() As String
			Get
				Return Me._REVENUE_APPEAL
			End Get
			Set
				Me._REVENUE_APPEAL = value
			End Set
		End Property
		
		Public Property REVENUE_MAILING() As String
			Get
				Return Me._REVENUE_MAILING
			End Get
			Set
				Me._REVENUE_MAILING = value
			End Set
		End Property
		
		Public Property REVENUE_CHANNEL() As String
			Get
				Return Me._REVENUE_CHANNEL
			End Get
			Set
				Me._REVENUE_CHANNEL = value
			End Set
		End Property
		
		Public Property REVENUE_TRANSACTIONCURRENCYID() As Guid?
			Get
				Return Me._REVENUE_TRANSACTIONCURRENCYID
			End Get
			Set
				Me._REVENUE_TRANSACTIONCURRENCYID = value
			End Set
		End Property
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal reply As DataFormLoadReply)
			MyBase.New
			If ((reply Is Nothing)  _
						= false) Then
				If ((reply.DataFormItem Is Nothing)  _
							= false) Then
					SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return ConstituentOriginViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Fields are read in declaration order, and one scratch variable per type (s, dt, g) is
		''' reused across lookups. The amount and the finder number skip the typed helper and are
		''' read from the raw field value instead.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim value As Object = Nothing
			Dim fv As DataFormFieldValue = Nothing
			Dim s As String = Nothing
			Dim dt As Date? = Nothing
			Dim g As Guid = Nothing
			' s is still Nothing from its declaration, so INFOSOURCE needs no reset before its
			' lookup.
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCE", s) Then
				Me.INFOSOURCE = s
			End If
			' dt is still Nothing from its declaration for this first date lookup.
			If dfi.TryGetValueForPropertyAssignment("DATEADDED", dt) Then
				Me.DATEADDED = dt
			End If
			' g is reset before each Guid lookup so every read starts from Guid.Empty rather than
			' the value left by the previous field.
			g = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("REVENUEID", g) Then
				Me.REVENUEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("REVENUE_TYPE", s) Then
				Me.REVENUE_TYPE = s
			End If
			' dt is not reset here, so it still holds whatever the DATEADDED lookup left in it
			' when this call starts.
			If dfi.TryGetValueForPropertyAssignment("REVENUE_DATE", dt) Then
				Me.REVENUE_DATE = dt
			End If
			value = Nothing
			fv = Nothing
			' Amount is read raw rather than through TryGetValueForPropertyAssignment so each wire
			' form is handled: Nothing or DBNull leaves REVENUE_AMOUNT null, a String goes through
			' DataListUtility, and any other value is cast directly.
			If dfi.TryGetValue("REVENUE_AMOUNT", fv) Then
				If ((fv Is Nothing)  _
							= false) Then
					value = fv.Value
					If ((value Is Nothing)  _
								= false) Then
						If ((value Is System.DBNull.Value)  _
									= false) Then
							' For example, a String value is passed to DataListStringValueToDec,
							' while a value already boxed as a Decimal, such as 125.50, is unboxed
							' by CType and stored as 125.50.
							If (TypeOf (value) Is String) Then
								Me.REVENUE_AMOUNT=DataListUtility.DataListStringValueToDec(CStr(value))
							Else
								Me.REVENUE_AMOUNT = CType(value,Decimal?)
							End If
						End If
					End If
				End If
			End If
			value = Nothing
			fv = Nothing
			' Same handling as REVENUE_AMOUNT, with DataListStringValueToLong for string values,
			' so a missing or DBNull finder number stays null.
			If dfi.TryGetValue("REVENUE_FINDERNUMBER", fv) Then
				If ((fv Is Nothing)  _
							= false) Then
					value = fv.Value
					If ((value Is Nothing)  _
								= false) Then
						If ((value Is System.DBNull.Value)  _
									= false) Then
							If (TypeOf (value) Is String) Then
								Me.REVENUE_FINDERNUMBER=DataListUtility.DataListStringValueToLong(CStr(value))
							Else
								' Only the String case goes through DataListUtility; every other
								' non-null value depends on CType converting from Object to
								' Int64?.
								Me.REVENUE_FINDERNUMBER = CType(value,Int64?)
							End If
						End If
					End If
				End If
			End If
			' The remaining strings and the currency Guid repeat the reset-then-lookup pattern
			' used above.
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("REVENUE_APPEAL", s) Then
				Me.REVENUE_APPEAL = s
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("REVENUE_MAILING", s) Then
				Me.REVENUE_MAILING = s
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("REVENUE_CHANNEL", s) Then
				Me.REVENUE_CHANNEL = s
			End If
			g = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("REVENUE_TRANSACTIONCURRENCYID", g) Then
				Me.REVENUE_TRANSACTIONCURRENCYID = g
			End If
		End Sub
		
		''' <summary>
		''' Forwards to SetValues, the one place where this class maps fields to properties.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentPageExpressionViewForm
		
		''' <summary>
		''' Spec ID of the page-expression form; the data type it asks GetFormData for is
		''' ConstituentPageExpressionViewFormData.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{883de759-30d4-4486-8b92-92a25639c50d}")
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Runs the same steps in the same order as the other form classes: validate the ID, build
		''' the request, set RecordID, fetch.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentPageExpressionViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Overload for a request the caller builds; the result type is fixed by the type argument
		''' given to GetFormData.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentPageExpressionViewFormData
			Return DataFormServices.GetFormData(Of ConstituentPageExpressionViewFormData)(provider, request)
		End Function
	End Class
	
End Namespace
