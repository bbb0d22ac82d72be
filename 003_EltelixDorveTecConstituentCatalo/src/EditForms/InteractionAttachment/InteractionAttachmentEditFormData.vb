' Holds the field values of an interaction attachment edit form and converts them to and from a
' DataFormItem. Three constructors fill the properties through SetValues: one takes a load reply
' plus its request, one takes a DataFormItem, and the parameterless one leaves them empty. The
' fourth constructor hands an XML string to the base class. For saving, ToDataFormItem goes
' through BuildDataFormItemForSave, which adds only non-null properties. The inherited
' SetValuesFromDataFormItem(DataFormItem) entry point is also routed into SetValues.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.InteractionAttachment

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionAttachmentEditFormData
	Inherits EditFormData

    ''' <summary>Constructor for when data will be populated by user.</summary>
	Public Sub New()
		' No record ID is known yet, because the values will come from the user rather than from a
		' server load.
		MyBase.New(Nothing)
	End Sub

    ''' <summary>Constructor for when DataFormLoadReply message has already been obtained from server.</summary>
	''' <param name="reply">DataFormLoadReply contains the DataFormItem (record field values)</param> 
	''' <param name="request">Used for passing the recordID which is the identifying key for this data.</param> 
	Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
		' The request's RecordID is read before the reply is checked, so a null request throws
		' even when the reply is valid.
		MyBase.New(request.RecordID)
		' A null reply or a reply without an item leaves every property at Nothing, while the
		' record ID is still kept.
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub

    ''' <summary>Constructor used when data has already been obtained.</summary>
	Public Sub New(ByVal dfi As DataFormItem)
		' A null item leaves every property at Nothing instead of throwing.
		If dfi IsNot Nothing Then
			SetValues(dfi)
		End If
	End Sub

	''' <summary>
	''' The base overload that takes a string is called through MyBase, not the DataFormItem
	''' override declared below.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	''' <summary>
	''' HEADERCONTENTKEY is read in SetValues but never written by BuildDataFormItemForSave, so it
	''' flows only from a loaded item into this object.
	''' </summary>
	Private _HEADERCONTENTKEY As String
    Public Property HEADERCONTENTKEY() As String
        Get
            Return Me._HEADERCONTENTKEY
        End Get
        Set(value As String)
            Me._HEADERCONTENTKEY = Value
        End Set
    End Property

	Private _TITLE As String
    Public Property TITLE() As String
        Get
            Return Me._TITLE
        End Get
        Set(value As String)
            Me._TITLE = Value
        End Set
    End Property

	Private _DATEENTERED As Date?
    Public Property DATEENTERED() As Date?
        Get
            Return Me._DATEENTERED
        End Get
        Set(value As Date?)
            Me._DATEENTERED = Value
        End Set
    End Property

	Private _AUTHORID As Guid?
    Public Property AUTHORID() As Guid?
        Get
            Return Me._AUTHORID
        End Get
        Set(value As Guid?)
            Me._AUTHORID = Value
        End Set
    End Property

	Private _FILE As Byte()
    Public Property FILE() As Byte()
        Get
            Return Me._FILE
        End Get
        Set(value As Byte())
            Me._FILE = Value
        End Set
    End Property

	Private _FILENAME As String
    Public Property FILENAME() As String
        Get
            Return Me._FILENAME
        End Get
        Set(value As String)
            Me._FILENAME = Value
        End Set
    End Property

	Private _DISPLAYEDFILENAME As String
    Public Property DISPLAYEDFILENAME() As String
        Get
            Return Me._DISPLAYEDFILENAME
        End Get
        Set(value As String)
            Me._DISPLAYEDFILENAME = Value
        End Set
    End Property

	Private _FILECHANGED As Boolean?
    Public Property FILECHANGED() As Boolean?
        Get
            Return Me._FILECHANGED
        End Get
        Set(value As Boolean?)
            Me._FILECHANGED = Value
        End Set
    End Property

	Private _ATTACHMENTTYPECODEID As Guid?
    Public Property ATTACHMENTTYPECODEID() As Guid?
        Get
            Return Me._ATTACHMENTTYPECODEID
        End Get
        Set(value As Guid?)
            Me._ATTACHMENTTYPECODEID = Value
        End Set
    End Property

    ''' <summary>Form ID that identifies the Data Form Instance this class refers to.</summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return Catalog.WebApiClient.EditForms.InteractionAttachment.InteractionAttachmentEditForm.SpecId
        End Get
    End Property

    ''' <summary>Get the DataFormItem for this data.</summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return Me.BuildDataFormItemForSave
    End Function

    ''' <summary>Set this object's values by reading from the DataFormItem.</summary>
    ''' <param name="dfi">The DataFormItem holding the field values.</param>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        ' objTemp and dffv are used only by the FILE block, which reads the raw field value
        ' instead of using TryGetValueForPropertyAssignment.
        Dim objTemp As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim strTemp As String = Nothing

        ' strTemp is reset before each string field, so a value left over from the previous field
        ' can't be assigned to the next one.
        strTemp = Nothing
        ' A field that is absent, or that TryGetValueForPropertyAssignment declines, keeps its
        ' current value. Calling SetValues on a populated object therefore merges values rather
        ' than clearing them.
        If dfi.TryGetValueForPropertyAssignment("HEADERCONTENTKEY", strTemp) Then
            Me.HEADERCONTENTKEY = strTemp
        End If
        strTemp = Nothing
        If dfi.TryGetValueForPropertyAssignment("TITLE", strTemp) Then
            Me.TITLE = strTemp
        End If
        Dim DATEENTERED_Temp As Date? = Nothing
        If dfi.TryGetValueForPropertyAssignment("DATEENTERED", DATEENTERED_Temp) Then
            Me.DATEENTERED = DATEENTERED_Temp
        End If
        ' The value is read as a non-nullable Guid and widened to Guid? only on success. For
        ' example, a missing AUTHORID stays Nothing rather than becoming Guid.Empty.
        Dim AUTHORID_Temp As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("AUTHORID", AUTHORID_Temp) Then
            Me.AUTHORID = AUTHORID_Temp
        End If
        objTemp = Nothing
        dffv = Nothing
        ' A null field value or DBNull leaves FILE unchanged. A string is converted with
        ' DataListUtility.DataListStringValueToByteArray. Any other value is assigned directly
        ' through late binding, so it must already be a Byte array.
        If dfi.TryGetValue("FILE", dffv) Then
            If dffv IsNot Nothing Then
                objTemp = dffv.Value
                If objTemp IsNot Nothing AndAlso objTemp IsNot DBNull.Value Then
                    If TypeOf (objTemp) Is String Then
                        Me.FILE = DataListUtility.DataListStringValueToByteArray(objTemp)
                    Else
                        Me.FILE = objTemp
                    End If
                End If
            End If
        End If
        strTemp = Nothing
        If dfi.TryGetValueForPropertyAssignment("FILENAME", strTemp) Then
            Me.FILENAME = strTemp
        End If
        strTemp = Nothing
        If dfi.TryGetValueForPropertyAssignment("DISPLAYEDFILENAME", strTemp) Then
            Me.DISPLAYEDFILENAME = strTemp
        End If
        ' Nothing initialises a Boolean to False, but FILECHANGED is set only when the lookup
        ' succeeds, so a missing field stays Nothing rather than False.
        Dim FILECHANGED_Temp As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("FILECHANGED", FILECHANGED_Temp) Then
            Me.FILECHANGED = FILECHANGED_Temp
        End If
        Dim ATTACHMENTTYPECODEID_Temp As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("ATTACHMENTTYPECODEID", ATTACHMENTTYPECODEID_Temp) Then
            Me.ATTACHMENTTYPECODEID = ATTACHMENTTYPECODEID_Temp
        End If

    End Sub

    ''' <summary>Build a DataFormItem from this object.</summary>
    Private Function BuildDataFormItemForSave() As DataFormItem

        ' Each property becomes an entry only when it is non-null. For example, with TITLE "Notes"
        ' and every other property Nothing, the item holds just TITLE.
        Dim retVal As New DataFormItem
        Dim objTemp As Object = Nothing

        objTemp = Me.TITLE
        retVal.SetValueIfNotNull("TITLE", objTemp)


        objTemp = Me.DATEENTERED
        retVal.SetValueIfNotNull("DATEENTERED", objTemp)


        objTemp = Me.AUTHORID
        retVal.SetValueIfNotNull("AUTHORID", objTemp)


        objTemp = Me.FILE
        retVal.SetValueIfNotNull("FILE", objTemp)


        objTemp = Me.FILENAME
        retVal.SetValueIfNotNull("FILENAME", objTemp)


        objTemp = Me.DISPLAYEDFILENAME
        retVal.SetValueIfNotNull("DISPLAYEDFILENAME", objTemp)


        objTemp = Me.FILECHANGED
        retVal.SetValueIfNotNull("FILECHANGED", objTemp)


        objTemp = Me.ATTACHMENTTYPECODEID
        retVal.SetValueIfNotNull("ATTACHMENTTYPECODEID", objTemp)


        Return retVal
    End Function

    ''' <summary>
    ''' Routes callers that pass a DataFormItem through the base type into the same SetValues used
    ''' by the constructors.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

End Class

End Namespace
