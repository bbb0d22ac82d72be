' Declares integer-backed code enums on a partial form-data class, provides a helper that converts
' code values to and from display strings, and offers shared entry points that load one data form
' identified by a fixed GUID. For each code set the helper has three functions: GetList returns
' the display strings, GetId maps a string to a code value, and GetDescription maps a code value
' back to its string. GetId throws on any string it does not list, while GetDescription returns an
' empty string for any value it does not list. Loading runs from CreateLoadRequest, through
' setting the record ID, to DataFormServices.GetFormData.
Option Strict On
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.ConstituentBatchRow

	Partial Public NotInheritable Class ConstituentBatchRowEditForm10Data
		Inherits EditFormData

#Region "enum Definitions"
		''' <summary>
		''' Numbered from 0. Where the display text has a space ("Currently Attending"), the member
		''' name uses an underscore instead.
		''' </summary>
		Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES As Integer
			None = 0
			Currently_Attending = 1
			Incomplete = 2
			Graduated = 3
		End Enum

		''' <summary>
		''' This enum and SPOUSE_GENDERCODEVALUES have identical members but are distinct types, so
		''' under Option Strict On a value of one needs an explicit conversion to be used as the
		''' other.
		''' </summary>
		Public Enum GENDERCODEVALUES As Integer
			Unknown = 0
			Male = 1
			Female = 2
		End Enum

		''' <summary>
		''' Has four members, but the helper functions below handle only Individual and
		''' Organization.
		''' </summary>
		Public Enum ISORGANIZATIONVALUES As Integer
			Individual = 0
			Organization = 1
			Household = 2
			Constituent_Group = 3
		End Enum

		Public Enum SPOUSE_GENDERCODEVALUES As Integer
			Unknown = 0
			Male = 1
			Female = 2
		End Enum
#End Region
	End Class

	''' <summary>
	''' Only shared members; the private constructor means the class is never instantiated.
	''' </summary>
	Public NotInheritable Class ConstituentBatchRowEditForm2Codes
		Private Sub New()
		End Sub

		''' <summary>
		''' New String(1) gives an upper bound of 1, which is two elements, so the list offers only
		''' these two choices.
		''' </summary>
		Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
			Dim ret As String() = New String(1) {}
			ret(0) = "Individual"
			ret(1) = "Organization"
			Return ret
		End Function

		''' <summary>
		''' Select Case on strings is case-sensitive under the default Option Compare Binary, so
		''' "individual" or "Household" falls through to the exception named after the description
		''' parameter.
		''' </summary>
		Public Shared Function ISORGANIZATIONVALUES_GetId(description As String) As ConstituentBatchRowEditForm2Data.ISORGANIZATIONVALUES
			Select Case description
				Case "Individual"
					Return ConstituentBatchRowEditForm2Data.ISORGANIZATIONVALUES.Individual
				Case "Organization"
					Return ConstituentBatchRowEditForm2Data.ISORGANIZATIONVALUES.Organization
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		''' <summary>
		''' Any other value, such as 2 converted to this enum, returns String.Empty instead of
		''' throwing, so GetDescription and GetId do not fail in the same way.
		''' </summary>
		Public Shared Function ISORGANIZATIONVALUES_GetDescription(id As ConstituentBatchRowEditForm2Data.ISORGANIZATIONVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm2Data.ISORGANIZATIONVALUES.Individual
					Return "Individual"
				Case ConstituentBatchRowEditForm2Data.ISORGANIZATIONVALUES.Organization
					Return "Organization"
				Case Else
					Return [String].Empty
			End Select
		End Function

		''' <summary>
		''' Upper bound 2 gives three entries, in the same order as the cases in GetId.
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetList() As String()
			Dim ret As String() = New String(2) {}
			ret(0) = "Unknown"
			ret(1) = "Male"
			ret(2) = "Female"
			Return ret
		End Function

		Public Shared Function GENDERCODEVALUES_GetId(description As String) As ConstituentBatchRowEditForm2Data.GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowEditForm2Data.GENDERCODEVALUES.Unknown
				Case "Male"
					Return ConstituentBatchRowEditForm2Data.GENDERCODEVALUES.Male
				Case "Female"
					Return ConstituentBatchRowEditForm2Data.GENDERCODEVALUES.Female
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function GENDERCODEVALUES_GetDescription(id As ConstituentBatchRowEditForm2Data.GENDERCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm2Data.GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowEditForm2Data.GENDERCODEVALUES.Male
					Return "Male"
				Case ConstituentBatchRowEditForm2Data.GENDERCODEVALUES.Female
					Return "Female"
				Case Else
					Return [String].Empty
			End Select
		End Function

		''' <summary>
		''' Upper bound 3 gives four entries. The text "Currently Attending" must be passed to GetId
		''' exactly as written, space included.
		''' </summary>
		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
			Dim ret As String() = New String(3) {}
			ret(0) = "None"
			ret(1) = "Currently Attending"
			ret(2) = "Incomplete"
			ret(3) = "Graduated"
			Return ret
		End Function

		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(description As String) As ConstituentBatchRowEditForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
			Select Case description
				Case "None"
					Return ConstituentBatchRowEditForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None
				Case "Currently Attending"
					Return ConstituentBatchRowEditForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
				Case "Incomplete"
					Return ConstituentBatchRowEditForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
				Case "Graduated"
					Return ConstituentBatchRowEditForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		''' <summary>
		''' Values outside the four listed cases return String.Empty.
		''' </summary>
		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(id As ConstituentBatchRowEditForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None
					Return "None"
				Case ConstituentBatchRowEditForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
					Return "Currently Attending"
				Case ConstituentBatchRowEditForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
					Return "Incomplete"
				Case ConstituentBatchRowEditForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
					Return "Graduated"
				Case Else
					Return [String].Empty
			End Select
		End Function

		''' <summary>
		''' Holds the same strings as GENDERCODEVALUES_GetList but is kept separate because it feeds
		''' a different enum type.
		''' </summary>
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
			Dim ret As String() = New String(2) {}
			ret(0) = "Unknown"
			ret(1) = "Male"
			ret(2) = "Female"
			Return ret
		End Function

		Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(description As String) As ConstituentBatchRowEditForm2Data.SPOUSE_GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowEditForm2Data.SPOUSE_GENDERCODEVALUES.Unknown
				Case "Male"
					Return ConstituentBatchRowEditForm2Data.SPOUSE_GENDERCODEVALUES.Male
				Case "Female"
					Return ConstituentBatchRowEditForm2Data.SPOUSE_GENDERCODEVALUES.Female
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(id As ConstituentBatchRowEditForm2Data.SPOUSE_GENDERCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm2Data.SPOUSE_GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowEditForm2Data.SPOUSE_GENDERCODEVALUES.Male
					Return "Male"
				Case ConstituentBatchRowEditForm2Data.SPOUSE_GENDERCODEVALUES.Female
					Return "Female"
				Case Else
					Return [String].Empty
			End Select
		End Function

	End Class

	''' <summary>
	''' The attribute marks this class as produced by a code-generation tool.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentBatchRowEditForm2
		''' <summary>
		''' Identifies the data form for every load request built here. It is assigned once by the
		''' shared constructor and never changed.
		''' </summary>
		Private Shared ReadOnly _specId As Guid

		' Empty private constructor to prevent this class from being instantiated.
		Private Sub New()
			' Do nothing
		End Sub

		''' <summary>
		''' The shared constructor runs before the first access to any shared member, so _specId is
		''' set before CreateLoadRequest or SpecId reads it.
		''' </summary>
		Shared Sub New()
			_specId = New Guid("{414fba59-861b-4c7c-861c-20d449748f07}")
		End Sub

		' CreateLoadRequest
		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			' Returns a request bound only to this form's spec ID. Callers may fill in other
			' fields before passing it to the request overload of LoadData.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		' LoadData - recordID
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As ConstituentBatchRowEditForm2Data
			' This convenience overload builds the request, sets the record ID, and delegates to
			' the request overload, so both paths share one load call.
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		' LoadData - request
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ConstituentBatchRowEditForm2Data
			' The generic argument tells GetFormData which data type to fill from the service
			' response.
			Return DataFormServices.GetFormData(Of ConstituentBatchRowEditForm2Data)(provider, request)
		End Function

		''' <summary>
		''' Exposes the same GUID that every request from this class carries.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
	End Class

End Namespace
