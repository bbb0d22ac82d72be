' Defines two view forms and their data classes: one for a task page expression, which carries
' only a name, and one for a task, which carries ten fields ranging from IDs and dates to install
' details. Each form class holds a fixed specification ID and stamps it onto requests in
' CreateRequest. To load by record ID, it checks the ID, sets RecordID and passes the request to
' DataFormServices with its own data class as the type argument. Each data class reports its
' form's spec ID through DataFormInstanceID and fills its properties in SetValues, assigning a
' property only when the DataFormItem yields a value for its key. The two pairs share no state.
Option Explicit On
Option Strict Off
Option Infer Off

Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Task
	
	''' <GENERATEDCODE>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class TaskPageExpressionViewForm
		
		''' <summary>
		''' Private so no instance can be created; the class has only shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Returned by SpecId to both CreateRequest and TaskPageExpressionViewFormData, so the
		''' requests and the data class agree on which form they mean.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("7d63998f-6252-4f4d-a49c-5a170c5cdbbb")
		
		''' <summary>
		''' Form Specification ID
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Builds a request for this form with the correct SpecID
		''' </summary>
		Public Shared Overloads Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
				
		''' <summary>
		''' Loads the form for the given record ID and builds up the ViewFormData
		''' </summary>
		Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As TaskPageExpressionViewFormData
			' Checked before a request exists, so a rejected ID never reaches the service.
			DataFormServices.ValidateRecordId(recordId)
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Loads the form for the given DataFormLoadRequest and builds up the ViewFormData
		''' </summary>
		Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As TaskPageExpressionViewFormData
			' Callers who already have a request, for example one with RecordID set, can come
			' straight here and skip the ID check in the overload above.
			Return DataFormServices.GetFormData(Of TaskPageExpressionViewFormData)(provider, request)
		End Function
	End Class
	
	''' <GENERATEDCODE>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class TaskPageExpressionViewFormData
		Inherits ViewFormData
		
		Private _NAME As String
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			MyBase.New
			' With a null reply, or a reply with no DataFormItem, NAME stays Nothing.
			If ((reply IsNot Nothing)  _
						AndAlso (reply.DataFormItem IsNot Nothing)) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			' The string argument selects the base class overload; the override below takes a
			' DataFormItem.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		''' <summary>
		''' Form Specification ID
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return TaskPageExpressionViewForm.SpecId
			End Get
		End Property
		
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set
				_NAME = value
			End Set
		End Property
		
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim obj As Object = Nothing
			Dim field As DataFormFieldValue = Nothing
			Dim str_NAME As String = Nothing
			str_NAME = Nothing
			' NAME is assigned only when the lookup succeeds, so calling SetValues with an item
			' that lacks the key keeps any earlier NAME.
			If dfi.TryGetValueForPropertyAssignment("NAME", str_NAME) Then
				Me.NAME = str_NAME
			End If
		End Sub
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
	
	''' <GENERATEDCODE>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class TaskViewForm
		
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Separate from the task page expression spec ID above;
		''' TaskViewFormData.DataFormInstanceID returns this one.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("d633c69a-5fde-45f8-8c3d-bb0c13cd5340")
		
		''' <summary>
		''' Form Specification ID
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Builds a request for this form with the correct SpecID
		''' </summary>
		Public Shared Overloads Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Loads the form for the given record ID and builds up the ViewFormData
		''' </summary>
		Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As TaskViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			' The request built above already carries the spec ID; setting RecordID here adds
			' which task to load.
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Loads the form for the given DataFormLoadRequest and builds up the ViewFormData
		''' </summary>
		Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As TaskViewFormData
			Return DataFormServices.GetFormData(Of TaskViewFormData)(provider, request)
		End Function
	End Class
	
	''' <GENERATEDCODE>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class TaskViewFormData
		Inherits ViewFormData
		
		''' <summary>
		''' The nullable fields let a value missing from the loaded item stay Nothing instead of
		''' becoming Guid.Empty, a default date or False.
		''' </summary>
		Private _SYSTEMRECORDID As System.Nullable(Of System.Guid)
		Private _DESCRIPTION As String
		Private _AUTHOR As String
		Private _FUNCTIONALAREAID As System.Nullable(Of System.Guid)
		Private _FUNCTIONALAREANAME As String
		Private _DATEADDED As System.Nullable(Of System.DateTime)
		Private _DATECHANGED As System.Nullable(Of System.DateTime)
		Private _SHELLTASKFILTER As String
		Private _INSTALLEDPRODUCTLIST As String
		Private _INSTALLED As System.Nullable(Of Boolean)
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			MyBase.New
			If ((reply IsNot Nothing)  _
						AndAlso (reply.DataFormItem IsNot Nothing)) Then
				' Leaves all ten properties Nothing when there is no reply or no DataFormItem.
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			' Resolves to the base overload that takes an XML string, not the DataFormItem
			' override further down.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		''' <summary>
		''' Form Specification ID
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return TaskViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Primary Key of record to update
		''' </summary>
		Public Property SYSTEMRECORDID() As System.Nullable(Of System.Guid)
			Get
				Return _SYSTEMRECORDID
			End Get
			Set
				_SYSTEMRECORDID = value
			End Set
		End Property
	
		Public Property DESCRIPTION() As String
			Get
				Return _DESCRIPTION
			End Get
			Set
				_DESCRIPTION = value
			End Set
		End Property
	
		Public Property AUTHOR() As String
			Get
				Return _AUTHOR
			End Get
			Set
				_AUTHOR = value
			End Set
		End Property
	
		Public Property FUNCTIONALAREAID() As System.Nullable(Of System.Guid)
			Get
				Return _FUNCTIONALAREAID
			End Get
			Set
				_FUNCTIONALAREAID = value
			End Set
		End Property
	
		Public Property FUNCTIONALAREANAME() As String
			Get
				Return _FUNCTIONALAREANAME
			End Get
			Set
				_FUNCTIONALAREANAME = value
			End Set
		End Property
	
		Public Property DATEADDED() As System.Nullable(Of System.DateTime)
			Get
				Return _DATEADDED
			End Get
			Set
				_DATEADDED = value
			End Set
		End Property
	
		Public Property DATECHANGED() As System.Nullable(Of System.DateTime)
			Get
				Return _DATECHANGED
			End Get
			Set
				_DATECHANGED = value
			End Set
		End Property
	
		Public Property SHELLTASKFILTER() As String
			Get
				Return _SHELLTASKFILTER
			End Get
			Set
				_SHELLTASKFILTER = value
			End Set
		End Property
	
		Public Property INSTALLEDPRODUCTLIST() As String
			Get
				Return _INSTALLEDPRODUCTLIST
			End Get
			Set
				_INSTALLEDPRODUCTLIST = value
			End Set
		End Property
	
		Public Property INSTALLED() As System.Nullable(Of Boolean)
			Get
				Return _INSTALLED
			End Get
			Set
				_INSTALLED = value
			End Set
		End Property
	
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim obj As Object = Nothing
			Dim field As DataFormFieldValue = Nothing
			' Guid.Empty is only a start value for the lookup and reaches SYSTEMRECORDID only if
			' the lookup succeeds, so a missing key leaves the property Nothing.
			Dim p_SYSTEMRECORDID As System.Guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", p_SYSTEMRECORDID) Then
				Me.SYSTEMRECORDID = p_SYSTEMRECORDID
			End If
		
			Dim str_DESCRIPTION As String = Nothing
			str_DESCRIPTION = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", str_DESCRIPTION) Then
				Me.DESCRIPTION = str_DESCRIPTION
			End If
		
			Dim str_AUTHOR As String = Nothing
			str_AUTHOR = Nothing
			If dfi.TryGetValueForPropertyAssignment("AUTHOR", str_AUTHOR) Then
				Me.AUTHOR = str_AUTHOR
			End If
		
			' Each key is read on its own, so FUNCTIONALAREAID and FUNCTIONALAREANAME below can
			' end up with one set and the other Nothing.
			Dim p_FUNCTIONALAREAID As System.Guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("FUNCTIONALAREAID", p_FUNCTIONALAREAID) Then
				Me.FUNCTIONALAREAID = p_FUNCTIONALAREAID
			End If
		
			Dim str_FUNCTIONALAREANAME As String = Nothing
			str_FUNCTIONALAREANAME = Nothing
			If dfi.TryGetValueForPropertyAssignment("FUNCTIONALAREANAME", str_FUNCTIONALAREANAME) Then
				Me.FUNCTIONALAREANAME = str_FUNCTIONALAREANAME
			End If
		
			' Unlike the Guid and Boolean locals, this one is itself nullable and has no non-null
			' start value, so DATEADDED receives exactly the nullable the lookup leaves in it.
			Dim p_DATEADDED As System.Nullable(Of System.DateTime)
			If dfi.TryGetValueForPropertyAssignment("DATEADDED", p_DATEADDED) Then
				Me.DATEADDED =  p_DATEADDED
			End If
		
			Dim p_DATECHANGED As System.Nullable(Of System.DateTime)
			If dfi.TryGetValueForPropertyAssignment("DATECHANGED", p_DATECHANGED) Then
				Me.DATECHANGED =  p_DATECHANGED
			End If
		
			Dim str_SHELLTASKFILTER As String = Nothing
			str_SHELLTASKFILTER = Nothing
			If dfi.TryGetValueForPropertyAssignment("SHELLTASKFILTER", str_SHELLTASKFILTER) Then
				Me.SHELLTASKFILTER = str_SHELLTASKFILTER
			End If
		
			Dim str_INSTALLEDPRODUCTLIST As String = Nothing
			str_INSTALLEDPRODUCTLIST = Nothing
			If dfi.TryGetValueForPropertyAssignment("INSTALLEDPRODUCTLIST", str_INSTALLEDPRODUCTLIST) Then
				Me.INSTALLEDPRODUCTLIST = str_INSTALLEDPRODUCTLIST
			End If
		
			' Nothing for a Boolean is False, yet INSTALLED stays Nothing when the key is missing,
			' because the assignment runs only on success.
			Dim p_INSTALLED As Boolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("INSTALLED", p_INSTALLED) Then
				Me.INSTALLED = p_INSTALLED
			End If
		
		End Sub
	
		''' <summary>
		''' Lets code that holds the object as a ViewFormData fill all ten properties through
		''' SetValues.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
	
End Namespace
