' Runs a load-and-save round trip for the form named by InteractionNoteEditForm2.SpecId, with one
' more text property, HTMLNOTE, than the first note form. InteractionNoteEditForm2 creates and
' sends the load request. InteractionNoteEditForm2Data receives the DataFormItem through SetValues
' and rebuilds one through ToDataFormItem. Six properties go through the typed
' TryGetValueForPropertyAssignment lookup, while HTMLNOTE is read from the raw field value.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports clr = System.Runtime.InteropServices
Imports dd = Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.InteractionNote
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionNoteEditForm2
		
		''' <summary>
		''' Read by CreateLoadRequest and by InteractionNoteEditForm2Data.DataFormInstanceID, so
		''' both sides of the round trip use the same value.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid
		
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
		''' Builds a request, sets the record ID and hands off to the overload below, which does the
		''' fetch.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) _
			As InteractionNoteEditForm2Data
			Dim req As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			req.RecordID = recordID
			Return LoadData(provider, req)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) _
			As InteractionNoteEditForm2Data
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of InteractionNoteEditForm2Data)(provider, request)
		End Function
		
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionNoteEditForm2Data
		Inherits Eltelix.DorveTec.WebAPI.EditFormData
		
		Private _HEADERCONTENTKEY As System.String
		Private _TITLE As System.String
		Private _DATEENTERED As System.Nullable(Of DateTime)
		Private _AUTHORID As System.Nullable(Of Guid)
		Private _NOTETYPECODEID As System.Nullable(Of Guid)
		Private _TEXTNOTE As System.String
		Private _HTMLNOTE As System.String
		
		Public Sub New()
			MyBase.New(CType(Nothing, String))
		End Sub
		
		''' <summary>
		''' request must not be Nothing because its RecordID is read first; a Nothing reply or
		''' DataFormItem just leaves all seven properties unset.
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
		
		''' <summary>
		''' Hands the XML text to the base class's string overload rather than calling SetValues
		''' directly.
		''' </summary>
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
		
		Public Property HTMLNOTE As String
			Get
				Return Me._HTMLNOTE
			End Get
			Set(ByVal value As String)
				Me._HTMLNOTE = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return InteractionNoteEditForm2.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' Each property is overwritten only when its field is found; otherwise it keeps its
		''' current value. Locals are reset before each lookup so no value from an earlier field is
		''' used.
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
			' A found field fills a plain Guid, so AUTHORID, and NOTETYPECODEID below, end up
			' holding a value rather than Nothing.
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
			' HTMLNOTE is read from the raw DataFormFieldValue rather than through
			' TryGetValueForPropertyAssignment, so every check is done by hand: the field is
			' present, the field is not Nothing, and its value is neither Nothing nor DBNull.
			tmpValue = Nothing
			field = Nothing
			If dfi.TryGetValue("HTMLNOTE", field) Then
				If Not field Is Nothing Then
					tmpValue = field.Value
					' Example: a field present with Value set to DBNull.Value passes the two
					' checks above but stops here, so HTMLNOTE keeps its previous value.
					If (Not tmpValue Is Nothing) AndAlso (Not tmpValue Is System.DBNull.Value) Then
						' Both branches apply CStr: a String comes through unchanged, any other
						' type is converted, and CStr throws for a type it cannot convert.
						If TypeOf tmpValue Is String Then
							Me.HTMLNOTE = CStr(tmpValue)
						Else
							Me.HTMLNOTE = CStr(tmpValue)
						End If
					End If
				End If
			End If
		End Sub
		
		''' <summary>
		''' Builds a new item per call. It writes HTMLNOTE along with the five fields the other note
		''' form writes, while HEADERCONTENTKEY is read on load but not written here. Empty
		''' Nullables box to Nothing, so unset dates and Guids reach SetValueIfNotNull as Nothing.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim value As Object = Nothing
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
			value = CType(Me.HTMLNOTE,Object)
			dfi.SetValueIfNotNull("HTMLNOTE", value)
			Return dfi
		End Function
		
		''' <summary>
		''' Routes the base class's item-based entry point to SetValues, the same path the
		''' constructors use.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
	End Class
	
End Namespace
