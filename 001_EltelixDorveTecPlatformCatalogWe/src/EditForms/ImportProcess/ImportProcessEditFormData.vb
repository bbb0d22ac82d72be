' Holds the editable values of an import-process data form and converts them to and from
' DataFormItem field collections. Loaded values pass through SetValues, which two of the
' constructors and SetValuesFromDataFormItem call, and values leave through ToDataFormItem, which
' calls BuildDataFormItemForSave. COLUMNMAP rows, and the COLLECTIONFIELDCOLUMNMAP rows inside
' each of them, are nested DataFormItem collections. Each level therefore has its own SetValues
' and BuildDataFormItemForSave, which the parent level calls once per row. Reading leaves any
' field that is absent from the item unchanged, and writing passes every value, Nothing included,
' to SetValueIfNotNull.
Option Explicit On
Imports System.Linq
Imports System.Collections.Generic
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.ImportProcess
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportProcessEditFormData
	Inherits EditFormData
#Region " Fields "

		Private _NAME As String
		Private _DESCRIPTION As String
		Private _IMPORTFILECLIENT As String
		Private _IMPORTFILESERVER As String
		Private _ORIGINALFILENAME As String
		Private _BATCHTEMPLATEID As Nullable(Of Guid)
		''' <summary>
		''' COLUMNMAP is a public array field, not a property. SetValues replaces it with a new
		''' array, and BuildDataFormItemForSave reads whatever array it holds at that moment, so
		''' rows edited in place are saved too.
		''' </summary>
		Public COLUMNMAP As ImportProcessEditFormData.COLUMNMAP_DATAITEM()
		Private _DATEFORMAT As String
		Private _FUZZYDATEFORMAT As String
		Private _MONTHDAYFORMAT As String
		Private _CODETABLEUSEID As Nullable(Of Boolean)
		Private _SIMPLEDATALISTUSEID As Nullable(Of Boolean)
		Private _USEDEFAULTVALUEWHENBLANK As Nullable(Of Boolean)
		Private _BATCHOWNERID As String

#End Region


		''' <summary>
		''' Creates an empty instance with a Nothing record id, and every property starts as
		''' Nothing.
		''' </summary>
		Public Sub New()
	        MyBase.New(DirectCast(Nothing, String))
		End Sub

		Friend Sub New(
			reply As DataFormLoadReply,
			request As DataFormLoadRequest)

	        ' The record id always comes from the request, even when the reply has no
	        ' DataFormItem; in that case every property stays Nothing. The request must not be
	        ' Nothing, because it is dereferenced here.
	        MyBase.New(request.RecordID)

			If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Return

			SetValues(reply.DataFormItem)
		End Sub

		''' <summary>
		''' Builds from an already parsed item and leaves the base record id at the parameterless
		''' base default. A Nothing item gives an instance whose properties are all Nothing.
		''' </summary>
		Public Sub New(dfi As DataFormItem)
	        MyBase.New()

			If dfi Is Nothing Then Return

			 SetValues(dfi)
		End Sub

		''' <summary>
		''' Takes the item as an XML string and hands it to SetValuesFromDataFormItem; the implicit
		''' parameterless base constructor runs first.
		''' </summary>
		Public Sub New(dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub


#Region " Properties "

		Public Property NAME() As String
			Get
				Return Me._NAME
			End Get
			Set(value As String)
				Me._NAME = value
			End Set
		End Property

		Public Property DESCRIPTION() As String
			Get
				Return Me._DESCRIPTION
			End Get
			Set(value As String)
				Me._DESCRIPTION = value
			End Set
		End Property

		Public Property IMPORTFILECLIENT() As String
			Get
				Return Me._IMPORTFILECLIENT
			End Get
			Set(value As String)
				Me._IMPORTFILECLIENT = value
			End Set
		End Property

		Public Property IMPORTFILESERVER() As String
			Get
				Return Me._IMPORTFILESERVER
			End Get
			Set(value As String)
				Me._IMPORTFILESERVER = value
			End Set
		End Property

		Public Property ORIGINALFILENAME() As String
			Get
				Return Me._ORIGINALFILENAME
			End Get
			Set(value As String)
				Me._ORIGINALFILENAME = Value
			End Set
		End Property

		Public Property BATCHTEMPLATEID() As Nullable(Of Guid)
			Get
				Return Me._BATCHTEMPLATEID
			End Get
			Set(value As Nullable(Of Guid))
				Me._BATCHTEMPLATEID = value
			End Set
		End Property

		Public Property DATEFORMAT() As String
			Get
				Return Me._DATEFORMAT
			End Get
			Set(value As String)
				Me._DATEFORMAT = value
			End Set
		End Property

		Public Property FUZZYDATEFORMAT() As String
			Get
				Return Me._FUZZYDATEFORMAT
			End Get
			Set(value As String)
				Me._FUZZYDATEFORMAT = value
			End Set
		End Property

		Public Property MONTHDAYFORMAT() As String
			Get
				Return Me._MONTHDAYFORMAT
			End Get
			Set(value As String)
				Me._MONTHDAYFORMAT = value
			End Set
		End Property

		Public Property CODETABLEUSEID() As Nullable(Of Boolean)
			Get
				Return Me._CODETABLEUSEID
			End Get
			Set(value As Nullable(Of Boolean))
				Me._CODETABLEUSEID = value
			End Set
		End Property

		Public Property SIMPLEDATALISTUSEID() As Nullable(Of Boolean)
			Get
				Return Me._SIMPLEDATALISTUSEID
			End Get
			Set(value As Nullable(Of Boolean))
				Me._SIMPLEDATALISTUSEID = value
			End Set
		End Property

		Public Property USEDEFAULTVALUEWHENBLANK() As Nullable(Of Boolean)
			Get
				Return Me._USEDEFAULTVALUEWHENBLANK
			End Get
			Set(value As Nullable(Of Boolean))
				Me._USEDEFAULTVALUEWHENBLANK = value
			End Set
		End Property

		Public Property BATCHOWNERID() As String
			Get
				Return Me._BATCHOWNERID
			End Get
			Set(value As String)
				Me._BATCHOWNERID = value
			End Set
		End Property

		''' <summary>
		''' Returns the Shared ImportProcessEditForm.SpecId, so every instance reports the same spec
		''' id whatever its record.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return ImportProcessEditForm.SpecId
			End Get
		End Property

		
