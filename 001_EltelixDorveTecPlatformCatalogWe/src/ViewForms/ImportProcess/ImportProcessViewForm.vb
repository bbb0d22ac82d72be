' Provides Shared helpers that load the import process view form for a record. They use a fixed
' spec ID to build the DataFormLoadRequest and DataFormServices.GetFormData to return an
' ImportProcessViewFormData.
Option Strict On
Option Explicit On
Option Infer On

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace ViewForms.ImportProcess
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportProcessViewForm
		''' <summary>
		''' Identifies the form spec for every request this class builds.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("{6AE3E4D0-F538-4943-8502-1CF021164060}")
		
		''' <summary>
		''' Private constructor: the class is used only through its Shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Validates the ID, builds the request, sets RecordID and hands off to the request
		''' overload.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ImportProcessViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ImportProcessViewFormData
			Return DataFormServices.GetFormData(Of ImportProcessViewFormData)(provider, request)
		End Function
	End Class
	
End Namespace
