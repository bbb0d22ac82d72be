' Gets the data for one batch row edit form from the web service. Every request is built against
' the single form identifier held in the shared field. The record-based LoadData overload builds a
' request, sets its record, then passes it to the request-based overload, which returns the typed
' form data.
Option Explicit On
Option Strict On

Imports System.CodeDom.Compiler
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Namespace EditForms.ConstituentBatchRow
	''' <summary>
	''' <para>Edit form for Batch row.</para>
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentBatchRowEditForm8
		Private Shared ReadOnly _specId As System.Guid

		''' <summary>
		''' The identifier is set once, before any shared member runs, so every request this class
		''' creates names the same form.
		''' </summary>
		Shared Sub New()
			_specId = New Guid("36b57009-b743-45ef-8fcc-541aa5e2ed58")
		End Sub

		''' <summary>
		''' The private constructor means the class is only used through its shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub

		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates a DataFormLoadRequest object that may be used to perform a GetData operation.
		''' </summary>
		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As ConstituentBatchRowEditForm8Data
			Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			' The record ID is set after the request is created; the request-based overload sends
			' the request exactly as it receives it.
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As ConstituentBatchRowEditForm8Data
			Return DataFormServices.GetFormData(Of ConstituentBatchRowEditForm8Data)(provider, request)
		End Function
	End Class
End Namespace
