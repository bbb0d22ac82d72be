' Loads and saves a subcategory record with two fields, NAME and ISINACTIVE.
' InteractionSubcategoryEditForm creates a load request for the form Guid in _specId, sets the
' record ID and asks DataFormServices.GetFormData for an InteractionSubcategoryEditFormData. That
' object copies found fields into its properties in SetValues and writes them back into a new
' DataFormItem in ToDataFormItem.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports clr = System.Runtime.InteropServices
Imports dd = Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.InteractionSubcategory
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionSubcategoryEditForm
		
		Private Shared ReadOnly _specId As System.Guid = New Guid("{443F7B7A-27F6-480d-AAE5-5F6D633773AE}")
		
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
		''' Builds the request, sets the record ID and delegates to the request overload, which does
		''' the fetch.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) _
			As InteractionSubcategoryEditFormData
			Dim req As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			req.RecordID = recordID
			Return LoadData(provider, req)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) _
			As InteractionSubcategoryEditFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of InteractionSubcategoryEditFormData)(provider, request)
		End Function
		
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionSubcategoryEditFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData
		
		Private _NAME As System.String
		Private _ISINACTIVE As System.Nullable(Of Boolean)
		
		Public Sub New()
			MyBase.New(CType(Nothing, String))
		End Sub
		
		''' <summary>
		''' request must not be Nothing, since RecordID is read first; a missing reply or
		''' DataFormItem leaves NAME and ISINACTIVE unset.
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
		
		Public Property NAME As String
			Get
				Return Me._NAME
			End Get
			Set(ByVal value As String)
				Me._NAME = value
			End Set
		End Property
		
		''' <summary>
		''' Nullable, so it can be True, False or Nothing, and it stays Nothing until a value is
		''' loaded or assigned.
		''' </summary>
		Public Property ISINACTIVE As System.Nullable(Of Boolean)
			Get
				Return Me._ISINACTIVE
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				Me._ISINACTIVE = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return InteractionSubcategoryEditForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' A property is assigned only when its lookup returns True; a field missing from dfi
		''' leaves the property as it was.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim bValue As System.Boolean
			Dim sValue As System.String
			Dim tmpValue As System.Object = Nothing
			Dim field As dd.DataFormFieldValue = Nothing
			sValue = CType(Nothing,String)
			If dfi.TryGetValueForPropertyAssignment("NAME", sValue) Then
				Me.NAME = sValue
			End If
			' bValue starts as False and is a plain Boolean, so a found field always gives
			' ISINACTIVE a value. For example, a stored True gives ISINACTIVE = True, while an
			' absent field on a fresh object leaves it Nothing.
			bValue = CType(Nothing,Boolean)
			If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", bValue) Then
				Me.ISINACTIVE = bValue
			End If
		End Sub
		
		''' <summary>
		''' Builds a new item on each call. An unset ISINACTIVE boxes to Nothing, so only set
		''' properties arrive at SetValueIfNotNull with a value.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim value As Object = Nothing
			value = CType(Me.NAME,Object)
			dfi.SetValueIfNotNull("NAME", value)
			value = CType(Me.ISINACTIVE,Object)
			dfi.SetValueIfNotNull("ISINACTIVE", value)
			Return dfi
		End Function
		
		''' <summary>
		''' Sends the base class's item-based entry point through SetValues, the same path the
		''' constructors use.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
	End Class
	
End Namespace
