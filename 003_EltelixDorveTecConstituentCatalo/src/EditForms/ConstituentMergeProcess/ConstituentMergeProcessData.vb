' Supplies static load helpers and the value holder for the constituent merge process edit form,
' plus load helpers for a second form whose data type is ConstituentMergeProcessEditForm2Data.
' Each static form class builds a DataFormLoadRequest from its own spec id through
' DataFormServices. It sets the record id on that request when given one, then asks
' DataFormServices.GetFormData for a typed data object. ConstituentMergeProcessEditFormData fills
' its properties from a DataFormItem in SetValues and writes them to a fresh item in
' ToDataFormItem. Its TARGETCRITERIA property is an enum that is read from the item as a Byte.
#If Not AOType Then
Imports System
Imports Eltelix.DorveTec.WebAPI
#End If

Namespace EditForms.ConstituentMergeProcess
	''' <summary>
	''' A static-only class: the private constructor blocks instances, and every member works from
	''' the shared _specId.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentMergeProcessEditForm

		''' <summary>
		''' Every load request built by this class carries this id.
		''' ConstituentMergeProcessEditFormData.DataFormInstanceID reports the same id through
		''' SpecId.
		''' </summary>
		Private Shared ReadOnly _specId As Guid

		Private Sub New()
		End Sub

		''' <summary>
		''' The instance id for the ConstituentMergeProcessEditForm.DataForm
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates a DataFormLoadRequest with the SpecId for the ConstituentMergeProcessEditForm form
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			' The request is only built here and not sent. The recordID overload of LoadData sets
			' RecordID on it afterwards.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Gets a populated ConstituentMergeProcessEditFormData data object
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentMergeProcessEditFormData
			' Builds the request, sets RecordID from the argument and delegates to the request
			' overload, so both overloads end in the same GetFormData call.
			Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Gets a populated ConstituentMergeProcessEditFormData data object for the form
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentMergeProcessEditFormData
			' The generic argument fixes the returned type. Callers that need other request
			' settings can build the request with CreateLoadRequest and call this overload
			' directly.
			Return DataFormServices.GetFormData(Of ConstituentMergeProcessEditFormData)(provider, request)
		End Function
	End Class

	''' <summary>
	''' A mutable holder for one form's values. Nullable properties separate unset from set, while
	''' MINSIMILARITY and TARGETCRITERIA are value types that start at 0 and Automatic.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentMergeProcessEditFormData
		Inherits EditFormData

	Private _NAME As String
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set(ByVal value As String)
				_NAME = value
			End Set
		End Property

	Private _DESCRIPTION As String
		Public Property DESCRIPTION() As String
			Get
				Return _DESCRIPTION
			End Get
			Set(ByVal value As String)
				_DESCRIPTION = value
			End Set
		End Property

	Private _MERGECONFIGURATIONID As Nullable(Of Guid)
		Public Property MERGECONFIGURATIONID() As Nullable(Of Guid)
			Get
				Return _MERGECONFIGURATIONID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_MERGECONFIGURATIONID = value
			End Set
		End Property

	Private _SOURCETABLEID As Nullable(Of Guid)
		Public Property SOURCETABLEID() As Nullable(Of Guid)
			Get
				Return _SOURCETABLEID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_SOURCETABLEID = value
			End Set
		End Property

	''' <summary>
	''' Stored as the enum but read from the item as a Byte and cast. A loaded number outside 0 to 3
	''' therefore lands here as an undeclared enum value instead of failing.
	''' </summary>
	Private _TARGETCRITERIA As TARGETCRITERIAVALUES
		Public Property TARGETCRITERIA() As TARGETCRITERIAVALUES
			Get
				Return _TARGETCRITERIA
			End Get
			Set(ByVal value As TARGETCRITERIAVALUES)
				_TARGETCRITERIA = value
			End Set
		End Property

	''' <summary>
	''' SetValues fills CONSTITUENTRECORDTYPEID, but BuildDataFormItemForSave never writes it, so it
	''' only flows from a loaded item into this object.
	''' </summary>
	Private _CONSTITUENTRECORDTYPEID As Nullable(Of Guid)
		Public Property CONSTITUENTRECORDTYPEID() As Nullable(Of Guid)
			Get
				Return _CONSTITUENTRECORDTYPEID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_CONSTITUENTRECORDTYPEID = value
			End Set
		End Property

	Private _FILTERSELECTIONID As Nullable(Of Guid)
		Public Property FILTERSELECTIONID() As Nullable(Of Guid)
			Get
				Return _FILTERSELECTIONID
			End Get
			Set(ByVal value As Nullable(Of Guid))
				_FILTERSELECTIONID = value
			End Set
		End Property

	Private _MINSIMILARITY As Decimal
		Public Property MINSIMILARITY() As Decimal
			Get
				Return _MINSIMILARITY
			End Get
			Set(ByVal value As Decimal)
				_MINSIMILARITY = value
			End Set
		End Property

	Private _DELETEDUPES As Nullable(Of Boolean)
		Public Property DELETEDUPES() As Nullable(Of Boolean)
			Get
				Return _DELETEDUPES
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_DELETEDUPES = value
			End Set
		End Property

	''' <summary>
	''' INDIVIDUALSONLY and OMITINDORGMATCHES do not exist in
	''' ConstituentMergePreprocessEditForm2Data. Here they are both read by SetValues and written by
	''' BuildDataFormItemForSave.
	''' </summary>
	Private _INDIVIDUALSONLY As Nullable(Of Boolean)
		Public Property INDIVIDUALSONLY() As Nullable(Of Boolean)
			Get
				Return _INDIVIDUALSONLY
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_INDIVIDUALSONLY = value
			End Set
		End Property

	Private _OMITINDORGMATCHES As Nullable(Of Boolean)
		Public Property OMITINDORGMATCHES() As Nullable(Of Boolean)
			Get
				Return _OMITINDORGMATCHES
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_OMITINDORGMATCHES = value
			End Set
		End Property

	Private _CREATEOUTPUTIDSET As Nullable(Of Boolean)
		Public Property CREATEOUTPUTIDSET() As Nullable(Of Boolean)
			Get
				Return _CREATEOUTPUTIDSET
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_CREATEOUTPUTIDSET = value
			End Set
		End Property

	Private _OUTPUTIDSETNAME As String
		Public Property OUTPUTIDSETNAME() As String
			Get
				Return _OUTPUTIDSETNAME
			End Get
			Set(ByVal value As String)
				_OUTPUTIDSETNAME = value
			End Set
		End Property

	Private _OVERWRITEOUTPUTIDSET As Nullable(Of Boolean)
		Public Property OVERWRITEOUTPUTIDSET() As Nullable(Of Boolean)
			Get
				Return _OVERWRITEOUTPUTIDSET
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_OVERWRITEOUTPUTIDSET = value
			End Set
		End Property

		''' <summary>
		''' Public constructor for GENERIC people building reports on the Data Class 
		''' </summary>
		Public Sub New()
			' Nothing goes to the base in the position where the reply constructor passes
			' request.RecordID.
			MyBase.New(Nothing)
		End Sub

		''' <summary>
		''' Creates the data from the reply of a form data load
		''' </summary>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			' request must not be Nothing because RecordID is read from it. A Nothing reply, or a
			' reply without a DataFormItem, leaves every property at its default.
			MyBase.New(request.RecordID)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
		End Sub

		''' <summary>
		''' Creates the data from a DataFormItem
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' The base's parameterless constructor runs implicitly, and SetValues is skipped when
			' dfi is Nothing.
			If dfi IsNot Nothing Then SetValues(dfi)
		End Sub

		''' <summary>
		''' Creates the data from the XML of a DataFormItem
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			' Hands the XML to the inherited string overload of SetValuesFromDataFormItem rather
			' than the DataFormItem override below.
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Returns the DataFormInstanceID for this data
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' Uses the shared SpecId of ConstituentMergeProcessEditForm, the same id that its
				' CreateLoadRequest puts into load requests.
				Return ConstituentMergeProcessEditForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Returns a DataFormItem from this data.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Intended to be used just with the DataFormLoadReply in the client/server call model for the ConstituentMergeProcessEditForm's form data load
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' dfi must not be Nothing. Properties change only on successful reads, so missing
			' fields keep their current values. guidVal, byteVal and boolVal are declared at first
			' use and reset before each later lookup.
			Dim val As Object = Nothing
			Dim dffv As XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim stringVal As String = Nothing

			stringVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", stringVal) Then
			NAME = stringVal
			End If

			stringVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringVal) Then
			DESCRIPTION = stringVal
			End If

			Dim guidVal As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("MERGECONFIGURATIONID", guidVal) Then
			MERGECONFIGURATIONID = guidVal
			End If

			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SOURCETABLEID", guidVal) Then
			SOURCETABLEID = guidVal
			End If

			' TARGETCRITERIA arrives as a Byte and is widened to the Integer-based enum. For
			' example, a stored 2 becomes Last_Updated and a 3 becomes Most_Gifts.
			Dim byteVal As Byte = 0
			If dfi.TryGetValueForPropertyAssignment("TARGETCRITERIA", byteVal) Then
			TARGETCRITERIA = CType(byteVal, TARGETCRITERIAVALUES)
			End If

			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", guidVal) Then
			CONSTITUENTRECORDTYPEID = guidVal
			End If

			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("FILTERSELECTIONID", guidVal) Then
			FILTERSELECTIONID = guidVal
			End If

			val = Nothing
			dffv = Nothing
			' The typed helper is bypassed here. Strings are parsed by
			' DataListUtility.DataListStringValueToDec, other values are cast with CType, and
			' Nothing or DBNull keeps the current value.
			If dfi.TryGetValue("MINSIMILARITY", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							MINSIMILARITY = DataListUtility.DataListStringValueToDec(CType(val, String))
						Else
							MINSIMILARITY = CType(val, Decimal)
						End If
					End If
				End If
			End If

			Dim boolVal As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("DELETEDUPES", boolVal) Then
			DELETEDUPES = boolVal
			End If

			boolVal = False
			If dfi.TryGetValueForPropertyAssignment("INDIVIDUALSONLY", boolVal) Then
			INDIVIDUALSONLY = boolVal
			End If

			boolVal = False
			If dfi.TryGetValueForPropertyAssignment("OMITINDORGMATCHES", boolVal) Then
			OMITINDORGMATCHES = boolVal
			End If

			boolVal = False
			If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", boolVal) Then
			CREATEOUTPUTIDSET = boolVal
			End If

			stringVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", stringVal) Then
			OUTPUTIDSETNAME = stringVal
			End If

			boolVal = False
			If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", boolVal) Then
			OVERWRITEOUTPUTIDSET = boolVal
			End If

		End Sub

		''' <summary>
		''' Used to populate a DataFormItem from the form data
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' A fresh item is built on every call, holding every loaded field except
			' CONSTITUENTRECORDTYPEID.
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

			Dim val As Object = Nothing
			val = NAME
			dfi.SetValueIfNotNull("NAME", val)

			val = DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", val)

			' An unset Nullable boxes to Nothing, so SetValueIfNotNull receives Nothing for
			' MERGECONFIGURATIONID until it has a value.
			val = MERGECONFIGURATIONID
			dfi.SetValueIfNotNull("MERGECONFIGURATIONID", val)

			val = SOURCETABLEID
			dfi.SetValueIfNotNull("SOURCETABLEID", val)

			' The enum boxes to a TARGETCRITERIAVALUES value and never to Nothing, so it is always
			' passed on, as Automatic (0) if nothing set it. SetValues expects it back as a Byte.
			val = TARGETCRITERIA
			dfi.SetValueIfNotNull("TARGETCRITERIA", val)

			val = FILTERSELECTIONID
			dfi.SetValueIfNotNull("FILTERSELECTIONID", val)

			' Also a non-nullable value type, so val is never Nothing for MINSIMILARITY.
			val = MINSIMILARITY
			dfi.SetValueIfNotNull("MINSIMILARITY", val)

			val = DELETEDUPES
			dfi.SetValueIfNotNull("DELETEDUPES", val)

			val = INDIVIDUALSONLY
			dfi.SetValueIfNotNull("INDIVIDUALSONLY", val)

			val = OMITINDORGMATCHES
			dfi.SetValueIfNotNull("OMITINDORGMATCHES", val)

			val = CREATEOUTPUTIDSET
			dfi.SetValueIfNotNull("CREATEOUTPUTIDSET", val)

			val = OUTPUTIDSETNAME
			dfi.SetValueIfNotNull("OUTPUTIDSETNAME", val)

			val = OVERWRITEOUTPUTIDSET
			dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", val)

			Return dfi
		End Function

		''' <summary>
		''' Sets this data's values from a DataFormItem.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' The numbers matter. SetValues casts the loaded Byte straight to this enum, and
		''' ConstituentMergeProcessEditFormCodes lists its descriptions in this same 0 to 3 order.
		''' Renumbering or reordering would misread stored values and break that pairing.
		''' </summary>
		Public Enum TARGETCRITERIAVALUES As Integer
			Automatic = 0
			Oldest = 1
			Last_Updated = 2
			Most_Gifts = 3
		End Enum
	End Class

	''' <summary>
	''' Has the same static loader shape as ConstituentMergeProcessEditForm, but its requests use
	''' this class's own _specId, and GetFormData is asked for ConstituentMergeProcessEditForm2Data.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentMergeProcessEditForm2

	Private Shared ReadOnly _specId As Guid

		Private Sub New()
		End Sub

		''' <summary>
		''' The instance id for the ConstituentMergeProcessEditForm2.DataForm
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
        ''' Creates a DataFormLoadRequest with the SpecId for the ConstituentMergeProcessEditForm2 form
		''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Gets a populated ConstituentMergeProcessEditForm2Data data object
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentMergeProcessEditForm2Data
            ' Sets RecordID on the new request and defers to the request overload, just like the
            ' first form's loader.
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Gets a populated ConstituentMergeProcessEditForm2Data data object for the form
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentMergeProcessEditForm2Data
			Return DataFormServices.GetFormData(Of ConstituentMergeProcessEditForm2Data)(provider, request)
        End Function
	End Class
End Namespace
