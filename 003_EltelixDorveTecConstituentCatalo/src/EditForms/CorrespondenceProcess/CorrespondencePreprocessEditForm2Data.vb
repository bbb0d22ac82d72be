Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.Collections.Generic

Namespace EditForms.CorrespondenceProcess

#Region "CorrespondencePreprocessEditForm2Data"

	''' <summary>
	''' Contains the data to load, save, or delete the corresponding form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CorrespondencePreprocessEditForm2Data
		Inherits Eltelix.DorveTec.WebAPI.EditFormData

		#Region "Data Item Properties"

		''' <summary>
		''' NAME: Gets or sets the data item of type String.
		''' </summary>
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set
				_NAME = value
			End Set
		End Property
		Private _NAME As String

		''' <summary>
		''' IDSETREGISTERID: Gets or sets the data item of type Guid.
		''' </summary>
		Public Property IDSETREGISTERID() As System.Nullable(Of Guid)
			Get
				' Guid, Boolean and Date fields are Nullable so a value never loaded or set stays
				' Nothing. That Nothing keeps the key out of the item built for save.
				Return _IDSETREGISTERID
			End Get
			Set
				_IDSETREGISTERID = value
			End Set
		End Property
		Private _IDSETREGISTERID As System.Nullable(Of Guid)

		''' <summary>
		''' LETTERFILECHANGED: Gets or sets the data item of type Boolean.
		''' </summary>
		Public Property LETTERFILECHANGED() As System.Nullable(Of Boolean)
			Get
				Return _LETTERFILECHANGED
			End Get
			Set
				_LETTERFILECHANGED = value
			End Set
		End Property
		Private _LETTERFILECHANGED As System.Nullable(Of Boolean)

		''' <summary>
		''' LETTERFILE: Gets or sets the data item of type Byte().
		''' </summary>
		Public Property LETTERFILE() As Byte()
			Get
				Return _LETTERFILE
			End Get
			Set
				_LETTERFILE = value
			End Set
		End Property
		Private _LETTERFILE As Byte()

		''' <summary>
		''' LETTERFILENAME: Gets or sets the data item of type String.
		''' </summary>
		Public Property LETTERFILENAME() As String
			Get
				Return _LETTERFILENAME
			End Get
			Set
				_LETTERFILENAME = value
			End Set
		End Property
		Private _LETTERFILENAME As String

		''' <summary>
		''' LABELFILECHANGED: Gets or sets the data item of type Boolean.
		''' </summary>
		Public Property LABELFILECHANGED() As System.Nullable(Of Boolean)
			Get
				Return _LABELFILECHANGED
			End Get
			Set
				_LABELFILECHANGED = value
			End Set
		End Property
		Private _LABELFILECHANGED As System.Nullable(Of Boolean)

		''' <summary>
		''' LABELFILE: Gets or sets the data item of type Byte().
		''' </summary>
		Public Property LABELFILE() As Byte()
			Get
				Return _LABELFILE
			End Get
			Set
				_LABELFILE = value
			End Set
		End Property
		Private _LABELFILE As Byte()

		''' <summary>
		''' LABELFILENAME: Gets or sets the data item of type String.
		''' </summary>
		Public Property LABELFILENAME() As String
			Get
				Return _LABELFILENAME
			End Get
			Set
				_LABELFILENAME = value
			End Set
		End Property
		Private _LABELFILENAME As String

		''' <summary>
		''' QUERYVIEWID: Gets or sets the data item of type Guid.
		''' </summary>
		Public Property QUERYVIEWID() As System.Nullable(Of Guid)
			Get
				Return _QUERYVIEWID
			End Get
			Set
				_QUERYVIEWID = value
			End Set
		End Property
		Private _QUERYVIEWID As System.Nullable(Of Guid)

		''' <summary>
		''' UPDATECONSTITUENTRECORD: Gets or sets the data item of type Boolean.
		''' </summary>
		Public Property UPDATECONSTITUENTRECORD() As System.Nullable(Of Boolean)
			Get
				Return _UPDATECONSTITUENTRECORD
			End Get
			Set
				_UPDATECONSTITUENTRECORD = value
			End Set
		End Property
		Private _UPDATECONSTITUENTRECORD As System.Nullable(Of Boolean)

		''' <summary>
		''' CORRESPONDENCECODEID: Gets or sets the data item of type Guid.
		''' </summary>
		Public Property CORRESPONDENCECODEID() As System.Nullable(Of Guid)
			Get
				Return _CORRESPONDENCECODEID
			End Get
			Set
				_CORRESPONDENCECODEID = value
			End Set
		End Property
		Private _CORRESPONDENCECODEID As System.Nullable(Of Guid)

		''' <summary>
		''' COMMENTS: Gets or sets the data item of type String.
		''' </summary>
		Public Property COMMENTS() As String
			Get
				Return _COMMENTS
			End Get
			Set
				_COMMENTS = value
			End Set
		End Property
		Private _COMMENTS As String

		''' <summary>
		''' CREATEOUTPUTIDSET: Gets or sets the data item of type Boolean.
		''' </summary>
		Public Property CREATEOUTPUTIDSET() As System.Nullable(Of Boolean)
			Get
				Return _CREATEOUTPUTIDSET
			End Get
			Set
				_CREATEOUTPUTIDSET = value
			End Set
		End Property
		Private _CREATEOUTPUTIDSET As System.Nullable(Of Boolean)

		''' <summary>
		''' OUTPUTIDSETNAME: Gets or sets the data item of type String.
		''' </summary>
		Public Property OUTPUTIDSETNAME() As String
			Get
				Return _OUTPUTIDSETNAME
			End Get
			Set
				_OUTPUTIDSETNAME = value
			End Set
		End Property
		Private _OUTPUTIDSETNAME As String

		''' <summary>
		''' OVERWRITEOUTPUTIDSET: Gets or sets the data item of type Boolean.
		''' </summary>
		Public Property OVERWRITEOUTPUTIDSET() As System.Nullable(Of Boolean)
			Get
				Return _OVERWRITEOUTPUTIDSET
			End Get
			Set
				_OVERWRITEOUTPUTIDSET = value
			End Set
		End Property
		Private _OVERWRITEOUTPUTIDSET As System.Nullable(Of Boolean)

		''' <summary>
		''' CONSTITUENTRECORDTYPEID: Gets or sets the data item of type Guid.
		''' </summary>
		Public Property CONSTITUENTRECORDTYPEID() As System.Nullable(Of Guid)
			Get
				Return _CONSTITUENTRECORDTYPEID
			End Get
			Set
				_CONSTITUENTRECORDTYPEID = value
			End Set
		End Property
		Private _CONSTITUENTRECORDTYPEID As System.Nullable(Of Guid)

		''' <summary>
		''' CONSTITUENTID: Gets or sets the data item of type Guid.
		''' </summary>
		Public Property CONSTITUENTID() As System.Nullable(Of Guid)
			Get
				Return _CONSTITUENTID
			End Get
			Set
				_CONSTITUENTID = value
			End Set
		End Property
		Private _CONSTITUENTID As System.Nullable(Of Guid)

		''' <summary>
		''' DATALISTIDS: Gets or sets the data item of type DATALISTIDS_DATAITEM().
		''' </summary>
		Public DATALISTIDS() As DATALISTIDS_DATAITEM

		''' <summary>
		''' QUERYID: Gets or sets the data item of type Guid.
		''' </summary>
		Public Property QUERYID() As System.Nullable(Of Guid)
			Get
				Return _QUERYID
			End Get
			Set
				_QUERYID = value
			End Set
		End Property
		Private _QUERYID As System.Nullable(Of Guid)

		''' <summary>
		''' QUERYTYPE: Gets or sets the data item of type String.
		''' </summary>
		Public Property QUERYTYPE() As String
			Get
				Return _QUERYTYPE
			End Get
			Set
				_QUERYTYPE = value
			End Set
		End Property
		Private _QUERYTYPE As String

		''' <summary>
		''' OWNERID: Gets or sets the data item of type Guid.
		''' </summary>
		Public Property OWNERID() As System.Nullable(Of Guid)
			Get
				Return _OWNERID
			End Get
			Set
				_OWNERID = value
			End Set
		End Property
		Private _OWNERID As System.Nullable(Of Guid)

		''' <summary>
		''' EXCLUSIONDATETYPECODE: Gets or sets the data item of type EXCLUSIONDATETYPECODEVALUES.
		''' </summary>
		Public Property EXCLUSIONDATETYPECODE() As EXCLUSIONDATETYPECODEVALUES
			Get
				Return _EXCLUSIONDATETYPECODE
			End Get
			Set
				_EXCLUSIONDATETYPECODE = value
			End Set
		End Property
		''' <summary>
		''' Unlike the other scalar fields this enum is not Nullable. It starts at 0, which is
		''' Today, and is always included on save.
		''' </summary>
		Private _EXCLUSIONDATETYPECODE As EXCLUSIONDATETYPECODEVALUES

		''' <summary>
		''' EXCLUSIONASOFDATE: Gets or sets the data item of type Date.
		''' </summary>
		Public Property EXCLUSIONASOFDATE() As System.Nullable(Of Date)
			Get
				Return _EXCLUSIONASOFDATE
			End Get
			Set
				_EXCLUSIONASOFDATE = value
			End Set
		End Property
		Private _EXCLUSIONASOFDATE As System.Nullable(Of Date)

		''' <summary>
		''' EXCLUDEDECEASED: Gets or sets the data item of type Boolean.
		''' </summary>
		Public Property EXCLUDEDECEASED() As System.Nullable(Of Boolean)
			Get
				Return _EXCLUDEDECEASED
			End Get
			Set
				_EXCLUDEDECEASED = value
			End Set
		End Property
		Private _EXCLUDEDECEASED As System.Nullable(Of Boolean)

		''' <summary>
		''' EXCLUDEINACTIVE: Gets or sets the data item of type Boolean.
		''' </summary>
		Public Property EXCLUDEINACTIVE() As System.Nullable(Of Boolean)
			Get
				Return _EXCLUDEINACTIVE
			End Get
			Set
				_EXCLUDEINACTIVE = value
			End Set
		End Property
		Private _EXCLUDEINACTIVE As System.Nullable(Of Boolean)

		''' <summary>
		''' EXCLUSIONS: Gets or sets the data item of type EXCLUSIONS_DATAITEM().
		''' </summary>
		Public EXCLUSIONS() As EXCLUSIONS_DATAITEM

		''' <summary>
		''' CUSTOMPARAMETERDATAFORMITEM: Gets or sets the data item of type String.
		''' </summary>
		Public Property CUSTOMPARAMETERDATAFORMITEM() As String
			Get
				Return _CUSTOMPARAMETERDATAFORMITEM
			End Get
			Set
				_CUSTOMPARAMETERDATAFORMITEM = value
			End Set
		End Property
		Private _CUSTOMPARAMETERDATAFORMITEM As String

		#End Region

		''' <summary>
		''' Creates a new, empty instance of this class.
		''' </summary>
		Public Sub New()
			' Nothing is passed to the base as the record ID, so this instance is not bound to any
			' record.
			MyBase.New(Nothing)
		End Sub

		''' <summary>
		''' Populates an instance with a record using the provided load request.
		''' </summary>
		''' <param name="reply">Data form load reply to take basis for data.</param>
		''' <param name="request">Data form load request that supplied the reply.</param>
		Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
			' request is read for its RecordID and must not be Nothing. A Nothing reply, or a
			' reply with no DataFormItem, leaves every field at its default.
			MyBase.New(request.RecordID)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Creates a new instance and populates items with the provided data.
		''' </summary>
		''' <param name="dfi">Data form item containing values to populate form data.</param>
		Public Sub New(dfi As DataFormItem)
			' A Nothing item gives an empty instance instead of throwing.
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Creates a new instance and populates items with the provided data.
		''' </summary>
		''' <param name="dataFormItemXml">String xml containing the data for the data form item.</param>
		Public Sub New(dataFormItemXml As String)
			' The argument is a String, so this calls a String overload of
			' SetValuesFromDataFormItem. It does not call the DataFormItem override in this class.
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Gets the spec ID for the corresponding form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return CorrespondencePreprocessEditForm2.SpecId
			End Get
		End Property

		''' <summary>
		''' Creates a new Data Form Item based on the existing data.
		''' </summary>
		''' <returns>A new populated DataFormItem instance.</returns>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		#Region "Value Setter"

		''' <summary>
		''' Populates items with the provided data.
		''' </summary>
		''' <param name="dfi">Data form item containing values to populate form data.</param>
		Friend Sub SetValues(dfi As DataFormItem)
			' Each field is assigned only when its key is found in dfi. Missing keys keep the
			' current values, so calling this on a filled instance merges rather than replaces.
			' dfi itself must not be Nothing.
			Dim strVal As String = Nothing
			Dim byteVal As Byte
			Dim blnVal As Boolean
			Dim guidVal As Guid
			Dim dateVal As System.Nullable(Of Date)

			Dim values As DataFormFieldValue = Nothing

			Dim varVal As Object = Nothing

			' NAME
			strVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", strVal) Then
				Me.NAME = strVal
			End If

			' IDSETREGISTERID
			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("IDSETREGISTERID", guidVal) Then
				Me.IDSETREGISTERID = guidVal
			End If

			' LETTERFILECHANGED
			blnVal = False
			If dfi.TryGetValueForPropertyAssignment("LETTERFILECHANGED", blnVal) Then
				Me.LETTERFILECHANGED = blnVal
			End If

			' LETTERFILE
			varVal = Nothing
			values = Nothing
			' The file value may arrive as a Byte() or as a String. A String is converted to bytes
			' before it is assigned. Any other type is assigned as is and fails if it cannot
			' become Byte().
			If dfi.TryGetValue("LETTERFILE", values) Then
				' Values can be Nothing.
				If values IsNot Nothing Then
					varVal = values.Value
				End If
				' A found key whose value is Nothing or DBNull leaves LETTERFILE unchanged. It
				' does not clear the field.
				If varVal IsNot Nothing AndAlso Not varVal Is System.DBNull.Value Then
					If TypeOf varVal Is String Then
						varVal = DataListUtility.DataListStringValueToByteArray(varVal)
					End If
					Me.LETTERFILE = varVal
				End If
			End If

			' LETTERFILENAME
			strVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("LETTERFILENAME", strVal) Then
				Me.LETTERFILENAME = strVal
			End If

			' LABELFILECHANGED
			blnVal = False
			If dfi.TryGetValueForPropertyAssignment("LABELFILECHANGED", blnVal) Then
				Me.LABELFILECHANGED = blnVal
			End If

			' LABELFILE
			varVal = Nothing
			values = Nothing
			' Same handling as LETTERFILE: a String becomes bytes, and Nothing or DBNull leaves
			' LABELFILE unchanged.
			If dfi.TryGetValue("LABELFILE", values) Then
				' Values can be Nothing.
				If values IsNot Nothing Then
					varVal = values.Value
				End If
				If varVal IsNot Nothing AndAlso Not varVal Is System.DBNull.Value Then
					If TypeOf varVal Is String Then
						varVal = DataListUtility.DataListStringValueToByteArray(varVal)
					End If
					Me.LABELFILE = varVal
				End If
			End If

			' LABELFILENAME
			strVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("LABELFILENAME", strVal) Then
				Me.LABELFILENAME = strVal
			End If

			' QUERYVIEWID
			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("QUERYVIEWID", guidVal) Then
				Me.QUERYVIEWID = guidVal
			End If

			' UPDATECONSTITUENTRECORD
			blnVal = False
			If dfi.TryGetValueForPropertyAssignment("UPDATECONSTITUENTRECORD", blnVal) Then
				Me.UPDATECONSTITUENTRECORD = blnVal
			End If

			' CORRESPONDENCECODEID
			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", guidVal) Then
				Me.CORRESPONDENCECODEID = guidVal
			End If

			' COMMENTS
			strVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENTS", strVal) Then
				Me.COMMENTS = strVal
			End If

			' CREATEOUTPUTIDSET
			blnVal = False
			If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", blnVal) Then
				Me.CREATEOUTPUTIDSET = blnVal
			End If

			' OUTPUTIDSETNAME
			strVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", strVal) Then
				Me.OUTPUTIDSETNAME = strVal
			End If

			' OVERWRITEOUTPUTIDSET
			blnVal = False
			If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", blnVal) Then
				Me.OVERWRITEOUTPUTIDSET = blnVal
			End If

			' CONSTITUENTRECORDTYPEID
			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", guidVal) Then
				Me.CONSTITUENTRECORDTYPEID = guidVal
			End If

			' CONSTITUENTID
			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidVal) Then
				Me.CONSTITUENTID = guidVal
			End If

			' DATALISTIDS
			varVal = Nothing
			values = Nothing
			If dfi.TryGetValue("DATALISTIDS", values) Then
				' Values can be Nothing.
				If values IsNot Nothing Then
					varVal = values.Value
				End If
				If varVal IsNot Nothing AndAlso Not varVal Is System.DBNull.Value Then
					' Items is resolved late-bound at run time. A value with no Items member
					' throws MissingMemberException here.
					varVal = varVal.Items
					' If Items is Nothing, DATALISTIDS stays unchanged. An empty collection gives
					' a zero-length array.
					If varVal IsNot Nothing Then
						Dim list = New List(Of DATALISTIDS_DATAITEM)()
						' Rows keep their source order. Each row is filled by the nested
						' SetValues, so row keys that are missing stay Nothing.
						For Each item As DataFormItem In varVal
							Dim arrayItem = New DATALISTIDS_DATAITEM()
							arrayItem.SetValues(item)
							list.Add(arrayItem)
						Next
						varVal = list.ToArray()
						' The whole array is replaced. Rows loaded earlier are not merged with the
						' new ones.
						Me.DATALISTIDS = CType(varVal, DATALISTIDS_DATAITEM())
					End If
				End If
			End If

			' QUERYID
			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("QUERYID", guidVal) Then
				Me.QUERYID = guidVal
			End If

			' QUERYTYPE
			strVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("QUERYTYPE", strVal) Then
				Me.QUERYTYPE = strVal
			End If

			' OWNERID
			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("OWNERID", guidVal) Then
				Me.OWNERID = guidVal
			End If

			' EXCLUSIONDATETYPECODE
			byteVal = 0
			' The code is read as a Byte and converted to the Integer enum, so 0 gives Today and 1
			' gives Specific_Date. Other byte values are stored as unnamed enum values without any
			' error.
			If dfi.TryGetValueForPropertyAssignment("EXCLUSIONDATETYPECODE", byteVal) Then
				Me.EXCLUSIONDATETYPECODE = byteVal
			End If

			' EXCLUSIONASOFDATE
			If dfi.TryGetValueForPropertyAssignment("EXCLUSIONASOFDATE", dateVal) Then
				Me.EXCLUSIONASOFDATE = dateVal
			End If

			' EXCLUDEDECEASED
			blnVal = False
			If dfi.TryGetValueForPropertyAssignment("EXCLUDEDECEASED", blnVal) Then
				Me.EXCLUDEDECEASED = blnVal
			End If

			' EXCLUDEINACTIVE
			blnVal = False
			If dfi.TryGetValueForPropertyAssignment("EXCLUDEINACTIVE", blnVal) Then
				Me.EXCLUDEINACTIVE = blnVal
			End If

			' EXCLUSIONS
			varVal = Nothing
			values = Nothing
			If dfi.TryGetValue("EXCLUSIONS", values) Then
				' Values can be Nothing.
				If values IsNot Nothing Then
					varVal = values.Value
				End If
				If varVal IsNot Nothing AndAlso Not varVal Is System.DBNull.Value Then
					' Same rules as DATALISTIDS: late-bound Items, Nothing leaves the array
					' unchanged, and a found collection replaces it.
					varVal = varVal.Items
					If varVal IsNot Nothing Then
						Dim list = New List(Of EXCLUSIONS_DATAITEM)()
						For Each item As DataFormItem In varVal
							Dim arrayItem = New EXCLUSIONS_DATAITEM()
							arrayItem.SetValues(item)
							list.Add(arrayItem)
						Next
						varVal = list.ToArray()
						Me.EXCLUSIONS = CType(varVal, EXCLUSIONS_DATAITEM())
					End If
				End If
			End If

			' CUSTOMPARAMETERDATAFORMITEM
			strVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("CUSTOMPARAMETERDATAFORMITEM", strVal) Then
				Me.CUSTOMPARAMETERDATAFORMITEM = strVal
			End If

		End Sub

		''' <summary>
		''' Creates a new, populated data form item
		''' </summary>
		''' <returns>A new instance of DataFormItem containing data.</returns>
		Private Function BuildDataFormItemForSave() As DataFormItem
			' Builds the item sent on save. SetValueIfNotNull skips Nothing, and an empty Nullable
			' boxes to Nothing, so unset fields are left out instead of being sent as null. NAME,
			' CONSTITUENTRECORDTYPEID, CONSTITUENTID, DATALISTIDS, QUERYID, QUERYTYPE and OWNERID
			' are read by SetValues but never written here.
			Dim dfi = New DataFormItem()
			Dim varVal As Object = Nothing

			' IDSETREGISTERID
			varVal = Me.IDSETREGISTERID
			dfi.SetValueIfNotNull("IDSETREGISTERID", varVal)

			' LETTERFILECHANGED
			varVal = Me.LETTERFILECHANGED
			dfi.SetValueIfNotNull("LETTERFILECHANGED", varVal)

			' LETTERFILE
			varVal = Me.LETTERFILE
			' A zero-length array is not Nothing, so it is still sent. Only a Nothing array leaves
			' the key out.
			dfi.SetValueIfNotNull("LETTERFILE", varVal)

			' LETTERFILENAME
			varVal = Me.LETTERFILENAME
			dfi.SetValueIfNotNull("LETTERFILENAME", varVal)

			' LABELFILECHANGED
			varVal = Me.LABELFILECHANGED
			dfi.SetValueIfNotNull("LABELFILECHANGED", varVal)

			' LABELFILE
			varVal = Me.LABELFILE
			dfi.SetValueIfNotNull("LABELFILE", varVal)

			' LABELFILENAME
			varVal = Me.LABELFILENAME
			dfi.SetValueIfNotNull("LABELFILENAME", varVal)

			' QUERYVIEWID
			varVal = Me.QUERYVIEWID
			dfi.SetValueIfNotNull("QUERYVIEWID", varVal)

			' UPDATECONSTITUENTRECORD
			varVal = Me.UPDATECONSTITUENTRECORD
			dfi.SetValueIfNotNull("UPDATECONSTITUENTRECORD", varVal)

			' CORRESPONDENCECODEID
			varVal = Me.CORRESPONDENCECODEID
			dfi.SetValueIfNotNull("CORRESPONDENCECODEID", varVal)

			' COMMENTS
			varVal = Me.COMMENTS
			dfi.SetValueIfNotNull("COMMENTS", varVal)

			' CREATEOUTPUTIDSET
			varVal = Me.CREATEOUTPUTIDSET
			dfi.SetValueIfNotNull("CREATEOUTPUTIDSET", varVal)

			' OUTPUTIDSETNAME
			varVal = Me.OUTPUTIDSETNAME
			dfi.SetValueIfNotNull("OUTPUTIDSETNAME", varVal)

			' OVERWRITEOUTPUTIDSET
			varVal = Me.OVERWRITEOUTPUTIDSET
			dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", varVal)

			' EXCLUSIONDATETYPECODE
			varVal = Me.EXCLUSIONDATETYPECODE
			' A boxed enum is never Nothing, so this key is always written. It is 0 when the code
			' was never set.
			dfi.SetValueIfNotNull("EXCLUSIONDATETYPECODE", varVal)

			' EXCLUSIONASOFDATE
			varVal = Me.EXCLUSIONASOFDATE
			dfi.SetValueIfNotNull("EXCLUSIONASOFDATE", varVal)

			' EXCLUDEDECEASED
			varVal = Me.EXCLUDEDECEASED
			dfi.SetValueIfNotNull("EXCLUDEDECEASED", varVal)

			' EXCLUDEINACTIVE
			varVal = Me.EXCLUDEINACTIVE
			dfi.SetValueIfNotNull("EXCLUDEINACTIVE", varVal)

			' EXCLUSIONS
			varVal = Me.EXCLUSIONS
			' Each row becomes its own DataFormItem, in array order. A Nothing row throws on the
			' member call. A Nothing EXCLUSIONS keeps varVal Nothing, so the key is left out.
			If varVal IsNot Nothing AndAlso Not varVal Is System.DBNull.Value Then
				Dim list = New List(Of DataFormItem)()
				For Each dataItem As EXCLUSIONS_DATAITEM In varVal
					Dim arrayItem = dataItem.BuildDataFormItemForSave()
					list.Add(arrayItem)
				Next
				varVal = list.ToArray()
			End If
			dfi.SetValueIfNotNull("EXCLUSIONS", varVal)

			' CUSTOMPARAMETERDATAFORMITEM
			varVal = Me.CUSTOMPARAMETERDATAFORMITEM
			dfi.SetValueIfNotNull("CUSTOMPARAMETERDATAFORMITEM", varVal)

			Return dfi
		End Function

		''' <summary>
		''' Populates the instance with values from the provided Data Form Item.
		''' </summary>
		''' <param name="dataFormItem">Data Form Item containing values to populate the instance</param>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			' Delegates to SetValues, so the same merge rule applies: only keys present in
			' dataFormItem change fields.
			SetValues(dataFormItem)
		End Sub

		#End Region

		''' <summary>
		''' Represents the DATALISTIDS array.
		''' </summary>
		Public NotInheritable Class DATALISTIDS_DATAITEM

			#Region "Data Item Properties"

			''' <summary>
			''' QUERYID: Gets or sets the data item of type Guid.
			''' </summary>
			Public Property QUERYID() As System.Nullable(Of Guid)
				Get
					Return _QUERYID
				End Get
				Set
					_QUERYID = value
				End Set
			End Property
			Private _QUERYID As System.Nullable(Of Guid)

			''' <summary>
			''' DATALISTID: Gets or sets the data item of type Guid.
			''' </summary>
			Public Property DATALISTID() As System.Nullable(Of Guid)
				Get
					Return _DATALISTID
				End Get
				Set
					_DATALISTID = value
				End Set
			End Property
			Private _DATALISTID As System.Nullable(Of Guid)

			''' <summary>
			''' HASPARAMETERS: Gets or sets the data item of type Boolean.
			''' </summary>
			Public Property HASPARAMETERS() As System.Nullable(Of Boolean)
				Get
					Return _HASPARAMETERS
				End Get
				Set
					_HASPARAMETERS = value
				End Set
			End Property
			Private _HASPARAMETERS As System.Nullable(Of Boolean)

			#End Region

			#Region "Value Setter"

			''' <summary>
			''' Populates the given instance of the object using the provided data form item.
			''' </summary>
			''' <param name="dfi">Data form item.</param>
			Friend Sub SetValues(ByVal dfi As DataFormItem)
				' A row's fields are set only for keys present in dfi. Keys that are missing stay
				' Nothing on a new row.
				Dim blnVal As Boolean
				Dim guidVal As Guid

				Dim values As DataFormFieldValue = Nothing

				Dim varVal As Object = Nothing

				' QUERYID
				guidVal = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("QUERYID", guidVal) Then
					Me.QUERYID = guidVal
				End If

				' DATALISTID
				guidVal = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("DATALISTID", guidVal) Then
					Me.DATALISTID = guidVal
				End If

				' HASPARAMETERS
				blnVal = False
				If dfi.TryGetValueForPropertyAssignment("HASPARAMETERS", blnVal) Then
					Me.HASPARAMETERS = blnVal
				End If

			End Sub

			''' <summary>
			''' Creates a new, populated data form item
			''' </summary>
			''' <returns>A new instance of DataFormItem containing data.</returns>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				' Nothing members are left out, so a row with no values becomes an empty item.
				Dim dfi = New DataFormItem()
				Dim varVal As Object = Nothing

				' QUERYID
				varVal = Me.QUERYID
				dfi.SetValueIfNotNull("QUERYID", varVal)

				' DATALISTID
				varVal = Me.DATALISTID
				dfi.SetValueIfNotNull("DATALISTID", varVal)

				' HASPARAMETERS
				varVal = Me.HASPARAMETERS
				dfi.SetValueIfNotNull("HASPARAMETERS", varVal)

				Return dfi
			End Function

			#End Region

		End Class

		''' <summary>
		''' Represents the EXCLUSIONS array.
		''' </summary>
		Public NotInheritable Class EXCLUSIONS_DATAITEM

			#Region "Data Item Properties"

			''' <summary>
			''' ID: Gets or sets the data item of type Guid.
			''' </summary>
			Public Property ID() As System.Nullable(Of Guid)
				Get
					Return _ID
				End Get
				Set
					_ID = value
				End Set
			End Property
			Private _ID As System.Nullable(Of Guid)

			''' <summary>
			''' SOLICITCODEID: Gets or sets the data item of type Guid.
			''' </summary>
			Public Property SOLICITCODEID() As System.Nullable(Of Guid)
				Get
					Return _SOLICITCODEID
				End Get
				Set
					_SOLICITCODEID = value
				End Set
			End Property
			Private _SOLICITCODEID As System.Nullable(Of Guid)

			#End Region

			#Region "Value Setter"

			''' <summary>
			''' Populates the given instance of the object using the provided data form item.
			''' </summary>
			''' <param name="dfi">Data form item.</param>
			Friend Sub SetValues(ByVal dfi As DataFormItem)
				' A row's fields are set only for keys present in dfi. Keys that are missing stay
				' Nothing on a new row.
				Dim guidVal As Guid

				Dim values As DataFormFieldValue = Nothing

				Dim varVal As Object = Nothing

				' ID
				guidVal = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", guidVal) Then
					Me.ID = guidVal
				End If

				' SOLICITCODEID
				guidVal = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("SOLICITCODEID", guidVal) Then
					Me.SOLICITCODEID = guidVal
				End If

			End Sub

			''' <summary>
			''' Creates a new, populated data form item
			''' </summary>
			''' <returns>A new instance of DataFormItem containing data.</returns>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				' ID and SOLICITCODEID are each left out when Nothing, so a row with no values is
				' sent as an empty item.
				Dim dfi = New DataFormItem()
				Dim varVal As Object = Nothing

				' ID
				varVal = Me.ID
				dfi.SetValueIfNotNull("ID", varVal)

				' SOLICITCODEID
				varVal = Me.SOLICITCODEID
				dfi.SetValueIfNotNull("SOLICITCODEID", varVal)

				Return dfi
			End Function

			#End Region

		End Class

		#Region "Codes"

		''' <summary>
		''' Defines the valid EXCLUSIONDATETYPECODE codes.
		''' </summary>
		Public Enum EXCLUSIONDATETYPECODEVALUES As Integer
			''' <summary>
			''' These numbers are the values SetValues reads as a byte. 0 is also what
			''' EXCLUSIONDATETYPECODE holds before anything is set.
			''' </summary>
			Today = 0
			Specific_Date = 1
		End Enum

		#End Region

	End Class
#End Region

End Namespace
