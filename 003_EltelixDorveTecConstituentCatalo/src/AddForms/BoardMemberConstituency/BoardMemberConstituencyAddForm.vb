' Holds the two optional dates of a board member constituency add form and moves them between
' typed properties and a DataFormItem. BoardMemberConstituencyAddForm builds a load request for
' the form's spec ID, which can be tied to a context record. DataFormServices.GetFormData then
' returns a filled BoardMemberConstituencyAddFormData. Loading goes through SetValues, which
' overwrites a property only when its field is found. Saving goes through ToDataFormItem, which
' builds a new item from the current properties, and DataFormInstanceID links each data object
' back to the spec ID held by the wrapper class.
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

Namespace AddForms.BoardMemberConstituency
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class BoardMemberConstituencyAddFormData
		Inherits AddFormData
		
		Private _DATEFROM As System.Nullable(Of Date)
		
		Private _DATETO As System.Nullable(Of Date)
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Used on the load path: the data item is read only when both the reply and its
		''' DataFormItem are present, otherwise both dates stay Nothing.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dfi As DataForms.DataFormItem)
			MyBase.New
			Me.SetValues(dfi)
		End Sub
		
		''' <summary>
		''' The string overload of SetValuesFromDataFormItem is inherited from AddFormData; only the
		''' DataFormItem overload is overridden below, and it routes to SetValues.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property DATEFROM As System.Nullable(Of Date)
			Get
				Return Me._DATEFROM
			End Get
			Set
				Me._DATEFROM = value
			End Set
		End Property
		
		Public Property DATETO As System.Nullable(Of Date)
			Get
				Return Me._DATETO
			End Get
			Set
				Me._DATETO = value
			End Set
		End Property
		
		''' <summary>
		''' Returns the wrapper's spec ID so that a data object handed back for saving names the
		''' same form it was loaded from.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return BoardMemberConstituencyAddForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' A field that is absent, or whose lookup fails, leaves the current property untouched, so
		''' calling this on a filled instance merges values rather than resetting them.
		''' nullableDateValue serves both reads, but each property is assigned only inside its own
		''' successful lookup.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
			Dim nullableDateValue As System.Nullable(Of Date) = Nothing
			If (dfi Is Nothing) Then
				Return
			End If
			Dim value As Object = Nothing
			Dim dff As DataForms.DataFormFieldValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DATEFROM", nullableDateValue) Then
				Me.DATEFROM = nullableDateValue
			End If
			If dfi.TryGetValueForPropertyAssignment("DATETO", nullableDateValue) Then
				Me.DATETO = nullableDateValue
			End If
		End Sub
		
		''' <summary>
		''' Boxing a Nullable(Of Date) with no value yields Nothing, so an unset DATEFROM reaches
		''' SetValueIfNotNull as Nothing rather than as a default date.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataForms.DataFormItem
			Dim value As Object = Nothing
			Dim dfi = New DataForms.DataFormItem
			value = Me.DATEFROM
			dfi.SetValueIfNotNull("DATEFROM", value)
			value = Me.DATETO
			dfi.SetValueIfNotNull("DATETO", value)
			Return dfi
		End Function
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
	
	''' <summary>
	'''  Metal generated service proxy wrapper class for BoardMemberConstituencyAddForm WebDataForm spec
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class BoardMemberConstituencyAddForm
		
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("cc92bf10-7020-448b-8214-dbbde193e8cc")
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return BoardMemberConstituencyAddForm._specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, BoardMemberConstituencyAddForm._specId)
		End Function
		
		''' <summary>
		''' Sets ContextRecordID on a fresh request before delegating, so the form loads against
		''' that record.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As BoardMemberConstituencyAddFormData
			Dim req = BoardMemberConstituencyAddForm.CreateLoadRequest(provider)
			req.ContextRecordID = contextRecordId
			
			Return BoardMemberConstituencyAddForm.LoadData(provider, req)
		End Function
		
		''' <summary>
		''' Callers that need other request settings can build one with CreateLoadRequest, adjust
		''' it, and pass it here.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As BoardMemberConstituencyAddFormData
			Return DataFormServices.GetFormData(Of BoardMemberConstituencyAddFormData)(provider, request)
		End Function
	End Class
End Namespace
