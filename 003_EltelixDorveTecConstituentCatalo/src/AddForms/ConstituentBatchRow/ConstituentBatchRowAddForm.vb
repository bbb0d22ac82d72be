' Maps the display text of four choice lists to their ConstituentBatchRowAddFormData enum values
' and back, and loads that form's data through a DorveTecWebServiceProvider. Each list has three
' functions that must agree: GetList returns the display strings, GetId turns one of those strings
' into an enum value, and GetDescription turns an enum value back into its string. A load goes
' from LoadData with a context record id, to CreateLoadRequest keyed by the fixed spec id, then to
' the request overload, which hands off to DataFormServices.GetFormData. Both classes have private
' constructors, so callers use only their Shared members.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentBatchRow
	''' <summary>
	''' Keep the strings in each GetList, GetId and GetDescription trio identical, because a
	''' description from GetList is expected to round-trip through GetId.
	''' </summary>
	Public NotInheritable Class ConstituentBatchRowAddFormCodes
		''' <summary>
		''' The private constructor prevents instances, since every member is Shared.
		''' </summary>
		Private Sub New()
			MyBase.New()
		End Sub

		Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
			' New String(3) declares an upper bound of 3, which gives four elements, one per GetId
			' case.
			Return New String(3) {"Individual", "Organization", "Household", "Constituent group"}
		End Function

		''' <summary>
		''' Only the four exact strings from ISORGANIZATIONVALUES_GetList are accepted.
		''' </summary>
		Public Shared Function ISORGANIZATIONVALUES_GetId(ByVal description As String) As ConstituentBatchRowAddFormData.ISORGANIZATIONVALUES
			Select Case description
				Case "Individual"
					Return ConstituentBatchRowAddFormData.ISORGANIZATIONVALUES.Individual
				Case "Organization"
					Return ConstituentBatchRowAddFormData.ISORGANIZATIONVALUES.Organization
				Case "Household"
					Return ConstituentBatchRowAddFormData.ISORGANIZATIONVALUES.Household
				Case "Constituent group"
					' The text "Constituent group" differs from the member name Constituent_Group,
					' so a description cannot be derived from the enum name.
					Return ConstituentBatchRowAddFormData.ISORGANIZATIONVALUES.Constituent_Group
				Case Else
					' Any other text throws, including an empty string or Nothing, and the
					' exception carries the parameter name "description".
					Throw New System.ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function ISORGANIZATIONVALUES_GetDescription(ByVal id As ConstituentBatchRowAddFormData.ISORGANIZATIONVALUES) As String
			Select Case id
				Case ConstituentBatchRowAddFormData.ISORGANIZATIONVALUES.Individual
					Return "Individual"
				Case ConstituentBatchRowAddFormData.ISORGANIZATIONVALUES.Organization
					Return "Organization"
				Case ConstituentBatchRowAddFormData.ISORGANIZATIONVALUES.Household
					Return "Household"
				Case ConstituentBatchRowAddFormData.ISORGANIZATIONVALUES.Constituent_Group
					Return "Constituent group"
				Case Else
					' An integer cast to the enum that matches no member returns an empty string
					' rather than throwing, unlike GetId.
					Return String.Empty
			End Select
		End Function

		Public Shared Function GENDERCODEVALUES_GetList() As String()
			' New String(2) gives three elements, matching the three cases in
			' GENDERCODEVALUES_GetId.
			Return New String(2) {"Unknown", "Male", "Female"}
		End Function

		Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowAddFormData.GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowAddFormData.GENDERCODEVALUES.Unknown
				Case "Male"
					Return ConstituentBatchRowAddFormData.GENDERCODEVALUES.Male
				Case "Female"
					Return ConstituentBatchRowAddFormData.GENDERCODEVALUES.Female
				Case Else
					Throw New System.ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowAddFormData.GENDERCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowAddFormData.GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowAddFormData.GENDERCODEVALUES.Male
					Return "Male"
				Case ConstituentBatchRowAddFormData.GENDERCODEVALUES.Female
					Return "Female"
				Case Else
					Return String.Empty
			End Select
		End Function

		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
			Return New String(3) {"Unknown", "Currently Attending", "Incomplete", "Graduated"}
		End Function

		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
				Case "Currently Attending"
					' "Currently Attending" maps to Currently_Attending, where the space in the
					' text becomes an underscore in the name.
					Return ConstituentBatchRowAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
				Case "Incomplete"
					Return ConstituentBatchRowAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
				Case "Graduated"
					Return ConstituentBatchRowAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
				Case Else
					Throw New System.ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
					Return "Currently Attending"
				Case ConstituentBatchRowAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
					Return "Incomplete"
				Case ConstituentBatchRowAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
					Return "Graduated"
				Case Else
					Return String.Empty
			End Select
		End Function

		''' <summary>
		''' Spouse gender uses its own enum type with the same three strings, so its values need a
		''' conversion before they can be used as GENDERCODEVALUES.
		''' </summary>
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
			Return New String(2) {"Unknown", "Male", "Female"}
		End Function

		Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowAddFormData.SPOUSE_GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
				Case "Male"
					Return ConstituentBatchRowAddFormData.SPOUSE_GENDERCODEVALUES.Male
				Case "Female"
					Return ConstituentBatchRowAddFormData.SPOUSE_GENDERCODEVALUES.Female
				Case Else
					Throw New System.ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowAddFormData.SPOUSE_GENDERCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowAddFormData.SPOUSE_GENDERCODEVALUES.Male
					Return "Male"
				Case ConstituentBatchRowAddFormData.SPOUSE_GENDERCODEVALUES.Female
					Return "Female"
				Case Else
					Return String.Empty
			End Select
		End Function
	End Class

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentBatchRowAddForm
        Private Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' This fixed Guid tells the service which form spec to load, so changing it makes every
        ''' request here load a different form.
        ''' </summary>
        Private Shared ReadOnly _specId As New System.Guid("55269d7a-1ce3-4ca9-bd4e-0c8dfe331cb6")
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' The request carries only the provider and the spec id, so a caller can set more fields
        ''' before passing it to the request overload of LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, ConstituentBatchRowAddForm._specId)
        End Function
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentBatchRowAddFormData
            Dim request As ServiceProxy.DataFormLoadRequest = ConstituentBatchRowAddForm.CreateLoadRequest(provider)
            ' The context record id tells the service which record the form's data is loaded for.
            request.ContextRecordID = contextRecordId
            Return ConstituentBatchRowAddForm.LoadData(provider, request)
        End Function
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentBatchRowAddFormData
            ' The type argument makes the service's response come back as
            ' ConstituentBatchRowAddFormData.
            Return DataFormServices.GetFormData(Of ConstituentBatchRowAddFormData)(provider, request)
        End Function
    End Class
End Namespace
