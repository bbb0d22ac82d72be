' Converts between display text and enum values for four coded fields of a constituent batch row
' form, and loads that form's data through the DorveTec web API. For each field, the codes class
' offers a list of display strings, a text-to-enum lookup that throws on unknown text, and an
' enum-to-text lookup that returns an empty string on unknown values. The form class keeps one
' shared spec ID and passes it into every load request it builds. Loading by record ID builds a
' request, sets its record, and hands it to the request-based overload, which asks the service for
' a typed data object.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow
	
	Public NotInheritable Class ConstituentBatchRowEditForm6Codes
		
		''' <summary>
		''' The private constructor stops anyone creating an instance, so the class is used only
		''' through its shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' A new array is built on each call, so a caller can change it without affecting other
		''' callers. Its strings are exactly the texts that ISORGANIZATIONVALUES_GetId accepts, so
		''' any item chosen from this list converts back without an exception.
		''' </summary>
		Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
			Return New String(3) {"Individual", "Organization", "Household", "Constituent group"}
		End Function
		
		''' <summary>
		''' For example, "Household" returns Household. Any text that is not one of the four strings
		''' throws, including an empty string or Nothing.
		''' </summary>
		Public Shared Function ISORGANIZATIONVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm6Data.ISORGANIZATIONVALUES
			Select Case description
				Case "Individual"
					Return ConstituentBatchRowEditForm6Data.ISORGANIZATIONVALUES.Individual
				Case "Organization"
					Return ConstituentBatchRowEditForm6Data.ISORGANIZATIONVALUES.Organization
				Case "Household"
					Return ConstituentBatchRowEditForm6Data.ISORGANIZATIONVALUES.Household
				Case "Constituent group"
					Return ConstituentBatchRowEditForm6Data.ISORGANIZATIONVALUES.Constituent_Group
			End Select
			' Throwing here means an unrecognised description is never quietly turned into a valid
			' code.
			Throw New System.ArgumentOutOfRangeException("description")
		End Function
		
		''' <summary>
		''' This is the reverse of ISORGANIZATIONVALUES_GetId. Constituent_Group maps to
		''' "Constituent group", so the enum member's own name cannot stand in for the display text.
		''' Any value outside the four listed members returns String.Empty instead of throwing.
		''' </summary>
		Public Shared Function ISORGANIZATIONVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm6Data.ISORGANIZATIONVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm6Data.ISORGANIZATIONVALUES.Individual
					Return "Individual"
				Case ConstituentBatchRowEditForm6Data.ISORGANIZATIONVALUES.Organization
					Return "Organization"
				Case ConstituentBatchRowEditForm6Data.ISORGANIZATIONVALUES.Household
					Return "Household"
				Case ConstituentBatchRowEditForm6Data.ISORGANIZATIONVALUES.Constituent_Group
					Return "Constituent group"
			End Select
			Return String.Empty
		End Function
		
		''' <summary>
		''' The three strings here are exactly the ones GENDERCODEVALUES_GetId accepts.
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetList() As String()
			Return New String(2) {"Unknown", "Male", "Female"}
		End Function
		
		Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm6Data.GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowEditForm6Data.GENDERCODEVALUES.Unknown
				Case "Male"
					Return ConstituentBatchRowEditForm6Data.GENDERCODEVALUES.Male
				Case "Female"
					Return ConstituentBatchRowEditForm6Data.GENDERCODEVALUES.Female
			End Select
			Throw New System.ArgumentOutOfRangeException("description")
		End Function
		
		Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm6Data.GENDERCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm6Data.GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowEditForm6Data.GENDERCODEVALUES.Male
					Return "Male"
				Case ConstituentBatchRowEditForm6Data.GENDERCODEVALUES.Female
					Return "Female"
			End Select
			Return String.Empty
		End Function
		
		''' <summary>
		''' Display texts can differ from member names. For example, "Currently Attending" maps to
		''' Currently_Attending, so conversion must go through these functions.
		''' </summary>
		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
			Return New String(3) {"None", "Currently Attending", "Incomplete", "Graduated"}
		End Function
		
		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm6Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
			Select Case description
				Case "None"
					Return ConstituentBatchRowEditForm6Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None
				Case "Currently Attending"
					Return ConstituentBatchRowEditForm6Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
				Case "Incomplete"
					Return ConstituentBatchRowEditForm6Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
				Case "Graduated"
					Return ConstituentBatchRowEditForm6Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
			End Select
			Throw New System.ArgumentOutOfRangeException("description")
		End Function
		
		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm6Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm6Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None
					Return "None"
				Case ConstituentBatchRowEditForm6Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
					Return "Currently Attending"
				Case ConstituentBatchRowEditForm6Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
					Return "Incomplete"
				Case ConstituentBatchRowEditForm6Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
					Return "Graduated"
			End Select
			Return String.Empty
		End Function
		
		''' <summary>
		''' The texts are the same as the main gender list, but the enum type is separate. A
		''' GENDERCODEVALUES value cannot be used where a SPOUSE_GENDERCODEVALUES value is expected;
		''' convert it through the description strings instead.
		''' </summary>
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
			Return New String(2) {"Unknown", "Male", "Female"}
		End Function
		
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm6Data.SPOUSE_GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowEditForm6Data.SPOUSE_GENDERCODEVALUES.Unknown
				Case "Male"
					Return ConstituentBatchRowEditForm6Data.SPOUSE_GENDERCODEVALUES.Male
				Case "Female"
					Return ConstituentBatchRowEditForm6Data.SPOUSE_GENDERCODEVALUES.Female
			End Select
			Throw New System.ArgumentOutOfRangeException("description")
		End Function
		
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm6Data.SPOUSE_GENDERCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm6Data.SPOUSE_GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowEditForm6Data.SPOUSE_GENDERCODEVALUES.Male
					Return "Male"
				Case ConstituentBatchRowEditForm6Data.SPOUSE_GENDERCODEVALUES.Female
					Return "Female"
			End Select
			Return String.Empty
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentBatchRowEditForm6
		
		''' <summary>
		''' This shared spec ID is attached to every load request that CreateLoadRequest builds.
		''' </summary>
		Private Shared ReadOnly _specId As Global.System.Guid
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Callers that need to set more request properties can call this, adjust the result, and
		''' then pass it to the request-based LoadData overload.
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' The record ID is set before the request is delegated, so the service loads that specific
		''' record.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentBatchRowEditForm6Data
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' The generic argument makes the service return the response as a
		''' ConstituentBatchRowEditForm6Data, so callers get typed field values.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentBatchRowEditForm6Data
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentBatchRowEditForm6Data)(provider, request)
		End Function
	End Class
End Namespace
