' Loads one record's view form from the web service and turns the reply into a typed object. The
' shared loader class builds a DataFormLoadRequest keyed by its SpecId and sets the record id on
' it. It then hands the request to DataFormServices.GetFormData, whose typed result LoadData
' returns. The data class reads scalar fields by key in SetValues and expands the RESPONSES
' collection into RESPONSES_DATAITEM rows, each filling itself from its own nested item. The data
' class reports the loader's SpecId as its DataFormInstanceID, so both sides share one form
' identifier.
#Region "Namespaces"

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region

Namespace ViewForms.RevenueTributeLetter

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class CorrespondencePreviewTributeAcknowledgementViewForm2

		''' <summary>
		''' The private constructor keeps the class from being instantiated, because every member it
		''' exposes is shared.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub

		''' <summary>
		''' The form identifier that CreateRequest passes to the service and that the data class
		''' returns from DataFormInstanceID.
		''' </summary>
		Private Shared ReadOnly _specId As Guid

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return CorrespondencePreviewTributeAcknowledgementViewForm2._specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest

			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' This is the record-specific entry point. The id is validated first, then CreateRequest
		''' builds the request and RecordID is stamped on it. The request overload then does the
		''' fetch, so both overloads end at the same GetFormData call.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CorrespondencePreviewTributeAcknowledgementViewForm2Data

			DataFormServices.ValidateRecordId(recordId)
			' The fully qualified name resolves to this same class's CreateRequest.
			Dim dfiRequest As DataFormLoadRequest = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.RevenueTributeLetter.CorrespondencePreviewTributeAcknowledgementViewForm2.CreateRequest(provider)
			dfiRequest.RecordID = recordId
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.RevenueTributeLetter.CorrespondencePreviewTributeAcknowledgementViewForm2.LoadData(provider, dfiRequest)
		End Function

		''' <summary>
		''' Callers that build or adjust a DataFormLoadRequest themselves come in here. GetFormData
		''' is asked for the data type directly, so no cast is needed on the result.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As CorrespondencePreviewTributeAcknowledgementViewForm2Data

			Return DataFormServices.GetFormData(Of CorrespondencePreviewTributeAcknowledgementViewForm2Data)(provider, request)
		End Function
	End Class

	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class CorrespondencePreviewTributeAcknowledgementViewForm2Data
		Inherits ViewFormData

		Private _DATESENT As Nullable(Of Date)
		Private _CORRESPONDENCETYPE As String
		Private _DETAILS As String
		Private _CATEGORY As String
		Private _ADDEDBY As String
		Private _COMMENT As String
		''' <summary>
		''' RESPONSES is a public array field rather than a property. It stays Nothing when the
		''' reply has no usable RESPONSES value. It becomes a zero-length array when the value is
		''' present but its Items collection is empty.
		''' </summary>
		Public RESPONSES As CorrespondencePreviewTributeAcknowledgementViewForm2Data.RESPONSES_DATAITEM()
		Private _SITE As String

		Public Property DATESENT As Nullable(Of Date)
			Get
				Return _DATESENT
			End Get
			Set(value As Nullable(Of Date))
				_DATESENT = value
			End Set
		End Property

		Public Property CORRESPONDENCETYPE As String
			Get
				Return _CORRESPONDENCETYPE
			End Get
			Set(value As String)
				_CORRESPONDENCETYPE = value
			End Set
		End Property

		Public Property DETAILS As String
			Get
				Return _DETAILS
			End Get
			Set(value As String)
				_DETAILS = value
			End Set
		End Property


		Public Property CATEGORY As String
			Get
				Return _CATEGORY
			End Get
			Set(value As String)
				_CATEGORY = value
			End Set
		End Property


		Public Property ADDEDBY As String
			Get
				Return _ADDEDBY
			End Get
			Set(value As String)
				_ADDEDBY = value
			End Set
		End Property

		Public Property COMMENT As String
			Get
				Return _COMMENT
			End Get
			Set(value As String)
				_COMMENT = value
			End Set
		End Property

		Public Property SITE As String

			Get
				Return _SITE
			End Get
			Set(value As String)
				_SITE = value
			End Set
		End Property

		Public Sub New()
			MyBase.New
		End Sub

		''' <summary>
		''' If the reply is Nothing, or its DataFormItem is Nothing, the constructor returns before
		''' SetValues runs, leaving every property and RESPONSES at Nothing.
		''' </summary>
		Public Sub New(reply As DataFormLoadReply)
			MyBase.New
			If Object.ReferenceEquals(reply, Nothing) Then
				Return
			Else
				If Object.ReferenceEquals(reply.DataFormItem, Nothing) Then
					Return
				Else
					Me.SetValues(reply.DataFormItem)
					Return
				End If
			End If
		End Sub

		''' <summary>
		''' The string is handed to the base ViewFormData overload of SetValuesFromDataFormItem,
		''' since the override declared below accepts a DataFormItem.
		''' </summary>
		Public Sub New(dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Links this data object to the loader's SpecId, so the data and its request always name
		''' the same form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return CorrespondencePreviewTributeAcknowledgementViewForm2.SpecId
			End Get
		End Property


		''' <summary>
		''' A key is copied only when its lookup succeeds, so a missing key leaves the property
		''' untouched. The shared string s is reset before each key, so every lookup starts from
		''' Nothing rather than the previous field's text.
		''' </summary>
		Friend Overloads Sub SetValues(dfi As DataFormItem)
			Dim obj As Object = Nothing
			Dim f As DataFormFieldValue = Nothing

			Dim dt As Nullable(Of Date) = Nothing
			If dfi.TryGetValueForPropertyAssignment("DATESENT", dt) Then
				Me.DATESENT = dt
			End If

			Dim s As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCETYPE", s) Then
				Me.CORRESPONDENCETYPE = s
			End If

			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("DETAILS", s) Then
				Me.DETAILS = s
			End If

			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("CATEGORY", s) Then
				Me.CATEGORY = s
			End If

			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDEDBY", s) Then
				Me.ADDEDBY = s
			End If

			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENT", s) Then
				Me.COMMENT = s
			End If

			obj = Nothing
			f = Nothing
			' The RESPONSES collection needs a non-null field value that is not DBNull, and a
			' non-null Items read from it by late binding on Object. Each element is cast to
			' DataFormItem and fills a new row in order. For example, Items holding three nested
			' items yields a three-element RESPONSES array.
			If dfi.TryGetValue("RESPONSES", f) Then
				If Not Object.ReferenceEquals(f, Nothing) Then
					obj = f.Value
					If Not Object.ReferenceEquals(obj, Nothing) Then
						If Not Object.ReferenceEquals(obj, DBNull.Value) Then
							obj = obj.Items
							If Not Object.ReferenceEquals(obj, Nothing) Then
								Dim dataitemList As System.Collections.Generic.List(Of CorrespondencePreviewTributeAcknowledgementViewForm2Data.RESPONSES_DATAITEM) = New System.Collections.Generic.List(Of CorrespondencePreviewTributeAcknowledgementViewForm2Data.RESPONSES_DATAITEM)
								For Each dfiNested As DataFormItem In obj
									Dim dataitem As CorrespondencePreviewTributeAcknowledgementViewForm2Data.RESPONSES_DATAITEM = New RESPONSES_DATAITEM
									dataitem.SetValues(dfiNested)
									dataitemList.Add(dataitem)
								Next dfiNested
								obj = dataitemList.ToArray
								Me.RESPONSES = CType(obj, CorrespondencePreviewTributeAcknowledgementViewForm2Data.RESPONSES_DATAITEM())

							End If
						End If

					End If

				End If

			End If

			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("SITE", s) Then
				Me.SITE = s
			End If


		End Sub

		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' One row of the RESPONSES collection. SetValues fills it from a nested item, and
		''' BuildDataFormItemForSave writes it back under the same three keys.
		''' </summary>
		Public NotInheritable Class RESPONSES_DATAITEM

			Private _DATE As Nullable(Of Date)
			Private _RESPONSECATEGORY As String
			Private _RESPONSEID As String

			Public Property [DATE] As Nullable(Of Date)
				Get
					Return _DATE
				End Get
				Set(value As Nullable(Of Date))
					_DATE = value
				End Set
			End Property

			Public Property RESPONSECATEGORY As String
				Get
					Return _RESPONSECATEGORY
				End Get
				Set(value As String)
					_RESPONSECATEGORY = value
				End Set
			End Property

			Public Property RESPONSEID As String
				Get
					Return _RESPONSEID
				End Get
				Set(value As String)
					_RESPONSEID = value
				End Set
			End Property

			Friend Overloads Sub SetValues(dfi As DataFormItem)
				Dim i As Object = Nothing
				Dim tmpInst As DataFormFieldValue = Nothing
				i = Nothing
				tmpInst = Nothing
				Dim dt As Nullable(Of Date) = Nothing
				If dfi.TryGetValueForPropertyAssignment("DATE", dt) Then
					Me.[DATE] = dt
				End If
				i = Nothing
				tmpInst = Nothing
				' This value is read straight from the field value instead of through
				' TryGetValueForPropertyAssignment. Nothing and DBNull leave the property
				' unchanged, and any other value goes through CStr, so a boxed Integer 12 becomes
				' "12".
				If dfi.TryGetValue("RESPONSECATEGORY", tmpInst) Then
					If Not Object.ReferenceEquals(tmpInst, Nothing) Then
						i = tmpInst.Value
						If Not Object.ReferenceEquals(i, Nothing) Then
							If Not Object.ReferenceEquals(i, DBNull.Value) Then
								If TypeOf i Is System.String Then
									Me.RESPONSECATEGORY = CStr(i)
								Else
									Me.RESPONSECATEGORY = CStr(i)
								End If
							End If
						End If
					End If
				End If

				i = Nothing
				tmpInst = Nothing
				' RESPONSEID follows the same raw read and CStr conversion as RESPONSECATEGORY.
				If dfi.TryGetValue("RESPONSEID", tmpInst) Then
					If Not Object.ReferenceEquals(tmpInst, Nothing) Then
						i = tmpInst.Value
						If Not Object.ReferenceEquals(i, Nothing) Then
							If Not Object.ReferenceEquals(i, DBNull.Value) Then
								If TypeOf i Is System.String Then
									Me.RESPONSEID = CStr(i)
								Else
									Me.RESPONSEID = CStr(i)
								End If
							End If
						End If
					End If
				End If

			End Sub

			''' <summary>
			''' Each property is boxed into o and set under the key SetValues reads it from. A
			''' Nullable date with no value boxes to Nothing.
			''' </summary>
			Friend Overloads Function BuildDataFormItemForSave() As DataFormItem
				Dim di As DataFormItem = New DataFormItem
				Dim o As Object = Nothing
				o = Me.[DATE]
				di.SetValueIfNotNull("DATE", o)
				o = Me.RESPONSECATEGORY
				di.SetValueIfNotNull("RESPONSECATEGORY", o)
				o = Me.RESPONSEID
				di.SetValueIfNotNull("RESPONSEID", o)
				Return di
			End Function
		End Class
	End Class

End Namespace
