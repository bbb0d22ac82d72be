' Holds the fields of the page action group edit form and converts them to and from the
' DataFormItem the service exchanges. Loading runs through SetValues, which copies scalar fields
' and turns the PAGEEXPRESSIONDATAFORMS and TRANSLATIONS collections into arrays of the nested
' item classes, filling each row with that class's own SetValues. Saving runs through
' ToDataFormItem into BuildDataFormItemForSave. DataFormInstanceID ties the object to
' PageActionGroupEditForm.SpecId, the value that class also uses when it builds load requests.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.PageActionGroup
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageActionGroupEditFormData
    Inherits EditFormData

	Private _PAGECONTEXTRECORDTYPEID As Nullable(Of Guid)
	Private _PAGEEXPRESSIONDATAFORMID As Nullable(Of Guid)
	''' <summary>
	''' This is a public array field rather than a property, and it stays Nothing unless a loaded
	''' item carries the collection.
	''' </summary>
	Public PAGEEXPRESSIONDATAFORMS As PAGEEXPRESSIONDATAFORMS_DATAITEM()
	Private _PAGERESOURCEFILE As String
	Private _PAGEACTIONGROUPXML As String
	Public TRANSLATIONS As TRANSLATIONS_DATAITEM()

	Public Sub New()
		MyBase.New(CType(Nothing, String))
	End Sub

	''' <summary>
	''' The record ID comes from the request even when the reply is Nothing or has no DataFormItem,
	''' and in that case every field stays unset.
	''' </summary>
	Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
		MyBase.New(request.RecordID)
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
	End Sub

	Public Sub New(ByVal dfi As XmlTypes.DataForms.DataFormItem)
		If dfi IsNot Nothing Then SetValues(dfi)
	End Sub

	''' <summary>
	''' With a String argument, overload resolution picks the String overload of
	''' SetValuesFromDataFormItem inherited from EditFormData, not the DataFormItem override at the
	''' end of this class.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		Me.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	Public Property PAGECONTEXTRECORDTYPEID() As Nullable(Of Guid)
		Get
			Return _PAGECONTEXTRECORDTYPEID
		End Get
		Set(ByVal value As Nullable(Of Guid))
			_PAGECONTEXTRECORDTYPEID = value
		End Set
	End Property

	Public Property PAGEEXPRESSIONDATAFORMID() As Nullable(Of Guid)
		Get
			Return _PAGEEXPRESSIONDATAFORMID
		End Get
		Set(ByVal value As Nullable(Of Guid))
			_PAGEEXPRESSIONDATAFORMID = value
		End Set
	End Property

	Public Property PAGERESOURCEFILE() As String
		Get
			Return _PAGERESOURCEFILE
		End Get
		Set(ByVal value As String)
			_PAGERESOURCEFILE = value
		End Set
	End Property

	Public Property PAGEACTIONGROUPXML() As String
		Get
			Return _PAGEACTIONGROUPXML
		End Get
		Set(ByVal value As String)
			_PAGEACTIONGROUPXML = value
		End Set
	End Property

	''' <summary>
	''' Holds one row of the PAGEEXPRESSIONDATAFORMS collection, and the outer SetValues creates one
	''' instance per row.
	''' </summary>
	Public NotInheritable Class PAGEEXPRESSIONDATAFORMS_DATAITEM

	Private _DATAFORMINSTANCEID As Nullable(Of Guid)

	Public Property DATAFORMINSTANCEID() As Nullable(Of Guid)
		Get
			Return _DATAFORMINSTANCEID
		End Get
		Set(ByVal value As Nullable(Of Guid))
			_DATAFORMINSTANCEID = value
		End Set
	End Property

''' <summary>
''' DATAFORMINSTANCEID is set only when the row yields a value for it; otherwise it stays Nothing.
''' </summary>
Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
	Dim dffv As DataFormFieldValue = Nothing
	Dim postObject As Object = Nothing
	postObject = Nothing
	dffv= Nothing
	Dim tempDATAFORMINSTANCEID As Guid = Guid.Empty
	If (dfi.TryGetValueForPropertyAssignment("DATAFORMINSTANCEID", tempDATAFORMINSTANCEID)) Then
		DATAFORMINSTANCEID = tempDATAFORMINSTANCEID
	End If
End Sub

Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem

	Dim dfi As New XmlTypes.DataForms.DataFormItem
	Dim postObject As Object = Nothing

	Return dfi
End Function

End Class
	''' <summary>
	''' Holds one row of the TRANSLATIONS collection: a key string and its description.
	''' </summary>
	Public NotInheritable Class TRANSLATIONS_DATAITEM

	Private _KEYVALUE As String
	Private _DESCRIPTION As String

	Public Property KEYVALUE() As String
		Get
			Return _KEYVALUE
		End Get
		Set(ByVal value As String)
			_KEYVALUE = value
		End Set
	End Property

	Public Property DESCRIPTION() As String
		Get
			Return _DESCRIPTION
		End Get
		Set(ByVal value As String)
			_DESCRIPTION = value
		End Set
	End Property

''' <summary>
''' Each field is copied only when the row supplies it, so a missing field leaves that property
''' Nothing.
''' </summary>
Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
	Dim dffv As DataFormFieldValue = Nothing
	Dim postObject As Object = Nothing
	postObject = Nothing
	dffv= Nothing
	Dim tempKEYVALUE As String = Nothing
	tempKEYVALUE = Nothing
	If (dfi.TryGetValueForPropertyAssignment("KEYVALUE", tempKEYVALUE)) Then
		KEYVALUE = tempKEYVALUE
	End If
	Dim tempDESCRIPTION As String = Nothing
	tempDESCRIPTION = Nothing
	If (dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempDESCRIPTION)) Then
		DESCRIPTION = tempDESCRIPTION
	End If
	
