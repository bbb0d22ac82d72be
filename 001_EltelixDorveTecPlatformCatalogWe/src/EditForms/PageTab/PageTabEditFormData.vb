Namespace EditForms.PageTab
'''<summary>
''' Provides a class model for the 'PageTab/EditForm' DataFormEditForm.
'''<para>
'''Spec ID: PageTab/EditForm
'''</para>
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageTabEditFormData
	Inherits Eltelix.DorveTec.WebAPI.EditFormData
	
	''' <summary>
	''' Nullable so that a value the load never returned stays Nothing. This keeps it distinct from
	''' an ID the form really sent back.
	''' </summary>
	Private _PAGECONTEXTRECORDTYPEID As System.Guid?	
    ''' <summary>
    '''	Required:False
    '''	Max Length:0
    ''' </summary>
    ''' <remarks></remarks>
    Public Property PAGECONTEXTRECORDTYPEID() As System.Guid?
        Get
            Return _PAGECONTEXTRECORDTYPEID
        End Get
        Set
			_PAGECONTEXTRECORDTYPEID = value
        End Set
    End Property

	Private _PAGEEXPRESSIONDATAFORMID As System.Guid?	
    ''' <summary>
    '''	Required:False
    '''	Max Length:0
    ''' </summary>
    ''' <remarks></remarks>
    Public Property PAGEEXPRESSIONDATAFORMID() As System.Guid?
        Get
            Return _PAGEEXPRESSIONDATAFORMID
        End Get
        Set
			_PAGEEXPRESSIONDATAFORMID = value
        End Set
    End Property

	''' <summary>
	''' Public array field rather than a property. It stays Nothing until SetValues finds the list,
	''' and an empty list gives a zero-length array.
	''' </summary>
	Public PAGEEXPRESSIONDATAFORMS() As PAGEEXPRESSIONDATAFORMS_DATAITEM
	
	Private _PAGERESOURCEFILE As String	
    ''' <summary>
    '''	Required:False
    '''	Max Length:0
    ''' </summary>
    ''' <remarks></remarks>
    Public Property PAGERESOURCEFILE() As String
        Get
            Return _PAGERESOURCEFILE
        End Get
        Set
			_PAGERESOURCEFILE = value
        End Set
    End Property

	Private _PAGETABXML As String	
    ''' <summary>
    '''	Required:False
    '''	Max Length:0
    ''' </summary>
    ''' <remarks></remarks>
    Public Property PAGETABXML() As String
        Get
            Return _PAGETABXML
        End Get
        Set
			_PAGETABXML = value
        End Set
    End Property

	Public TRANSLATIONS() As TRANSLATIONS_DATAITEM
	
	''' <summary>
    ''' Initializes a new instance of the <see cref="PageTabEditFormData" /> class.
    ''' </summary>
	Public Sub New()
		' Passes Nothing as the record ID, so an instance built this way is tied to no record.
		MyBase.New(Nothing)
	End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="PageTabEditFormData" /> class.
    ''' </summary>
    ''' <param name="reply">Load reply used to set values.</param>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
        ' The record ID is taken from the request, so request must not be Nothing. A Nothing reply
        ' or reply item only leaves every property at its default.
        MyBase.New(request.RecordID)

        If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub

	''' <summary>
    ''' Initializes a new instance of the <see cref="PageTabEditFormData" /> class.
    ''' </summary>
    ''' <param name="dfi">DataFormItem used to set values.</param>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' A Nothing item leaves every property Nothing instead of throwing.
        If ((Not (dfi) Is Nothing)) Then
            Me.SetValues(dfi)
        End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="PageTabEditFormData" /> class.
    ''' </summary>
    ''' <param name="dataFormItemXml">DataFormItem xml used to set values.</param>
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

    ''' <summary>
    ''' Gets the ID of the data form these values belong to.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            ' The form ID always comes from PageTabEditForm.SpecId, never from the loaded item.
            Return PageTabEditForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Converts current object to a DataFormItem instance.
    ''' </summary>
    ''' <returns>DataFormItem</returns>
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' Saving sends only what BuildDataFormItemForSave writes, which is the tab XML alone.
        Return Me.BuildDataFormItemForSave
    End Function

    ''' <summary>
    ''' Sets the values from the specified DataFormItem.
    ''' </summary>
    ''' <param name="dfi">DataFormItem used to set values in this class.</param>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' Each field is assigned only when its lookup succeeds. Fields missing from dfi keep their
        ' current values, so repeated calls merge. dfi must not be Nothing.
        Dim value As Object = Nothing
		Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

		Dim tempStringValue As String = Nothing
		Dim tempGuidValue As Guid = Guid.Empty
		Dim tempDateTimeValue As Date? = Nothing

		If dfi.TryGetValueForPropertyAssignment("PAGECONTEXTRECORDTYPEID", tempGuidValue) Then
			Me.PAGECONTEXTRECORDTYPEID = tempGuidValue
		End If

		' Reset so this lookup starts from the same default as the first one.
		tempGuidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PAGEEXPRESSIONDATAFORMID", tempGuidValue) Then
			Me.PAGEEXPRESSIONDATAFORMID = tempGuidValue
		End If

        'handle child list values
        value = Nothing
        fieldValue = Nothing
        ' A missing field, a Nothing value or DBNull all leave PAGEEXPRESSIONDATAFORMS unchanged.
        If dfi.TryGetValue("PAGEEXPRESSIONDATAFORMS", fieldValue) Then
            If (Not (fieldValue) Is Nothing) Then
                value = fieldValue.Value
                ' Items is read late-bound on Object. This needs Option Strict off and a value
                ' that exposes Items; anything else fails at run time.
                If ((Not (value) Is Nothing) AndAlso (Not (value) Is DBNull.Value)) Then
                    'the child item is a 'DataFormItemList' - get the list items and add converted values to a collection
                    value = value.Items
                    If ((Not (value) Is Nothing)) Then
                        Dim col As New System.Collections.Generic.List(Of PAGEEXPRESSIONDATAFORMS_DATAITEM)
                        ' Items keep the order of the returned list, and each one becomes a new
                        ' item object.
                        For Each tempDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                            Dim li As New PAGEEXPRESSIONDATAFORMS_DATAITEM
                            li.SetValues(tempDfi)
                            col.Add(li)
                        Next

                        ' For example, 2 returned rows give a 2-element array, and an empty list
                        ' gives a zero-length array.
                        value = col.ToArray
                        Me.PAGEEXPRESSIONDATAFORMS = CType(value, PAGEEXPRESSIONDATAFORMS_DATAITEM())
                    End If
                End If
            End If
        End If

		tempStringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("PAGERESOURCEFILE", tempStringValue) Then
			Me.PAGERESOURCEFILE = tempStringValue
		End If

		tempStringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("PAGETABXML", tempStringValue) Then
			Me.PAGETABXML = tempStringValue
		End If

        'handle child list values
        value = Nothing
        fieldValue = Nothing
        ' Same rules as the expression list above: missing or DBNull leaves TRANSLATIONS
        ' unchanged.
        If dfi.TryGetValue("TRANSLATIONS", fieldValue) Then
            If (Not (fieldValue) Is Nothing) Then
                value = fieldValue.Value
                If ((Not (value) Is Nothing) AndAlso (Not (value) Is DBNull.Value)) Then
                    'the child item is a 'DataFormItemList' - get the list items and add converted values to a collection
                    value = value.Items
                    If ((Not (value) Is Nothing)) Then
                        Dim col As New System.Collections.Generic.List(Of TRANSLATIONS_DATAITEM)
                        For Each tempDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                            Dim li As New TRANSLATIONS_DATAITEM
                            li.SetValues(tempDfi)
                            col.Add(li)
                        Next

                        value = col.ToArray
                        Me.TRANSLATIONS = CType(value, TRANSLATIONS_DATAITEM())
                    End If
                End If
            End If
        End If

	End Sub

    ''' <summary>
    ''' Builds a DataFormItem instance of the current object for the save method.
    ''' </summary>
    ''' <returns>DataFormItem</returns>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' Only PAGETABXML is written. The context record type, expression form, resource file and
        ' both lists are loaded but never sent back.
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim propertyValue As Object = Nothing


		propertyValue = Me.PAGETABXML
		dfi.SetValueIfNotNull("PAGETABXML", propertyValue)

        Return dfi
    End Function

	''' <summary>
    ''' Sets the values from the specified DataFormItem.
    ''' </summary>
    ''' <param name="dataFormItem">DataFormItem used to set values in this class.</param>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' Sends the base class entry point through the same field-by-field merge that the
        ' constructors use.
        Me.SetValues(dataFormItem)
    End Sub

	''' <summary>
    ''' Provides a class model for the 'PAGEEXPRESSIONDATAFORMS' DataFormItemList.
    ''' </summary>
    Public NotInheritable Class PAGEEXPRESSIONDATAFORMS_DATAITEM


		''' <summary>
		''' Only ever read. The item built for save carries no fields.
		''' </summary>
		Private _DATAFORMINSTANCEID As System.Guid?		
	    ''' <summary>
	    '''	Required:False
	    '''	Max Length:0
	    ''' </summary>
	    ''' <remarks></remarks>
	    Public Property DATAFORMINSTANCEID() As System.Guid?
	        Get
	            Return _DATAFORMINSTANCEID
	        End Get
	        Set
				_DATAFORMINSTANCEID = value
	        End Set
	    End Property


        ''' <summary>
        ''' Sets the values from the DataFormItem.
        ''' </summary>
        ''' <param name="dfi">DataFormItem used to set values in this class.</param>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim value As Object = Nothing
		    Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

		    Dim tempStringValue As String = Nothing
		    Dim tempGuidValue As Guid = Guid.Empty
		    Dim tempDateTimeValue As Date? = Nothing

		    If dfi.TryGetValueForPropertyAssignment("DATAFORMINSTANCEID", tempGuidValue) Then
			    Me.DATAFORMINSTANCEID = tempGuidValue
            End If

        End Sub

        ''' <summary>
        ''' Builds DataFormItem for save method.
        ''' </summary>
        ''' <returns>DataFormItem</returns>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim listItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim propertyValue As Object = Nothing

            ' Returns an empty item, because DATAFORMINSTANCEID is not written back.
            Return listItem
        End Function

	End Class

	''' <summary>
    ''' Provides a class model for the 'TRANSLATIONS' DataFormItemList.
    ''' </summary>
    Public NotInheritable Class TRANSLATIONS_DATAITEM


		''' <summary>
		''' Both strings stay Nothing when the field is absent from the list item.
		''' </summary>
		Private _KEYVALUE As String		
	    ''' <summary>
	    '''	Required:False
	    '''	Max Length:0
	    ''' </summary>
	    ''' <remarks></remarks>
	    Public Property KEYVALUE() As String
	        Get
	            Return _KEYVALUE
	        End Get
	        Set
				_KEYVALUE = value
	        End Set
	    End Property


		Private _DESCRIPTION As String		
	    ''' <summary>
	    '''	Required:False
	    '''	Max Length:0
	    ''' </summary>
	    ''' <remarks></remarks>
	    Public Property DESCRIPTION() As String
	        Get
	            Return _DESCRIPTION
	        End Get
	        Set
				_DESCRIPTION = value
	        End Set
	    End Property


        ''' <summary>
        ''' Sets the values from the DataFormItem.
        ''' </summary>
        ''' <param name="dfi">DataFormItem used to set values in this class.</param>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim value As Object = Nothing
		    Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

		    Dim tempStringValue As String = Nothing
		    Dim tempGuidValue As Guid = Guid.Empty
		    Dim tempDateTimeValue As Date? = Nothing

		    tempStringValue = Nothing
		    If dfi.TryGetValueForPropertyAssignment("KEYVALUE", tempStringValue) Then
			    Me.KEYVALUE = tempStringValue
            End If

		    tempStringValue = Nothing
		    If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempStringValue) Then
			    Me.DESCRIPTION = tempStringValue
            End If

        End Sub

        ''' <summary>
        ''' Builds DataFormItem for save method.
        ''' </summary>
        ''' <returns>DataFormItem</returns>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' The parent form's BuildDataFormItemForSave does not call this, so translations are
            ' not part of the parent's saved item.
            Dim listItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim propertyValue As Object = Nothing


		    propertyValue = Me.KEYVALUE
		    listItem.SetValueIfNotNull("KEYVALUE", propertyValue)

		    propertyValue = Me.DESCRIPTION
		    listItem.SetValueIfNotNull("DESCRIPTION", propertyValue)

            Return listItem
        End Function

	End Class

End Class
End Namespace
