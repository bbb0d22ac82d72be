' Carries the values of the constituent letter add form between this object and a DataFormItem,
' including nested collections of address rows and site rows. SetValues reads single fields
' through TryGetValueForPropertyAssignment. It rebuilds each collection by turning every child
' DataFormItem into an ADDRESSES_DATAITEM or SITES_DATAITEM. BuildDataFormItemForSave goes the
' other way and turns each site row back into a child item. ConstituentLetterAddForm.LoadData
' returns instances of this class, and DataFormInstanceID points back at that form's SpecId. The
' file does not turn on Option Strict, which is what lets the late-bound Items lookups in
' SetValues compile.
#If Not WEBGLUE Then
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.ConstituentLetter
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentLetterAddFormData
		Inherits AddFormData
		Public Sub New()
		End Sub
		''' <summary>
		''' The request argument is not read. A Nothing reply, or a reply without a DataFormItem,
		''' leaves every property at its default.
		''' </summary>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			If Not (reply Is Nothing) AndAlso Not (reply.DataFormItem Is Nothing) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		Public Sub New(ByVal dfi As DataFormItem)
			SetValues(dfi)
		End Sub
		''' <summary>
		''' Passes the raw XML to the string overload of SetValuesFromDataFormItem, not to
		''' SetValues.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

#Region "Properties"
		Public Property [LETTERNAME]() As String
		Public Property [PARAMETERID]() As String
		Public Property [CONSTITUENTID]() As System.Nullable(Of Guid)
		Public Property [RELATIONSHIPCONSTITUENTID]() As System.Nullable(Of Guid)
		''' <summary>
		''' ADDRESSES is a public field, not a property. It stays Nothing unless the loaded item
		''' carries a usable ADDRESSES value, and BuildDataFormItemForSave does not write it.
		''' </summary>
		Public ADDRESSES As ConstituentLetterAddFormData.ADDRESSES_DATAITEM()
		Public Property [ADDRESSEENAMEFORMATID]() As System.Nullable(Of Guid)
		Public Property [ADDRESSID]() As System.Nullable(Of Guid)
		Public Property [SALUTATIONNAMEFORMATID]() As System.Nullable(Of Guid)
		''' <summary>
		''' Holds raw bytes. On load, a string value is first converted with
		''' DataListStringValueToByteArray.
		''' </summary>
		Public Property [LETTERFILE]() As Byte()
		Public Property [LETTERFILENAME]() As String
		Public Property [INTERACTIONTYPECODEID]() As System.Nullable(Of Guid)
		Public Property [MAILDATE]() As System.Nullable(Of DateTime)
		Public Property [COMMENT]() As String
		Public Property [LETTERTEMPLATEID]() As System.Nullable(Of Guid)
		Public Property [UPLOADFILE]() As System.Nullable(Of Boolean)
		Public Property [ORGNAME]() As String
		Public Property [CONSTITUENTLOOKUPID]() As String
		Public Property [INTERACTIONCATEGORYID]() As System.Nullable(Of Guid)
		Public Property [INTERACTIONSUBCATEGORYID]() As System.Nullable(Of Guid)
		''' <summary>
		''' SITES is a public field. On save, each element becomes a child DataFormItem.
		''' </summary>
		Public SITES As ConstituentLetterAddFormData.SITES_DATAITEM()
		Public Property [SITEREQUIRED]() As System.Nullable(Of Boolean)
