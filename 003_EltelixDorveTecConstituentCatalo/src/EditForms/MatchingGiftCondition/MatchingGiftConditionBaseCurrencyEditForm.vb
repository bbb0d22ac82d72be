' Holds two loader classes for matching gift conditions, each bound to its own form Guid.
' MatchingGiftConditionBaseCurrencyEditForm builds a load request, sets the record ID and has
' DataFormServices.GetFormData fill a MatchingGiftConditionBaseCurrencyEditFormData. That object's
' one property, BASECURRENCYID, is copied from the returned DataFormItem by SetValues and written
' back by ToDataFormItem. MatchingGiftConditionEditForm follows the same request-and-fetch steps
' but yields a MatchingGiftConditionEditFormData.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports clr = System.Runtime.InteropServices
Imports dd = Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.MatchingGiftCondition
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class MatchingGiftConditionBaseCurrencyEditForm
		
		Private Shared ReadOnly _specId As System.Guid = New Guid("{79172215-25EB-4163-AA52-79A2A90A4720}")
		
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
		''' Builds the request, sets the record ID and delegates to the request overload, so both
		''' overloads fetch the same way.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) _
			As MatchingGiftConditionBaseCurrencyEditFormData
			Dim req As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			req.RecordID = recordID
			Return LoadData(provider, req)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) _
			As MatchingGiftConditionBaseCurrencyEditFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of MatchingGiftConditionBaseCurrencyEditFormData)(provider, request)
		End Function
		
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class MatchingGiftConditionBaseCurrencyEditFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData
		
		''' <summary>
		''' Nullable, so it stays Nothing until a value is loaded or assigned.
		''' </summary>
		Private _BASECURRENCYID As System.Nullable(Of Guid)
		
		Public Sub New()
			MyBase.New(CType(Nothing, String))
		End Sub
		
		''' <summary>
		''' request must not be Nothing, as RecordID is read first; a missing reply or DataFormItem
		''' leaves BASECURRENCYID unset.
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
		
		Public Property BASECURRENCYID As System.Nullable(Of Guid)
			Get
				Return Me._BASECURRENCYID
			End Get
			Set(ByVal value As System.Nullable(Of Guid))
				Me._BASECURRENCYID = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return MatchingGiftConditionBaseCurrencyEditForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' BASECURRENCYID changes only when the lookup returns True. Because the lookup fills a
		''' plain Guid, a found field always leaves it holding a value, and a missing field leaves
		''' it as it was.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim guid As System.Guid
			Dim tmpValue As System.Object = Nothing
			Dim field As dd.DataFormFieldValue = Nothing
			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BASECURRENCYID", guid) Then
				Me.BASECURRENCYID = guid
			End If
		End Sub
		
		''' <summary>
		''' Builds a new item on each call. An unset BASECURRENCYID boxes to Nothing before reaching
		''' SetValueIfNotNull.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim value As Object = Nothing
			value = CType(Me.BASECURRENCYID,Object)
			dfi.SetValueIfNotNull("BASECURRENCYID", value)
			Return dfi
		End Function
		
		''' <summary>
		''' Routes the base class's item-based entry point to SetValues, the path the constructors
		''' also use.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
	End Class
	
	''' <summary>
	''' A second static loader for a different form Guid. Its methods mirror the class above and
	''' share only DataFormServices with it, not any state.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class MatchingGiftConditionEditForm
		Inherits Object
		
		''' <summary>
		''' Separate from the base currency form's Guid; CreateLoadRequest below reads it, so each
		''' loader asks for its own form.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New Guid("{9C7A63B5-30E2-4306-AC9A-2D948D000A40}")
		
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
		''' Sets the record ID on a fresh request and delegates to the overload that calls
		''' GetFormData.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) _
			As MatchingGiftConditionEditFormData
			Dim req As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			req.RecordID = recordID
			Return LoadData(provider, req)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) _
			As MatchingGiftConditionEditFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of MatchingGiftConditionEditFormData)(provider, request)
		End Function
		
	End Class
	
End Namespace
