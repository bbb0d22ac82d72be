' Holds the name fields and code IDs of one individual alias edit form and converts them to and
' from a DataFormItem. Every loading path, constructors included, ends in SetValues, which copies
' each field the item supplies and then calls OnSetValuesComplete. ToDataFormItem goes through
' BuildDataFormItemForSave, which writes all eight properties into a new item before calling
' BeforeBuildDataFormItemForSave. DataFormInstanceID reports IndividualAliasEditForm.SpecId, which
' ties this data to that form's spec.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Namespace EditForms.Alias
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualAliasEditFormData
	Inherits EditFormData
	Public Sub New()
		' Passes no record ID to the base; every property is a String or a nullable Guid, so a new
		' object starts with all of them Nothing.
		MyBase.New(CType(Nothing, String))
	End Sub
	Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
		' The record ID is read from request before reply is checked, so request must not be
		' Nothing; a missing reply still yields an object that carries that ID and has empty
		' fields.
		MyBase.New(request.RecordID)
		' reply.DataFormItem can be Nothing if the current credential does
		' not have access to the underlying record
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub
	Public Sub New(ByVal dfi As DataFormItem)
		' A Nothing item leaves all properties Nothing instead of reaching SetValues, which uses
		' dfi without a check.
		If dfi IsNot Nothing Then
			SetValues(dfi)
		End If
	End Sub
	Public Sub New(ByVal dataFormItemXml as String)
		' Uses the String overload of SetValuesFromDataFormItem inherited from EditFormData, since
		' only the DataFormItem overload is overridden here.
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
	
	Private _FIRSTNAME as String 
	Public Property FIRSTNAME as String 
		Get
			Return _FIRSTNAME
		End Get
		Set
			_FIRSTNAME = value
		End Set
	End Property
	
	Private _MIDDLENAME as String 
	Public Property MIDDLENAME as String 
		Get
			Return _MIDDLENAME
		End Get
		Set
			_MIDDLENAME = value
		End Set
	End Property
	
	Private _TITLECODEID as Nullable(Of Guid) 
	Public Property TITLECODEID as Nullable(Of Guid) 
		Get
			Return _TITLECODEID
		End Get
		Set
			_TITLECODEID = value
		End Set
	End Property
	
	Private _TITLE2CODEID as Nullable(Of Guid) 
	Public Property TITLE2CODEID as Nullable(Of Guid) 
		Get
			Return _TITLE2CODEID
		End Get
		Set
			_TITLE2CODEID = value
		End Set
	End Property
	
	Private _SUFFIXCODEID as Nullable(Of Guid) 
	Public Property SUFFIXCODEID as Nullable(Of Guid) 
		Get
			Return _SUFFIXCODEID
		End Get
		Set
			_SUFFIXCODEID = value
		End Set
	End Property
	
	Private _SUFFIX2CODEID as Nullable(Of Guid) 
	Public Property SUFFIX2CODEID as Nullable(Of Guid) 
		Get
			Return _SUFFIX2CODEID
		End Get
		Set
			_SUFFIX2CODEID = value
		End Set
	End Property
	
	Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
		Get
			Return IndividualAliasEditForm.SpecId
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
		' Each property changes only when its lookup returns True, so fields absent from dfi keep
		' their previous values instead of being cleared.
		If dfi.TryGetValueForPropertyAssignment("ALIASTYPECODEID", temp_ALIASTYPECODEID) Then
			Me.ALIASTYPECODEID = temp_ALIASTYPECODEID
		End If
		Dim temp_KEYNAME as String = Nothing
		If dfi.TryGetValueForPropertyAssignment("KEYNAME", temp_KEYNAME) Then
			Me.KEYNAME = temp_KEYNAME
		End If
		Dim temp_FIRSTNAME as String = Nothing
		If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", temp_FIRSTNAME) Then
			Me.FIRSTNAME = temp_FIRSTNAME
		End If
		Dim temp_MIDDLENAME as String = Nothing
		If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", temp_MIDDLENAME) Then
			Me.MIDDLENAME = temp_MIDDLENAME
		End If
		Dim temp_TITLECODEID as Guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("TITLECODEID", temp_TITLECODEID) Then
			Me.TITLECODEID = temp_TITLECODEID
		End If
		Dim temp_TITLE2CODEID as Guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", temp_TITLE2CODEID) Then
			Me.TITLE2CODEID = temp_TITLE2CODEID
		End If
		Dim temp_SUFFIXCODEID as Guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", temp_SUFFIXCODEID) Then
			Me.SUFFIXCODEID = temp_SUFFIXCODEID
		End If
		Dim temp_SUFFIX2CODEID as Guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", temp_SUFFIX2CODEID) Then
			Me.SUFFIX2CODEID = temp_SUFFIX2CODEID
		End If
		' Runs after all eight fields are copied, so an implementation sees the full loaded state;
		' with no implementing declaration the call does nothing.
		OnSetValuesComplete(dfi)
	End Sub
	
	' Customizations should subscribe to this partial method
	' to add custom values to the DataFormItem for saving.
	Partial Private Sub BeforeBuildDataFormItemForSave(ByVal dfi as DataFormItem)
	End Sub
	
	''' <summary>
	''' Empty nullable code IDs box to Nothing and reach SetValueIfNotNull as Nothing; the eight
	''' fields are written in the same order in which SetValues reads them.
	''' </summary>
	Private Function BuildDataFormItemForSave() As DataFormItem
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim valueToSet As Object = Nothing
		valueToSet = Me.ALIASTYPECODEID
		dfi.SetValueIfNotNull("ALIASTYPECODEID", valueToSet)
		valueToSet = Me.KEYNAME
		dfi.SetValueIfNotNull("KEYNAME", valueToSet)
		valueToSet = Me.FIRSTNAME
		dfi.SetValueIfNotNull("FIRSTNAME", valueToSet)
		valueToSet = Me.MIDDLENAME
		dfi.SetValueIfNotNull("MIDDLENAME", valueToSet)
		valueToSet = Me.TITLECODEID
		dfi.SetValueIfNotNull("TITLECODEID", valueToSet)
		valueToSet = Me.TITLE2CODEID
		dfi.SetValueIfNotNull("TITLE2CODEID", valueToSet)
		valueToSet = Me.SUFFIXCODEID
		dfi.SetValueIfNotNull("SUFFIXCODEID", valueToSet)
		valueToSet = Me.SUFFIX2CODEID
		dfi.SetValueIfNotNull("SUFFIX2CODEID", valueToSet)
		' Called after every standard field is in dfi, so custom values are added to the finished
		' item.
		BeforeBuildDataFormItemForSave(dfi)
		Return dfi
	End Function

	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
		' Shares SetValues with the constructors, so reloading into an existing object only
		' overwrites the fields that dataFormItem contains.
		Me.SetValues(dataFormItem)
	End Sub
End Class
End Namespace
