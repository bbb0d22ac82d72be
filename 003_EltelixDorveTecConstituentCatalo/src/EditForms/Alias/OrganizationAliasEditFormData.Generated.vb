' Holds the alias type code ID and KEYNAME of one organization alias edit form and converts them
' to and from a DataFormItem. Loading through any constructor or through SetValuesFromDataFormItem
' ends in SetValues, which copies each field present in the item and then calls
' OnSetValuesComplete. Saving builds a new item holding both fields and then calls
' BeforeBuildDataFormItemForSave. DataFormInstanceID reports OrganizationAliasEditForm.SpecId.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Namespace EditForms.Alias
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OrganizationAliasEditFormData
	Inherits EditFormData
	Public Sub New()
		MyBase.New(CType(Nothing, String))
	End Sub
	Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
		' request must not be Nothing, because its RecordID is read first; a Nothing reply or item
		' still gives an object that carries that record ID and has empty fields.
		MyBase.New(request.RecordID)
		' reply.DataFormItem can be Nothing if the current credential does
		' not have access to the underlying record
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub
	Public Sub New(ByVal dfi As DataFormItem)
		If dfi IsNot Nothing Then
			SetValues(dfi)
		End If
	End Sub
	Public Sub New(ByVal dataFormItemXml as String)
		' Resolves to the inherited String overload of SetValuesFromDataFormItem; the override
		' below takes a DataFormItem.
		Me.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub
	
	Private _ALIASTYPECODEID as Nullable(Of Guid) 
	Public Property ALIASTYPECODEID as Nullable(Of Guid) 
		Get
			Return _ALIASTYPECODEID
		End Get
		Set
			_ALIASTYPECODEID = value
		End Set
	End Property
	
	Private _KEYNAME as String 
	Public Property KEYNAME as String 
		Get
			Return _KEYNAME
		End Get
		Set
			_KEYNAME = value
		End Set
	End Property
	
	Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
		Get
			Return OrganizationAliasEditForm.SpecId
		End Get
	End Property
	
	Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Return Me.BuildDataFormItemForSave()
	End Function
	
	' Customizations should subscribe to this partial method
	' to populate custom fields into the application entities.
	Partial Private Sub OnSetValuesComplete(ByVal dfi As DataFormItem)
	End Sub
	
	
	Friend Sub SetValues(ByVal dfi as DataFormItem) 
		Dim currentTime As DateTime?
		Dim dfViewData As DataFormFieldValue = Nothing
		Dim value As Object = Nothing
		Dim temp_ALIASTYPECODEID as Guid = Nothing
		' A field missing from dfi leaves its property unchanged, since the assignment happens
		' only when the lookup returns True.
		If dfi.TryGetValueForPropertyAssignment("ALIASTYPECODEID", temp_ALIASTYPECODEID) Then
			Me.ALIASTYPECODEID = temp_ALIASTYPECODEID
		End If
		Dim temp_KEYNAME as String = Nothing
		If dfi.TryGetValueForPropertyAssignment("KEYNAME", temp_KEYNAME) Then
			Me.KEYNAME = temp_KEYNAME
		End If
		OnSetValuesComplete(dfi)
	End Sub
	
	' Customizations should subscribe to this partial method
	' to add custom values to the DataFormItem for saving.
	Partial Private Sub BeforeBuildDataFormItemForSave(ByVal dfi as DataFormItem)
	End Sub
	
	Private Function BuildDataFormItemForSave() As DataFormItem
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim valueToSet As Object = Nothing
		valueToSet = Me.ALIASTYPECODEID
		dfi.SetValueIfNotNull("ALIASTYPECODEID", valueToSet)
		valueToSet = Me.KEYNAME
		dfi.SetValueIfNotNull("KEYNAME", valueToSet)
		' Runs after both standard fields are set, so an implementation can extend the finished
		' item.
		BeforeBuildDataFormItemForSave(dfi)
		Return dfi
	End Function

	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub
End Class
End Namespace
