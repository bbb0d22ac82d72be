' Shared helper that loads the batch workflow task edit form: it builds a load request carrying
' this form's spec id, sets the record id and returns DataFormServices' result typed as
' BatchWorkflowTaskEditFormData.
Option Strict Off

#Region " Usings "
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace EditForms.BatchWorkflowTask

	' Generated via BBDataFormTool
	' NOTE:  Do not modify this file!
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchWorkflowTaskEditForm

		''' <summary>
		''' Private so the class cannot be instantiated; all members are Shared.
		''' </summary>
		Private Sub New()
		End Sub

#Region " Private Constants "
#End Region

#Region " Public Properties "

		''' <summary>
		''' ReadOnly and Shared, so it is assignable only while the type initialises.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property

#End Region

#Region " Public Methods "
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' The record id is set after CreateLoadRequest returns, replacing any RecordID the request
		''' already had.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As BatchWorkflowTaskEditFormData
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As BatchWorkflowTaskEditFormData
			Return DataFormServices.GetFormData(Of BatchWorkflowTaskEditFormData)(provider, request)
		End Function
#End Region


	End Class

End Namespace
