' Holds a constituency code ID and an optional date range for a constituency add form, converting
' them between typed properties and a DataFormItem. ConstituencyAddForm creates a load request for
' the form's spec ID, which can be tied to a context record. DataFormServices.GetFormData then
' returns a ConstituencyAddFormData filled by SetValues. ToDataFormItem builds the item sent on
' save, and DataFormInstanceID returns the wrapper's spec ID so both sides refer to one form.
' Every field is nullable, so a new instance starts with nothing set.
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

Namespace AddForms.Constituency
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituencyAddFormData
		Inherits AddFormData
		
		''' <summary>
		''' Nullable so that an unpicked code can be told apart from a chosen one; SetValues only
		''' ever assigns it a plain Guid read from the item.
		''' </summary>
		Private _CONSTITUENCYCODEID As System.Nullable(Of Guid)
		
		Private _DATEFROM As System.Nullable(Of Date)
		
		Private _DATETO As System.Nullable(Of Date)
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' The data item is read only when both the reply and its DataFormItem exist; otherwise all
		''' three fields stay Nothing.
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
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property CONSTITUENCYCODEID As System.Nullable(Of Guid)
			Get
				Return Me._CONSTITUENCYCODEID
			End Get
			Set
				Me._CONSTITUENCYCODEID = value
			End Set
		End Property
		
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
		
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return ConstituencyAddForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' A field whose lookup fails keeps its current value, so repeated calls merge rather than
		''' reset.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
			Dim nullableDateValue As System.Nullable(Of Date) = Nothing
			If (dfi Is Nothing) Then
				Return
			End If
			Dim value As Object = Nothing
			Dim dff As DataForms.DataFormFieldValue = Nothing
			' The code ID is read into a non-nullable Guid and wrapped on assignment. If the
			' lookup succeeds with Guid.Empty, the property holds Guid.Empty rather than Nothing.
			Dim valCONSTITUENCYCODEID As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", valCONSTITUENCYCODEID) Then
				Me.CONSTITUENCYCODEID = valCONSTITUENCYCODEID
			End If
			' The two date reads share nullableDateValue, yet each property is assigned only
			' inside its own successful lookup, so a missing DATETO never picks up the DATEFROM
			' value.
			If dfi.TryGetValueForPropertyAssignment("DATEFROM", nullableDateValue) Then
				Me.DATEFROM = nullableDateValue
			End If
			If dfi.TryGetValueForPropertyAssignment("DATETO", nullableDateValue) Then
				Me.DATETO = nullableDateValue
			End If
		End Sub
		
		Private Function BuildDataFormItemForSave() As DataForms.DataFormItem
			Dim value As Object = Nothing
			Dim dfi = New DataForms.DataFormItem
			' A Nullable(Of Guid) or Nullable(Of Date) with no value boxes to Nothing, so unset
			' fields reach SetValueIfNotNull as Nothing, while a set field boxes as a plain Guid
			' or Date.
			value = Me.CONSTITUENCYCODEID
			dfi.SetValueIfNotNull("CONSTITUENCYCODEID", value)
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
	'''  Metal generated service proxy wrapper class for ConstituencyAddForm WebDataForm spec
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituencyAddForm
		
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("4b7d4e92-9f27-45fb-8fe4-dd2e22defcae")
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return ConstituencyAddForm._specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, ConstituencyAddForm._specId)
		End Function
		
		''' <summary>
		''' Copies the context record ID onto a fresh request and delegates to the request overload,
		''' so both load paths end in GetFormData.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituencyAddFormData
			Dim req = ConstituencyAddForm.CreateLoadRequest(provider)
			req.ContextRecordID = contextRecordId
			
			Return ConstituencyAddForm.LoadData(provider, req)
		End Function
		
		''' <summary>
		''' Callers that need other request settings can start from CreateLoadRequest, adjust the
		''' request and pass it here.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituencyAddFormData
			Return DataFormServices.GetFormData(Of ConstituencyAddFormData)(provider, request)
		End Function
	End Class
End Namespace
