Option Strict On
Option Explicit On

Imports System.Diagnostics.CodeAnalysis

Namespace AddForms.BatchWorkflow
''' <summary>Wrapper for the BatchWorkflowAddForm2 DataForm, which provides strongly-typed properties for inspecting and setting values</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchWorkflowAddForm2

	Public Shared ReadOnly Property SpecId As System.Guid
		Get
			Return _specId
		End Get
	End Property
	''' <summary>
	''' This id ties the wrapper to one form definition on the server. Load requests and the data
	''' class's DataFormInstanceID both use it, so changing it sends every call to a different form.
	''' </summary>
	Private Shared ReadOnly _specId As New System.Guid("{45557c5f-cf5a-4a4d-aa46-ef1c8c023180}")

	''' <summary>
	''' The class exposes only shared members, so no instance can be created.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>Create a DataFormLoadRequest that defines the context for loading values for the form</summary>
	''' <param name="provider">The DorveTecWebServiceProvider for the current context</param>
	Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		' The request carries only the form id here. A caller that needs more can set it before
		' passing the request to the two-argument LoadData.
		Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>Load a BatchWorkflowAddForm2Data instance with values appropriate for the current request context</summary>
	''' <param name="provider">The DorveTecWebServiceProvider for the current context</param>
	Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As BatchWorkflowAddForm2Data
		Dim request = CreateLoadRequest(provider)
		' No context record is set on the request, so the form loads without one.
		Return LoadData(provider, request)
	End Function

	''' <summary>Load a BatchWorkflowAddForm2Data instance with values appropriate for the current request context</summary>
	''' <param name="provider">The DorveTecWebServiceProvider for the current context</param>
	''' <param name="request">The DataFormLoadRequest instance to use when loading the form.</param>
	''' <remarks>The request's DataFormInstanceId property must match the DataFormInstanceId of the form</remarks>
	Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BatchWorkflowAddForm2Data
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of BatchWorkflowAddForm2Data)(provider, request)
	End Function


End Class

''' <summary>Provides strongly-typed properties for inspecting and setting values on the BatchWorkflowAddForm2 DataForm</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchWorkflowAddForm2Data
	Inherits Eltelix.DorveTec.WebAPI.AddFormData

	#Region " VB XmlDoc2CmtMemberData "
	''' <summary>Create a new instance of BatchWorkflowAddForm2Data</summary>
	Public Sub New()
		MyBase.New
	End Sub


	#End Region
	''' <summary>
	''' A missing reply, or a reply without a DataFormItem, gives an instance with default values
	''' instead of an exception.
	''' </summary>
	Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		MyBase.New
		If Not (reply Is Nothing) AndAlso Not (reply.DataFormItem Is Nothing) Then
			Me.SetValues(reply.DataFormItem)
		End If
	End Sub

	#Region " VB XmlDoc2CmtMemberData "
	''' <summary>Create a new instance of BatchWorkflowAddForm2Data initialized from a DataFormItem</summary>
	''' <param name="dfi">The DataFormItem to initialize the new BatchWorkflowAddForm2Data instance</param>
	Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		MyBase.New
		Me.SetValues(dfi)
	End Sub

	#End Region
	Public Sub New(dataFormItemXml As String)
		MyBase.New()
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	Private _NAME As String
	Public Property NAME As String
		Get
			Return Me._NAME
		End Get
		Set(value As String)
			Me._NAME = value
		End Set
	End Property


	#Region " VB XmlDoc2CmtMemberData "
	''' <summary>The unique name of the form, which must equal BatchWorkflowAddForm2.SpecId</summary>
	Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
		Get
			Return BatchWorkflowAddForm2.SpecId
		End Get
	End Property


	#End Region
	''' <summary>Build a DataFormItem instance from the values in the current BatchWorkflowAddForm2Data instance</summary>
	''' <remarks>Only values that should be changed are added to the DataFormItem values collection, which can then be passed as a parameter to DorveTecWebServiceProxy.DataFormSave</remarks>
	Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Return Me.BuildDataFormItemForSave
	End Function

	''' <summary>
	''' A Nothing item leaves every property as it was. NAME is assigned only when the lookup
	''' succeeds, so a field missing from the item keeps its current value.
	''' </summary>
	Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If (dfi Is Nothing) Then
			Exit Sub
		End If
		Dim itemValue As Object = Nothing
		Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		Dim sValue As String = Nothing
		Dim nVal As System.DateTime?
		' begin property group for NAME
		sValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("NAME", sValue) Then
			Me.NAME = sValue
		End If
	End Sub


	''' <summary>
	''' Values go through SetValueIfNotNull. Following the ToDataFormItem summary, leaving NAME as
	''' Nothing is how a caller keeps it out of the saved item.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim retVal As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim sValue As Object = Nothing
		' begin property group for NAME
		sValue = Me.NAME
		retVal.SetValueIfNotNull("NAME", sValue)
		Return retVal
	End Function

	#Region " VB XmlDoc2CmtMemberData "
	''' <summary>Sets the values of the current BatchWorkflowAddForm2Data instance from a DataFormItem instance</summary>
	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		' The public override routes to the same SetValues, so the null and missing-field rules
		' apply here too.
		Me.SetValues(dataFormItem)
	End Sub

	#End Region
End Class
End Namespace