End Sub

Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem

	Dim dfi As New XmlTypes.DataForms.DataFormItem
	Dim postObject As Object = Nothing
	postObject = KEYVALUE

	dfi.SetValueIfNotNull("KEYVALUE", postObject)
	postObject = DESCRIPTION

	dfi.SetValueIfNotNull("DESCRIPTION", postObject)


	Return dfi
End Function

End Class

	''' <summary>
	''' Returns PageActionGroupEditForm.SpecId, so this data object and the load requests built by
	''' that class name the same form.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			Return PageActionGroupEditForm.SpecId
		End Get
	End Property
    
	Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
		Return BuildDataFormItemForSave()
	End Function

	''' <summary>
	''' Nothing is cleared first, so a field absent from dfi keeps whatever value the object already
	''' had. Scalars are read through TryGetValueForPropertyAssignment. Each collection is read
	''' through TryGetValue, then its Value, then that value's Items.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
		Dim dffv As DataFormFieldValue = Nothing
		Dim postObject As Object = Nothing
		Dim tempPAGECONTEXTRECORDTYPEID As Guid = Guid.Empty
		If (dfi.TryGetValueForPropertyAssignment("PAGECONTEXTRECORDTYPEID", tempPAGECONTEXTRECORDTYPEID)) Then
			PAGECONTEXTRECORDTYPEID = tempPAGECONTEXTRECORDTYPEID
		End If
		Dim tempPAGEEXPRESSIONDATAFORMID As Guid = Guid.Empty
		If (dfi.TryGetValueForPropertyAssignment("PAGEEXPRESSIONDATAFORMID", tempPAGEEXPRESSIONDATAFORMID)) Then
			PAGEEXPRESSIONDATAFORMID = tempPAGEEXPRESSIONDATAFORMID
		End If
		postObject = Nothing
		dffv= Nothing
		If dfi.TryGetValue("PAGEEXPRESSIONDATAFORMS", dffv) Then
			If dffv IsNot Nothing Then
				postObject = dffv.Value
				' A Nothing value, DBNull, or Nothing Items each leave PAGEEXPRESSIONDATAFORMS as
				' it was rather than making it empty.
				If postObject IsNot Nothing AndAlso postObject IsNot DBNull.Value Then
					' Items is resolved by late binding because postObject is typed Object, and
					' that needs Option Strict Off.
					postObject = postObject.Items
					If postObject IsNot Nothing Then
						' Rows keep their incoming order: three entries in Items give a
						' three-element array with the first entry at index 0. An empty Items
						' gives a zero-length array, not Nothing.
						Dim dataItemList As New Generic.List(Of PAGEEXPRESSIONDATAFORMS_DATAITEM)
						For Each dfiDataItem As DataFormItem In postObject
							Dim dataFormDataItem As New PAGEEXPRESSIONDATAFORMS_DATAITEM
							dataFormDataItem.SetValues(dfiDataItem)
							dataItemList.Add(dataFormDataItem)
						Next
						postObject = dataItemList.ToArray
						Me.PAGEEXPRESSIONDATAFORMS = postObject
					End If
				End If
			End If
		End If
		Dim tempPAGERESOURCEFILE As String = Nothing
		tempPAGERESOURCEFILE = Nothing
		If (dfi.TryGetValueForPropertyAssignment("PAGERESOURCEFILE", tempPAGERESOURCEFILE)) Then
			PAGERESOURCEFILE = tempPAGERESOURCEFILE
		End If
		Dim tempPAGEACTIONGROUPXML As String = Nothing
		tempPAGEACTIONGROUPXML = Nothing
		If (dfi.TryGetValueForPropertyAssignment("PAGEACTIONGROUPXML", tempPAGEACTIONGROUPXML)) Then
			PAGEACTIONGROUPXML = tempPAGEACTIONGROUPXML
		End If
		postObject = Nothing
		dffv= Nothing
		If dfi.TryGetValue("TRANSLATIONS", dffv) Then
			If dffv IsNot Nothing Then
				postObject = dffv.Value
				If postObject IsNot Nothing AndAlso postObject IsNot DBNull.Value Then
					postObject = postObject.Items
					If postObject IsNot Nothing Then
						Dim dataItemList As New Generic.List(Of TRANSLATIONS_DATAITEM)
						For Each dfiDataItem As DataFormItem In postObject
							Dim dataFormDataItem As New TRANSLATIONS_DATAITEM
							dataFormDataItem.SetValues(dfiDataItem)
							dataItemList.Add(dataFormDataItem)
						Next
						postObject = dataItemList.ToArray
						Me.TRANSLATIONS = postObject
					End If
				End If
			End If
		End If
	End Sub
  
	''' <summary>
	''' Only PAGEACTIONGROUPXML goes into the saved item. The two GUIDs, PAGERESOURCEFILE and both
	''' collections read by SetValues are not written.
	''' </summary>
	Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem

		Dim dfi As New XmlTypes.DataForms.DataFormItem
		Dim postObject As Object = Nothing

		postObject = PAGEACTIONGROUPXML

		dfi.SetValueIfNotNull("PAGEACTIONGROUPXML", postObject)


		Return dfi
	End Function

	''' <summary>
	''' Routes the DataFormItem overload straight into SetValues, with the same behaviour of keeping
	''' existing values.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As XmlTypes.DataForms.DataFormItem)
		SetValues(dataFormItem)
	End Sub
   
End Class
End Namespace