#End Region


		''' <summary>
		''' Builds a fresh item from the current property values on each call, so property changes
		''' made afterwards need another call.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
		    Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Copies fields from dfi into properties by field name. A missing name leaves its property
		''' untouched, so calling this on a filled instance overlays values rather than clearing
		''' them. dfi must not be Nothing, because its members are called without a check.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)

			Dim blnValue As Boolean
			
			
			Dim value As Object = Nothing
			Dim fieldValue As DataFormFieldValue = Nothing

			Dim stringValue As String = Nothing
			
			stringValue = Nothing
            stringValue = Nothing
            ' TryGetValueForPropertyAssignment fills stringValue by reference; when it returns
            ' False, NAME keeps its prior value.
            If (dfi.TryGetValueForPropertyAssignment("NAME", stringValue)) Then
                    NAME = stringValue
            End If
			stringValue = Nothing
            stringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue)) Then
                    DESCRIPTION = stringValue
            End If
			value = Nothing
			fieldValue = Nothing
            ' Uses raw TryGetValue instead. A Nothing or DBNull value skips the assignment, and
            ' any other value goes through CType to String, so a boxed number such as 5 becomes
            ' "5".
            If (dfi.TryGetValue("IMPORTFILECLIENT", fieldValue)) Then
                If (Fieldvalue IsNot Nothing) Then
                    value = Fieldvalue.Value
                    If (value Is Nothing OrElse value Is DBNull.Value) Then
                    Else
                        If (TypeOf value Is String) Then
                            Me.IMPORTFILECLIENT = CType(value, String)
                        Else
                            Me.IMPORTFILECLIENT = CType(value, String)
                        End If
                    End If
                End if
            End If
			value = Nothing
			fieldValue = Nothing
            If (dfi.TryGetValue("IMPORTFILESERVER", fieldValue)) Then
                If (Fieldvalue IsNot Nothing) Then
                    value = Fieldvalue.Value
                    If (value Is Nothing OrElse value Is DBNull.Value) Then
                    Else
                        If (TypeOf value Is String) Then
                            Me.IMPORTFILESERVER = CType(value, String)
                        Else
                            Me.IMPORTFILESERVER = CType(value, String)
                        End If
                    End If
                End if
            End If
			stringValue = Nothing
            stringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ORIGINALFILENAME", stringValue)) Then
                    ORIGINALFILENAME = stringValue
            End If
            ' guidValue is a plain Guid, so a successful read always gives BATCHTEMPLATEID a
            ' value; this path never sets it back to Nothing.
            Dim guidValue As Guid = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATEID", guidValue)) Then
                    Me.BATCHTEMPLATEID = guidValue
            End If
			value = Nothing
			fieldValue = Nothing
            ' COLUMNMAP arrives as a field whose Items are child DataFormItems. Each child becomes
            ' a new COLUMNMAP_DATAITEM filled by its own SetValues, in order; for example, three
            ' children give a three-element array that replaces COLUMNMAP entirely. Empty Items
            ' gives an empty array, not Nothing.
            If (dfi.TryGetValue("COLUMNMAP", fieldValue)) Then
                If (Fieldvalue IsNot Nothing) Then
                    value = Fieldvalue.Value
                    If (value Is Nothing OrElse value Is DBNull.Value) Then
                    Else
                        ' value is typed Object, so .Items is late-bound; this compiles because
                        ' Option Strict is not on in this file, and a value without an Items
                        ' member fails at run time.
                        value = value.Items
                        If (value IsNot Nothing) Then
                            Dim dataFormSectionItem As System.Collections.Generic.List(Of ImportProcessEditFormData.COLUMNMAP_DATAITEM) = New System.Collections.Generic.List(Of ImportProcessEditFormData.COLUMNMAP_DATAITEM)
                            ' Each element must convert to DataFormItem, or the loop's conversion
                            ' throws an InvalidCastException.
                            For Each dataFormItemInternal As DataFormItem in CType(value, System.Collections.IEnumerable)
                                Dim sectionItem As ImportProcessEditFormData.COLUMNMAP_DATAITEM = New ImportProcessEditFormData.COLUMNMAP_DATAITEM
                                sectionItem.SetValues(dataFormItemInternal)
                                 dataFormSectionItem.Add(sectionItem)
                            Next 
                             value = dataFormSectionItem.ToArray
                             Me.COLUMNMAP = DirectCast(value, ImportProcessEditFormData.COLUMNMAP_DATAITEM())
                        End If
                    End If
                End if
            End If
			stringValue = Nothing
            stringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("DATEFORMAT", stringValue)) Then
                    DATEFORMAT = stringValue
            End If
			stringValue = Nothing
            stringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("FUZZYDATEFORMAT", stringValue)) Then
                    FUZZYDATEFORMAT = stringValue
            End If
			stringValue = Nothing
            stringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("MONTHDAYFORMAT", stringValue)) Then
                    MONTHDAYFORMAT = stringValue
            End If
			' blnValue is reset before each Boolean read. After a successful read the Nullable
			' property holds True or False and is no longer Nothing.
			blnValue = False
            If (dfi.TryGetValueForPropertyAssignment("CODETABLEUSEID", blnValue)) Then
                    Me.CODETABLEUSEID = blnValue
            End If
			blnValue = False
            If (dfi.TryGetValueForPropertyAssignment("SIMPLEDATALISTUSEID", blnValue)) Then
                    Me.SIMPLEDATALISTUSEID = blnValue
            End If
			blnValue = False
            If (dfi.TryGetValueForPropertyAssignment("USEDEFAULTVALUEWHENBLANK", blnValue)) Then
                    Me.USEDEFAULTVALUEWHENBLANK = blnValue
            End If
			value = Nothing
			fieldValue = Nothing
            ' BATCHOWNERID follows the IMPORTFILECLIENT path: Nothing or DBNull leaves it
            ' unchanged, and other values are converted with CType to String.
            If (dfi.TryGetValue("BATCHOWNERID", fieldValue)) Then
                If (Fieldvalue IsNot Nothing) Then
                    value = Fieldvalue.Value
                    If (value Is Nothing OrElse value Is DBNull.Value) Then
                    Else
                        If (TypeOf value Is String) Then
                            Me.BATCHOWNERID = CType(value, String)
                        Else
                            Me.BATCHOWNERID = CType(value, String)
                        End If
                    End If
                End if
            End If
		End Sub

		''' <summary>
		''' Writes each property under the same field name SetValues reads, so a saved item loads
		''' back into the same properties. Nullable properties are boxed into value first, and an
		''' empty Nullable boxes to Nothing.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem

			Dim item As New DataFormItem
			Dim value As Object = Nothing
			
			value = Me.NAME
            item.SetValueIfNotNull("NAME", value)
			value = Me.DESCRIPTION
            item.SetValueIfNotNull("DESCRIPTION", value)
			value = Me.IMPORTFILECLIENT
            item.SetValueIfNotNull("IMPORTFILECLIENT", value)
			value = Me.IMPORTFILESERVER
            item.SetValueIfNotNull("IMPORTFILESERVER", value)
			value = Me.ORIGINALFILENAME
            item.SetValueIfNotNull("ORIGINALFILENAME", value)
            value = Me.BATCHTEMPLATEID
            item.SetValueIfNotNull("BATCHTEMPLATEID", value)
			value = Me.COLUMNMAP
            ' Each COLUMNMAP row converts itself through its own BuildDataFormItemForSave, giving
            ' an array of DataFormItem in row order. An empty COLUMNMAP gives an empty array,
            ' which is still passed on, and a Nothing COLUMNMAP passes Nothing.
            If (value IsNot Nothing AndAlso value IsNot DBNULL.Value) Then
                Dim list As New System.Collections.Generic.List(Of DataFormItem)
                Dim sectionItem As DataFormItem
                For Each dataFormInstance As ImportProcessEditFormData.COLUMNMAP_DATAITEM In CType(value, System.Collections.IEnumerable)
                     sectionItem = dataFormInstance.BuildDataFormItemForSave()
                     list.Add(sectionItem)
                Next 
		        value = List.ToArray
            End If
            item.SetValueIfNotNull("COLUMNMAP", value)
			value = Me.DATEFORMAT
            item.SetValueIfNotNull("DATEFORMAT", value)
			value = Me.FUZZYDATEFORMAT
            item.SetValueIfNotNull("FUZZYDATEFORMAT", value)
			value = Me.MONTHDAYFORMAT
            item.SetValueIfNotNull("MONTHDAYFORMAT", value)
			value = Me.CODETABLEUSEID
            item.SetValueIfNotNull("CODETABLEUSEID", value)
			value = Me.SIMPLEDATALISTUSEID
            item.SetValueIfNotNull("SIMPLEDATALISTUSEID", value)
			value = Me.USEDEFAULTVALUEWHENBLANK
            item.SetValueIfNotNull("USEDEFAULTVALUEWHENBLANK", value)
			value = Me.BATCHOWNERID
            item.SetValueIfNotNull("BATCHOWNERID", value)
			Return item

		End Function

		''' <summary>
		''' Delegates straight to SetValues, so the same overlay behaviour and the same non-Nothing
		''' precondition apply.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem (dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' A single mapping row: an import-file column paired with a batch-template column, plus
		''' its own COLLECTIONFIELDCOLUMNMAP rows. Only the outer SetValues and
		''' BuildDataFormItemForSave create and convert these rows; the row keeps no link back to
		''' the outer instance.
		''' </summary>
		Public NotInheritable Class COLUMNMAP_DATAITEM

			Public COLLECTIONFIELDCOLUMNMAP As ImportProcessEditFormData.COLUMNMAP_DATAITEM.COLLECTIONFIELDCOLUMNMAP_DATAITEM()
			
#Region " Properties "

			Public Property IMPORTFILECOLUMN() As String
			Public Property BATCHTEMPLATECOLUMN() As String
#End Region

			''' <summary>
			''' Absent fields keep their prior values, as in the outer reader, so on a row newly
			''' created by the outer loop they stay Nothing.
			''' </summary>
			Friend Sub SetValues(dfi As DataFormItem)

				Dim value As Object = Nothing
				Dim fieldValue As DataFormFieldValue = Nothing


				Dim stringValue As String = Nothing
                stringValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("IMPORTFILECOLUMN", stringValue)) Then
                        IMPORTFILECOLUMN = stringValue
                End If
		        stringValue = Nothing
                stringValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATECOLUMN", stringValue)) Then
                        BATCHTEMPLATECOLUMN = stringValue
                End If
				value = Nothing
				fieldValue = Nothing
                ' Nested rows follow the COLUMNMAP pattern one level down: late-bound Items, one
                ' new row per child in order, and the whole array replaced.
                If (dfi.TryGetValue("COLLECTIONFIELDCOLUMNMAP", fieldValue)) Then
                    If (Fieldvalue IsNot Nothing) Then
                        value = Fieldvalue.Value
                        If (value Is Nothing OrElse value Is DBNull.Value) Then
                        Else
                            value = value.Items
                            If (value IsNot Nothing) Then
                                Dim dataFormSectionItem As System.Collections.Generic.List(Of COLLECTIONFIELDCOLUMNMAP_DATAITEM) = New System.Collections.Generic.List(Of COLLECTIONFIELDCOLUMNMAP_DATAITEM)
                                For Each dataFormItemInternal As DataFormItem in CType(value, System.Collections.IEnumerable)
                                    Dim sectionItem As COLLECTIONFIELDCOLUMNMAP_DATAITEM = New COLLECTIONFIELDCOLUMNMAP_DATAITEM
                                    sectionItem.SetValues(dataFormItemInternal)
                                    dataFormSectionItem.Add(sectionItem)
                                Next
                                value = dataFormSectionItem.ToArray
                                Me.COLLECTIONFIELDCOLUMNMAP = DirectCast(value, COLLECTIONFIELDCOLUMNMAP_DATAITEM())
                            End If
                        End If
                    End if
                End If
			End Sub

			''' <summary>
			''' The outer writer calls this once per row. A Nothing COLLECTIONFIELDCOLUMNMAP passes
			''' Nothing, and an empty one passes an empty array.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem

				Dim item As New DataFormItem
				Dim value As Object = Nothing
				
				value = Me.IMPORTFILECOLUMN
	            item.SetValueIfNotNull("IMPORTFILECOLUMN", value)
				value = Me.BATCHTEMPLATECOLUMN
	            item.SetValueIfNotNull("BATCHTEMPLATECOLUMN", value)
				value = Me.COLLECTIONFIELDCOLUMNMAP
                If (value IsNot Nothing AndAlso value IsNot DBNULL.Value) Then
                    Dim list As New System.Collections.Generic.List(Of DataFormItem)
                    Dim sectionItem AS DataFormItem
                    For Each dataFormInstance As ImportProcessEditFormData.COLUMNMAP_DATAITEM.COLLECTIONFIELDCOLUMNMAP_DATAITEM In CType(value, System.Collections.IEnumerable)
                        sectionItem = dataFormInstance.BuildDataFormItemForSave()
                        list.Add(sectionItem)
                    Next 
		            value = List.ToArray
                End If
                item.SetValueIfNotNull("COLLECTIONFIELDCOLUMNMAP", value)
				Return item
			End Function
#Region " COLLECTIONFIELDCOLUMNMAP nested type "
'Name: COLLECTIONFIELDCOLUMNMAP
			Public NotInheritable Class COLLECTIONFIELDCOLUMNMAP_DATAITEM

				
#Region " Properties "

				
				''' <summary>
				''' The innermost row holds the same column pair as its parent row plus an INDEX,
				''' with no further nesting.
				''' </summary>
				Public Property IMPORTFILECOLUMN() As String
				Public Property BATCHTEMPLATECOLUMN() As String
				Public Property INDEX() As Nullable(Of Int32)
#End Region

				Friend Sub SetValues(dfi As DataFormItem)

					Dim value As Object = Nothing
					Dim fieldValue As DataFormFieldValue = Nothing


					Dim stringValue As String = Nothing
                    stringValue = Nothing
                    If (dfi.TryGetValueForPropertyAssignment("IMPORTFILECOLUMN", stringValue)) Then
                        IMPORTFILECOLUMN = stringValue
                    End If
		            stringValue = Nothing
                    stringValue = Nothing
                    If (dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATECOLUMN", stringValue)) Then
                        BATCHTEMPLATECOLUMN = stringValue
                    End If
					value = Nothing
					fieldValue = Nothing
                    ' INDEX accepts two shapes. A String goes through
                    ' DataListUtility.DataListStringValueToInt, and any other value is cast with
                    ' CType to Nullable(Of Int32), so a boxed Integer 3 becomes 3. Nothing or
                    ' DBNull leaves INDEX unchanged.
                    If (dfi.TryGetValue("INDEX", fieldValue)) Then
                        If (Fieldvalue IsNot Nothing) Then
                            value = Fieldvalue.Value
                            If (value Is Nothing OrElse value Is DBNull.Value) Then
                            Else
                                If (TypeOf value Is String) Then
                                    Me.INDEX = DataListUtility.DataListStringValueToInt(CType(value, String))
                                Else
                                    Me.INDEX = CType(value, Nullable(Of Int32))
                                End If
                            End If
                        End if
                    End If
				End Sub

				''' <summary>
				''' The innermost writer. INDEX is boxed into value, so an unset INDEX is passed as
				''' Nothing.
				''' </summary>
				Friend Function BuildDataFormItemForSave() As DataFormItem

					Dim item As New DataFormItem
					Dim value As Object = Nothing
					
					value = Me.IMPORTFILECOLUMN
	                item.SetValueIfNotNull("IMPORTFILECOLUMN", value)
					value = Me.BATCHTEMPLATECOLUMN
	                item.SetValueIfNotNull("BATCHTEMPLATECOLUMN", value)
					value = Me.INDEX
	                item.SetValueIfNotNull("INDEX", value)
					Return item

				End Function

			End Class

#End Region

		End Class

	End Class

End Namespace
