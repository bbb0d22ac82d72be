' Holds the fields of the Correspondence Pre-process data form as typed, mostly nullable
' properties, and converts them to and from DataFormItem objects. The load-reply and DataFormItem
' constructors call SetValues directly, and the XML-string constructor goes through
' SetValuesFromDataFormItem. SetValues reads each known key and turns file fields that arrive as
' strings into byte arrays. It also expands the DATALISTIDS collection into an array of
' DATALISTIDS_DATAITEM rows, each filled by the row's own SetValues. ToDataFormItem goes the other
' way through BuildDataFormItemForSave, writing only values that are not Nothing.
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.CorrespondenceProcess
    ''' <summary>
    ''' Represents the Correspondence Pre-process data form
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondencePreprocessEditFormData
        Inherits WebAPI.EditFormData

        ''' <summary>
        ''' Creates a CorrespondencePreprocessEditFormData object.
        ''' </summary>
        Public Sub New()
            ' Passes Nothing where the load-reply constructor passes the request's record ID, so
            ' an object built this way starts with no record ID and with every property left at
            ' Nothing.
            MyBase.new(Nothing)
        End Sub
#Region "Construction from LoadReply or DataFormItem"
        ''' <summary>
        ''' Creates a CorrespondencePreprocessEditFormData object and populates its properties
        ''' from a DataForwmLoadReply object.
        ''' </summary>
        ''' <param name="reply">The DataFormLoadReply object.</param>
        ''' <param name="request">The DateFormLoadRequest object.</param>
        Friend Sub New(ByVal reply As DataFormLoadReply, _
                       ByVal request As DataFormLoadRequest)

            ' The request is dereferenced before any check, so it must not be Nothing or a
            ' NullReferenceException is thrown; the reply, by contrast, may be Nothing.
            MyBase.new(request.RecordID)
            ' AndAlso short-circuits, so a missing reply or a reply without a DataFormItem leaves
            ' all properties at Nothing instead of failing.
            If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Creates a CorrespondencePreprocessEditFormData object and populates its properties
        ''' from a DataFormItem object.
        ''' </summary>
        ''' <param name="dfi">The DataFormItem object.</param>
        Public Sub New(ByVal dfi As DataFormItem)
            ' A Nothing item is tolerated here and simply yields an object with no values set.
            If (dfi IsNot Nothing) Then
                SetValues(dfi)
            End If
        End Sub
        ''' <summary>
        ''' Creates a CorrespondencePreprocessEditFormData object and populates its properties
        ''' from a data form item XML string.
        ''' </summary>
        ''' <param name="dataFormItemXml">Data form item XML string.</param>
        Public Sub New(ByVal dataFormItemXml As String)
            ' Hands the XML text to the inherited String overload of SetValuesFromDataFormItem;
            ' the DataFormItem overload overridden at the end of this class routes into SetValues.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#End Region
#Region "Data form fields as properties"
        ''' <summary>
        ''' DorveTec Web API name: name
        ''' </summary>
        Public Property NAME As String
        ''' <summary>
        ''' DorveTec Web API name: IDSetRegisterID
        ''' </summary>
        Public Property IDSETREGISTERID As Guid?
        ''' <summary>
        ''' DorveTec Web API name: letterFileChanged
        ''' </summary>
        Public Property LETTERFILECHANGED As Boolean?
        ''' <summary>
        ''' DorveTec Web API name: LetterFile
        ''' </summary>
        Public Property LETTERFILE As Byte()
        ''' <summary>
        ''' DorveTec Web API name: letterFileName
        ''' </summary>
        Public Property LETTERFILENAME As String
        ''' <summary>
        ''' DorveTec Web API name: LabelFileChanged
        ''' </summary>
        Public Property LABELFILECHANGED As Boolean?
        ''' <summary>
        ''' DorveTec Web API name: LabelFile
        ''' </summary>
        Public Property LABELFILE As Byte()
        ''' <summary>
        ''' DorveTec Web API name: LabelFileName
        ''' </summary>
        Public Property LABELFILENAME As String
        ''' <summary>
        ''' DorveTec Web API name: queryViewID
        ''' </summary>
        Public Property QUERYVIEWID As Guid?
        ''' <summary>
        ''' DorveTec Web API name: updateConstituentRecord
        ''' </summary>
        Public Property UPDATECONSTITUENTRECORD As Boolean?
        ''' <summary>
        ''' DorveTec Web API name: CorrespondenceCodeID
        ''' </summary>
        Public Property CORRESPONDENCECODEID As Guid?
        ''' <summary>
        ''' DorveTec Web API name: comments
        ''' </summary>
        Public Property COMMENTS As String
        ''' <summary>
        ''' DorveTec Web API name: createOutputIDSet
        ''' </summary>
        Public Property CREATEOUTPUTIDSET As Boolean?
        ''' <summary>
        ''' DorveTec Web API name: outputIDSetName
        ''' </summary>
        Public Property OUTPUTIDSETNAME As String
        ''' <summary>
        ''' DorveTec Web API name: overwriteOutputIDSet
        ''' </summary>
        Public Property OVERWRITEOUTPUTIDSET As Boolean?
        ''' <summary>
        ''' DorveTec Web API name: constituentRecordTypeID
        ''' </summary>
        Public Property CONSTITUENTRECORDTYPEID As Guid?
        ''' <summary>
        ''' DorveTec Web API name: constituentID
        ''' </summary>
        Public Property CONSTITUENTID As Guid?
        ''' <summary>
        ''' DorveTec Web API name: DataListIDs
        ''' </summary>
        Public DATALISTIDS As DATALISTIDS_DATAITEM()
        ''' <summary>
        ''' A data list item.
        ''' </summary>
        Public NotInheritable Class DATALISTIDS_DATAITEM
            ''' <summary>
            ''' DebuggerNonUserCode makes the debugger step over this empty constructor.
            ''' </summary>
            <DebuggerNonUserCode()> _
            Public Sub New()
            End Sub
            ''' <summary>
            ''' DorveTec Web API name: queryID
            ''' </summary>
            Public Property QUERYID As Guid?
            ''' <summary>
            ''' DorveTec Web API name: dataListID
            ''' </summary>
            Public Property DATALISTID As Guid?
            ''' <summary>
            ''' Sets property values from a DataFormItem
            ''' </summary>
            ''' <param name="dfi">The DataFormItem object.</param>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim _dataFormFieldValue As DataFormFieldValue = Nothing
                Dim _tempValue As Object = Nothing
                Dim _tempGuid As Guid = Guid.Empty
                ' QUERYID is assigned only when the lookup returns True, so a row without the key
                ' keeps QUERYID as Nothing rather than Guid.Empty.
                If dfi.TryGetValueForPropertyAssignment("QUERYID", _tempGuid) Then
                    QUERYID = _tempGuid
                End If
                ' Resetting the shared temporary keeps DATALISTID's read independent of the
                ' QUERYID read above it.
                _tempGuid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("DATALISTID", _tempGuid) Then
                    DATALISTID = _tempGuid
                End If
            End Sub
            ''' <summary>
            ''' Builds a DataFormItem from the object's properties.
            ''' </summary>
            ''' <returns>DataFormItem object.</returns>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                ' Builds a fresh item holding only this row's two Guid values, the counterpart of
                ' SetValues above.
                Dim dfi As New DataFormItem()
                Dim value As Object = Nothing
                value = Me.QUERYID
                ' Assigning a Guid? to an Object boxes it, and a Nullable with no value boxes to
                ' Nothing, so an unset QUERYID is left out of the item rather than written as an
                ' empty Guid.
                dfi.SetValueIfNotNull("QUERYID", value)
                value = Me.DATALISTID
                dfi.SetValueIfNotNull("DATALISTID", value)
                Return dfi
            End Function
        End Class
        ''' <summary>
        ''' DorveTec Web API name: queryID
        ''' </summary>
        Public Property QUERYID As Guid?
        ''' <summary>
        ''' DorveTec Web API name: queryType
        ''' </summary>
        Public Property QUERYTYPE As String
#End Region
        ''' <summary>
        ''' Identifies which data form this object belongs to by returning the SpecId shared
        ''' property of CorrespondencePreprocessEditForm.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Global.System.Guid
            Get
                Return CorrespondencePreprocessEditForm.SpecId
            End Get
        End Property
