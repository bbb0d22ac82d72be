' Holds the field values of a correspondence preprocess edit form and converts them to and from
' the DataFormItem field bag used by the web API. Loading runs from the constructors or
' SetValuesFromDataFormItem into SetValues. SetValues copies each named field that is present onto
' its matching property and turns the three repeating fields into arrays of the nested row
' classes. Saving runs from ToDataFormItem into BuildDataFormItemForSave, which writes back only
' part of those properties. EXCLUSIONS is the only collection it writes, and each
' EXCLUSIONS_DATAITEM row converts itself. The nested classes repeat the same read and write
' pattern for their own fields.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.CorrespondenceProcess
    ''' <summary>Represents data necessary for the <see cref="CorrespondencePreprocessEditForm3" /> edit form.</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondencePreprocessEditForm3Data
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>Initializes a new instance of the CorrespondencePreprocessEditForm3Data class.</summary>
        Public Sub New()
            ' Passes no record ID, so an instance built this way is not bound to a record. Every
            ' Nullable and reference property stays Nothing, and EXCLUSIONDATETYPECODE stays Today
            ' (0), until values are set or loaded.
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>Initializes a new instance of the CorrespondencePreprocessEditForm3Data class.</summary>
        ''' <remarks>This constructor is provided for use by this class and derived classes for initializing instances from reply data.</remarks>
        ''' <param name="reply">The reply from the server.</param>
        ''' <param name="request">The request that was sent to the server.</param>
        Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
            ' RecordID is read from the request before any null check, so request must not be
            ' Nothing. The reply, by contrast, may be Nothing or carry no item.
            MyBase.New(request.RecordID)
            ' Field values are loaded only when the server returned an item. A reply without one
            ' leaves every property at its default rather than failing.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then Me.SetValues(reply.DataFormItem)
        End Sub

        ''' <summary>Initializes a new instance of the CorrespondencePreprocessEditForm3Data class.</summary>
        ''' <remarks>This constructor is provided for use by this class and derived classes for initializing instances from a DataFormItem.</remarks>
        ''' <param name="dfi">The serialized dataform item representing the type.</param>
        Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' No base constructor is named, so the base class's parameterless constructor runs
            ' implicitly. A Nothing item is tolerated and gives an instance with all defaults.
            If dfi IsNot Nothing Then Me.SetValues(dfi)
        End Sub

        ''' <summary>Initializes a new instance of the CorrespondencePreprocessEditForm3Data class.</summary>
        ''' <remarks>This constructor is provided for use by this class and derived classes for initializing instances from a DataFormItem.</remarks>
        ''' <param name="dataFormItemXml">The serialized dataform item representing the type.</param>
        Public Sub New(dataFormItemXml As String)
            ' Hands the raw XML text to the inherited string overload of
            ' SetValuesFromDataFormItem. The DataFormItem overload overridden further down is the
            ' one that routes into SetValues.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Enumeration of constants from the EXCLUSIONDATETYPECODE list.
        ''' </summary>
        Public Enum EXCLUSIONDATETYPECODEVALUES As Integer
            ''' <summary>[Today]</summary>
            Today = 0
            ''' <summary>[Specific Date]</summary>
            Specific_Date = 1
        End Enum


        ''' <summary>
        ''' Gets or sets the value of the NAME.
        ''' </summary>
        Public Property NAME As String

        ''' <summary>
        ''' Gets or sets the value of the IDSETREGISTERID.
        ''' </summary>
        Public Property IDSETREGISTERID As System.Nullable(Of Guid)

        ''' <summary>
        ''' Gets or sets the value of the LETTERFILECHANGED.
        ''' </summary>
        Public Property LETTERFILECHANGED As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Gets or sets the value of the LETTERFILE.
        ''' </summary>
        Public Property LETTERFILE As Byte()

        ''' <summary>
        ''' Gets or sets the value of the LETTERFILENAME.
        ''' </summary>
        Public Property LETTERFILENAME As String

        ''' <summary>
        ''' Gets or sets the value of the LABELFILECHANGED.
        ''' </summary>
        Public Property LABELFILECHANGED As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Gets or sets the value of the LABELFILE.
        ''' </summary>
        Public Property LABELFILE As Byte()

        ''' <summary>
        ''' Gets or sets the value of the LABELFILENAME.
        ''' </summary>
        Public Property LABELFILENAME As String

        ''' <summary>
        ''' Gets or sets the value of the QUERYVIEWID.
        ''' </summary>
        Public Property QUERYVIEWID As System.Nullable(Of Guid)

        ''' <summary>
        ''' Gets or sets the value of the UPDATECONSTITUENTRECORD.
        ''' </summary>
        Public Property UPDATECONSTITUENTRECORD As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Gets or sets the value of the CORRESPONDENCECODEIDONLOAD.
        ''' </summary>
        Public Property CORRESPONDENCECODEIDONLOAD As System.Nullable(Of Guid)

        ''' <summary>
        ''' Gets or sets the value of the CORRESPONDENCECODEID.
        ''' </summary>
        Public Property CORRESPONDENCECODEID As System.Nullable(Of Guid)

        ''' <summary>
        ''' Gets or sets the value of the COMMENTS.
        ''' </summary>
        Public Property COMMENTS As String

        ''' <summary>
        ''' Gets or sets the value of the CREATEOUTPUTIDSET.
        ''' </summary>
        Public Property CREATEOUTPUTIDSET As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Gets or sets the value of the OUTPUTIDSETNAME.
        ''' </summary>
        Public Property OUTPUTIDSETNAME As String

        ''' <summary>
        ''' Gets or sets the value of the OVERWRITEOUTPUTIDSET.
        ''' </summary>
        Public Property OVERWRITEOUTPUTIDSET As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Gets or sets the value of the CONSTITUENTRECORDTYPEID.
        ''' </summary>
        Public Property CONSTITUENTRECORDTYPEID As System.Nullable(Of Guid)

        ''' <summary>
        ''' Gets or sets the value of the CONSTITUENTID.
        ''' </summary>
        Public Property CONSTITUENTID As System.Nullable(Of Guid)

        ''' <summary/>
        Public DATALISTIDS As CorrespondencePreprocessEditForm3Data.DATALISTIDS_DATAITEM()

        ''' <summary>
        ''' Gets or sets the value of the QUERYID.
        ''' </summary>
        Public Property QUERYID As System.Nullable(Of Guid)

        ''' <summary>
        ''' Gets or sets the value of the QUERYTYPE.
        ''' </summary>
        Public Property QUERYTYPE As String

        ''' <summary>
        ''' Gets or sets the value of the OWNERID.
        ''' </summary>
        Public Property OWNERID As System.Nullable(Of Guid)

        ''' <summary>
        ''' Gets or sets the value of the EXCLUSIONDATETYPECODE.
        ''' </summary>
        Public Property EXCLUSIONDATETYPECODE As CorrespondencePreprocessEditForm3Data.EXCLUSIONDATETYPECODEVALUES

        ''' <summary>
        ''' Gets or sets the value of the EXCLUSIONASOFDATE.
        ''' </summary>
        Public Property EXCLUSIONASOFDATE As System.Nullable(Of DateTime)

        ''' <summary>
        ''' Gets or sets the value of the EXCLUDEDECEASED.
        ''' </summary>
        Public Property EXCLUDEDECEASED As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Gets or sets the value of the EXCLUDEINACTIVE.
        ''' </summary>
        Public Property EXCLUDEINACTIVE As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Gets or sets the value of the BUSINESSPROCESSPARAMETERSETID.
        ''' </summary>
        Public Property BUSINESSPROCESSPARAMETERSETID As System.Nullable(Of Guid)

        ''' <summary/>
        Public EXCLUSIONS As CorrespondencePreprocessEditForm3Data.EXCLUSIONS_DATAITEM()

        ''' <summary/>
        Public REQUIREDEXCLUSIONS As CorrespondencePreprocessEditForm3Data.REQUIREDEXCLUSIONS_DATAITEM()

        ''' <summary>
        ''' Gets or sets the value of the CUSTOMPARAMETERDATAFORMITEM.
        ''' </summary>
        Public Property CUSTOMPARAMETERDATAFORMITEM As String

        ''' <summary>
        ''' Gets or sets the value of the HOUSEHOLDSINGLEMAIL.
        ''' </summary>
        Public Property HOUSEHOLDSINGLEMAIL As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Gets or sets the value of the EXPORTDEFINITIONID.
        ''' </summary>
        Public Property EXPORTDEFINITIONID As System.Nullable(Of Guid)

        ''' <summary>
        ''' Gets the ID of the Dataform being used.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
            Get
                ' Returns the SpecId of CorrespondencePreprocessEditForm3 rather than any
                ' per-instance value, so every instance of this class reports the same form ID.
                Return CorrespondencePreprocessEditForm3.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Converts this maintenance form data instance into a serializable DataFormItem.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Saving delegates wholly to BuildDataFormItemForSave. The item produced therefore
            ' holds only the fields that method writes, not every property declared on this class.
            Return Me.BuildDataFormItemForSave()
        End Function

        ''' <summary/>
        Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Each block looks up one field by name and assigns its property only when the lookup
            ' succeeds. A field absent from dfi therefore leaves the property at whatever it
            ' already held, so a partial item updates an existing instance rather than clearing
            ' it. dfi must not be Nothing, because the first lookup is made on it without a check.
            Dim bn_NAME As String = Nothing
            bn_NAME = Nothing
            ' String fields start from Nothing, so the property receives exactly what the lookup
            ' hands back, which may itself be Nothing.
            If dfi.TryGetValueForPropertyAssignment("NAME", bn_NAME) Then
                Me.NAME = bn_NAME
            End If
            Dim bn_IDSETREGISTERID As Guid = Nothing
            ' Guid.Empty is only the ByRef placeholder. It reaches IDSETREGISTERID only when the
            ' lookup returns True, so an absent field leaves the Nullable property as Nothing
            ' rather than an empty Guid.
            bn_IDSETREGISTERID = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("IDSETREGISTERID", bn_IDSETREGISTERID) Then
                Me.IDSETREGISTERID = bn_IDSETREGISTERID
            End If
            Dim bn_LETTERFILECHANGED As Boolean = Nothing
            ' False is a placeholder in the same way. A missing LETTERFILECHANGED leaves the
            ' property Nothing, which stays distinct from an explicit False read from the item.
            bn_LETTERFILECHANGED = False
            If dfi.TryGetValueForPropertyAssignment("LETTERFILECHANGED", bn_LETTERFILECHANGED) Then
                Me.LETTERFILECHANGED = bn_LETTERFILECHANGED
            End If
            ' Binary fields skip TryGetValueForPropertyAssignment and read the raw
            ' DataFormFieldValue, because the value may arrive either as text or as a byte array.
            Dim bn_LETTERFILE As Object = Nothing
            bn_LETTERFILE = Nothing
            Dim dfv_LETTERFILE As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            dfv_LETTERFILE = Nothing
            ' TryGetValue only reports whether the key exists. The field value object and its
            ' Value are tested separately below, and a Nothing or DBNull result at either step
            ' leaves LETTERFILE unchanged.
            If dfi.TryGetValue("LETTERFILE", dfv_LETTERFILE) Then
                If dfv_LETTERFILE IsNot Nothing Then
                    bn_LETTERFILE = dfv_LETTERFILE.Value
                    If bn_LETTERFILE IsNot Nothing AndAlso bn_LETTERFILE IsNot System.DBNull.Value Then
                        ' A string payload is decoded by
                        ' DataListUtility.DataListStringValueToByteArray. Any other non-null value
                        ' is cast directly, so a value that is neither text nor Byte() throws
                        ' InvalidCastException at the cast.
                        If TypeOf bn_LETTERFILE Is String Then
                            Me.LETTERFILE = Eltelix.DorveTec.DataListUtility.DataListStringValueToByteArray(CType(bn_LETTERFILE, String))
                        Else
                            Me.LETTERFILE = CType(bn_LETTERFILE, Byte())
                        End If
                    End If
                End If
            End If
            Dim bn_LETTERFILENAME As String = Nothing
            bn_LETTERFILENAME = Nothing
            If dfi.TryGetValueForPropertyAssignment("LETTERFILENAME", bn_LETTERFILENAME) Then
                Me.LETTERFILENAME = bn_LETTERFILENAME
            End If
            Dim bn_LABELFILECHANGED As Boolean = Nothing
            bn_LABELFILECHANGED = False
            If dfi.TryGetValueForPropertyAssignment("LABELFILECHANGED", bn_LABELFILECHANGED) Then
                Me.LABELFILECHANGED = bn_LABELFILECHANGED
            End If
            ' Handled exactly like LETTERFILE: text is decoded, a Byte() is cast as is, and
            ' Nothing or DBNull leaves LABELFILE unchanged.
            Dim bn_LABELFILE As Object = Nothing
            bn_LABELFILE = Nothing
            Dim dfv_LABELFILE As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            dfv_LABELFILE = Nothing
            If dfi.TryGetValue("LABELFILE", dfv_LABELFILE) Then
                If dfv_LABELFILE IsNot Nothing Then
                    bn_LABELFILE = dfv_LABELFILE.Value
                    If bn_LABELFILE IsNot Nothing AndAlso bn_LABELFILE IsNot System.DBNull.Value Then
                        If TypeOf bn_LABELFILE Is String Then
                            Me.LABELFILE = Eltelix.DorveTec.DataListUtility.DataListStringValueToByteArray(CType(bn_LABELFILE, String))
                        Else
                            Me.LABELFILE = CType(bn_LABELFILE, Byte())
                        End If
                    End If
                End If
            End If
            Dim bn_LABELFILENAME As String = Nothing
            bn_LABELFILENAME = Nothing
            If dfi.TryGetValueForPropertyAssignment("LABELFILENAME", bn_LABELFILENAME) Then
                Me.LABELFILENAME = bn_LABELFILENAME
            End If
            Dim bn_QUERYVIEWID As Guid = Nothing
            bn_QUERYVIEWID = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("QUERYVIEWID", bn_QUERYVIEWID) Then
                Me.QUERYVIEWID = bn_QUERYVIEWID
            End If
            Dim bn_UPDATECONSTITUENTRECORD As Boolean = Nothing
            bn_UPDATECONSTITUENTRECORD = False
            If dfi.TryGetValueForPropertyAssignment("UPDATECONSTITUENTRECORD", bn_UPDATECONSTITUENTRECORD) Then
                Me.UPDATECONSTITUENTRECORD = bn_UPDATECONSTITUENTRECORD
            End If
            Dim bn_CORRESPONDENCECODEIDONLOAD As Guid = Nothing
            bn_CORRESPONDENCECODEIDONLOAD = Guid.Empty
            ' CORRESPONDENCECODEIDONLOAD is filled here but BuildDataFormItemForSave never writes
            ' it, so it only carries the loaded value into this instance.
            If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEIDONLOAD", bn_CORRESPONDENCECODEIDONLOAD) Then
                Me.CORRESPONDENCECODEIDONLOAD = bn_CORRESPONDENCECODEIDONLOAD
            End If
            Dim bn_CORRESPONDENCECODEID As Guid = Nothing
            bn_CORRESPONDENCECODEID = Guid.Empty
            ' CORRESPONDENCECODEID is read independently of CORRESPONDENCECODEIDONLOAD. The two
            ' may hold different Guids, and only this one is sent back on save.
            If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", bn_CORRESPONDENCECODEID) Then
                Me.CORRESPONDENCECODEID = bn_CORRESPONDENCECODEID
            End If
            Dim bn_COMMENTS As String = Nothing
            bn_COMMENTS = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENTS", bn_COMMENTS) Then
                Me.COMMENTS = bn_COMMENTS
            End If
            Dim bn_CREATEOUTPUTIDSET As Boolean = Nothing
            bn_CREATEOUTPUTIDSET = False
            ' CREATEOUTPUTIDSET, OUTPUTIDSETNAME and OVERWRITEOUTPUTIDSET are each read on their
            ' own. This class does not check that a name is present when CREATEOUTPUTIDSET is
            ' True.
            If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", bn_CREATEOUTPUTIDSET) Then
                Me.CREATEOUTPUTIDSET = bn_CREATEOUTPUTIDSET
            End If
            Dim bn_OUTPUTIDSETNAME As String = Nothing
            bn_OUTPUTIDSETNAME = Nothing
            If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", bn_OUTPUTIDSETNAME) Then
                Me.OUTPUTIDSETNAME = bn_OUTPUTIDSETNAME
            End If
            Dim bn_OVERWRITEOUTPUTIDSET As Boolean = Nothing
            bn_OVERWRITEOUTPUTIDSET = False
            If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", bn_OVERWRITEOUTPUTIDSET) Then
                Me.OVERWRITEOUTPUTIDSET = bn_OVERWRITEOUTPUTIDSET
            End If
            Dim bn_CONSTITUENTRECORDTYPEID As Guid = Nothing
            bn_CONSTITUENTRECORDTYPEID = Guid.Empty
            ' CONSTITUENTRECORDTYPEID and the CONSTITUENTID that follows are filled on load and
            ' left out of the saved item.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", bn_CONSTITUENTRECORDTYPEID) Then
                Me.CONSTITUENTRECORDTYPEID = bn_CONSTITUENTRECORDTYPEID
            End If
            Dim bn_CONSTITUENTID As Guid = Nothing
            bn_CONSTITUENTID = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", bn_CONSTITUENTID) Then
                Me.CONSTITUENTID = bn_CONSTITUENTID
            End If
            ' A repeating field arrives as a field value whose Value exposes Items. That member is
            ' reached late-bound on an Object, which needs Option Strict off, and it throws at run
            ' time if the value has no Items member.
            Dim bn_DATALISTIDS As Object = Nothing
            bn_DATALISTIDS = Nothing
            Dim dfv_DATALISTIDS As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            dfv_DATALISTIDS = Nothing
            If dfi.TryGetValue("DATALISTIDS", dfv_DATALISTIDS) Then
                If dfv_DATALISTIDS IsNot Nothing Then
                    bn_DATALISTIDS = dfv_DATALISTIDS.Value
                    If bn_DATALISTIDS IsNot Nothing AndAlso bn_DATALISTIDS IsNot System.DBNull.Value Then
                        ' From here bn_DATALISTIDS holds the item list instead of the field value.
                        ' After the loop it is reused again to hold the converted array.
                        bn_DATALISTIDS = bn_DATALISTIDS.Items
                        If bn_DATALISTIDS IsNot Nothing Then
                            Dim listDataFormItemValues As List(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.DATALISTIDS_DATAITEM) = New List(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.DATALISTIDS_DATAITEM)
                            ' The For Each converts each element to DataFormItem, so an element of
                            ' another type throws. Each element becomes a new DATALISTIDS_DATAITEM
                            ' filled by that class's SetValues, and source order is kept.
                            For Each dataFormItemValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In bn_DATALISTIDS
                                Dim itemValue As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.DATALISTIDS_DATAITEM = New Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.DATALISTIDS_DATAITEM()
                                itemValue.SetValues(dataFormItemValue)
                                listDataFormItemValues.Add(itemValue)
                            Next
                            ' The whole array replaces DATALISTIDS. An Items collection with no
                            ' elements gives a zero-length array, not Nothing. DATALISTIDS is not
                            ' written by BuildDataFormItemForSave, so changes to this array never
                            ' reach a saved item.
                            bn_DATALISTIDS = listDataFormItemValues.ToArray()
                            Me.DATALISTIDS = CType(bn_DATALISTIDS, Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.DATALISTIDS_DATAITEM())
                        End If
                    End If
                End If
            End If
            Dim bn_QUERYID As Guid = Nothing
            bn_QUERYID = Guid.Empty
            ' QUERYID, QUERYTYPE and OWNERID are loaded but, like DATALISTIDS, are absent from the
            ' saved item.
            If dfi.TryGetValueForPropertyAssignment("QUERYID", bn_QUERYID) Then
                Me.QUERYID = bn_QUERYID
            End If
            Dim bn_QUERYTYPE As String = Nothing
            bn_QUERYTYPE = Nothing
            If dfi.TryGetValueForPropertyAssignment("QUERYTYPE", bn_QUERYTYPE) Then
                Me.QUERYTYPE = bn_QUERYTYPE
            End If
            Dim bn_OWNERID As Guid = Nothing
            bn_OWNERID = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("OWNERID", bn_OWNERID) Then
                Me.OWNERID = bn_OWNERID
            End If
            Dim bn_EXCLUSIONDATETYPECODE As Byte = Nothing
            ' The code value is read as a Byte and then cast to the enum. For example, a stored 1
            ' becomes Specific_Date and a stored 0 becomes Today. A number outside the enum is
            ' cast without any check and stored as an undefined enum value.
            bn_EXCLUSIONDATETYPECODE = 0
            ' If the field is absent the property keeps its prior value. On a new instance that
            ' value is Today, because an enum defaults to 0.
            If dfi.TryGetValueForPropertyAssignment("EXCLUSIONDATETYPECODE", bn_EXCLUSIONDATETYPECODE) Then
                Me.EXCLUSIONDATETYPECODE = CType(bn_EXCLUSIONDATETYPECODE, CorrespondencePreprocessEditForm3Data.EXCLUSIONDATETYPECODEVALUES)
            End If
            ' The local is already Nullable(Of DateTime) and starts as Nothing, so no placeholder
            ' date is set before the lookup.
            Dim bn_EXCLUSIONASOFDATE As Global.System.Nullable(Of DateTime) = Nothing
            If dfi.TryGetValueForPropertyAssignment("EXCLUSIONASOFDATE", bn_EXCLUSIONASOFDATE) Then
                Me.EXCLUSIONASOFDATE = bn_EXCLUSIONASOFDATE
            End If
            Dim bn_EXCLUDEDECEASED As Boolean = Nothing
            bn_EXCLUDEDECEASED = False
            ' EXCLUDEDECEASED and EXCLUDEINACTIVE follow the Boolean placeholder pattern, so
            ' Nothing (field absent) and False (field present and false) stay distinguishable.
            ' Both are written back on save.
            If dfi.TryGetValueForPropertyAssignment("EXCLUDEDECEASED", bn_EXCLUDEDECEASED) Then
                Me.EXCLUDEDECEASED = bn_EXCLUDEDECEASED
            End If
            Dim bn_EXCLUDEINACTIVE As Boolean = Nothing
            bn_EXCLUDEINACTIVE = False
            If dfi.TryGetValueForPropertyAssignment("EXCLUDEINACTIVE", bn_EXCLUDEINACTIVE) Then
                Me.EXCLUDEINACTIVE = bn_EXCLUDEINACTIVE
            End If
            Dim bn_BUSINESSPROCESSPARAMETERSETID As Guid = Nothing
            bn_BUSINESSPROCESSPARAMETERSETID = Guid.Empty
            ' BUSINESSPROCESSPARAMETERSETID is loaded but not included when saving.
            If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSPARAMETERSETID", bn_BUSINESSPROCESSPARAMETERSETID) Then
                Me.BUSINESSPROCESSPARAMETERSETID = bn_BUSINESSPROCESSPARAMETERSETID
            End If
            ' EXCLUSIONS uses the same late-bound Items conversion as DATALISTIDS. Unlike that
            ' field, it is the one collection BuildDataFormItemForSave writes back, so rows loaded
            ' here are sent again on save.
            Dim bn_EXCLUSIONS As Object = Nothing
            bn_EXCLUSIONS = Nothing
            Dim dfv_EXCLUSIONS As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            dfv_EXCLUSIONS = Nothing
            If dfi.TryGetValue("EXCLUSIONS", dfv_EXCLUSIONS) Then
                If dfv_EXCLUSIONS IsNot Nothing Then
                    bn_EXCLUSIONS = dfv_EXCLUSIONS.Value
                    If bn_EXCLUSIONS IsNot Nothing AndAlso bn_EXCLUSIONS IsNot System.DBNull.Value Then
                        bn_EXCLUSIONS = bn_EXCLUSIONS.Items
                        If bn_EXCLUSIONS IsNot Nothing Then
                            Dim listDataFormItemValues As List(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.EXCLUSIONS_DATAITEM) = New List(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.EXCLUSIONS_DATAITEM)
                            For Each dataFormItemValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In bn_EXCLUSIONS
                                Dim itemValue As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.EXCLUSIONS_DATAITEM = New Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.EXCLUSIONS_DATAITEM()
                                itemValue.SetValues(dataFormItemValue)
                                listDataFormItemValues.Add(itemValue)
                            Next
                            bn_EXCLUSIONS = listDataFormItemValues.ToArray()
                            Me.EXCLUSIONS = CType(bn_EXCLUSIONS, Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.EXCLUSIONS_DATAITEM())
                        End If
                    End If
                End If
            End If
            ' REQUIREDEXCLUSIONS is loaded the same way into REQUIREDEXCLUSIONS_DATAITEM rows. It
            ' is not written on save, so its data only flows from the item into this instance.
            Dim bn_REQUIREDEXCLUSIONS As Object = Nothing
            bn_REQUIREDEXCLUSIONS = Nothing
            Dim dfv_REQUIREDEXCLUSIONS As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            dfv_REQUIREDEXCLUSIONS = Nothing
            If dfi.TryGetValue("REQUIREDEXCLUSIONS", dfv_REQUIREDEXCLUSIONS) Then
                If dfv_REQUIREDEXCLUSIONS IsNot Nothing Then
                    bn_REQUIREDEXCLUSIONS = dfv_REQUIREDEXCLUSIONS.Value
                    If bn_REQUIREDEXCLUSIONS IsNot Nothing AndAlso bn_REQUIREDEXCLUSIONS IsNot System.DBNull.Value Then
                        bn_REQUIREDEXCLUSIONS = bn_REQUIREDEXCLUSIONS.Items
                        If bn_REQUIREDEXCLUSIONS IsNot Nothing Then
                            Dim listDataFormItemValues As List(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.REQUIREDEXCLUSIONS_DATAITEM) = New List(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.REQUIREDEXCLUSIONS_DATAITEM)
                            For Each dataFormItemValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In bn_REQUIREDEXCLUSIONS
                                Dim itemValue As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.REQUIREDEXCLUSIONS_DATAITEM = New Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.REQUIREDEXCLUSIONS_DATAITEM()
                                itemValue.SetValues(dataFormItemValue)
                                listDataFormItemValues.Add(itemValue)
                            Next
                            bn_REQUIREDEXCLUSIONS = listDataFormItemValues.ToArray()
                            Me.REQUIREDEXCLUSIONS = CType(bn_REQUIREDEXCLUSIONS, Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.REQUIREDEXCLUSIONS_DATAITEM())
                        End If
                    End If
                End If
            End If
            Dim bn_CUSTOMPARAMETERDATAFORMITEM As String = Nothing
            bn_CUSTOMPARAMETERDATAFORMITEM = Nothing
            ' CUSTOMPARAMETERDATAFORMITEM is kept as a plain string. This class neither parses nor
            ' validates anything inside it, on load or on save.
            If dfi.TryGetValueForPropertyAssignment("CUSTOMPARAMETERDATAFORMITEM", bn_CUSTOMPARAMETERDATAFORMITEM) Then
                Me.CUSTOMPARAMETERDATAFORMITEM = bn_CUSTOMPARAMETERDATAFORMITEM
            End If
            Dim bn_HOUSEHOLDSINGLEMAIL As Boolean = Nothing
            bn_HOUSEHOLDSINGLEMAIL = False
            ' HOUSEHOLDSINGLEMAIL follows the Boolean placeholder pattern and, unlike several
            ' fields above, is included in the saved item.
            If dfi.TryGetValueForPropertyAssignment("HOUSEHOLDSINGLEMAIL", bn_HOUSEHOLDSINGLEMAIL) Then
                Me.HOUSEHOLDSINGLEMAIL = bn_HOUSEHOLDSINGLEMAIL
            End If
            Dim bn_EXPORTDEFINITIONID As Guid = Nothing
            bn_EXPORTDEFINITIONID = Guid.Empty
            ' EXPORTDEFINITIONID is the last field read. It is also written on save.
            If dfi.TryGetValueForPropertyAssignment("EXPORTDEFINITIONID", bn_EXPORTDEFINITIONID) Then
                Me.EXPORTDEFINITIONID = bn_EXPORTDEFINITIONID
            End If
        End Sub

        ''' <summary>
        ''' Builds a new DataFormItem for saving, adding one named field per written property
        ''' through SetValueIfNotNull. NAME, CORRESPONDENCECODEIDONLOAD, CONSTITUENTRECORDTYPEID,
        ''' CONSTITUENTID, DATALISTIDS, QUERYID, QUERYTYPE, OWNERID, BUSINESSPROCESSPARAMETERSETID
        ''' and REQUIREDEXCLUSIONS are never written. Setting those properties therefore has no
        ''' effect on the result.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            ' One Object slot is reused for every field, which boxes each Nullable value. A
            ' Nullable with a value boxes to the underlying Guid, Boolean or DateTime, and one
            ' without a value boxes to Nothing.
            Dim fieldValue As Object = Nothing
            ' Example: an IDSETREGISTERID holding a Guid is passed on as that Guid. With no value,
            ' the slot holds Nothing when SetValueIfNotNull receives it.
            fieldValue = Me.IDSETREGISTERID
            dfi.SetValueIfNotNull("IDSETREGISTERID", fieldValue)
            fieldValue = Me.LETTERFILECHANGED
            dfi.SetValueIfNotNull("LETTERFILECHANGED", fieldValue)
            ' LETTERFILE is passed as the raw Byte() array. The string decoding done on load has
            ' no counterpart here. LABELFILE below is treated the same way.
            fieldValue = Me.LETTERFILE
            dfi.SetValueIfNotNull("LETTERFILE", fieldValue)
            fieldValue = Me.LETTERFILENAME
            dfi.SetValueIfNotNull("LETTERFILENAME", fieldValue)
            fieldValue = Me.LABELFILECHANGED
            dfi.SetValueIfNotNull("LABELFILECHANGED", fieldValue)
            fieldValue = Me.LABELFILE
            dfi.SetValueIfNotNull("LABELFILE", fieldValue)
            fieldValue = Me.LABELFILENAME
            dfi.SetValueIfNotNull("LABELFILENAME", fieldValue)
            fieldValue = Me.QUERYVIEWID
            dfi.SetValueIfNotNull("QUERYVIEWID", fieldValue)
            fieldValue = Me.UPDATECONSTITUENTRECORD
            dfi.SetValueIfNotNull("UPDATECONSTITUENTRECORD", fieldValue)
            fieldValue = Me.CORRESPONDENCECODEID
            dfi.SetValueIfNotNull("CORRESPONDENCECODEID", fieldValue)
            fieldValue = Me.COMMENTS
            dfi.SetValueIfNotNull("COMMENTS", fieldValue)
            fieldValue = Me.CREATEOUTPUTIDSET
            dfi.SetValueIfNotNull("CREATEOUTPUTIDSET", fieldValue)
            fieldValue = Me.OUTPUTIDSETNAME
            dfi.SetValueIfNotNull("OUTPUTIDSETNAME", fieldValue)
            fieldValue = Me.OVERWRITEOUTPUTIDSET
            dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", fieldValue)
            ' EXCLUSIONDATETYPECODE is a non-nullable enum, so the slot is never Nothing here. It
            ' is handed over even when never set, as Today (0).
            fieldValue = Me.EXCLUSIONDATETYPECODE
            dfi.SetValueIfNotNull("EXCLUSIONDATETYPECODE", fieldValue)
            fieldValue = Me.EXCLUSIONASOFDATE
            dfi.SetValueIfNotNull("EXCLUSIONASOFDATE", fieldValue)
            fieldValue = Me.EXCLUDEDECEASED
            dfi.SetValueIfNotNull("EXCLUDEDECEASED", fieldValue)
            fieldValue = Me.EXCLUDEINACTIVE
            dfi.SetValueIfNotNull("EXCLUDEINACTIVE", fieldValue)
            fieldValue = Me.EXCLUSIONS
            ' The EXCLUSIONS rows must become plain DataFormItem objects before saving. When the
            ' array is Nothing the block is skipped and Nothing reaches SetValueIfNotNull for the
            ' field.
            If fieldValue IsNot Nothing AndAlso fieldValue IsNot System.DBNull.Value Then
                Dim collItemDataFormItems As List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)()
                Dim collItem As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.EXCLUSIONS_DATAITEM = Nothing
                Dim collItemDataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = Nothing
                Dim collsEnum As IEnumerator = Nothing
                Try
                    ' The array is walked with a non-generic IEnumerator, so each element is cast
                    ' to EXCLUSIONS_DATAITEM explicitly. Elements must not be Nothing, since each
                    ' one's BuildDataFormItemForSave is called directly.
                    collsEnum = CType(fieldValue, IEnumerable).GetEnumerator()
                    Do While collsEnum.MoveNext()
                        collItem = CType(collsEnum.Current, Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3Data.EXCLUSIONS_DATAITEM)
                        collItemDataFormItem = collItem.BuildDataFormItemForSave()
                        collItemDataFormItems.Add(collItemDataFormItem)
                    Loop
                Finally
                    ' The enumerator is disposed only if it implements IDisposable, as For Each
                    ' would do. Because this runs in Finally, it also happens when a cast or row
                    ' conversion throws.
                    If TypeOf (collsEnum) Is IDisposable Then
                        TryCast(collsEnum, IDisposable).Dispose()
                    End If
                End Try
                ' Example: an EXCLUSIONS array of two rows becomes a DataFormItem array of two
                ' items in the same order. A zero-length EXCLUSIONS array gives a zero-length
                ' DataFormItem array rather than Nothing.
                fieldValue = collItemDataFormItems.ToArray()
            End If
            dfi.SetValueIfNotNull("EXCLUSIONS", fieldValue)
            fieldValue = Me.CUSTOMPARAMETERDATAFORMITEM
            dfi.SetValueIfNotNull("CUSTOMPARAMETERDATAFORMITEM", fieldValue)
            fieldValue = Me.HOUSEHOLDSINGLEMAIL
            dfi.SetValueIfNotNull("HOUSEHOLDSINGLEMAIL", fieldValue)
            fieldValue = Me.EXPORTDEFINITIONID
            dfi.SetValueIfNotNull("EXPORTDEFINITIONID", fieldValue)
            Return dfi
        End Function

        ''' <summary>
        ''' Sets object values from the DataFormItem provided.  Provided
        ''' for use by classes deriving from this one to set property values.
        ''' </summary>
        ''' <param name="dataFormItem">The serialized dataform item representing the type.</param>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Routes the base class's DataFormItem overload into SetValues. The item is passed on
            ' without a Nothing check, so callers must not pass Nothing.
            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>Contains properties and methods defined on the DATALISTIDS_DATAITEM repeating dataitem.</summary>
        Public NotInheritable Class DATALISTIDS_DATAITEM

            ''' <summary>
            ''' Gets or sets the value of the QUERYID.
            ''' </summary>
            Public Property QUERYID As System.Nullable(Of Guid)

            ''' <summary>
            ''' Gets or sets the value of the DATALISTID.
            ''' </summary>
            Public Property DATALISTID As System.Nullable(Of Guid)

            ''' <summary>
            ''' Gets or sets the value of the HASPARAMETERS.
            ''' </summary>
            Public Property HASPARAMETERS As System.Nullable(Of Boolean)

            ''' <summary>
            ''' Fills one DATALISTIDS row with the same placeholder pattern as the outer class.
            ''' QUERYID, DATALISTID and HASPARAMETERS are set only when present, and otherwise stay
            ''' Nothing on the new row the outer SetValues creates.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim bn_QUERYID As Guid = Nothing
                bn_QUERYID = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("QUERYID", bn_QUERYID) Then
                    Me.QUERYID = bn_QUERYID
                End If
                Dim bn_DATALISTID As Guid = Nothing
                bn_DATALISTID = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("DATALISTID", bn_DATALISTID) Then
                    Me.DATALISTID = bn_DATALISTID
                End If
                Dim bn_HASPARAMETERS As Boolean = Nothing
                bn_HASPARAMETERS = False
                If dfi.TryGetValueForPropertyAssignment("HASPARAMETERS", bn_HASPARAMETERS) Then
                    Me.HASPARAMETERS = bn_HASPARAMETERS
                End If
            End Sub

            ''' <summary>
            ''' Writes the three row fields into a new DataFormItem. The outer
            ''' BuildDataFormItemForSave does not call it, because DATALISTIDS is not saved.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim fieldValue As Object = Nothing
                fieldValue = Me.QUERYID
                dfi.SetValueIfNotNull("QUERYID", fieldValue)
                fieldValue = Me.DATALISTID
                dfi.SetValueIfNotNull("DATALISTID", fieldValue)
                fieldValue = Me.HASPARAMETERS
                dfi.SetValueIfNotNull("HASPARAMETERS", fieldValue)
                Return dfi
            End Function

        End Class

        ''' <summary>Contains properties and methods defined on the EXCLUSIONS_DATAITEM repeating dataitem.</summary>
        Public NotInheritable Class EXCLUSIONS_DATAITEM

            ''' <summary>
            ''' Gets or sets the value of the ID.
            ''' </summary>
            Public Property ID As System.Nullable(Of Guid)

            ''' <summary>
            ''' Gets or sets the value of the SOLICITCODEID.
            ''' </summary>
            Public Property SOLICITCODEID As System.Nullable(Of Guid)

            ''' <summary>
            ''' Reads one exclusion row. ID and SOLICITCODEID are assigned only when present, so a
            ''' row lacking either keeps Nothing in that property.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim bn_ID As Guid = Nothing
                bn_ID = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", bn_ID) Then
                    Me.ID = bn_ID
                End If
                Dim bn_SOLICITCODEID As Guid = Nothing
                bn_SOLICITCODEID = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("SOLICITCODEID", bn_SOLICITCODEID) Then
                    Me.SOLICITCODEID = bn_SOLICITCODEID
                End If
            End Sub

            ''' <summary>
            ''' Converts one exclusion row for the outer save loop. A row whose ID and SOLICITCODEID
            ''' are both Nothing still yields its own DataFormItem in the saved array, so empty rows
            ''' are not dropped.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim fieldValue As Object = Nothing
                fieldValue = Me.ID
                dfi.SetValueIfNotNull("ID", fieldValue)
                fieldValue = Me.SOLICITCODEID
                dfi.SetValueIfNotNull("SOLICITCODEID", fieldValue)
                Return dfi
            End Function

        End Class

        ''' <summary>Contains properties and methods defined on the REQUIREDEXCLUSIONS_DATAITEM repeating dataitem.</summary>
        Public NotInheritable Class REQUIREDEXCLUSIONS_DATAITEM

            ''' <summary>
            ''' Gets or sets the value of the ID.
            ''' </summary>
            Public Property ID As System.Nullable(Of Guid)

            ''' <summary>
            ''' Gets or sets the value of the SOLICITCODEID.
            ''' </summary>
            Public Property SOLICITCODEID As System.Nullable(Of Guid)

            ''' <summary>
            ''' Reads the same two fields as EXCLUSIONS_DATAITEM with identical logic. The two row
            ''' types are not interchangeable, since each outer array is typed to its own row class.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim bn_ID As Guid = Nothing
                bn_ID = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", bn_ID) Then
                    Me.ID = bn_ID
                End If
                Dim bn_SOLICITCODEID As Guid = Nothing
                bn_SOLICITCODEID = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("SOLICITCODEID", bn_SOLICITCODEID) Then
                    Me.SOLICITCODEID = bn_SOLICITCODEID
                End If
            End Sub

            ''' <summary>
            ''' Mirrors EXCLUSIONS_DATAITEM.BuildDataFormItemForSave. The outer save method does not
            ''' call it, because REQUIREDEXCLUSIONS is not written.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim fieldValue As Object = Nothing
                fieldValue = Me.ID
                dfi.SetValueIfNotNull("ID", fieldValue)
                fieldValue = Me.SOLICITCODEID
                dfi.SetValueIfNotNull("SOLICITCODEID", fieldValue)
                Return dfi
            End Function

        End Class

    End Class

End Namespace
