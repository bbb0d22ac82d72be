Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.InteractionCategory

''' <summary>
''' Shared entry points for the form that edits the order of subcategories in an interaction
''' category. The private constructor prevents instances.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionSubcategoryOrderEditForm

	Private Shared ReadOnly _specId As Guid

	Private Sub New()
	End Sub

    ''' <summary>Form ID that identifies the Data Form Instance these classes are based upon.</summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return InteractionSubcategoryOrderEditForm._specId
        End Get
    End Property

	''' <summary>
	''' Instantiates DataFormLoadRequest instance for a DataFormItem with InteractionSubcategoryOrderEditFormData.
	''' </summary>
	''' <param name="provider"></param>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        ' The request carries only the form ID. RecordID must be set before loading.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

	''' <summary>
	''' Load data from the server used for subsequent display and modification in the InteractionSubcategoryOrderEditFormData object model.
	''' </summary>
	''' <param name="provider">DorveTecWebServiceProvider instance.</param>
	''' <param name="recordID">The unique ID of the InteractionSubcategoryOrderEditFormData object model information that will be loaded.</param>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As InteractionSubcategoryOrderEditFormData
		Dim request As ServiceProxy.DataFormLoadRequest = InteractionSubcategoryOrderEditForm.CreateLoadRequest(provider)
		request.RecordID = recordID

        Return LoadData(provider, request)
    End Function

    ''' <summary>Load data from the server using a DataFormLoadReqeust.</summary>
	''' <param name="provider">DorveTecWebServiceProvider instance.</param>
    ''' <param name="request">DataFormLoadRequest object used to obtain the server reply.</param>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As InteractionSubcategoryOrderEditFormData
        Return DataFormServices.GetFormData(Of InteractionSubcategoryOrderEditFormData)(provider, request)
    End Function

End Class

