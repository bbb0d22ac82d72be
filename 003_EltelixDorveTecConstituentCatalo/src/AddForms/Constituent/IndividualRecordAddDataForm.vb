' Loads the data for an individual-record add form and translates gender codes between display
' text and enum values. The codes class turns the three gender descriptions, for the record and
' for the spouse, into members of the form data's enums and back. The form class holds one fixed
' spec GUID. LoadData with only a provider builds a request from that GUID through
' CreateLoadRequest, then passes it to the two-argument LoadData. That overload asks
' DataFormServices.GetFormData for an IndividualRecordAddDataFormData.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.CodeDom.Compiler

Namespace AddForms.Constituent

	''' <summary>
	''' Holds only shared lookup functions; the private constructor stops anyone creating an
	''' instance.
	''' </summary>
	Public NotInheritable Class IndividualRecordAddDataFormCodes

		#Region " Private Constructors "
		Private Sub New()
			MyBase.New()
		End Sub
		#End Region

		Public Shared Function GENDERCODEVALUES_GetList() As String()

			Return New String() {"Unknown","Male","Female"}
		End Function

		''' <summary>
		''' Only the three strings returned by GENDERCODEVALUES_GetList match. Any other text,
		''' including Nothing, throws ArgumentOutOfRangeException instead of falling back to
		''' Unknown.
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetId(
			ByVal description As String
		) As IndividualRecordAddDataFormData.GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return IndividualRecordAddDataFormData.GENDERCODEVALUES.Unknown
				Case "Male"
					Return IndividualRecordAddDataFormData.GENDERCODEVALUES.Male
				Case "Female"
					Return IndividualRecordAddDataFormData.GENDERCODEVALUES.Female
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		''' <summary>
		''' An integer cast to the enum that matches no member gives String.Empty, and passing that
		''' empty string to GetId would throw.
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetDescription(
			ByVal id As IndividualRecordAddDataFormData.GENDERCODEVALUES
		) As String
			Select Case id
				Case IndividualRecordAddDataFormData.GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case IndividualRecordAddDataFormData.GENDERCODEVALUES.Male
					Return "Male"
				Case IndividualRecordAddDataFormData.GENDERCODEVALUES.Female
					Return "Female"
				Case Else
					Return String.Empty
			End Select
		End Function
		''' <summary>
		''' The spouse list and lookups copy the primary gender ones, so a change to one set of
		''' values needs the same change in the other.
		''' </summary>
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()

			Return New String() {"Unknown","Male","Female"}
		End Function

		Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(
			ByVal description As String
		) As IndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return IndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES.Unknown
				Case "Male"
					Return IndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES.Male
				Case "Female"
					Return IndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES.Female
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(
			ByVal id As IndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES
		) As String
			Select Case id
				Case IndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case IndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES.Male
					Return "Male"
				Case IndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES.Female
					Return "Female"
				Case Else
					Return String.Empty
			End Select
		End Function
	End Class

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class IndividualRecordAddDataForm

		#Region " Public Constants & Fields "
		''' <summary>
		''' Every load request this class builds uses this one identifier.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("b8de8740-e6f3-4637-bffd-7ff68a6a0d0b")
		#End Region

		#Region " Private Constructors "
		Private Sub New()
			MyBase.New()
		End Sub
		#End Region

		#Region " Public Shared Properties "
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		#End Region

		#Region " Public Shared Methods "

		Public Shared Function CreateLoadRequest(
			ByVal provider As DorveTecWebServiceProvider
		) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As IndividualRecordAddDataFormData
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			' Delegates to the overload below so both entry points load data the same way.
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' This overload lets a caller change a request from CreateLoadRequest before the data is
		''' fetched.
		''' </summary>
		Public Shared Function LoadData(
			ByVal provider As DorveTecWebServiceProvider,
			ByVal request As DataFormLoadRequest
		) As IndividualRecordAddDataFormData
			Return DataFormServices.GetFormData(Of IndividualRecordAddDataFormData)(provider, request)
		End Function
		#End Region

	End Class
End Namespace