#End Region
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return ConstituentLetterAddForm.SpecId
			End Get
		End Property
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		''' <summary>
		''' Each field is assigned only when its lookup succeeds. Calling this on an object that
		''' already holds values therefore overwrites only the fields present in dfi and keeps the
		''' rest.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			If dfi Is Nothing Then
				Return
			End If
			Dim dfv As DataFormFieldValue = Nothing
			Dim sVal As String = Nothing
			Dim lVal As Guid = Nothing
			Dim val As Object = Nothing
			Dim nDateTime As Nullable(Of DateTime)
			sVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("LETTERNAME", sVal)) Then
				Me.LETTERNAME = sVal
			End If
			sVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PARAMETERID", sVal)) Then
				Me.PARAMETERID = sVal
			End If
			lVal = Nothing
			' lVal is a plain Guid, so after a successful read the Nullable property always has a
			' value.
			If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", lVal)) Then
				Me.CONSTITUENTID = lVal
			End If
			lVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", lVal)) Then
				Me.RELATIONSHIPCONSTITUENTID = lVal
			End If
			val = Nothing
			dfv = Nothing
			' The collection is unpacked in stages. The field must exist, its Value must be
			' neither Nothing nor DBNull, and its late-bound Items must be non-null. If any stage
			' fails, ADDRESSES keeps its previous value.
			If (dfi.TryGetValue("ADDRESSES", dfv) AndAlso Not dfv Is Nothing) Then
				val = dfv.Value
				If Not (val Is Nothing OrElse val Is System.DBNull.Value) Then
					val = val.Items
					If Not (val Is Nothing) Then
						Dim lst As New System.Collections.Generic.List(Of ConstituentLetterAddFormData.ADDRESSES_DATAITEM)
						Dim di As ConstituentLetterAddFormData.ADDRESSES_DATAITEM
						Dim dfi2 As DataFormItem
						' Each item is cast to DataFormItem, so an item of any other type throws
						' InvalidCastException. Order is kept: Items holding three rows gives a
						' three-element array with the first row at index 0. An empty Items gives
						' an empty array, not Nothing.
						For Each item As Object In DirectCast(val, System.Collections.IEnumerable)
							dfi2 = DirectCast(item, DataFormItem)
							di = New ConstituentLetterAddFormData.ADDRESSES_DATAITEM
							di.SetValues(dfi2)
							lst.Add(di)
						Next
						val = lst.ToArray
						Me.ADDRESSES = DirectCast(val, ConstituentLetterAddFormData.ADDRESSES_DATAITEM())
					End If
				End If
			End If
			lVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDRESSEENAMEFORMATID", lVal)) Then
				Me.ADDRESSEENAMEFORMATID = lVal
			End If
			lVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDRESSID", lVal)) Then
				Me.ADDRESSID = lVal
			End If
			lVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SALUTATIONNAMEFORMATID", lVal)) Then
				Me.SALUTATIONNAMEFORMATID = lVal
			End If
			val = Nothing
			dfv = Nothing
			' LETTERFILE accepts two shapes: a String, which is converted to bytes, or a value
			' that is already a Byte array. Nothing and DBNull leave the property unchanged.
			If (dfi.TryGetValue("LETTERFILE", dfv) AndAlso Not dfv Is Nothing) Then
				val = dfv.Value
				If Not (val Is Nothing OrElse val Is System.DBNull.Value) Then
					If (TypeOf (val) Is String) Then
						Me.LETTERFILE = Eltelix.DorveTec.DataListUtility.DataListStringValueToByteArray(CStr(val))
					Else
						' A value that is neither a String nor a Byte array makes this DirectCast
						' throw InvalidCastException.
						Me.LETTERFILE = DirectCast(val, Byte())
					End If
				End If
			End If
			sVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("LETTERFILENAME", sVal)) Then
				Me.LETTERFILENAME = sVal
			End If
			lVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", lVal)) Then
				Me.INTERACTIONTYPECODEID = lVal
			End If
			dfv = Nothing
			nDateTime = Nothing
			' Unlike the Guid and Boolean fields, MAILDATE is read into a Nullable(Of DateTime),
			' so the read value is passed through unchanged.
			If (dfi.TryGetValueForPropertyAssignment("MAILDATE", nDateTime)) Then
				Me.MAILDATE = nDateTime
			End If
			sVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("COMMENT", sVal)) Then
				Me.COMMENT = sVal
			End If
			lVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("LETTERTEMPLATEID", lVal)) Then
				Me.LETTERTEMPLATEID = lVal
			End If
			Dim bVal As Boolean = Nothing
			' bVal is a plain Boolean, so a successful read always gives UPLOADFILE a True or
			' False value.
			If (dfi.TryGetValueForPropertyAssignment("UPLOADFILE", bVal)) Then
				Me.UPLOADFILE = bVal
			End If
			sVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ORGNAME", sVal)) Then
				Me.ORGNAME = sVal
			End If
			sVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTLOOKUPID", sVal)) Then
				Me.CONSTITUENTLOOKUPID = sVal
			End If
			lVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("INTERACTIONCATEGORYID", lVal)) Then
				Me.INTERACTIONCATEGORYID = lVal
			End If
			lVal = Nothing
			If (dfi.TryGetValueForPropertyAssignment("INTERACTIONSUBCATEGORYID", lVal)) Then
				Me.INTERACTIONSUBCATEGORYID = lVal
			End If
			val = Nothing
			dfv = Nothing
			' Uses the same staged unpacking as ADDRESSES, but builds SITES_DATAITEM rows.
			If (dfi.TryGetValue("SITES", dfv) AndAlso Not dfv Is Nothing) Then
				val = dfv.Value
				If Not (val Is Nothing OrElse val Is System.DBNull.Value) Then
					val = val.Items
					If Not (val Is Nothing) Then
						Dim lst As New System.Collections.Generic.List(Of ConstituentLetterAddFormData.SITES_DATAITEM)
						Dim di As ConstituentLetterAddFormData.SITES_DATAITEM
						Dim dfi2 As DataFormItem
						For Each item As Object In DirectCast(val, System.Collections.IEnumerable)
							dfi2 = DirectCast(item, DataFormItem)
							di = New ConstituentLetterAddFormData.SITES_DATAITEM
							di.SetValues(dfi2)
							lst.Add(di)
						Next
						val = lst.ToArray
						Me.SITES = DirectCast(val, ConstituentLetterAddFormData.SITES_DATAITEM())
					End If
				End If
			End If
			Dim bVal2 As Boolean = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SITEREQUIRED", bVal2)) Then
				Me.SITEREQUIRED = bVal2
			End If
		End Sub
		''' <summary>
		''' Builds a new item from LETTERNAME, CONSTITUENTID, ADDRESSEENAMEFORMATID, ADDRESSID,
		''' SALUTATIONNAMEFORMATID, LETTERFILE, LETTERFILENAME, INTERACTIONTYPECODEID, MAILDATE,
		''' COMMENT, LETTERTEMPLATEID, UPLOADFILE, the two interaction category IDs and SITES.
		''' PARAMETERID, RELATIONSHIPCONSTITUENTID, ADDRESSES, ORGNAME, CONSTITUENTLOOKUPID and
		''' SITEREQUIRED are read in SetValues but are not included here.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As New DataFormItem
			Dim val As Object = Nothing
			val = Me.LETTERNAME
			dfi.SetValueIfNotNull("LETTERNAME", val)
			val = Me.CONSTITUENTID
			dfi.SetValueIfNotNull("CONSTITUENTID", val)
			val = Me.ADDRESSEENAMEFORMATID
			dfi.SetValueIfNotNull("ADDRESSEENAMEFORMATID", val)
			val = Me.ADDRESSID
			dfi.SetValueIfNotNull("ADDRESSID", val)
			val = Me.SALUTATIONNAMEFORMATID
			dfi.SetValueIfNotNull("SALUTATIONNAMEFORMATID", val)
			val = Me.LETTERFILE
			dfi.SetValueIfNotNull("LETTERFILE", val)
			val = Me.LETTERFILENAME
			dfi.SetValueIfNotNull("LETTERFILENAME", val)
			val = Me.INTERACTIONTYPECODEID
			dfi.SetValueIfNotNull("INTERACTIONTYPECODEID", val)
			val = Me.MAILDATE
			dfi.SetValueIfNotNull("MAILDATE", val)
			val = Me.COMMENT
			dfi.SetValueIfNotNull("COMMENT", val)
			val = Me.LETTERTEMPLATEID
			dfi.SetValueIfNotNull("LETTERTEMPLATEID", val)
			val = Me.UPLOADFILE
			dfi.SetValueIfNotNull("UPLOADFILE", val)
			val = Me.INTERACTIONCATEGORYID
			dfi.SetValueIfNotNull("INTERACTIONCATEGORYID", val)
			val = Me.INTERACTIONSUBCATEGORYID
			dfi.SetValueIfNotNull("INTERACTIONSUBCATEGORYID", val)
			val = Me.SITES
			' When SITES is Nothing, val stays Nothing and goes straight to SetValueIfNotNull.
			' Otherwise the rows are replaced by an array of child DataFormItems in the same
			' order, so two site rows give a two-element DataFormItem array.
			If Not val Is Nothing AndAlso val IsNot DBNull.Value Then
				Dim lst As New System.Collections.Generic.List(Of DataFormItem)
				Dim dfi2 As DataFormItem
				For Each item As ConstituentLetterAddFormData.SITES_DATAITEM In DirectCast(val, System.Collections.IEnumerable)
					' A Nothing element in SITES throws NullReferenceException here.
					dfi2 = item.BuildDataFormItemForSave
					lst.Add(dfi2)
				Next
				val = lst.ToArray
			End If
			dfi.SetValueIfNotNull("SITES", val)
			Return dfi
		End Function
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
		''' <summary>
		''' One address row of the ADDRESSES collection. The outer SetValues fills it from one child
		''' DataFormItem.
		''' </summary>
		Public NotInheritable Class ADDRESSES_DATAITEM
			Public Property [ID]() As System.Nullable(Of Guid)
			Public Property [ADDRESSBLOCK]() As String
			Public Property [CITY]() As String
			Public Property [STATE]() As String
			Public Property [POSTCODE]() As String
			Public Property [FULLADDRESS]() As String
			Public Property [COUNTRY]() As String
			''' <summary>
			''' Unlike the outer SetValues, this method has no Nothing check. A Nothing dfi throws
			''' NullReferenceException at the first lookup.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)
				Dim dfv As DataFormFieldValue = Nothing
				Dim sVal As String = Nothing
				Dim lVal As Guid = Nothing
				Dim val As Object = Nothing
				Dim nDateTime As Nullable(Of DateTime)
				lVal = Nothing
				' lVal is a plain Guid, so after a successful read ID always has a value. Missing
				' fields keep their previous values.
				If (dfi.TryGetValueForPropertyAssignment("ID", lVal)) Then
					Me.ID = lVal
				End If
				sVal = Nothing
				If (dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", sVal)) Then
					Me.ADDRESSBLOCK = sVal
				End If
				sVal = Nothing
				If (dfi.TryGetValueForPropertyAssignment("CITY", sVal)) Then
					Me.CITY = sVal
				End If
				sVal = Nothing
				If (dfi.TryGetValueForPropertyAssignment("STATE", sVal)) Then
					Me.STATE = sVal
				End If
				sVal = Nothing
				If (dfi.TryGetValueForPropertyAssignment("POSTCODE", sVal)) Then
					Me.POSTCODE = sVal
				End If
				sVal = Nothing
				If (dfi.TryGetValueForPropertyAssignment("FULLADDRESS", sVal)) Then
					Me.FULLADDRESS = sVal
				End If
				sVal = Nothing
				If (dfi.TryGetValueForPropertyAssignment("COUNTRY", sVal)) Then
					Me.COUNTRY = sVal
				End If
			End Sub
			''' <summary>
			''' Mirrors SetValues field by field into a new DataFormItem, using the same field
			''' names.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As New DataFormItem
				Dim val As Object = Nothing
				val = Me.ID
				dfi.SetValueIfNotNull("ID", val)
				val = Me.ADDRESSBLOCK
				dfi.SetValueIfNotNull("ADDRESSBLOCK", val)
				val = Me.CITY
				dfi.SetValueIfNotNull("CITY", val)
				val = Me.STATE
				dfi.SetValueIfNotNull("STATE", val)
				val = Me.POSTCODE
				dfi.SetValueIfNotNull("POSTCODE", val)
				val = Me.FULLADDRESS
				dfi.SetValueIfNotNull("FULLADDRESS", val)
				val = Me.COUNTRY
				dfi.SetValueIfNotNull("COUNTRY", val)
				Return dfi
			End Function
		End Class
		''' <summary>
		''' One site row of the SITES collection, pairing a row ID with SITEID. The outer SetValues
		''' and BuildDataFormItemForSave convert it in each direction.
		''' </summary>
		Public NotInheritable Class SITES_DATAITEM
			Public Property [ID]() As System.Nullable(Of Guid)
			Public Property [SITEID]() As System.Nullable(Of Guid)
			''' <summary>
			''' There is no Nothing check, so a Nothing dfi throws NullReferenceException at the
			''' first lookup.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)
				Dim dfv As DataFormFieldValue = Nothing
				Dim lVal As Guid = Nothing
				Dim val As Object = Nothing
				lVal = Nothing
				If (dfi.TryGetValueForPropertyAssignment("ID", lVal)) Then
					Me.ID = lVal
				End If
				lVal = Nothing
				If (dfi.TryGetValueForPropertyAssignment("SITEID", lVal)) Then
					Me.SITEID = lVal
				End If
			End Sub
			''' <summary>
			''' The outer BuildDataFormItemForSave calls this once per row to produce the child
			''' items stored under SITES.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As New DataFormItem
				Dim val As Object = Nothing
				val = Me.ID
				dfi.SetValueIfNotNull("ID", val)
				val = Me.SITEID
				dfi.SetValueIfNotNull("SITEID", val)
				Return dfi
			End Function
		End Class
	End Class
End Namespace
#End If