''' <summary>
''' Holds a category ID and its list of subcategory rows, and converts them to and from the form's
''' DataFormItem.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionSubcategoryOrderEditFormData
	Inherits EditFormData

    ''' <summary>Constructor for when data will be populated by user.</summary>
	Public Sub New()
		MyBase.New(Nothing)
	End Sub

    ''' <summary>Constructor for when DataFormLoadReply message has already been obtained from server.</summary>
	''' <param name="reply">DataFormLoadReply contains the DataFormItem (record field values)</param> 
	''' <param name="request">Used for passing the recordID which is the identifying key for this data.</param> 
	Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
		' request must not be Nothing, because its RecordID is read before the reply is checked. A
		' missing reply gives an object with default values.
		MyBase.New(request.RecordID)
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub

    ''' <summary>Constructor used when data has already been obtained.</summary>
	Public Sub New(ByVal dfi As DataFormItem)
		If dfi IsNot Nothing Then
			SetValues(dfi)
		End If
	End Sub

	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	Private _ID As Guid?
    Public Property ID() As Guid?
        Get
            Return Me._ID
        End Get
        Set(value As Guid?)
            Me._ID = Value
        End Set
    End Property

	''' <summary>
	''' This is a public array field, not a property. Elements must not be Nothing, because saving
	''' calls BuildDataFormItemForSave on each one. Array order is kept on both load and save.
	''' </summary>
	Public INTERACTIONSUBCATEGORIES() As INTERACTIONSUBCATEGORIES_DATAITEM

    ''' <summary>Form ID that identifies the Data Form Instance this class refers to.</summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return Catalog.WebApiClient.EditForms.InteractionCategory.InteractionSubcategoryOrderEditForm.SpecId
        End Get
    End Property

    ''' <summary>Get the DataFormItem for this data.</summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return Me.BuildDataFormItemForSave
    End Function

    ''' <summary>Set this object's values by reading from the DataFormItem.</summary>
    ''' <param name="dfi">The DataFormItem holding the field values.</param>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim objTemp As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing

        ' The temporary is a plain Guid, so a successful read always gives ID a value.
        Dim ID_Temp As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("ID", ID_Temp) Then
            Me.ID = ID_Temp
        End If
        objTemp = Nothing
        dffv = Nothing
        ' A missing field, Nothing, DBNull or Nothing Items leaves the current
        ' INTERACTIONSUBCATEGORIES untouched, so rows from an earlier load are not cleared.
        If dfi.TryGetValue("INTERACTIONSUBCATEGORIES", dffv) Then
            If dffv IsNot Nothing Then
                objTemp = dffv.Value
                If objTemp IsNot Nothing AndAlso objTemp IsNot DBNull.Value Then
                    ' This is late-bound access. The value must expose an Items member whose
                    ' entries are DataFormItems, or the call throws at run time.
                    objTemp = objTemp.Items
                    If objTemp IsNot Nothing Then

                        ' Rows are copied in the order received. An empty Items gives an empty
                        ' array, not Nothing.
                        Dim lst As New List(Of INTERACTIONSUBCATEGORIES_DATAITEM)

                        Dim dfiTemp As DataFormItem
                        Dim cdi As INTERACTIONSUBCATEGORIES_DATAITEM
                        For Each dfiTemp In objTemp
                            cdi = New INTERACTIONSUBCATEGORIES_DATAITEM
                            cdi.SetValues(dfiTemp)
                            lst.Add(cdi)
                        Next

                        objTemp = lst.ToArray
                        Me.INTERACTIONSUBCATEGORIES = objTemp

                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>Build a DataFormItem from this object.</summary>
    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim retVal As New DataFormItem
        Dim objTemp As Object = Nothing

        objTemp = Me.ID
        retVal.SetValueIfNotNull("ID", objTemp)


        ' Nothing is passed on without conversion. An empty array becomes an empty DataFormItem
        ' array.
        objTemp = Me.INTERACTIONSUBCATEGORIES
        If objTemp IsNot Nothing AndAlso objTemp IsNot DBNull.Value Then

            Dim lst As New List(Of DataFormItem)

            Dim cdi As INTERACTIONSUBCATEGORIES_DATAITEM
            Dim dfiTemp As DataFormItem
            ' Rows are converted in array order. A Nothing element throws NullReferenceException
            ' here.
            For Each cdi In objTemp
                dfiTemp = cdi.BuildDataFormItemForSave
                lst.Add(dfiTemp)
            Next

            objTemp = lst.ToArray

        End If
        retVal.SetValueIfNotNull("INTERACTIONSUBCATEGORIES", objTemp)


        Return retVal
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        ' This does not check for null. Passing Nothing throws NullReferenceException inside
        ' SetValues.
        SetValues(dataFormItem)
    End Sub

	''' <summary>
	''' One row of the subcategory list. It is filled from, and turned back into, one DataFormItem
	''' of that list.
	''' </summary>
	Public NotInheritable Class INTERACTIONSUBCATEGORIES_DATAITEM

		Private _ID As Guid?
        Public Property ID() As Guid?
            Get
                Return Me._ID
            End Get
            Set(value As Guid?)
                Me._ID = Value
            End Set
        End Property

		Private _NAME As String
        Public Property NAME() As String
            Get
                Return Me._NAME
            End Get
            Set(value As String)
                Me._NAME = Value
            End Set
        End Property

		Private _ISINACTIVE As Boolean?
        Public Property ISINACTIVE() As Boolean?
            Get
                Return Me._ISINACTIVE
            End Get
            Set(value As Boolean?)
                Me._ISINACTIVE = Value
            End Set
        End Property

		Private _SEQUENCE As Integer?
        Public Property SEQUENCE() As Integer?
            Get
                Return Me._SEQUENCE
            End Get
            Set(value As Integer?)
                Me._SEQUENCE = Value
            End Set
        End Property

        ''' <summary>Set this object's values by reading from the DataFormItem.</summary>
        ''' <param name="dfi">Represents a record of data in a data list in the DataForm.</param>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim objTemp As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing

            ' The non-nullable temporaries mean that a successful read always sets ID and
            ' ISINACTIVE to a value.
            Dim ID_Temp As Guid = Nothing
            If dfi.TryGetValueForPropertyAssignment("ID", ID_Temp) Then
                Me.ID = ID_Temp
            End If
            Dim strTemp As String = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", strTemp) Then
                Me.NAME = strTemp
            End If
            Dim ISINACTIVE_Temp As Boolean = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", ISINACTIVE_Temp) Then
                Me.ISINACTIVE = ISINACTIVE_Temp
            End If
            objTemp = Nothing
            dffv = Nothing
            ' SEQUENCE is read raw because a list row can hold it as a string, which goes through
            ' DataListStringValueToInt. A missing, Nothing or DBNull value leaves the current
            ' SEQUENCE unchanged.
            If dfi.TryGetValue("SEQUENCE", dffv) Then
                If dffv IsNot Nothing Then
                    objTemp = dffv.Value
                    If objTemp IsNot Nothing AndAlso objTemp IsNot DBNull.Value Then
                        If TypeOf (objTemp) Is String Then
                            Me.SEQUENCE = DataListUtility.DataListStringValueToInt(objTemp)
                        Else
                            ' This relies on late conversion, so a value of an unexpected type can
                            ' throw at run time.
                            Me.SEQUENCE = objTemp
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' This is Friend so that the outer class can convert each row when saving.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem

            Dim retVal As New DataFormItem
            Dim objTemp As Object = Nothing

            objTemp = Me.ID
            retVal.SetValueIfNotNull("ID", objTemp)


            objTemp = Me.NAME
            retVal.SetValueIfNotNull("NAME", objTemp)


            objTemp = Me.ISINACTIVE
            retVal.SetValueIfNotNull("ISINACTIVE", objTemp)


            objTemp = Me.SEQUENCE
            retVal.SetValueIfNotNull("SEQUENCE", objTemp)


            Return retVal
        End Function

	End Class

End Class

End Namespace
