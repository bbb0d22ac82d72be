' Provides the client-side pieces for editing a constituent's financial account through a data
' form: text lookups for two pick lists, static helpers that load the form, and a class holding
' the form's values. ConstituentFinancialAccountEditForm builds a load request tied to its spec ID
' and asks DataFormServices.GetFormData for a ConstituentFinancialAccountEditFormData, whose
' SetValues copies fields out of the returned item. For saving, ToDataFormItem builds a fresh item
' from the properties. ConstituentFinancialAccountEditFormCodes maps between display texts and the
' ACCOUNTTYPEVALUES and EFTSTATUSCODEVALUES enumerations nested in the data class.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentFinancialAccount

	''' <summary>
	''' Static lookups between display text and the account type and EFT status enumerations; the
	''' private constructor stops the class from being instantiated.
	''' </summary>
	Public NotInheritable Class ConstituentFinancialAccountEditFormCodes

		Private Sub New()
			'' No creation allowed for this class
		End Sub

		''' <summary>
		''' Builds a new array on each call, so callers may change it freely; index 0 is Checking
		''' and index 1 is Savings, matching the enumeration's numeric values.
		''' </summary>
		Public Shared Function ACCOUNTTYPEVALUES_GetList() As String()
			Dim items(1) As String
			items(0) = "Checking"
			items(1) = "Savings"
			Return items
		End Function

		''' <summary>
		''' Only exact text matches; any other text, including Nothing, throws
		''' ArgumentOutOfRangeException rather than returning a default.
		''' </summary>
		Public Shared Function ACCOUNTTYPEVALUES_GetId(ByVal description As String) As ConstituentFinancialAccountEditFormData.ACCOUNTTYPEVALUES
			Select Case description
				Case "Checking"
					Return ConstituentFinancialAccountEditFormData.ACCOUNTTYPEVALUES.Checking

				Case "Savings"
					Return ConstituentFinancialAccountEditFormData.ACCOUNTTYPEVALUES.Savings

				Case Else
					Throw New ArgumentOutOfRangeException("description")

			End Select
		End Function

		''' <summary>
		''' The reverse of ACCOUNTTYPEVALUES_GetId but lenient: a number with no member, such as
		''' CType(5, ACCOUNTTYPEVALUES), gives String.Empty instead of an exception.
		''' </summary>
		Public Shared Function ACCOUNTTYPEVALUES_GetDescription(ByVal id As ConstituentFinancialAccountEditFormData.ACCOUNTTYPEVALUES) As String
			Select Case id
				Case ConstituentFinancialAccountEditFormData.ACCOUNTTYPEVALUES.Checking
					Return "Checking"

				Case ConstituentFinancialAccountEditFormData.ACCOUNTTYPEVALUES.Savings
					Return "Savings"

				Case Else
					Return String.Empty

			End Select
		End Function

		''' <summary>
		''' The four entries sit at indexes 0 to 3, which equal the numeric values of
		''' EFTSTATUSCODEVALUES.
		''' </summary>
		Public Shared Function EFTSTATUSCODEVALUES_GetList() As String()
			Dim items(3) As String
			items(0) = "Prenotify"
			items(1) = "In process"
			items(2) = "EFT"
			items(3) = "Inactive"
			Return items
		End Function

		''' <summary>
		''' The text "In process" maps to the member In_Process, so display texts and member names
		''' are not interchangeable; unknown text throws.
		''' </summary>
		Public Shared Function EFTSTATUSCODEVALUES_GetId(ByVal description As String) As ConstituentFinancialAccountEditFormData.EFTSTATUSCODEVALUES
			Select Case description
				Case "Prenotify"
					Return ConstituentFinancialAccountEditFormData.EFTSTATUSCODEVALUES.Prenotify

				Case "In process"
					Return ConstituentFinancialAccountEditFormData.EFTSTATUSCODEVALUES.In_Process

				Case "EFT"
					Return ConstituentFinancialAccountEditFormData.EFTSTATUSCODEVALUES.EFT

				Case "Inactive"
					Return ConstituentFinancialAccountEditFormData.EFTSTATUSCODEVALUES.Inactive

				Case Else
					Throw New ArgumentOutOfRangeException("description")

			End Select
		End Function

		''' <summary>
		''' Any number outside 0 to 3 gives String.Empty, so a round trip through
		''' EFTSTATUSCODEVALUES_GetId and back holds only for the four listed texts.
		''' </summary>
		Public Shared Function EFTSTATUSCODEVALUES_GetDescription(ByVal id As ConstituentFinancialAccountEditFormData.EFTSTATUSCODEVALUES) As String
			Select Case id
				Case ConstituentFinancialAccountEditFormData.EFTSTATUSCODEVALUES.Prenotify
					Return "Prenotify"

				Case ConstituentFinancialAccountEditFormData.EFTSTATUSCODEVALUES.In_Process
					Return "In process"

				Case ConstituentFinancialAccountEditFormData.EFTSTATUSCODEVALUES.EFT
					Return "EFT"

				Case ConstituentFinancialAccountEditFormData.EFTSTATUSCODEVALUES.Inactive
					Return "Inactive"

				Case Else
					Return String.Empty

			End Select
		End Function

	End Class

	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentFinancialAccountEditForm

		Private Sub New()
			'' No creation allowed for this class
		End Sub

		''' <summary>
		''' A fixed spec identifier; load requests built here and the data class's
		''' DataFormInstanceID both use it, so they always name the same form.
		''' </summary>
		Private Shared ReadOnly _specId As Global.System.Guid = New Guid("74eccab5-d1bc-4a14-89d0-b936074b4fbe")

		''' <summary>
		''' The specification ID that defines the schema and user interface for this edit form.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Create a request to load this data form.
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			' The request carries only the spec, so callers still set RecordID before loading, as
			' the string LoadData overload does.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Try to load the data for the specified dataform, based on it's primary key.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentFinancialAccount.ConstituentFinancialAccountEditFormData
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ConstituentFinancialAccountEditForm.CreateLoadRequest(provider)
			' A Nothing or unknown record ID is passed on as it is; this method adds no check of
			' its own.
			request.RecordID = recordID

			Return ConstituentFinancialAccountEditForm.LoadData(provider, request)
		End Function

		''' <summary>
		''' Try to load the data for the specified dataform, based on the LoadRequest passed in.
		''' </summary>
		''' <remarks>The caller should Create and fill in some part of the LoadRequest object, most likely setting the recordId, then call this method.</remarks>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentFinancialAccount.ConstituentFinancialAccountEditFormData
			' The result type is ConstituentFinancialAccountEditFormData, whose Friend constructor
			' taking a reply and a request copies the request's RecordID and fills values from the
			' reply's DataFormItem when one is present.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentFinancialAccount.ConstituentFinancialAccountEditFormData)(provider, request)
		End Function
	End Class

	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentFinancialAccountEditFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData


		''' <summary>
		''' SetValues fills CONSTITUENTID, the branch name and the routing number, but
		''' BuildDataFormItemForSave does not write them, so changing them on this object has no
		''' effect on the saved item.
		''' </summary>
		Private _CONSTITUENTID As Nullable(Of Guid)
		Private _FINANCIALINSTITUTIONID As Nullable(Of Guid)
		Private _FINANCIALINSTITUTIONBRANCHNAME As String
		Private _FINANCIALINSTITUTIONROUTINGNUMBER As String
		Private _ACCOUNTNUMBER As String
		''' <summary>
		''' Both enumerations default to 0, which is Checking and Prenotify, so a new instance saves
		''' those values unless they are changed.
		''' </summary>
		Private _ACCOUNTTYPE As ACCOUNTTYPEVALUES
		Private _EFTSTATUSCODE As EFTSTATUSCODEVALUES

		Public Sub New()
			MyBase.New(DirectCast(Nothing, String))
		End Sub

		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			' request must not be Nothing, because its RecordID is read first; a Nothing reply or
			' reply item leaves every property at its default.
			MyBase.New(DirectCast(request.RecordID, String))

			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then

					SetValues(reply.DataFormItem)

			End If
		End Sub

		''' <summary>
		''' Create a DataFormData class based on an existing DataFormItem.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Skipping a Nothing item avoids a failure inside SetValues, which reads from dfi
			' without checking it.
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Create a DataFormData class based on an existing DataFormItem represented as xml.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			' Uses the inherited string overload; the override at the end of the class sends item
			' loads to SetValues.
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property CONSTITUENTID() As Nullable(Of Guid)
			Get
				Return _CONSTITUENTID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_CONSTITUENTID = value
			End Set
		End Property

		Public Property FINANCIALINSTITUTIONID() As Nullable(Of Guid)
			Get
				Return _FINANCIALINSTITUTIONID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_FINANCIALINSTITUTIONID = value
			End Set
		End Property

		Public Property FINANCIALINSTITUTIONBRANCHNAME() As String
			Get
				Return _FINANCIALINSTITUTIONBRANCHNAME
			End Get
			Set(ByVal value As String)
				_FINANCIALINSTITUTIONBRANCHNAME = value
			End Set
		End Property

		Public Property FINANCIALINSTITUTIONROUTINGNUMBER() As String
			Get
				Return _FINANCIALINSTITUTIONROUTINGNUMBER
			End Get
			Set(ByVal value As String)
				_FINANCIALINSTITUTIONROUTINGNUMBER = value
			End Set
		End Property

		Public Property ACCOUNTNUMBER() As String
			Get
				Return _ACCOUNTNUMBER
			End Get
			Set(ByVal value As String)
				_ACCOUNTNUMBER = value
			End Set
		End Property

		Public Property ACCOUNTTYPE() As ACCOUNTTYPEVALUES
			Get
				Return _ACCOUNTTYPE
			End Get
			Set(ByVal value As ACCOUNTTYPEVALUES)
				_ACCOUNTTYPE = value
			End Set
		End Property

		Public Property EFTSTATUSCODE() As EFTSTATUSCODEVALUES
			Get
				Return _EFTSTATUSCODE
			End Get
			Set(ByVal value As EFTSTATUSCODEVALUES)
				_EFTSTATUSCODE = value
			End Set
		End Property

		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' Returns the same spec ID the load helpers use, linking these values to that form
				' definition.
				Return ConstituentFinancialAccountEditForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Each field is copied only when its lookup succeeds, so fields absent from the item keep
		''' their current values; dfi must not be Nothing.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

			Dim objValue As Object = Nothing
			Dim dfFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

			' Assigning Nothing to a Guid gives Guid.Empty, but that placeholder is stored only
			' when the lookup succeeds, so an absent ID leaves the property Nothing.
			Dim tempCONSTITUENTID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", tempCONSTITUENTID) Then
				Me.CONSTITUENTID = tempCONSTITUENTID
			End If

			Dim tempFINANCIALINSTITUTIONID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("FINANCIALINSTITUTIONID", tempFINANCIALINSTITUTIONID) Then
				Me.FINANCIALINSTITUTIONID = tempFINANCIALINSTITUTIONID
			End If

			Dim tempFINANCIALINSTITUTIONBRANCHNAME As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("FINANCIALINSTITUTIONBRANCHNAME", tempFINANCIALINSTITUTIONBRANCHNAME) Then
				Me.FINANCIALINSTITUTIONBRANCHNAME = tempFINANCIALINSTITUTIONBRANCHNAME
			End If

			Dim tempFINANCIALINSTITUTIONROUTINGNUMBER As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("FINANCIALINSTITUTIONROUTINGNUMBER", tempFINANCIALINSTITUTIONROUTINGNUMBER) Then
				Me.FINANCIALINSTITUTIONROUTINGNUMBER = tempFINANCIALINSTITUTIONROUTINGNUMBER
			End If

			Dim tempACCOUNTNUMBER As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("ACCOUNTNUMBER", tempACCOUNTNUMBER) Then
				Me.ACCOUNTNUMBER = tempACCOUNTNUMBER
			End If

			' Pick-list values arrive as a Byte and are cast without a range check: 1 becomes
			' Savings, while 7 is kept as an unnamed ACCOUNTTYPEVALUES.
			Dim pickValACCOUNTTYPE As Byte = 0
			If dfi.TryGetValueForPropertyAssignment("ACCOUNTTYPE", pickValACCOUNTTYPE) Then
				Me.ACCOUNTTYPE = CType(pickValACCOUNTTYPE, ACCOUNTTYPEVALUES)
			End If

			' Follows the same pattern as ACCOUNTTYPE: 2 becomes EFT, and bytes above 3 stay as
			' unnamed numbers.
			Dim pickValEFTSTATUSCODE As Byte = 0
			If dfi.TryGetValueForPropertyAssignment("EFTSTATUSCODE", pickValEFTSTATUSCODE) Then
				Me.EFTSTATUSCODE = CType(pickValEFTSTATUSCODE, EFTSTATUSCODEVALUES)
			End If

		End Sub

		''' <summary>
		''' Writes only FINANCIALINSTITUTIONID, ACCOUNTNUMBER and the two enumerations. A
		''' FINANCIALINSTITUTIONID with no value boxes to Nothing, while the enumerations are always
		''' passed as boxed numbers.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objValue As Object = Nothing

			objValue = Me.FINANCIALINSTITUTIONID
			dfi.SetValueIfNotNull("FINANCIALINSTITUTIONID", objValue)

			objValue = Me.ACCOUNTNUMBER
			dfi.SetValueIfNotNull("ACCOUNTNUMBER", objValue)

			objValue = Me.ACCOUNTTYPE
			dfi.SetValueIfNotNull("ACCOUNTTYPE", objValue)

			objValue = Me.EFTSTATUSCODE
			dfi.SetValueIfNotNull("EFTSTATUSCODE", objValue)

			Return dfi
		End Function


		''' <summary>
		''' The numbers match the indexes of ACCOUNTTYPEVALUES_GetList, and stored pick-list bytes
		''' are cast directly onto them.
		''' </summary>
		Public Enum ACCOUNTTYPEVALUES As Integer
			Checking = 0
			Savings = 1
		End Enum

		''' <summary>
		''' Numbered 0 to 3 in the order of EFTSTATUSCODEVALUES_GetList; SetValues casts stored
		''' bytes straight onto these members.
		''' </summary>
		Public Enum EFTSTATUSCODEVALUES As Integer
			Prenotify = 0
			In_Process = 1
			EFT = 2
			Inactive = 3
		End Enum


		''' <summary>
		''' Sends item-based loads requested through the base class into SetValues.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
	End Class

End Namespace
