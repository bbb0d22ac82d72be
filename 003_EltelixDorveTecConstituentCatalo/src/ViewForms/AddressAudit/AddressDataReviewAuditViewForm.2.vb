' Loads one address audit record from a data form service and maps its fields onto a typed object.
' AddressDataReviewAuditViewForm is a static entry point. LoadData checks the record id, builds a
' load request tied to the fixed spec id, and passes it to GetFormData, which returns an
' AddressDataReviewAuditViewFormData. That object fills its properties in SetValues from the
' reply's DataFormItem. Each field is read twice: once under its current name and once under its
' BEFORE_ name. Any field the item lacks stays Nothing, so callers must be ready for a null in
' every property.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System

Namespace ViewForms.AddressAudit
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	 Public NotInheritable Class AddressDataReviewAuditViewForm
		''' <summary>
		''' The private constructor stops the class from being instantiated, so it is used only
		''' through its shared members.
		''' </summary>
		Private Sub New()
		End Sub
		''' <summary>
		''' Fixed spec identifier. CreateRequest and the data class's DataFormInstanceID both read
		''' it, so a load and the object it produces refer to the same form.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("f9f0d998-0c1e-4438-a090-d445361acca5")
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' Returns a request bound to the spec id but with no record id yet. Callers set RecordID,
		''' as the next LoadData does, before passing it to the request-taking overload.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		''' <summary>
		''' The id is checked before any request is built, so a rejected id never reaches the
		''' service. The finished request goes to the other overload, so both entry points share one
		''' fetch path.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As AddressDataReviewAuditViewFormData
			DataFormServices.ValidateRecordId(recordId)

			Dim req As ServiceProxy.DataFormLoadRequest = AddressDataReviewAuditViewForm.CreateRequest(provider)
			req.RecordID = recordId

			Return AddressDataReviewAuditViewForm.LoadData(provider, req)
		End Function
		''' <summary>
		''' Use this overload when the request needs settings beyond RecordID. GetFormData performs
		''' the call and returns the reply as an AddressDataReviewAuditViewFormData.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As AddressDataReviewAuditViewFormData
			Return DataFormServices.GetFormData(Of AddressDataReviewAuditViewFormData)(provider, request)
		End Function
	End Class

	''' <summary>
	''' Holds the current address values and their BEFORE_ counterparts side by side. The Boolean
	''' properties are nullable, so an absent field reads as Nothing rather than False.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	 Public NotInheritable Class AddressDataReviewAuditViewFormData
		Inherits Eltelix.DorveTec.WebAPI.ViewFormData

		Private _ADDRESSTYPECODE As String
		Public Property ADDRESSTYPECODE() As String
			Get
				Return _ADDRESSTYPECODE
			End Get
			Set(ByVal value As String)
				_ADDRESSTYPECODE = value
			End Set
		End Property
		Private _ISPRIMARY As Boolean?
		Public Property ISPRIMARY() As Boolean?
			Get
				Return _ISPRIMARY
			End Get
			Set(ByVal value As Boolean?)
				_ISPRIMARY = value
			End Set
		End Property
		Private _DONOTMAIL As Boolean?
		Public Property DONOTMAIL() As Boolean?
			Get
				Return _DONOTMAIL
			End Get
			Set(ByVal value As Boolean?)
				_DONOTMAIL = value
			End Set
		End Property
		Private _STARTDATE As MonthDay
		Public Property STARTDATE() As MonthDay
			Get
				Return _STARTDATE
			End Get
			Set(ByVal value As MonthDay)
				_STARTDATE = value
			End Set
		End Property
		Private _ENDDATE As MonthDay
		Public Property ENDDATE() As MonthDay
			Get
				Return _ENDDATE
			End Get
			Set(ByVal value As MonthDay)
				_ENDDATE = value
			End Set
		End Property
		Private _ADDRESS As String
		Public Property ADDRESS() As String
			Get
				Return _ADDRESS
			End Get
			Set(ByVal value As String)
				_ADDRESS = value
			End Set
		End Property
		Private _COUNTRY As String
		Public Property COUNTRY() As String
			Get
				Return _COUNTRY
			End Get
			Set(ByVal value As String)
				_COUNTRY = value
			End Set
		End Property
		Private _BEFORE_ADDRESSTYPECODE As String
		Public Property BEFORE_ADDRESSTYPECODE() As String
			Get
				Return _BEFORE_ADDRESSTYPECODE
			End Get
			Set(ByVal value As String)
				_BEFORE_ADDRESSTYPECODE = value
			End Set
		End Property
		Private _BEFORE_ISPRIMARY As Boolean?
		Public Property BEFORE_ISPRIMARY() As Boolean?
			Get
				Return _BEFORE_ISPRIMARY
			End Get
			Set(ByVal value As Boolean?)
				_BEFORE_ISPRIMARY = value
			End Set
		End Property
		Private _BEFORE_DONOTMAIL As Boolean?
		Public Property BEFORE_DONOTMAIL() As Boolean?
			Get
				Return _BEFORE_DONOTMAIL
			End Get
			Set(ByVal value As Boolean?)
				_BEFORE_DONOTMAIL = value
			End Set
		End Property
		Private _BEFORE_STARTDATE As MonthDay
		Public Property BEFORE_STARTDATE() As MonthDay
			Get
				Return _BEFORE_STARTDATE
			End Get
			Set(ByVal value As MonthDay)
				_BEFORE_STARTDATE = value
			End Set
		End Property
		Private _BEFORE_ENDDATE As MonthDay
		Public Property BEFORE_ENDDATE() As MonthDay
			Get
				Return _BEFORE_ENDDATE
			End Get
			Set(ByVal value As MonthDay)
				_BEFORE_ENDDATE = value
			End Set
		End Property
		Private _BEFORE_ADDRESS As String
		Public Property BEFORE_ADDRESS() As String
			Get
				Return _BEFORE_ADDRESS
			End Get
			Set(ByVal value As String)
				_BEFORE_ADDRESS = value
			End Set
		End Property
		Private _BEFORE_COUNTRY As String
		Public Property BEFORE_COUNTRY() As String
			Get
				Return _BEFORE_COUNTRY
			End Get
			Set(ByVal value As String)
				_BEFORE_COUNTRY = value
			End Set
		End Property

		Public Sub New()
		End Sub
		''' <summary>
		''' A null reply, or a reply without a DataFormItem, leaves every property unset instead of
		''' throwing.
		''' </summary>
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		''' <summary>
		''' The string overload of SetValuesFromDataFormItem comes from the base class; this
		''' constructor passes the raw form item XML straight to it.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Returns the loader's SpecId, so this object reports the same form the request was built
		''' for.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return AddressDataReviewAuditViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Each field is looked up by its exact name and copied only when the lookup succeeds. A
		''' missing field therefore never overwrites what the property already holds.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim tmpBool As Boolean
			Dim dfFv As DataFormFieldValue = Nothing
			Dim ovalue As Object = Nothing
			'ADDRESSTYPECODE
			Dim tmpADDRESSTYPECODE As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODE", tmpADDRESSTYPECODE) Then
				Me.ADDRESSTYPECODE = tmpADDRESSTYPECODE
			End If
			'ISPRIMARY
			tmpBool = False
			' tmpBool is reset to False first so a value from the previous field cannot carry
			' over. If the lookup fails, ISPRIMARY stays Nothing, so a False here means the item
			' really held False.
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", tmpBool) Then
				Me.ISPRIMARY = tmpBool
			End If
			'DONOTMAIL
			tmpBool = False
			If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", tmpBool) Then
				Me.DONOTMAIL = tmpBool
			End If
			'STARTDATE
			ovalue = Nothing : dfFv = Nothing
			' Dates take a longer path than the other fields. The raw field value is read, and
			' Nothing or DBNull is skipped. A String is parsed by DataListStringValueToMonthDay,
			' and anything else is cast directly to MonthDay. For example, a DBNull STARTDATE
			' leaves the property unchanged.
			If dfi.TryGetValue("STARTDATE", dfFv) Then
				If (Not dfFv Is Nothing) Then
					ovalue = dfFv.Value
					If ((Not ovalue Is Nothing) AndAlso (Not (ovalue Is System.DBNull.Value))) Then
						' The value can arrive either as text or as a MonthDay; only text needs
						' parsing.
						If (TypeOf (ovalue) Is String) Then
							Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(ovalue, String))
						Else
							Me.STARTDATE = CType(ovalue, MonthDay)
						End If
					End If
				End If
			End If
			'ENDDATE
			ovalue = Nothing : dfFv = Nothing
			' Same steps as STARTDATE. The shared ovalue and dfFv were cleared just above, so
			' nothing from the start date can leak into the end date.
			If dfi.TryGetValue("ENDDATE", dfFv) Then
				If (Not dfFv Is Nothing) Then
					ovalue = dfFv.Value
					If ((Not ovalue Is Nothing) AndAlso (Not (ovalue Is System.DBNull.Value))) Then
						If (TypeOf (ovalue) Is String) Then
							Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(ovalue, String))
						Else
							Me.ENDDATE = CType(ovalue, MonthDay)
						End If
					End If
				End If
			End If
			'ADDRESS
			Dim tmpADDRESS As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS", tmpADDRESS) Then
				Me.ADDRESS = tmpADDRESS
			End If
			'COUNTRY
			Dim tmpCOUNTRY As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTRY", tmpCOUNTRY) Then
				Me.COUNTRY = tmpCOUNTRY
			End If
			'BEFORE_ADDRESSTYPECODE
			Dim tmpBEFORE_ADDRESSTYPECODE As String = Nothing
			' The BEFORE_ fields use the same lookups as their current counterparts, only under
			' the prefixed names. A reply carrying only current values leaves all seven BEFORE_
			' properties unset.
			If dfi.TryGetValueForPropertyAssignment("BEFORE_ADDRESSTYPECODE", tmpBEFORE_ADDRESSTYPECODE) Then
				Me.BEFORE_ADDRESSTYPECODE = tmpBEFORE_ADDRESSTYPECODE
			End If
			'BEFORE_ISPRIMARY
			tmpBool = False
			' Reset again for the same reason as for ISPRIMARY, so the value read for
			' BEFORE_ISPRIMARY cannot carry into BEFORE_DONOTMAIL.
			If dfi.TryGetValueForPropertyAssignment("BEFORE_ISPRIMARY", tmpBool) Then
				Me.BEFORE_ISPRIMARY = tmpBool
			End If
			'BEFORE_DONOTMAIL
			tmpBool = False
			If dfi.TryGetValueForPropertyAssignment("BEFORE_DONOTMAIL", tmpBool) Then
				Me.BEFORE_DONOTMAIL = tmpBool
			End If
			'BEFORE_STARTDATE
			ovalue = Nothing : dfFv = Nothing
			' Same string-or-MonthDay handling as STARTDATE, applied to the earlier value.
			If dfi.TryGetValue("BEFORE_STARTDATE", dfFv) Then
				If (Not dfFv Is Nothing) Then
					ovalue = dfFv.Value
					If ((Not ovalue Is Nothing) AndAlso (Not (ovalue Is System.DBNull.Value))) Then
						If (TypeOf (ovalue) Is String) Then
							Me.BEFORE_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(ovalue, String))
						Else
							Me.BEFORE_STARTDATE = CType(ovalue, MonthDay)
						End If
					End If
				End If
			End If
			'BEFORE_ENDDATE
			ovalue = Nothing : dfFv = Nothing
			If dfi.TryGetValue("BEFORE_ENDDATE", dfFv) Then
				If (Not dfFv Is Nothing) Then
					ovalue = dfFv.Value
					If ((Not ovalue Is Nothing) AndAlso (Not (ovalue Is System.DBNull.Value))) Then
						If (TypeOf (ovalue) Is String) Then
							Me.BEFORE_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(ovalue, String))
						Else
							Me.BEFORE_ENDDATE = CType(ovalue, MonthDay)
						End If
					End If
				End If
			End If
			'BEFORE_ADDRESS
			Dim tmpBEFORE_ADDRESS As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("BEFORE_ADDRESS", tmpBEFORE_ADDRESS) Then
				Me.BEFORE_ADDRESS = tmpBEFORE_ADDRESS
			End If
			'BEFORE_COUNTRY
			Dim tmpBEFORE_COUNTRY As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("BEFORE_COUNTRY", tmpBEFORE_COUNTRY) Then
				Me.BEFORE_COUNTRY = tmpBEFORE_COUNTRY
			End If

		End Sub
		''' <summary>
		''' Routes the base class's DataFormItem overload to SetValues, so filling from an item uses
		''' this class's field mapping.
		''' </summary>
		Public Overloads Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class

End Namespace
