Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ApplicationUser
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class DefaultHomePageSettingsEdit

    ''' <summary>
    ''' Read by CreateLoadRequest and by DefaultHomePageSettingsEditData.DataFormInstanceID, so
    ''' loading and saving refer to the same form spec.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    Private Sub New()
        ' This is not instantiated, rather the members are accessed in a static way.
    End Sub

    ''' <summary>
    ''' Provides static access to the data form spec ID.
    ''' </summary>
    ''' <value>The ID of this data form instance.</value>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Provides a load request for this data form.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, DefaultHomePageSettingsEdit._specId)
    End Function

    ''' <summary>
    ''' Provides a shortcut to the LoadData method for this data form.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As DefaultHomePageSettingsEditData

        ' The request carries this form's spec ID first; the record ID is added before handing
        ' off, so both LoadData overloads share one path.
        Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        request.RecordID = recordID

        Return LoadData(provider, request)

    End Function

    ''' <summary>
    ''' Provides a strongly-typed interface to loading data.
    ''' </summary>
    Public Shared Function LoadData( _
       ByVal provider As DorveTecWebServiceProvider, _
       ByVal request As ServiceProxy.DataFormLoadRequest) As DefaultHomePageSettingsEditData

        ' Both LoadData overloads end in this call, so any change to how a reply becomes typed
        ' data belongs here only.
        Return DataFormServices.GetFormData(Of DefaultHomePageSettingsEditData)(provider, request)

    End Function

End Class

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class DefaultHomePageSettingsEditData
    Inherits EditFormData

#Region " Fields "

    ' Fields

#End Region

#Region " Constructors "

	''' <summary>
	'''     Creates a new instance of this class.
	''' </summary>
	Public Sub New()
		MyBase.New(Nothing)
	End Sub

    ''' <summary>
    ''' Creates a new instance of this class.
    ''' </summary>
    Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)

        ' request must not be Nothing. Its RecordID is read before the reply is checked, so even
        ' an empty reply keeps the record ID it was loaded for.
        MyBase.New(request.RecordID)

        ' A missing reply or item leaves the declared defaults in place: RESETTODEFAULT False,
        ' DISPLAYFAVORITES True and TASKLIST Nothing.
        If (reply Is Nothing OrElse reply.DataFormItem Is Nothing) Then
            Return
        End If

        ' Instantiate instance
        SetValues(reply.DataFormItem)

    End Sub

    ''' <summary>
    ''' Creates a new instance of this class.
    ''' </summary>
    ''' <param name="dfi">The data form item with which to instantiate the object.</param>
    Public Sub New(ByVal dfi As DataFormItem)
        ' A Nothing item is accepted and leaves every property at its declared default.
        If dfi IsNot Nothing Then
            SetValues(dfi)
        End If
    End Sub

    ''' <summary>
    ''' Creates a new instance of this class.
    ''' </summary>
    ''' <param name="dataFormItemXml">The data form item with which to instantiate the object.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        ' Only the DataFormItem overload of SetValuesFromDataFormItem is defined in this class;
        ' the string overload comes from the base class.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#Region " Form Properties "

	''' <summary>
	''' These defaults hold only until a loaded item supplies the field; a present field overwrites
	''' them.
	''' </summary>
	Public Property RESETTODEFAULT As Nullable(Of Boolean) = False

	Public Property DISPLAYFAVORITES As Nullable(Of Boolean) = True

	''' <summary>
	''' This is a public field, not a property. It stays Nothing when the item has no TASKLIST entry
	''' or its value is Nothing or DBNull.
	''' </summary>
	Public TASKLIST as TASKLIST_DATAITEM()

#End Region