#Region "DataFormData overrides"
        ''' <summary>
        ''' Converts the object to a DataFormItem.
        ''' </summary>
        ''' <returns>DataFormItem object</returns>
        Public Overrides Function ToDataFormItem() As DataFormItem
            ' Saving always goes through the private builder below, so the keys it writes are
            ' exactly the ones the save item carries.
            Return BuildDataFormItemForSave()
        End Function
#End Region
#Region "Load, save, and delete methods"
#End Region
#Region "Set Values from Data Form Item"
        ''' <summary>
        ''' Each field follows the same three steps: reset the temporary, try to read the key, and
        ''' assign only on success. A key missing from the item therefore leaves its property
        ''' unchanged rather than clearing it.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim _dataFormFieldValue As DataFormFieldValue = Nothing
            Dim _tempValue As Object = Nothing
            Dim _tempGuid As Guid
            Dim _tempString As String = Nothing
            Dim _tempBoolean As Boolean
            Dim _tempDateTime As DateTime?
            _tempValue = Nothing
            _dataFormFieldValue = Nothing
            _tempString = Nothing
            ' When the key is absent, NAME keeps whatever value it had before this call; on a new
            ' object that value is Nothing.
            If dfi.TryGetValueForPropertyAssignment("NAME", _tempString) Then
                NAME = _tempString
            End If
            _tempGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("IDSETREGISTERID", _tempGuid) Then
                IDSETREGISTERID = _tempGuid
            End If
            ' Assigning Nothing to a Boolean gives False in Visual Basic, so this reset only
            ' clears the value left over from the previous field.
            _tempBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment("LETTERFILECHANGED", _tempBoolean) Then
                LETTERFILECHANGED = _tempBoolean
            End If
            _tempValue = Nothing
            _dataFormFieldValue = Nothing
            ' The letter file is read with TryGetValue rather than the typed helper because its
            ' raw value may arrive either as a String or as a Byte array.
            If dfi.TryGetValue("LETTERFILE", _dataFormFieldValue) Then
                If (_dataFormFieldValue IsNot Nothing) Then
                    _tempValue = _dataFormFieldValue.Value
                    ' Both Nothing and DBNull count as no file, and LETTERFILE is left as it was.
                    If (_tempValue IsNot Nothing) AndAlso (_tempValue IsNot DBNull.Value) Then
                        If TypeOf (_tempValue) Is String Then
                            ' String values are turned into bytes by
                            ' DataListUtility.DataListStringValueToByteArray, which is how
                            ' text-encoded file content is handled.
                            LETTERFILE = DataListUtility.DataListStringValueToByteArray(CType(_tempValue, String))
                        Else
                            ' Any non-string value is cast straight to Byte(); a value of another
                            ' type makes CType throw an InvalidCastException.
                            LETTERFILE = CType(_tempValue, Byte())
                        End If
                    End If
                End If
            End If
            _tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("LETTERFILENAME", _tempString) Then
                LETTERFILENAME = _tempString
            End If
            _tempBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment("LABELFILECHANGED", _tempBoolean) Then
                LABELFILECHANGED = _tempBoolean
            End If
            _tempValue = Nothing
            _dataFormFieldValue = Nothing
            ' Mirrors the letter-file handling above: String content is converted through
            ' DataListUtility, other values are cast to Byte(), and Nothing or DBNull leave
            ' LABELFILE unchanged.
            If dfi.TryGetValue("LABELFILE", _dataFormFieldValue) Then
                If (_dataFormFieldValue IsNot Nothing) Then
                    _tempValue = _dataFormFieldValue.Value
                    If (_tempValue IsNot Nothing) AndAlso (_tempValue IsNot DBNull.Value) Then
                        If TypeOf (_tempValue) Is String Then
                            LABELFILE = DataListUtility.DataListStringValueToByteArray(CType(_tempValue, String))
                        Else
                            LABELFILE = CType(_tempValue, Byte())
                        End If
                    End If
                End If
            End If
            _tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("LABELFILENAME", _tempString) Then
                LABELFILENAME = _tempString
            End If
            _tempGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("QUERYVIEWID", _tempGuid) Then
                QUERYVIEWID = _tempGuid
            End If
            _tempBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment("UPDATECONSTITUENTRECORD", _tempBoolean) Then
                UPDATECONSTITUENTRECORD = _tempBoolean
            End If
            _tempGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", _tempGuid) Then
                CORRESPONDENCECODEID = _tempGuid
            End If
            _tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENTS", _tempString) Then
                COMMENTS = _tempString
            End If
            _tempBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", _tempBoolean) Then
                CREATEOUTPUTIDSET = _tempBoolean
            End If
            _tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", _tempString) Then
                OUTPUTIDSETNAME = _tempString
            End If
            _tempBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", _tempBoolean) Then
                OVERWRITEOUTPUTIDSET = _tempBoolean
            End If
            _tempGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", _tempGuid) Then
                CONSTITUENTRECORDTYPEID = _tempGuid
            End If
            _tempGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", _tempGuid) Then
                CONSTITUENTID = _tempGuid
            End If
            _tempValue = Nothing
            _dataFormFieldValue = Nothing
            ' The data-list field holds a collection of child items, not a scalar, so it is read
            ' raw with TryGetValue and expanded by hand.
            If dfi.TryGetValue("DATALISTIDS", _dataFormFieldValue) Then
                If (_dataFormFieldValue IsNot Nothing) Then
                    _tempValue = _dataFormFieldValue.Value
                    If (_tempValue IsNot Nothing) AndAlso (_tempValue IsNot DBNull.Value) Then
                        ' _tempValue is declared As Object, so Items is resolved late-bound at run
                        ' time; a value without an Items member fails at that point.
                        _tempValue = _tempValue.Items
                        If (_tempValue IsNot Nothing) Then
                            Dim _dataList As New List(Of DATALISTIDS_DATAITEM)
                            Dim _dataItem As DataFormItem
                            Dim _tempDataObject As DATALISTIDS_DATAITEM
                            ' For Each casts each element to DataFormItem and gives it to a new
                            ' row's SetValues. For example, two child items produce a two-element
                            ' array, and an empty Items collection gives an empty array rather
                            ' than Nothing.
                            For Each _dataItem In CType(_tempValue, System.Collections.IEnumerable)
                                _tempDataObject = New DATALISTIDS_DATAITEM
                                _tempDataObject.SetValues(_dataItem)
                                _dataList.Add(_tempDataObject)
                            Next
                            _tempValue = _dataList.ToArray
                            ' The whole DATALISTIDS array is replaced, not merged, whenever the
                            ' key is present with items.
                            DATALISTIDS = CType(_tempValue, DATALISTIDS_DATAITEM())
                        End If
                    End If
                End If
            End If
            ' QUERYID and QUERYTYPE are read after the data list in the same way as the scalar
            ' fields above.
            _tempGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("QUERYID", _tempGuid) Then
                QUERYID = _tempGuid
            End If
            _tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("QUERYTYPE", _tempString) Then
                QUERYTYPE = _tempString
            End If
        End Sub
