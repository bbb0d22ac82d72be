#Region "Imports statements"

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace EditForms.Constituent
    ''' <summary>
    ''' Converts constituent type and gender descriptions to and from the enums on
    ''' ConstituentUpdateBatchRowCommitEditFormData. The text in each GetList must match the Case
    ''' labels in the matching GetId exactly.
    ''' </summary>
    Public NotInheritable Class ConstituentUpdateBatchRowCommitEditFormCodes

		''' <summary>
		''' Only shared members; no instances.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Returns an array of strings containing all possible values
		''' for the control that represents the  CONSTITUENTTYPECODEVALUES property.
		''' </summary>
		Public Shared Function CONSTITUENTTYPECODEVALUES_GetList() As String()
			' Every entry here must also appear as a Case in CONSTITUENTTYPECODEVALUES_GetId, or
			' passing it back throws.
			Return New String() {"Individual", "Organization", "Household", "Constituent group"}
		End Function

		''' <summary>
		''' Gets the id for a user control value given its Description or throws ArgumentOutOfRangeException.
		''' </summary>
		''' <returns>
		''' Returns the ConstituentUpdateBatchRowCommitEditFormData form data enumerator for the description specified.
		''' </returns>
        Public Shared Function CONSTITUENTTYPECODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchRowCommitEditFormData.CONSTITUENTTYPECODEVALUES
            ' String Select Case compares by the Option Compare setting, binary unless changed, so
            ' "individual" or "Individual " does not match. Nothing also falls to Case Else.
            Select Case description
                Case "Individual"
                    Return ConstituentUpdateBatchRowCommitEditFormData.CONSTITUENTTYPECODEVALUES.Individual
                Case "Organization"
                    Return ConstituentUpdateBatchRowCommitEditFormData.CONSTITUENTTYPECODEVALUES.Organization
                Case "Household"
                    Return ConstituentUpdateBatchRowCommitEditFormData.CONSTITUENTTYPECODEVALUES.Household
                Case "Constituent group"
                    Return ConstituentUpdateBatchRowCommitEditFormData.CONSTITUENTTYPECODEVALUES.Constituent_Group
                ' Unknown text throws, while GetDescription returns String.Empty for an unknown
                ' value. An empty description from GetDescription therefore cannot be passed back
                ' here.
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Gets the description for a user control value given its Id, or an empty string for an unknown Id.
        ''' </summary>
        ''' <returns>
        ''' Returns the description for the id specified.
        ''' </returns>
        Public Shared Function CONSTITUENTTYPECODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchRowCommitEditFormData.CONSTITUENTTYPECODEVALUES) As String
            ' An enum variable can hold any integer, not only the named members. Such values
            ' return String.Empty instead of throwing.
            Select Case id
                Case ConstituentUpdateBatchRowCommitEditFormData.CONSTITUENTTYPECODEVALUES.Individual
                    Return "Individual"
                Case ConstituentUpdateBatchRowCommitEditFormData.CONSTITUENTTYPECODEVALUES.Organization
                    Return "Organization"
                Case ConstituentUpdateBatchRowCommitEditFormData.CONSTITUENTTYPECODEVALUES.Household
                    Return "Household"
                Case ConstituentUpdateBatchRowCommitEditFormData.CONSTITUENTTYPECODEVALUES.Constituent_Group
                    Return "Constituent group"
                Case Else
                    Return String.Empty
            End Select
        End Function


        ''' <summary>
        ''' Returns an array of strings containing all possible values
        ''' for the control that represents the  GENDERCODEVALUES property.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetList() As String()
            ' GENDERCODEVALUES_GetId must accept every entry listed here.
            Return New String() {"Unknown", "Male", "Female"}
        End Function

        ''' <summary>
        ''' Gets the id for a user control value given its Description or throws ArgumentOutOfRangeException.
        ''' </summary>
        ''' <returns>
        ''' Returns the ConstituentUpdateBatchRowCommitEditFormData form data enumerator for the description specified.
        ''' </returns>
        Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchRowCommitEditFormData.GENDERCODEVALUES
            ' Returns Unknown only for the text "Unknown"; an empty or Nothing description throws
            ' rather than mapping to Unknown.
            Select Case description
                Case "Unknown"
                    Return ConstituentUpdateBatchRowCommitEditFormData.GENDERCODEVALUES.Unknown
                Case "Male"
                    Return ConstituentUpdateBatchRowCommitEditFormData.GENDERCODEVALUES.Male
                Case "Female"
                    Return ConstituentUpdateBatchRowCommitEditFormData.GENDERCODEVALUES.Female
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Gets the description for a user control value given its Id, or an empty string for an unknown Id.
        ''' </summary>
        ''' <returns>
        ''' Returns the description for the id specified.
        ''' </returns>
        Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchRowCommitEditFormData.GENDERCODEVALUES) As String
            Select Case id
                Case ConstituentUpdateBatchRowCommitEditFormData.GENDERCODEVALUES.Unknown
                    Return "Unknown"
                Case ConstituentUpdateBatchRowCommitEditFormData.GENDERCODEVALUES.Male
                    Return "Male"
                Case ConstituentUpdateBatchRowCommitEditFormData.GENDERCODEVALUES.Female
                    Return "Female"
                Case Else
                    Return String.Empty
            End Select
        End Function

		''' <summary>
		''' Returns an array of strings containing all possible values
		''' for the control that represents the  SPOUSE_GENDERCODEVALUES property.
		''' </summary>
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
			' Identical text to GENDERCODEVALUES_GetList but tied to the separate
			' SPOUSE_GENDERCODEVALUES enum. Editing one list does not change the other.
			Return New String() {"Unknown", "Male", "Female"}
		End Function

        ''' <summary>
        ''' Gets the id for a user control value given its Description or throws ArgumentOutOfRangeException.
        ''' </summary>
        ''' <returns>
        ''' Returns the ConstituentUpdateBatchRowCommitEditFormData form data enumerator for the description specified.
        ''' </returns>
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchRowCommitEditFormData.SPOUSE_GENDERCODEVALUES
            Select Case description
                Case "Unknown"
                    Return ConstituentUpdateBatchRowCommitEditFormData.SPOUSE_GENDERCODEVALUES.Unknown
                Case "Male"
                    Return ConstituentUpdateBatchRowCommitEditFormData.SPOUSE_GENDERCODEVALUES.Male
                Case "Female"
                    Return ConstituentUpdateBatchRowCommitEditFormData.SPOUSE_GENDERCODEVALUES.Female
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Gets the description for a user control value given its Id, or an empty string for an unknown Id.
        ''' </summary>
        ''' <returns>
        ''' Returns the description for the id specified.
        ''' </returns>
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchRowCommitEditFormData.SPOUSE_GENDERCODEVALUES) As String
            Select Case id
                Case ConstituentUpdateBatchRowCommitEditFormData.SPOUSE_GENDERCODEVALUES.Unknown
                    Return "Unknown"
                Case ConstituentUpdateBatchRowCommitEditFormData.SPOUSE_GENDERCODEVALUES.Male
                    Return "Male"
                Case ConstituentUpdateBatchRowCommitEditFormData.SPOUSE_GENDERCODEVALUES.Female
                    Return "Female"
                Case Else
                    Return String.Empty
            End Select
        End Function

    End Class

    ''' <summary>
	''' Data form spec identifier for the Commit spouse updates edit form data form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentUpdateBatchRowCommitEditForm

		''' <summary>
		''' Only shared members; no instances.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Identifies the server-side commit form; every request built by CreateLoadRequest carries
		''' it.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{4fc5cfdb-045b-4ec0-8549-b9d2c2f73905}")

		''' <summary>Data form Spec ID</summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates a preconfigured load request object that may be used to load edit form data
		''' via the static <see cref="ConstituentUpdateBatchRowCommitEditForm.LoadData" /> method overload.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider" /> to use for making web service requests.</param>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			' RecordID is left unset; LoadData(provider, recordID) fills it.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Loads an typed instance of the '<please enter>' data form.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider" /> to use for making web service requests.</param>
		''' <returns>
		''' Returns a strongly typed <see cref="ConstituentUpdateBatchRowCommitEditFormData"/> instance.
		''' </returns>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentUpdateBatchRowCommitEditFormData

			' Each call builds a fresh request, so one request is never shared between loads.
			Dim request As DataFormLoadRequest = ConstituentUpdateBatchRowCommitEditForm.CreateLoadRequest(provider)
			request.RecordID = recordID

			Return ConstituentUpdateBatchRowCommitEditForm.LoadData(provider, request)
		End Function

		''' <summary>
		''' Loads an typed instance of the '<please enter>' data form.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider" /> to use for making web service requests.</param>
		''' <param name="request">The <see cref="DataFormLoadRequest" /> to process.</param>
		''' <returns>
		''' Returns a strongly typed <see cref="ConstituentUpdateBatchRowCommitEditFormData"/> instance.
		''' </returns>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentUpdateBatchRowCommitEditFormData
			Return DataFormServices.GetFormData(Of ConstituentUpdateBatchRowCommitEditFormData)(provider, request)
		End Function

	End Class
End Namespace
