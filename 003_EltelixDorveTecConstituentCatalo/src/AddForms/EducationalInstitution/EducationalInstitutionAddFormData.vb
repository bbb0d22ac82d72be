Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.UIModeling.Core
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec
Imports System.CodeDom.Compiler

Namespace AddForms.EducationalInstitution

<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EducationalInstitutionAddForm
	''' <summary>
	''' This read-only shared GUID is what SpecId exposes and what every load request built here
	''' carries.
	''' </summary>
	Private Shared ReadOnly _specId As Guid
	''' <summary>
	''' The private constructor makes the class a holder for shared members only, so it cannot be
	''' instantiated.
	''' </summary>
	Private Sub New()
	End Sub

	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return EducationalInstitutionAddForm._specId
		End Get
	End Property

	Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As EducationalInstitutionAddFormData
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		Return LoadData(provider, request)
	End Function

	''' <summary>
	''' This overload takes a prepared request, so a caller can adjust the request from
	''' CreateLoadRequest before it is sent.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As EducationalInstitutionAddFormData
		Return DataFormServices.GetFormData(Of EducationalInstitutionAddFormData)(provider, request)
	End Function
End Class

'''<summary>
' A class that represents data for educational institution values.
'''</summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EducationalInstitutionAddFormData
	Inherits Eltelix.DorveTec.WebAPI.AddFormData

	'''<summary>
	''' Creates a new, empty add form data object.
	''' </summary>
	Public Sub New()
	End Sub

	'''<summary>
	''' Constructor to create a new add form data object that can be used to set field values.  
	''' The form load request will be sent to the provider to load default values for the form.
	''' </summary>
	''' <param name="reply">A DataFormLoadReply containing default values to set on the form data object.</param>
	''' <param name="request">The request that generated the passed reply.</param>
	Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		' Without a reply item the object keeps its defaults, including ISAFFILIATED = False.
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			Me.SetValues(reply.DataFormItem)
		End If
	End Sub

	'''<summary>
	''' Create a new form data object that represents data already saved in the database.
	''' </summary>
	''' <param name="dfi">The DataFormItem containing form data values.</param>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Me.SetValues(dfi)
	End Sub

	'''<summary>
	''' Create a new form data object that represents data already saved in the database.
	''' </summary>
	''' <param name="dataFormItemXml">The XML string serialization of a DataFormItem containing form data values</param>
    Public Sub New(ByVal dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	Public Property NAME As String
	''' <summary>
	''' The default is False rather than Nothing, so an object that never loads or sets this still
	''' holds False when saved.
	''' </summary>
	Public Property ISAFFILIATED As System.Nullable(Of Boolean) = False

	''' <summary>
	''' The ID of the Data Form that uses this data.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			Return EducationalInstitutionAddForm.SpecId
		End Get
	End Property

	Public Overrides Function ToDataFormItem() As DataFormItem
		Return Me.BuildDataFormItemForSave()
	End Function

	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If dfi Is Nothing Then
			Return
		End If

		Dim value As Object = Nothing
		Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		Dim valueString As String = Nothing
		valueString = Nothing
		If dfi.TryGetValueForPropertyAssignment("NAME", valueString) Then Me.NAME = valueString
		' The value is read as a plain Boolean. When the field is absent the property keeps its
		' current value, which is False on a new object.
		Dim valueISAFFILIATED As Boolean = False
		If dfi.TryGetValueForPropertyAssignment("ISAFFILIATED", valueISAFFILIATED) Then Me.ISAFFILIATED = valueISAFFILIATED
	End Sub

	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim value As Object = Nothing
		' Only NAME and ISAFFILIATED are written, which are the only fields this form holds.
		value = Me.NAME
		dfi.SetValueIfNotNull("NAME", value)
		value = Me.ISAFFILIATED
		dfi.SetValueIfNotNull("ISAFFILIATED", value)

		Return dfi
	End Function

	''' <summary>
	''' Sets the add form data object values using the provided DataFormItem.
	''' </summary>
	''' <param name="dataFormItem">The Data Form Item to use for setting the values.</param>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub
End Class

End Namespace