#End Region
#Region "BuildDataFormItemForSave"
        ''' <summary>
        ''' Writes the properties from IDSETREGISTERID through OVERWRITEOUTPUTIDSET, each under its
        ''' upper-case key and in declaration order, and skips any that are Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim value As Object = Nothing
            ' Boxing an empty Guid? produces Nothing, so SetValueIfNotNull leaves that key out
            ' instead of sending Guid.Empty.
            value = Me.IDSETREGISTERID
            dfi.SetValueIfNotNull("IDSETREGISTERID", value)
            value = Me.LETTERFILECHANGED
            dfi.SetValueIfNotNull("LETTERFILECHANGED", value)
            value = Me.LETTERFILE
            ' The Byte() is handed over as it stands with no conversion back to a string, and a
            ' Nothing array leaves the key absent.
            dfi.SetValueIfNotNull("LETTERFILE", value)
            value = Me.LETTERFILENAME
            dfi.SetValueIfNotNull("LETTERFILENAME", value)
            value = Me.LABELFILECHANGED
            dfi.SetValueIfNotNull("LABELFILECHANGED", value)
            value = Me.LABELFILE
            dfi.SetValueIfNotNull("LABELFILE", value)
            value = Me.LABELFILENAME
            dfi.SetValueIfNotNull("LABELFILENAME", value)
            value = Me.QUERYVIEWID
            dfi.SetValueIfNotNull("QUERYVIEWID", value)
            value = Me.UPDATECONSTITUENTRECORD
            dfi.SetValueIfNotNull("UPDATECONSTITUENTRECORD", value)
            value = Me.CORRESPONDENCECODEID
            dfi.SetValueIfNotNull("CORRESPONDENCECODEID", value)
            value = Me.COMMENTS
            dfi.SetValueIfNotNull("COMMENTS", value)
            value = Me.CREATEOUTPUTIDSET
            dfi.SetValueIfNotNull("CREATEOUTPUTIDSET", value)
            value = Me.OUTPUTIDSETNAME
            dfi.SetValueIfNotNull("OUTPUTIDSETNAME", value)
            value = Me.OVERWRITEOUTPUTIDSET
            dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", value)
            Return dfi
        End Function
#End Region
#Region "SetValuesFromDataFormItem"
        ''' <summary>
        ''' Sets property values from a DataFormItem.
        ''' </summary>
        ''' <param name="dataFormItem">The DataFormItem object.</param>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Routes the base class's item-based population into SetValues, so callers using the
            ' inherited API get the same per-key, assign-only-when-found behaviour as the
            ' constructors.
            SetValues(dataFormItem)
        End Sub
#End Region
    End Class
End Namespace
