' Converts the three gender codes of TitleCodeDefaultsAddFormData to and from display strings, and
' wraps loading of that form by its spec ID. TitleCodeDefaultsAddFormCodes is static. GetList
' supplies the labels, GetId maps a chosen label back to the enum, and GetDescription maps an enum
' value to its label. TitleCodeDefaultsAddForm builds a load request for the spec ID and returns
' the data object filled by DataFormServices.GetFormData.
Option Strict On
Option Explicit On
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Xml
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPIHelper
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Configuration
	Public NotInheritable Class TitleCodeDefaultsAddFormCodes
		
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		'''  Return a list of GENDERCODEVALUES descriptions
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetList() As String()
			' Builds a new three-element array on each call, in enum order, so position 1 holds
			' "Male" for GENDERCODEVALUES.Male and callers may change their copy freely.
			Dim premadeResult(2) As String
			premadeResult(0) = "Unknown"
			premadeResult(1) = "Male"
			premadeResult(2) = "Female"
			Return premadeResult
		End Function
		
		''' <summary>
		'''  Return a GENDERCODEVALUES id from a description. Throws ArgumentOutOfRangeException on no match.
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As TitleCodeDefaultsAddFormData.GENDERCODEVALUES
			' Any string outside the three labels, including Nothing or an empty string, falls to
			' Case Else and throws.
			Select Case description
				Case "Unknown"
					Return TitleCodeDefaultsAddFormData.GENDERCODEVALUES.Unknown
				Case "Male"
					Return TitleCodeDefaultsAddFormData.GENDERCODEVALUES.Male
				Case "Female"
					Return TitleCodeDefaultsAddFormData.GENDERCODEVALUES.Female
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		''' <summary>
		'''  Return a GENDERCODEVALUES description from an id
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As TitleCodeDefaultsAddFormData.GENDERCODEVALUES) As String
			' A value cast from an unmatched byte, such as 5, has no label here and returns
			' String.Empty instead of throwing as GetId does.
			Select Case id
				Case TitleCodeDefaultsAddFormData.GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case TitleCodeDefaultsAddFormData.GENDERCODEVALUES.Male
					Return "Male"
				Case TitleCodeDefaultsAddFormData.GENDERCODEVALUES.Female
					Return "Female"
				Case Else
					Return String.Empty
			End Select
		End Function
	End Class
	
	''' <summary>
	'''  Metal generated service proxy wrapper class for TitleCodeDefaultsAddDataForm WebDataForm spec
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class TitleCodeDefaultsAddForm
		
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("cfd09731-bd0f-49cb-a72d-649c39252b05")
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return TitleCodeDefaultsAddForm._specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, TitleCodeDefaultsAddForm._specId)
		End Function
		
		''' <summary>
		''' Loads with no context record; for other request settings, build a request with
		''' CreateLoadRequest and use the overload below.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As TitleCodeDefaultsAddFormData
			Dim req = TitleCodeDefaultsAddForm.CreateLoadRequest(provider)
			
			Return TitleCodeDefaultsAddForm.LoadData(provider, req)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As TitleCodeDefaultsAddFormData
			Return DataFormServices.GetFormData(Of TitleCodeDefaultsAddFormData)(provider, request)
		End Function
	End Class
End Namespace
