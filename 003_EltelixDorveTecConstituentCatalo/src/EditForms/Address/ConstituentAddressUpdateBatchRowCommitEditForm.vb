' Moves one address-update batch row between the form service and plain properties. The shared
' class builds load requests stamped with its spec ID and asks DataFormServices for a typed data
' object. Reading goes from a DataFormLoadReply or DataFormItem into SetValues, which copies only
' the fields present. Saving goes from ToDataFormItem into BuildDataFormItemForSave, which writes
' only the fields that are not Nothing. DataFormInstanceID reads the same shared SpecId, so loads
' and saves target one form.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebApiClient

Namespace EditForms.Address
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowCommitEditForm
	
		''' <summary>
		''' Shared by every call, and returned both by SpecId and by the data class's
		''' DataFormInstanceID.
		''' </summary>
		Private Shared ReadOnly _specId As Guid
	
		Private Sub New()
	
		End Sub
	
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
	
		''' <summary>
		''' Carries only the spec ID; callers set RecordID or other fields before passing it to
		''' LoadData.
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
	
		''' <summary>
		''' Stamps the record ID onto a fresh request, then delegates, so both overloads share the
		''' single DataFormServices call.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentAddressUpdateBatchRowCommitEditFormData
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function
	
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentAddressUpdateBatchRowCommitEditFormData
			Return DataFormServices.GetFormData(Of ConstituentAddressUpdateBatchRowCommitEditFormData)(provider, request)
		End Function
	
	End Class
	
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowCommitEditFormData
	Inherits EditFormData
	
		' -- PUBLIC --
	
		Public Sub New()
			' Casting Nothing to String selects the base constructor taking a record ID, leaving
			' the ID Nothing and every property Nothing.
			MyBase.New(CType (Nothing, String))
	
		End Sub
	
		''' <summary>
		''' The record ID is kept even when the reply or its item is missing; such a reply yields an
		''' object with the ID set and all fields Nothing.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
	
		''' <summary>
		''' A Nothing item leaves all fields unset instead of failing, because SetValues
		''' dereferences dfi without checking it.
		''' </summary>
		Public Sub New(ByVal dfi As DataFormItem)
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub
	
		''' <summary>
		''' Goes through the base string overload of SetValuesFromDataFormItem; the DataFormItem
		''' overload is overridden below to route into SetValues.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
	
		''' <summary>
		''' Guid and Boolean fields are Nullable, so "not supplied" (Nothing) stays distinct from
		''' Guid.Empty or False, and BuildDataFormItemForSave leaves those fields out.
		''' </summary>
		Private _ADDRESSTYPECODEID As System.Nullable(Of Guid)
		Public Property ADDRESSTYPECODEID() As System.Nullable(Of Guid)
			Get
				Return _ADDRESSTYPECODEID
			End Get
	
			Set(ByVal value As System.Nullable(Of Guid))
				_ADDRESSTYPECODEID = value
			End Set
		End Property
	
		Private _COUNTRYID As System.Nullable(Of Guid)
		Public Property COUNTRYID() As System.Nullable(Of Guid)
			Get
				Return _COUNTRYID
			End Get
	
			Set(ByVal value As System.Nullable(Of Guid))
				_COUNTRYID = value
			End Set
		End Property
	
		Private _ADDRESSBLOCK As String
		Public Property ADDRESSBLOCK() As String
			Get
				Return _ADDRESSBLOCK
			End Get
	
			Set(ByVal value As String)
				_ADDRESSBLOCK = value
			End Set
		End Property
	
		Private _CITY As String
		Public Property CITY() As String
			Get
				Return _CITY
			End Get
	
			Set(ByVal value As String)
				_CITY = value
			End Set
		End Property
	
		Private _STATEID As System.Nullable(Of Guid)
		Public Property STATEID() As System.Nullable(Of Guid)
			Get
				Return _STATEID
			End Get
	
			Set(ByVal value As System.Nullable(Of Guid))
				_STATEID = value
			End Set
		End Property
	
		Private _POSTCODE As String
		Public Property POSTCODE() As String
			Get
				Return _POSTCODE
			End Get
	
			Set(ByVal value As String)
				_POSTCODE = value
			End Set
		End Property
	
		Private _ISPRIMARY As System.Nullable(Of Boolean)
		Public Property ISPRIMARY() As System.Nullable(Of Boolean)
			Get
				Return _ISPRIMARY
			End Get
	
			Set(ByVal value As System.Nullable(Of Boolean))
				_ISPRIMARY = value
			End Set
		End Property
	
		Private _DONOTMAIL As System.Nullable(Of Boolean)
		Public Property DONOTMAIL() As System.Nullable(Of Boolean)
			Get
				Return _DONOTMAIL
			End Get
	
			Set(ByVal value As System.Nullable(Of Boolean))
				_DONOTMAIL = value
			End Set
		End Property
	
		Private _UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of Boolean)
		Public Property UPDATEMATCHINGSPOUSEADDRESSES() As System.Nullable(Of Boolean)
			Get
				Return _UPDATEMATCHINGSPOUSEADDRESSES
			End Get
	
			Set(ByVal value As System.Nullable(Of Boolean))
				_UPDATEMATCHINGSPOUSEADDRESSES = value
			End Set
		End Property
	
		Private _VALIDATEONLY As System.Nullable(Of Boolean)
		Public Property VALIDATEONLY() As System.Nullable(Of Boolean)
			Get
				Return _VALIDATEONLY
			End Get
	
			Set(ByVal value As System.Nullable(Of Boolean))
				_VALIDATEONLY = value
			End Set
		End Property
	
	
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ConstituentAddressUpdateBatchRowCommitEditForm.SpecId
			End Get
		End Property
	
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function
	
	
		' -- INTERNAL --
	
		Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
			Dim dataFormFieldValue As DataFormFieldValue = Nothing
			Dim hasValue As System.Boolean
			Dim vadtObject As System.Object = Nothing
			Dim vaGuid As System.Guid = Nothing
			Dim vadt As System.Nullable(Of System.DateTime)
			Dim vaString As System.String = Nothing
	
			' Each holder is reset before its TryGet call, so a value from the previous field
			' cannot leak in. A property is assigned only when the item holds that field, so
			' absent fields keep their current value. For example, an item holding only CITY
			' changes CITY and leaves the other nine properties unchanged.
			vaGuid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", vaGuid) Then
				Me.ADDRESSTYPECODEID = vaGuid
			End If
	
			vaGuid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", vaGuid) Then
				Me.COUNTRYID = vaGuid
			End If
	
			vaString = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", vaString) Then
				Me.ADDRESSBLOCK = vaString
			End If
	
			vaString = Nothing
			If dfi.TryGetValueForPropertyAssignment("CITY", vaString) Then
				Me.CITY = vaString
			End If
	
			vaGuid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATEID", vaGuid) Then
				Me.STATEID = vaGuid
			End If
	
			vaString = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSTCODE", vaString) Then
				Me.POSTCODE = vaString
			End If
	
			' For the flags, hasValue holds the read value; presence is decided by the function's
			' return.
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", hasValue) Then
				Me.ISPRIMARY = hasValue
			End If
	
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", hasValue) Then
				Me.DONOTMAIL = hasValue
			End If
	
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", hasValue) Then
				Me.UPDATEMATCHINGSPOUSEADDRESSES = hasValue
			End If
	
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("VALIDATEONLY", hasValue) Then
				Me.VALIDATEONLY = hasValue
			End If
	
	
		End Sub
	
	
		''' <summary>
		''' Starts from an empty item each time, so unset properties are absent rather than sent as
		''' empty. For example, with only CITY and ISPRIMARY = False set, the item holds two values,
		''' because a False flag is not Nothing.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim d As DataFormItem
			d = New DataFormItem()
			' Boxing a Nullable that has no value gives Nothing, which is what SetValueIfNotNull
			' skips.
			Dim objectValue As System.Object = Nothing
	
			objectValue = Me.ADDRESSTYPECODEID
			d.SetValueIfNotNull("ADDRESSTYPECODEID", objectValue)
	
			objectValue = Me.COUNTRYID
			d.SetValueIfNotNull("COUNTRYID", objectValue)
	
			objectValue = Me.ADDRESSBLOCK
			d.SetValueIfNotNull("ADDRESSBLOCK", objectValue)
	
			objectValue = Me.CITY
			d.SetValueIfNotNull("CITY", objectValue)
	
			objectValue = Me.STATEID
			d.SetValueIfNotNull("STATEID", objectValue)
	
			objectValue = Me.POSTCODE
			d.SetValueIfNotNull("POSTCODE", objectValue)
	
			objectValue = Me.ISPRIMARY
			d.SetValueIfNotNull("ISPRIMARY", objectValue)
	
			objectValue = Me.DONOTMAIL
			d.SetValueIfNotNull("DONOTMAIL", objectValue)
	
			objectValue = Me.UPDATEMATCHINGSPOUSEADDRESSES
			d.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", objectValue)
	
			objectValue = Me.VALIDATEONLY
			d.SetValueIfNotNull("VALIDATEONLY", objectValue)
	
			Return d
		End Function
	
#Region " SetValuesFromDataFormItem "
	
		''' <summary>
		''' Overridden so base-class loading fills this object through the same presence-checked
		''' SetValues logic.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
	
#End Region
	
	End Class
	
End Namespace
