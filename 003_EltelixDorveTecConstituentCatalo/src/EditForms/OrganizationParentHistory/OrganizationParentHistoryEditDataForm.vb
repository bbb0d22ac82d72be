' Loads and holds an organization parent history edit form. OrganizationParentHistoryEditDataForm
' exposes only a fixed spec ID and shared load helpers. CreateLoadRequest makes a request for that
' spec, and both LoadData overloads end in DataFormServices.GetFormData, which returns an
' OrganizationParentHistoryEditDataFormData. That data class fills NAME, STARTDATE and ENDDATE in
' SetValues, but its save item carries only the two dates.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.OrganizationParentHistory

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class OrganizationParentHistoryEditDataForm
		''' <summary>
		''' Private constructor: the class is used only through its shared members.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' Parsed once by the Guid string constructor; the pieces join into the usual dashed Guid
		''' layout.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid( _
				"26b6d2cb" & _
				"-" & _
				"0000" & _
				"-" & _
				"4e10" & _
				"-" & _
				"9d22" & _
				"-" & _
				"84048f6abee8")

		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Builds the request, sets the record ID on it, then reuses the request overload, so both
		''' overloads share one service call.
		''' </summary>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As OrganizationParentHistoryEditDataFormData
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID

			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Takes a request the caller may have configured after CreateLoadRequest.
		''' </summary>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As OrganizationParentHistoryEditDataFormData
			Return DataFormServices.GetFormData(Of OrganizationParentHistoryEditDataFormData)(provider, request)
		End Function
	End Class

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class OrganizationParentHistoryEditDataFormData
		Inherits EditFormData

		Private _NAME As String
		Private _STARTDATE As DateTime?
		Private _ENDDATE As DateTime?

		Public Sub New()
			MyBase.New(CType(Nothing, String))
		End Sub

		#Region "Additional Load Constructors"

		''' <summary>
		''' Create a new OrganizationParentHistoryEditDataFormData from the result of the data form Load service method.
		''' </summary>
		''' <param name="reply">The reply returned by the web service.</param>
		''' <param name="request">The request that was sent to the web service.</param>
		''' <remarks>This constructor is useful when a subclass needs to call a non-standard load service.</remarks>
		Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
			' The record ID comes from the request, so it is kept even when the reply has no item.
			MyBase.New(request.RecordID)

			If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then
				Return
			End If

			SetValues(reply.DataFormItem)
		End Sub

		Public Sub New(dfi As DataFormItem)
			If dfi Is Nothing Then
				Return
			End If

			SetValues(dfi)
		End Sub

		''' <summary>
		''' Create a new instance of the OrganizationParentHistoryEditDataFormData from the XML representation of a data form item.
		''' </summary>
		''' <param name="dataFormItemXml">The DataFormItem XML element as a string.</param>
		''' <exception cref="System.ArgumentException">Thrown if <paramref name="dataFormItemXml"/>
		'''  is null or empty.</exception>
		Public Sub New(dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		#End Region


		Public Property NAME As String
			Get
				Return Me._NAME
			End Get
			Set
				Me._NAME = Value
			End Set
		End Property

		Public Property STARTDATE As DateTime?
			Get
				Return Me._STARTDATE
			End Get
			Set
				Me._STARTDATE = Value
			End Set
		End Property

		Public Property ENDDATE As DateTime?
			Get
				Return Me._ENDDATE
			End Get
			Set
				Me._ENDDATE = Value
			End Set
		End Property

		''' <summary>
		''' Returns the spec ID from OrganizationParentHistoryEditDataForm, the same value for every
		''' instance.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return OrganizationParentHistoryEditDataForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		#Region "DataFormData Functions"

		Friend Sub SetValues(dfi As DataFormItem)
			Dim dateValue As Date? = Nothing
			Dim objValue As Object = Nothing
			Dim dfv As DataFormFieldValue = Nothing
			Dim sValue As String = Nothing

			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", sValue) Then
				Me.NAME = sValue
			End If

			' Each date is set only when its try call returns True; an absent date leaves its
			' property Nothing.
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateValue) Then
				Me.STARTDATE = dateValue
			End If

			If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateValue) Then
				Me.ENDDATE = dateValue
			End If
		End Sub

		''' <summary>
		''' NAME is not written, so only STARTDATE and ENDDATE reach the saved item.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As DataFormItem = New DataFormItem()
			Dim objValue As Object = Nothing

			objValue = STARTDATE
			dfi.SetValueIfNotNull("STARTDATE", objValue)

			objValue = ENDDATE
			dfi.SetValueIfNotNull("ENDDATE", objValue)
			Return dfi
		End Function

		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

		#End Region

	End Class

End Namespace
