' Supplies a country edit form's data class, its loader, and code-to-text helpers for a validation
' country list of five entries ending with New Zealand. A caller passes a provider and record ID
' to CountryEditForm4.LoadData, which puts the form's SpecId on a load request and gets a
' CountryEditForm4Data back from DataFormServices.GetFormData. That class copies named fields out
' of a DataFormItem in SetValues and rebuilds a new item in ToDataFormItem, using matching field
' names in both. CountryEditForm4Codes converts between the enum and its display strings.
Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Country
	
	''' <summary>
	''' Has only shared members, and the private constructor keeps it from being instantiated.
	''' </summary>
	Public NotInheritable Class CountryEditForm4Codes
		
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Index i holds the text for enum value i + 1, so New Zealand sits at 4 for New_Zealand =
		''' 5. Adding an entry means raising the array bound too.
		''' </summary>
		Public Shared Function VALIDATIONCOUNTRYCODEVALUES_GetList() As String()
			Dim c(4) As String
			c(0) = "Australia"
			c(1) = "Canada"
			c(2) = "United Kingdom"
			c(3) = "United States"
			c(4) = "New Zealand"
			Return c
		End Function
		
		''' <summary>
		''' Accepts only the five exact, case-sensitive texts. Anything else, including
		''' "New_Zealand" with an underscore or Nothing, throws ArgumentOutOfRangeException naming
		''' the description parameter.
		''' </summary>
		Public Shared Function VALIDATIONCOUNTRYCODEVALUES_GetId(ByVal description As String) As CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES
			Select Case description
				Case "Australia"
					Return CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.Australia
				Case "Canada"
					Return CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.Canada
				Case "United Kingdom"
					Return CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.United_Kingdom
				Case "United States"
					Return CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.United_States
				Case "New Zealand"
					Return CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.New_Zealand
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		''' <summary>
		''' Returns String.Empty for any value with no named member, for example 0 or 6, rather than
		''' throwing as VALIDATIONCOUNTRYCODEVALUES_GetId does.
		''' </summary>
		Public Shared Function VALIDATIONCOUNTRYCODEVALUES_GetDescription(ByVal id As CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES) As String
			Select Case id
				Case CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.Australia
					Return "Australia"
				Case CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.Canada
					Return "Canada"
				Case CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.United_Kingdom
					Return "United Kingdom"
				Case CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.United_States
					Return "United States"
				Case CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.New_Zealand
					Return "New Zealand"
				Case Else
					Return String.Empty
			End Select
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class CountryEditForm4
		
		Private Shared ReadOnly _specId As Guid
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' The request carries _specId, which ties the load to this form.
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' A shorthand that creates the request, sets RecordID, and hands off to the request
		''' overload.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As CountryEditForm4Data
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Returns whatever DataFormServices.GetFormData builds from the request, typed as this
		''' form's data class.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As CountryEditForm4Data
			Return DataFormServices.GetFormData(Of CountryEditForm4Data)(provider, request)
		End Function
	End Class
	
	Public NotInheritable Class CountryEditForm4Data
		Inherits EditFormData
		
		''' <summary>
		''' Reads request.RecordID before anything else, so request must not be Nothing. reply or
		''' its DataFormItem may be Nothing, and then no field is set.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If ((reply Is Nothing) _
					= False) Then
				If ((reply.DataFormItem Is Nothing) _
						= False) Then
					SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		
		Public Sub New()
			MyBase.New(Nothing)
		End Sub
		
		Public Sub New(ByVal dfi As DataFormItem)
			If ((dfi Is Nothing) _
					= False) Then
				SetValues(dfi)
			End If
		End Sub
		
		''' <summary>
		''' The XML string is handled by the inherited string overload of SetValuesFromDataFormItem,
		''' not by the override that takes a DataFormItem.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property DESCRIPTION() As String
		
		Public Property ABBREVIATION() As String
		
		Public Property COUNTRYADDRESSFORMATID() As Nullable(Of System.Guid)
		
		Public Property INACTIVE() As Nullable(Of Boolean)
		
		Public Property ALLOWVALIDATION() As Nullable(Of Boolean)
		
		''' <summary>
		''' Defaults to 0, outside the range 1 to 5 that the enum names.
		''' </summary>
		Public Property VALIDATIONCOUNTRYCODE() As VALIDATIONCOUNTRYCODEVALUES
		
		''' <summary>
		''' The square brackets let the reserved word Default serve as the property name; it maps to
		''' the DEFAULT field.
		''' </summary>
		Public Property [DEFAULT]() As Nullable(Of Boolean)
		
		''' <summary>
		''' Links this data to CountryEditForm4's spec, the same ID its load requests carry.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return CountryEditForm4.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		
		''' <summary>
		''' Reads fields one at a time and assigns each only when TryGetValueForPropertyAssignment
		''' returns True, so missing fields keep what the property held before.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim vBool As Boolean
			Dim vByte As Byte
			Dim fieldValue As DataFormFieldValue
			Dim vGuid As System.Guid
			Dim vStr As String
			Dim lookupValue As Object = Nothing
			fieldValue = Nothing
			'Set to new baseline value
			vStr = Nothing
			'Set to new baseline value
			vStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", vStr) Then
				DESCRIPTION = vStr
			End If
			'Set to new baseline value
			vStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ABBREVIATION", vStr) Then
				ABBREVIATION = vStr
			End If
			'Set to new baseline value
			vGuid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTRYADDRESSFORMATID", vGuid) Then
				COUNTRYADDRESSFORMATID = vGuid
			End If
			'Set to new baseline value
			vBool = False
			If dfi.TryGetValueForPropertyAssignment("INACTIVE", vBool) Then
				INACTIVE = vBool
			End If
			'Set to new baseline value
			vBool = False
			If dfi.TryGetValueForPropertyAssignment("ALLOWVALIDATION", vBool) Then
				ALLOWVALIDATION = vBool
			End If
			'Set to new baseline value
			vByte = 0
			' The Byte is cast to the enum without a range check, so 5 gives New_Zealand and 12 is
			' kept as an unnamed value.
			If dfi.TryGetValueForPropertyAssignment("VALIDATIONCOUNTRYCODE", vByte) Then
				VALIDATIONCOUNTRYCODE = CType(vByte, VALIDATIONCOUNTRYCODEVALUES)
			End If
			'Set to new baseline value
			vBool = False
			If dfi.TryGetValueForPropertyAssignment("DEFAULT", vBool) Then
				[DEFAULT] = vBool
			End If
		End Sub
		
		''' <summary>
		''' Boxing turns an unset Nullable into Nothing. VALIDATIONCOUNTRYCODE is a plain enum and
		''' always boxes to a value, so it is passed on even at 0.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As DataFormItem = New DataFormItem()
			Dim lookupValue As Object = Nothing
			lookupValue = DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", lookupValue)
			lookupValue = ABBREVIATION
			dfi.SetValueIfNotNull("ABBREVIATION", lookupValue)
			lookupValue = COUNTRYADDRESSFORMATID
			dfi.SetValueIfNotNull("COUNTRYADDRESSFORMATID", lookupValue)
			lookupValue = INACTIVE
			dfi.SetValueIfNotNull("INACTIVE", lookupValue)
			lookupValue = ALLOWVALIDATION
			dfi.SetValueIfNotNull("ALLOWVALIDATION", lookupValue)
			lookupValue = VALIDATIONCOUNTRYCODE
			dfi.SetValueIfNotNull("VALIDATIONCOUNTRYCODE", lookupValue)
			lookupValue = [DEFAULT]
			dfi.SetValueIfNotNull("DEFAULT", lookupValue)
			Return dfi
		End Function
        
        Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
        
        ''' <summary>
        ''' Members must match CountryEditForm4Codes case for case, since its list and Select blocks
        ''' restate them by hand.
        ''' </summary>
        Public Enum VALIDATIONCOUNTRYCODEVALUES
            
            Australia = 1
            
            Canada = 2
            
            United_Kingdom = 3
            
            United_States = 4
            
            New_Zealand = 5
        End Enum
	End Class
End Namespace
