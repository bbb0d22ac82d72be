' Moves three fields of the report-action add form, a nullable page GUID and two strings, between
' typed properties and a DataFormItem. Every input path ends in SetValues: the reply constructor,
' the item constructor and SetValuesFromDataFormItem. SetValues reads each key by name, and
' BuildDataFormItemForSave, which ToDataFormItem calls, writes the same three keys back.
' DataFormInstanceID points at PageActionGroupReportActionAddForm.SpecId.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System

Namespace AddForms.PageActionGroup
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageActionGroupReportActionAddFormData
	Inherits AddFormData

#Region "Properties"
    ''' <summary>
    ''' Nullable, so a page ID that was never found in an item stays Nothing and can be told apart
    ''' from a loaded one.
    ''' </summary>
    Public Property PAGEID As System.Nullable(Of Guid)
    Public Property REPORTCAPTION As String
    Public Property CONTEXTIDPARAMETERNAME As String
#End Region

	Public Sub New()
		MyBase.New
	End Sub

	Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
		MyBase.New
		If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
			Me.SetValues(reply.DataFormItem)
		End If
	End Sub

	Public Sub New(ByVal dfi As DataFormItem)
		MyBase.New
		Me.SetValues(dfi)
	End Sub

	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub


    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            Return AddForms.PageActionGroup.PageActionGroupReportActionAddForm.SpecId
        End Get
    End Property


	Public Overrides Function ToDataFormItem() As DataFormItem
		Return Me.BuildDataFormItemForSave
	End Function

	Friend Sub SetValues(ByVal dfi As DataFormItem)
		If (dfi Is Nothing) Then
			Return
		End If
		Dim item As Object = Nothing
		Dim dataFormFieldValue As DataFormFieldValue = Nothing
        Dim guid As Guid
        Dim str As String = Nothing
		item = Nothing
		dataFormFieldValue = Nothing
		str = Nothing
		' The GUID is read into a plain Guid and copied into the nullable PAGEID only when the
		' lookup succeeds. If PAGEID is absent, the property keeps its earlier value, which is
		' Nothing on a new instance.
		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PAGEID", guid) Then
            Me.PAGEID = guid
		End If
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("REPORTCAPTION", str) Then
            Me.REPORTCAPTION = str
		End If
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("CONTEXTIDPARAMETERNAME", str) Then
            Me.CONTEXTIDPARAMETERNAME = str
		End If
	End Sub


	Private Function BuildDataFormItemForSave() As DataFormItem
		Dim item As New DataFormItem
		Dim obj2 As Object = Nothing
		' Assigning the Nullable to an Object boxes Nothing when PAGEID has no value, and boxes
		' the bare Guid otherwise.
		obj2 = Me.PAGEID
		item.SetValueIfNotNull("PAGEID", obj2)
		obj2 = Me.REPORTCAPTION
		item.SetValueIfNotNull("REPORTCAPTION", obj2)
		obj2 = Me.CONTEXTIDPARAMETERNAME
		item.SetValueIfNotNull("CONTEXTIDPARAMETERNAME", obj2)
		Return item
	End Function


	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub

End Class
End Namespace
