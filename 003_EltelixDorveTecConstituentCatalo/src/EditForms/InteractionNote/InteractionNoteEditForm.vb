' Moves a note record between a data form service and a plain object. InteractionNoteEditForm
' builds a load request bound to the form Guid in _specId, sets the record ID and asks
' DataFormServices.GetFormData for an InteractionNoteEditFormData. That object copies named fields
' of the returned DataFormItem into its properties through SetValues. ToDataFormItem writes the
' properties back into a fresh DataFormItem for saving, so the field names on both sides have to
' match.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports clr = System.Runtime.InteropServices
Imports dd = Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.InteractionNote
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionNoteEditForm
		
		''' <summary>
		''' Read both by CreateLoadRequest and by the data class's DataFormInstanceID, so loading
		''' and saving name the same form.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New Guid("{90E84B90-D97F-4810-9FD4-F2049811FD2E}")
		
		''' <summary>
		''' Private, so the class is never instantiated; all its members are Shared.
		''' </summary>
		Private Sub New
		End Sub
		
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) _
			As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Builds a request, stamps the record ID and defers to the request overload, so both
		''' overloads share one fetch path.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) _
			As InteractionNoteEditFormData
			Dim req As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			req.RecordID = recordID
			Return LoadData(provider, req)
		End Function
		
		''' <summary>
		''' Accepts a caller-built request, so a caller can adjust what CreateLoadRequest returned
		''' before the fetch.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) _
			As InteractionNoteEditFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of InteractionNoteEditFormData)(provider, request)
		End Function
		
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionNoteEditFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData
		
		Private _HEADERCONTENTKEY As System.String
		Private _TITLE As System.String
		Private _DATEENTERED As System.Nullable(Of DateTime)
		Private _AUTHORID As System.Nullable(Of Guid)
		Private _NOTETYPECODEID As System.Nullable(Of Guid)
		Private _TEXTNOTE As System.String
		
		Public Sub New()
			MyBase.New(CType(Nothing, String))
		End Sub
		
		''' <summary>
		''' Reads request.RecordID first, so request must not be Nothing; a missing reply or
		''' DataFormItem is tolerated and leaves every property unset.
		''' </summary>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If Not dfi Is Nothing Then
				Me.SetValues(dfi)
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property HEADERCONTENTKEY As String
			Get
				Return Me._HEADERCONTENTKEY
			End Get
			Set(ByVal value As String)
				Me._HEADERCONTENTKEY = value
			End Set
		End Property
		
		Public Property TITLE As String
			Get
				Return Me._TITLE
			End Get
			Set(ByVal value As String)
				Me._TITLE = value
			End Set
		End Property
		
		Public Property DATEENTERED As System.Nullable(Of DateTime)
			Get
				Return Me._DATEENTERED
			End Get
			Set(ByVal value As System.Nullable(Of DateTime))
				Me._DATEENTERED = value
			End Set
		End Property
		
		Public Property AUTHORID As System.Nullable(Of Guid)
			Get
				Return Me._AUTHORID
			End Get
			Set(ByVal value As System.Nullable(Of Guid))
				Me._AUTHORID = value
			End Set
		End Property
		
		Public Property NOTETYPECODEID As System.Nullable(Of Guid)
			Get
				Return Me._NOTETYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of Guid))
				Me._NOTETYPECODEID = value
			End Set
		End Property
		
		Public Property TEXTNOTE As String
			Get
				Return Me._TEXTNOTE
			End Get
			Set(ByVal value As String)
				Me._TEXTNOTE = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return InteractionNoteEditForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' A property changes only when its lookup returns True, so a field missing from dfi leaves
		''' the property as it was. The string and Guid locals are reset before each lookup so no
		''' earlier field's value goes in.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim nullableDateTime As System.Nullable(Of DateTime)
			Dim guid As System.Guid
			Dim sValue As System.String
			Dim tmpValue As System.Object = Nothing
			Dim field As dd.DataFormFieldValue = Nothing
			sValue = CType(Nothing,String)
			If dfi.TryGetValueForPropertyAssignment("HEADERCONTENTKEY", sValue) Then
				Me.HEADERCONTENTKEY = sValue
			End If
			sValue = CType(Nothing,String)
			If dfi.TryGetValueForPropertyAssignment("TITLE", sValue) Then
				Me.TITLE = sValue
			End If
			If dfi.TryGetValueForPropertyAssignment("DATEENTERED", nullableDateTime) Then
				Me.DATEENTERED = nullableDateTime
			End If
			guid = System.Guid.Empty
			' The lookup fills a plain Guid, so once the field is found AUTHORID holds a value and
			' is no longer Nothing; NOTETYPECODEID below works the same way.
			If dfi.TryGetValueForPropertyAssignment("AUTHORID", guid) Then
				Me.AUTHORID = guid
			End If
			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("NOTETYPECODEID", guid) Then
				Me.NOTETYPECODEID = guid
			End If
			sValue = CType(Nothing,String)
			If dfi.TryGetValueForPropertyAssignment("TEXTNOTE", sValue) Then
				Me.TEXTNOTE = sValue
			End If
		End Sub
		
		''' <summary>
		''' Builds a new item on every call, so later property edits do not reach an item already
		''' returned. Boxing an empty Nullable gives Nothing, so an unset DATEENTERED, AUTHORID or
		''' NOTETYPECODEID reaches SetValueIfNotNull just as an unset string does.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim value As Object = Nothing
			' HEADERCONTENTKEY is filled by SetValues but not written here, so it is carried on
			' load only.
			value = CType(Me.TITLE,Object)
			dfi.SetValueIfNotNull("TITLE", value)
			value = CType(Me.DATEENTERED,Object)
			dfi.SetValueIfNotNull("DATEENTERED", value)
			value = CType(Me.AUTHORID,Object)
			dfi.SetValueIfNotNull("AUTHORID", value)
			value = CType(Me.NOTETYPECODEID,Object)
			dfi.SetValueIfNotNull("NOTETYPECODEID", value)
			value = CType(Me.TEXTNOTE,Object)
			dfi.SetValueIfNotNull("TEXTNOTE", value)
			Return dfi
		End Function
		
		''' <summary>
		''' Sends the base class's item-based entry point through the same SetValues the
		''' constructors use.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
	End Class
	
End Namespace