#Region " Standard Boilerplate Form Members "

    ''' <summary>
    '''     Provides the determined spec id for this data form instance.
    ''' </summary>
    ''' <value>Spec id for this data form instance.</value>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return DefaultHomePageSettingsEdit.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Provides a method to automatically return a data form item from
    ''' the values set within the object.
    ''' </summary>
    ''' <returns>The data form item for the current values set in the object.</returns>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Performs the actual assignment of the supplied data form item to the
    ''' properties in the current form data qualifying.
    ''' </summary>
    ''' <param name="dfi">The data form item from which to set the property values of the object.</param>
    Friend Sub SetValues(ByVal dfi As DataFormItem)

        Dim value As Object = Nothing
        Dim dataFormFieldValue As DataFormFieldValue = Nothing

		' Ensure the value from the data form is set to our property
		Dim _RESETTODEFAULT As Boolean = False
		' The property is assigned only when the lookup succeeds, so an absent field keeps the
		' current value instead of falling back to False.
		If (dfi.TryGetValueForPropertyAssignment("RESETTODEFAULT", _RESETTODEFAULT)) Then
			RESETTODEFAULT = _RESETTODEFAULT
		End If

		' Ensure the value from the data form is set to our property
		Dim _DISPLAYFAVORITES As Boolean = False
		If (dfi.TryGetValueForPropertyAssignment("DISPLAYFAVORITES", _DISPLAYFAVORITES)) Then
			DISPLAYFAVORITES = _DISPLAYFAVORITES
		End If

		' We set the value to nothing.
        value = Nothing
        dataFormFieldValue = Nothing
        ' Each level is checked in turn: the entry exists, it is not Nothing, its value is neither
        ' Nothing nor DBNull, and Items is not Nothing. Any failure leaves TASKLIST unchanged.
        If (dfi.TryGetValue("TASKLIST", dataFormFieldValue)) Then
            If (dataFormFieldValue IsNot Nothing) Then
                value = dataFormFieldValue.Value
                If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then
                     ' value is typed Object, so Items is resolved at run time through late
                     ' binding.
                     value = value.Items
                          If Not value Is Nothing Then
                              Dim newList As New List(Of TASKLIST_DATAITEM)
                              ' Each child item becomes a new TASKLIST_DATAITEM in the same order.
                              ' An empty Items gives an empty array, not Nothing.
                              For Each oldDataFormItem As DataFormItem In value
                                  Dim newChildItem As New TASKLIST_DATAITEM
                                  newChildItem.SetValues(oldDataFormItem)
                                  newList.Add(newChildItem)
                              Next
                              value = newList.ToArray()  
                              TASKLIST = value
                         End If
              End If
            End If
        End If

    End Sub

    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim dataFormItem As New DataFormItem
        Dim value As Object = Nothing

        ' Add the field values here
		value = RESETTODEFAULT
		' Fields are written under the same names SetValues reads, so a saved item can be read
		' back into this class.
		dataFormItem.SetValueIfNotNull("RESETTODEFAULT", value)
		value = DISPLAYFAVORITES
		dataFormItem.SetValueIfNotNull("DISPLAYFAVORITES", value)
		value = TASKLIST
                   ' The array is converted to child items in order. When TASKLIST is Nothing,
                   ' value stays Nothing for the call below.
                   If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                       Dim newDfi as DataFormItem 
                        Dim newList As New List(Of DataFormItem)
                        ' Every element must be non-Nothing. A Nothing entry throws when its
                        ' BuildDataFormItemForSave is called.
                        For Each childItem As TASKLIST_DATAITEM In value 
                            newDfi = childItem.BuildDataFormItemForSave()
                            newList.Add(newDfi)
                        Next
                        value = newList.ToArray()  
                    End If
       dataFormItem.SetValueIfNotNull("TASKLIST", value) 

		Return dataFormItem

    End Function

    ''' <summary>
    ''' dataFormItem must not be Nothing, because SetValues reads it without a check.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

#End Region

#Region " Data Items "
	Partial Public NotInheritable Class TASKLIST_DATAITEM
	
		''' <summary>
		''' One task-list row, read and written under the single field name TASKID.
		''' </summary>
		Public Property TASKID As Nullable(Of Guid)

        Friend Sub SetValues(ByVal dfi As DataFormItem)

            Dim value As Object = Nothing
            Dim dataFormFieldValue As DataFormFieldValue = Nothing

            ' Ensure the value from the data form is set to our property
            Dim _TASKID As Guid = Guid.Empty
            ' TASKID is set only when the lookup succeeds; otherwise it keeps its current value,
            ' which is Nothing for a new row.
            If (dfi.TryGetValueForPropertyAssignment("TASKID", _TASKID)) Then
                TASKID = _TASKID
            End If

        End Sub

        Friend Function BuildDataFormItemForSave() As DataFormItem

            Dim dataFormItem As New DataFormItem
            Dim value As Object = Nothing

            ' Add the field values here
            value = TASKID
            dataFormItem.SetValueIfNotNull("TASKID", value)

            Return dataFormItem
        End Function

	End Class
#End Region

End Class
End Namespace
