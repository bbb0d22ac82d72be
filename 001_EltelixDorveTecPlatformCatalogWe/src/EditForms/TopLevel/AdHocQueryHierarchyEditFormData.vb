' Carries the editable data for a form whose payload is one list of hierarchy rows. Each row holds
' identity, naming, ordering, type and permission settings, plus four lists of role entries.
' Loading goes from a DataFormItem, through a constructor or SetValuesFromDataFormItem, into
' SetValues, which builds typed rows; each row's SetValues then builds its own role entries.
' Saving runs the same path in reverse: ToDataFormItem calls BuildDataFormItemForSave, which asks
' each row, and each row asks each role entry, for a nested DataFormItem under the same field
' names. A load only overlays the fields it finds, so anything absent keeps its earlier or
' initializer value.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.TopLevel

Namespace EditForms.TopLevel
	''' <summary>
	''' Sealed subclass of EditFormData whose only data field is the ADHOCQUERYHIERARCHY array; the
	''' base receives the record id from the constructors.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AdHocQueryHierarchyEditFormData
		Inherits EditFormData

		#Region "Public Constructors"
		Public Sub New()
			' CStr(Nothing) gives Nothing the String type, which selects the base constructor that
			' takes a string, so the object starts with no record id.
			MyBase.New(CStr(Nothing))
		End Sub
		#End Region


		#Region "Internal Constructors"
		''' <summary>
		''' The request must not be Nothing because RecordID is read before anything else. A Nothing
		''' reply, or a reply without a DataFormItem, leaves ADHOCQUERYHIERARCHY as Nothing.
		''' </summary>
		Friend Sub New(ByVal reply As WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then Me.SetValues(reply.DataFormItem)
		End Sub
		#End Region


		#Region "Public Constructors"
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' There is no explicit base call, so the base's parameterless constructor runs first;
			' a Nothing item gives an empty object instead of an error.
			If dfi IsNot Nothing Then Me.SetValues(dfi)
		End Sub
		Public Sub New(ByVal dataFormItemXml As String)
			' The XML text goes to the inherited String overload of SetValuesFromDataFormItem, not
			' to the DataFormItem override further down.
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		#End Region


		#Region "Public Properties"
		''' <summary>
		''' Stays Nothing until a load finds a non-null item list; saving turns each element back
		''' into a DataFormItem.
		''' </summary>
		Public ADHOCQUERYHIERARCHY() As ADHOCQUERYHIERARCHY_DATAITEM
		#End Region


		#Region "EditFormData Members"
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				' Ties this data to its edit form, so the id comes from that form's SpecId and not
				' from the record.
				Return AdHocQueryHierarchyEditForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' Each call builds a new DataFormItem from the current field values; nothing is cached
			' between calls.
			Return Me.BuildDataFormItemForSave
		End Function
		#End Region


		#Region "Private Methods"
		''' <summary>
		''' Reads only the ADHOCQUERYHIERARCHY field. If the key is missing, or its value is
		''' Nothing, DBNull or has no Items, the existing array is left untouched instead of being
		''' cleared.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim val As Object = Nothing
			Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

			val = Nothing
			dfv = Nothing

			If dfi.TryGetValue("ADHOCQUERYHIERARCHY", dfv) AndAlso dfv IsNot Nothing Then
				val = dfv.Value
				If (val IsNot Nothing) AndAlso (Not TypeOf (val) Is DBNull) Then
					' val is typed Object, so .Items is resolved by late binding at run time; the
					' stored value must expose an Items member or this line throws.
					val = val.Items
					If val IsNot Nothing Then
						Dim items As List(Of ADHOCQUERYHIERARCHY_DATAITEM) = New List(Of ADHOCQUERYHIERARCHY_DATAITEM)
						Dim child As ADHOCQUERYHIERARCHY_DATAITEM
						' Each element of Items must be a DataFormItem, because the loop variable
						' is typed that way and each element is converted to it.
						For Each i As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
							child = New ADHOCQUERYHIERARCHY_DATAITEM
							child.SetValues(i)
							items.Add(child)
						Next
						' Three incoming items give a three-element array in the same order, and
						' that array replaces any earlier one as a whole.
						val = items.ToArray
						Me.ADHOCQUERYHIERARCHY = val
					End If
				End If
			End If
		End Sub

		''' <summary>
		''' Produces a DataFormItem with a single ADHOCQUERYHIERARCHY entry that holds one child
		''' DataFormItem per row.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			val = Me.ADHOCQUERYHIERARCHY
			' When the array is Nothing the conversion is skipped and Nothing goes to
			' SetValueIfNotNull unchanged.
			If val IsNot Nothing AndAlso Not TypeOf (val) Is DBNull Then
				Dim items As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim child As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim childData As ADHOCQUERYHIERARCHY_DATAITEM
				For Each childData In val
					child = childData.BuildDataFormItemForSave
					items.Add(child)
				Next
				' An empty row array becomes an empty DataFormItem array, which is not the same
				' value as Nothing.
				val = items.ToArray
			End If

			dfi.SetValueIfNotNull("ADHOCQUERYHIERARCHY", val)

			Return dfi
		End Function

		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' All DataFormItem loads, from the base or from callers, go through this override to
			' the same SetValues logic.
			Me.SetValues(dataFormItem)
		End Sub
		#End Region


		#Region "ADHOCQUERYHIERARCHY_DATAITEM Member Class"
		''' <summary>
		''' One hierarchy row. It reads and writes its own scalar fields and owns four role-entry
		''' lists, each filled and serialized through the entry classes nested below.
		''' </summary>
		Public NotInheritable Class ADHOCQUERYHIERARCHY_DATAITEM

			#Region "Public Properties"
			Public Property ID As Nullable(Of Guid)
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = Value
				End Set
			End Property
			Private _ID As Nullable(Of Guid)

			Public Property PARENTFOLDERID As Nullable(Of Guid)
				Get
					Return Me._PARENTFOLDERID
				End Get
				Set
					Me._PARENTFOLDERID = Value
				End Set
			End Property
			Private _PARENTFOLDERID As Nullable(Of Guid)

			Public Property NAME As String
				Get
					Return Me._NAME
				End Get
				Set
					Me._NAME = Value
				End Set
			End Property
			Private _NAME As String

			Public Property DESCRIPTION As String
				Get
					Return Me._DESCRIPTION
				End Get
				Set
					Me._DESCRIPTION = Value
				End Set
			End Property
			Private _DESCRIPTION As String

			Public Property DISPLAYORDER As Nullable(Of Int32)
				Get
					Return Me._DISPLAYORDER
				End Get
				Set
					Me._DISPLAYORDER = Value
				End Set
			End Property
			Private _DISPLAYORDER As Nullable(Of Int32)

			''' <summary>
			''' Held as a Byte because SetValues reads it through a Byte variable.
			''' </summary>
			Public Property ITEMTYPE As Nullable(Of Byte)
				Get
					Return Me._ITEMTYPE
				End Get
				Set
					Me._ITEMTYPE = Value
				End Set
			End Property
			Private _ITEMTYPE As Nullable(Of Byte)

			Public Property DATEADDED As Nullable(Of DateTime)
				Get
					Return Me._DATEADDED
				End Get
				Set
					Me._DATEADDED = Value
				End Set
			End Property
			Private _DATEADDED As Nullable(Of DateTime)

			Public Property TYPE As String
				Get
					Return Me._TYPE
				End Get
				Set
					Me._TYPE = Value
				End Set
			End Property
			Private _TYPE As String

			Public Property CUSTOMPERMISSIONSSET As Nullable(Of Boolean)
				Get
					Return Me._CUSTOMPERMISSIONSSET
				End Get
				Set
					Me._CUSTOMPERMISSIONSSET = Value
				End Set
			End Property
			Private _CUSTOMPERMISSIONSSET As Nullable(Of Boolean)

			Public Property FOLDERTOINHERITPERMISSIONSFROM As Nullable(Of Guid)
				Get
					Return Me._FOLDERTOINHERITPERMISSIONSFROM
				End Get
				Set
					Me._FOLDERTOINHERITPERMISSIONSFROM = Value
				End Set
			End Property
			Private _FOLDERTOINHERITPERMISSIONSFROM As Nullable(Of Guid)

			Public Property APPLYASDEFAULTPERMISSIONSFORALLSUBFOLDERS As Nullable(Of Boolean)
				Get
					Return Me._APPLYASDEFAULTPERMISSIONSFORALLSUBFOLDERS
				End Get
				Set
					Me._APPLYASDEFAULTPERMISSIONSFORALLSUBFOLDERS = Value
				End Set
			End Property
			Private _APPLYASDEFAULTPERMISSIONSFORALLSUBFOLDERS As Nullable(Of Boolean)

			''' <summary>
			''' Starts as All_Roles (0), so a row that never loads SECURITYLEVEL still saves 0.
			''' </summary>
			Public Property SECURITYLEVEL As SECURITYLEVELVALUES = SECURITYLEVELVALUES.All_Roles
			''' <summary>
			''' The underlying numbers are what load and save exchange: byte 0 maps to All_Roles and
			''' byte 1 to Selected_Roles.
			''' </summary>
			Public Enum SECURITYLEVELVALUES
				All_Roles = 0
				Selected_Roles = 1
			End Enum

			''' <summary>
			''' Nothing until a load supplies a non-null SYSTEMROLELIST value; it is not created
			''' empty.
			''' </summary>
			Public SYSTEMROLELIST() As SYSTEMROLELIST_DATAITEM
			''' <summary>
			''' A role entry for the row's SYSTEMROLELIST, keyed by SYSTEMROLEID with a grant state.
			''' </summary>
			Public NotInheritable Class SYSTEMROLELIST_DATAITEM

				#Region "Public Properties"
				Public Property NAME As String
					Get
						Return Me._NAME
					End Get
					Set
						Me._NAME = Value
					End Set
				End Property
				Private _NAME As String

				Public Property SYSTEMROLEID As Nullable(Of Guid)
					Get
						Return Me._SYSTEMROLEID
					End Get
					Set
						Me._SYSTEMROLEID = Value
					End Set
				End Property
				Private _SYSTEMROLEID As Nullable(Of Guid)

				''' <summary>
				''' Only this entry class starts at None (2). The three similar classes below have
				''' no initializer, so they start at Denied (0).
				''' </summary>
				Public Property GRANTORDENY As GRANTORDENYVALUES = GRANTORDENYVALUES.None
				Public Enum GRANTORDENYVALUES
					Denied = 0
					Granted = 1
					None = 2
				End Enum
				#End Region


				#Region "Internal Methods"
				''' <summary>
				''' Each field is assigned only when TryGetValueForPropertyAssignment reports
				''' success, so absent fields keep their current values.
				''' </summary>
				Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
					Dim val As Object = Nothing
					Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

					val = Nothing
					dfv = Nothing

					Dim sVal As String = Nothing
					Dim dtVal As DateTime? = Nothing
					' uidVal is a non-nullable Guid, so SYSTEMROLEID gets a Guid with a value from
					' this path, never Nothing.
					Dim uidVal As Guid = Nothing
					Dim intVal As Int32? = Nothing
					Dim decVal As Decimal? = Nothing
					Dim currVal As Decimal? = Nothing
					Dim strVal As String = Nothing
					Dim boolVal As Boolean = Nothing
					Dim byteVal As Byte = Nothing

					'NAME
					sVal = Nothing
					' NAME is read here but BuildDataFormItemForSave does not write it, so the
					' name travels only inward.
					If dfi.TryGetValueForPropertyAssignment("NAME", sVal) Then
						Me.NAME = sVal
					End If

					'SYSTEMROLEID
					uidVal = Nothing
					If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", uidVal) Then
						Me.SYSTEMROLEID = uidVal
					End If

					'GRANTORDENY
					byteVal = Nothing
					If dfi.TryGetValueForPropertyAssignment("GRANTORDENY", byteVal) Then
						' The byte is converted to the enum, so 1 becomes Granted. A byte such as
						' 7 is stored as-is, because an enum variable can hold any value of its
						' underlying type.
						Me.GRANTORDENY = byteVal
					End If
				End Sub

				''' <summary>
				''' Writes only SYSTEMROLEID and GRANTORDENY, in that order, into a new
				''' DataFormItem.
				''' </summary>
				Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
					Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
					Dim val As Object = Nothing

					'SYSTEMROLEID
					val = Me.SYSTEMROLEID
					dfi.SetValueIfNotNull("SYSTEMROLEID", val)

					'GRANTORDENY
					val = Me.GRANTORDENY
					' GRANTORDENY is a value-type enum, so val is never Nothing here and the boxed
					' enum is always passed on.
					dfi.SetValueIfNotNull("GRANTORDENY", val)

					Return dfi
				End Function
				#End Region


			End Class

			Public Property QUERYDEFAULTALLOWALLUSERSTORUN As Nullable(Of Boolean)
				Get
					Return Me._QUERYDEFAULTALLOWALLUSERSTORUN
				End Get
				Set
					Me._QUERYDEFAULTALLOWALLUSERSTORUN = Value
				End Set
			End Property
			Private _QUERYDEFAULTALLOWALLUSERSTORUN As Nullable(Of Boolean)

			Public Property QUERYDEFAULTALLOWALLUSERSTOEDIT As Nullable(Of Boolean)
				Get
					Return Me._QUERYDEFAULTALLOWALLUSERSTOEDIT
				End Get
				Set
					Me._QUERYDEFAULTALLOWALLUSERSTOEDIT = Value
				End Set
			End Property
			Private _QUERYDEFAULTALLOWALLUSERSTOEDIT As Nullable(Of Boolean)

			Public Property SMARTQUERYDEFAULTALLOWALLUSERSTORUN As Nullable(Of Boolean)
				Get
					Return Me._SMARTQUERYDEFAULTALLOWALLUSERSTORUN
				End Get
				Set
					Me._SMARTQUERYDEFAULTALLOWALLUSERSTORUN = Value
				End Set
			End Property
			''' <summary>
			''' The only row flag with a non-Nothing initializer: a row that never loads this field
			''' saves True for it.
			''' </summary>
			Private _SMARTQUERYDEFAULTALLOWALLUSERSTORUN As Nullable(Of Boolean) = True

			Public Property SMARTQUERYDEFAULTALLOWALLUSERSTOEDIT As Nullable(Of Boolean)
				Get
					Return Me._SMARTQUERYDEFAULTALLOWALLUSERSTOEDIT
				End Get
				Set
					Me._SMARTQUERYDEFAULTALLOWALLUSERSTOEDIT = Value
				End Set
			End Property
			Private _SMARTQUERYDEFAULTALLOWALLUSERSTOEDIT As Nullable(Of Boolean)

			Public Property APPLYQUERYDEFAULTSTOEXISTINGQUERIES As Nullable(Of Boolean)
				Get
					Return Me._APPLYQUERYDEFAULTSTOEXISTINGQUERIES
				End Get
				Set
					Me._APPLYQUERYDEFAULTSTOEXISTINGQUERIES = Value
				End Set
			End Property
			Private _APPLYQUERYDEFAULTSTOEXISTINGQUERIES As Nullable(Of Boolean)

			''' <summary>
			''' Role list for the row's query run defaults. It stays Nothing until loaded, as with
			''' the other role lists.
			''' </summary>
			Public QUERYDEFAULTRUNROLES() As QUERYDEFAULTRUNROLES_DATAITEM
			Public NotInheritable Class QUERYDEFAULTRUNROLES_DATAITEM

				#Region "Public Properties"
				Public Property NAME As String
					Get
						Return Me._NAME
					End Get
					Set
						Me._NAME = Value
					End Set
				End Property
				Private _NAME As String

				Public Property SYSTEMROLEID As Nullable(Of Guid)
					Get
						Return Me._SYSTEMROLEID
					End Get
					Set
						Me._SYSTEMROLEID = Value
					End Set
				End Property
				Private _SYSTEMROLEID As Nullable(Of Guid)

				''' <summary>
				''' With no initializer, a new entry reports Denied (0) until a load sets
				''' GRANTORDENY.
				''' </summary>
				Public Property GRANTORDENY As GRANTORDENYVALUES
				Public Enum GRANTORDENYVALUES
					Denied = 0
					Granted = 1
					None = 2
				End Enum
				#End Region


				#Region "Internal Methods"
				''' <summary>
				''' Same field-by-field overlay as the other role entries: NAME, SYSTEMROLEID and
				''' GRANTORDENY are each assigned only when present.
				''' </summary>
				Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
					Dim val As Object = Nothing
					Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

					val = Nothing
					dfv = Nothing

					Dim sVal As String = Nothing
					Dim dtVal As DateTime? = Nothing
					Dim uidVal As Guid = Nothing
					Dim intVal As Int32? = Nothing
					Dim decVal As Decimal? = Nothing
					Dim currVal As Decimal? = Nothing
					Dim strVal As String = Nothing
					Dim boolVal As Boolean = Nothing
					Dim byteVal As Byte = Nothing

					'NAME
					sVal = Nothing
					If dfi.TryGetValueForPropertyAssignment("NAME", sVal) Then
						Me.NAME = sVal
					End If

					'SYSTEMROLEID
					uidVal = Nothing
					If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", uidVal) Then
						Me.SYSTEMROLEID = uidVal
					End If

					'GRANTORDENY
					byteVal = Nothing
					If dfi.TryGetValueForPropertyAssignment("GRANTORDENY", byteVal) Then
						' Byte 2 becomes None and byte 0 becomes Denied, following the enum's
						' numeric values.
						Me.GRANTORDENY = byteVal
					End If
				End Sub

				''' <summary>
				''' Sends SYSTEMROLEID and GRANTORDENY back and leaves NAME out.
				''' </summary>
				Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
					Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
					Dim val As Object = Nothing

					'SYSTEMROLEID
					val = Me.SYSTEMROLEID
					dfi.SetValueIfNotNull("SYSTEMROLEID", val)

					'GRANTORDENY
					val = Me.GRANTORDENY
					dfi.SetValueIfNotNull("GRANTORDENY", val)

					Return dfi
				End Function
				#End Region


			End Class

			Public QUERYDEFAULTEDITROLES() As QUERYDEFAULTEDITROLES_DATAITEM
			Public NotInheritable Class QUERYDEFAULTEDITROLES_DATAITEM

				#Region "Public Properties"
				Public Property NAME As String
					Get
						Return Me._NAME
					End Get
					Set
						Me._NAME = Value
					End Set
				End Property
				Private _NAME As String

				Public Property SYSTEMROLEID As Nullable(Of Guid)
					Get
						Return Me._SYSTEMROLEID
					End Get
					Set
						Me._SYSTEMROLEID = Value
					End Set
				End Property
				Private _SYSTEMROLEID As Nullable(Of Guid)

				''' <summary>
				''' Defaults to Denied (0) because it has no initializer.
				''' </summary>
				Public Property GRANTORDENY As GRANTORDENYVALUES
				Public Enum GRANTORDENYVALUES
					Denied = 0
					Granted = 1
					None = 2
				End Enum
				#End Region


				#Region "Internal Methods"
				Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
					Dim val As Object = Nothing
					Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

					val = Nothing
					dfv = Nothing

					Dim sVal As String = Nothing
					Dim dtVal As DateTime? = Nothing
					Dim uidVal As Guid = Nothing
					Dim intVal As Int32? = Nothing
					Dim decVal As Decimal? = Nothing
					Dim currVal As Decimal? = Nothing
					Dim strVal As String = Nothing
					Dim boolVal As Boolean = Nothing
					Dim byteVal As Byte = Nothing

					'NAME
					sVal = Nothing
					If dfi.TryGetValueForPropertyAssignment("NAME", sVal) Then
						Me.NAME = sVal
					End If

					'SYSTEMROLEID
					uidVal = Nothing
					If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", uidVal) Then
						Me.SYSTEMROLEID = uidVal
					End If

					'GRANTORDENY
					byteVal = Nothing
					If dfi.TryGetValueForPropertyAssignment("GRANTORDENY", byteVal) Then
						Me.GRANTORDENY = byteVal
					End If
				End Sub

				''' <summary>
				''' Produces one child DataFormItem for the row's QUERYDEFAULTEDITROLES list.
				''' </summary>
				Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
					Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
					Dim val As Object = Nothing

					'SYSTEMROLEID
					val = Me.SYSTEMROLEID
					dfi.SetValueIfNotNull("SYSTEMROLEID", val)

					'GRANTORDENY
					val = Me.GRANTORDENY
					dfi.SetValueIfNotNull("GRANTORDENY", val)

					Return dfi
				End Function
				#End Region


			End Class

			Public SMARTQUERYDEFAULTRUNROLES() As SMARTQUERYDEFAULTRUNROLES_DATAITEM
			Public NotInheritable Class SMARTQUERYDEFAULTRUNROLES_DATAITEM

				#Region "Public Properties"
				Public Property NAME As String
					Get
						Return Me._NAME
					End Get
					Set
						Me._NAME = Value
					End Set
				End Property
				Private _NAME As String

				Public Property SYSTEMROLEID As Nullable(Of Guid)
					Get
						Return Me._SYSTEMROLEID
					End Get
					Set
						Me._SYSTEMROLEID = Value
					End Set
				End Property
				Private _SYSTEMROLEID As Nullable(Of Guid)

				''' <summary>
				''' Defaults to Denied (0), unlike the SYSTEMROLELIST entry, which defaults to None.
				''' </summary>
				Public Property GRANTORDENY As GRANTORDENYVALUES
				Public Enum GRANTORDENYVALUES
					Denied = 0
					Granted = 1
					None = 2
				End Enum
				#End Region


				#Region "Internal Methods"
				Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
					Dim val As Object = Nothing
					Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

					val = Nothing
					dfv = Nothing

					Dim sVal As String = Nothing
					Dim dtVal As DateTime? = Nothing
					Dim uidVal As Guid = Nothing
					Dim intVal As Int32? = Nothing
					Dim decVal As Decimal? = Nothing
					Dim currVal As Decimal? = Nothing
					Dim strVal As String = Nothing
					Dim boolVal As Boolean = Nothing
					Dim byteVal As Byte = Nothing

					'NAME
					sVal = Nothing
					If dfi.TryGetValueForPropertyAssignment("NAME", sVal) Then
						Me.NAME = sVal
					End If

					'SYSTEMROLEID
					uidVal = Nothing
					If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", uidVal) Then
						Me.SYSTEMROLEID = uidVal
					End If

					'GRANTORDENY
					byteVal = Nothing
					If dfi.TryGetValueForPropertyAssignment("GRANTORDENY", byteVal) Then
						' The byte from the item is converted straight to the enum without range
						' checking.
						Me.GRANTORDENY = byteVal
					End If
				End Sub

				''' <summary>
				''' Gives the save output for a single SMARTQUERYDEFAULTRUNROLES entry; NAME is not
				''' written.
				''' </summary>
				Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
					Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
					Dim val As Object = Nothing

					'SYSTEMROLEID
					val = Me.SYSTEMROLEID
					dfi.SetValueIfNotNull("SYSTEMROLEID", val)

					'GRANTORDENY
					val = Me.GRANTORDENY
					dfi.SetValueIfNotNull("GRANTORDENY", val)

					Return dfi
				End Function
				#End Region


			End Class

			''' <summary>
			''' Read and written like the other nullable flags, and listed last in both load and
			''' save.
			''' </summary>
			Public Property ISFAVORITE As Nullable(Of Boolean)
				Get
					Return Me._ISFAVORITE
				End Get
				Set
					Me._ISFAVORITE = Value
				End Set
			End Property
			Private _ISFAVORITE As Nullable(Of Boolean)
			#End Region


			#Region "Internal Methods"
			''' <summary>
			''' Overlays the row from a DataFormItem one field at a time. Scalars use
			''' TryGetValueForPropertyAssignment and DISPLAYORDER uses a manual read; each list is
			''' rebuilt only when its value has Items.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim val As Object = Nothing
				Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

				val = Nothing
				dfv = Nothing

				Dim sVal As String = Nothing
				Dim dtVal As DateTime? = Nothing
				Dim uidVal As Guid = Nothing
				Dim intVal As Int32? = Nothing
				Dim decVal As Decimal? = Nothing
				Dim currVal As Decimal? = Nothing
				Dim strVal As String = Nothing
				Dim boolVal As Boolean = Nothing
				Dim byteVal As Byte = Nothing

				'ID
				uidVal = Nothing
				' Guid fields go through a non-nullable Guid, so a successful read always gives
				' the property a Guid with a value.
				If dfi.TryGetValueForPropertyAssignment("ID", uidVal) Then
					Me.ID = uidVal
				End If

				'PARENTFOLDERID
				uidVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("PARENTFOLDERID", uidVal) Then
					Me.PARENTFOLDERID = uidVal
				End If

				'NAME
				sVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("NAME", sVal) Then
					Me.NAME = sVal
				End If

				'DESCRIPTION
				sVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", sVal) Then
					Me.DESCRIPTION = sVal
				End If

				'DISPLAYORDER
				val = Nothing
				dfv = Nothing
				' DISPLAYORDER is read directly from the field value instead of through
				' TryGetValueForPropertyAssignment, so both string and non-string forms can be
				' handled.
				If dfi.TryGetValue("DISPLAYORDER", dfv) AndAlso dfv IsNot Nothing Then
					val = dfv.Value
					If (val IsNot Nothing) AndAlso (Not TypeOf (val) Is DBNull) Then
						If TypeOf (val) Is String Then
							' A string value goes through
							' DataListUtility.DataListStringValueToInt, so textual numbers from
							' the item still land in the Int32? property.
							Me.DISPLAYORDER = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
							' Any non-string value is cast to Int32?. A boxed Int32 of 3 becomes
							' 3; a Nothing or DBNull value never reaches this line.
							Me.DISPLAYORDER = CType(val, Int32?)
						End If
					End If
				End If

				'ITEMTYPE
				byteVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("ITEMTYPE", byteVal) Then
					Me.ITEMTYPE = byteVal
				End If

				'DATEADDED
				dtVal = Nothing
				' dtVal is a nullable DateTime?, unlike the Guid, Boolean and Byte holders used
				' for the other fields.
				If dfi.TryGetValueForPropertyAssignment("DATEADDED", dtVal) Then
					Me.DATEADDED = dtVal
				End If

				'TYPE
				sVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("TYPE", sVal) Then
					Me.TYPE = sVal
				End If

				'CUSTOMPERMISSIONSSET
				boolVal = Nothing
				' boolVal is a non-nullable Boolean, so a successful read sets
				' CUSTOMPERMISSIONSSET to True or False, never Nothing.
				If dfi.TryGetValueForPropertyAssignment("CUSTOMPERMISSIONSSET", boolVal) Then
					Me.CUSTOMPERMISSIONSSET = boolVal
				End If

				'FOLDERTOINHERITPERMISSIONSFROM
				uidVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("FOLDERTOINHERITPERMISSIONSFROM", uidVal) Then
					Me.FOLDERTOINHERITPERMISSIONSFROM = uidVal
				End If

				'APPLYASDEFAULTPERMISSIONSFORALLSUBFOLDERS
				boolVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("APPLYASDEFAULTPERMISSIONSFORALLSUBFOLDERS", boolVal) Then
					Me.APPLYASDEFAULTPERMISSIONSFORALLSUBFOLDERS = boolVal
				End If

				'SECURITYLEVEL
				byteVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("SECURITYLEVEL", byteVal) Then
					' A byte of 1 gives Selected_Roles. If the field is absent, the initializer's
					' All_Roles stays in place.
					Me.SECURITYLEVEL = byteVal
				End If

				'SYSTEMROLELIST
				val = Nothing
				dfv = Nothing
				' Each child DataFormItem under SYSTEMROLELIST becomes a SYSTEMROLELIST_DATAITEM
				' through that class's own SetValues.
				If dfi.TryGetValue("SYSTEMROLELIST", dfv) AndAlso dfv IsNot Nothing Then
					val = dfv.Value
					If (val IsNot Nothing) AndAlso (Not TypeOf (val) Is DBNull) Then
						val = val.Items
						If val IsNot Nothing Then
							Dim items As List(Of SYSTEMROLELIST_DATAITEM) = New List(Of SYSTEMROLELIST_DATAITEM)
							Dim child As SYSTEMROLELIST_DATAITEM
							For Each i As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
								child = New SYSTEMROLELIST_DATAITEM
								child.SetValues(i)
								items.Add(child)
							Next
							val = items.ToArray
							' Replaces the whole list. Entries from an earlier load are dropped,
							' not merged.
							Me.SYSTEMROLELIST = val
						End If
					End If
				End If

				'QUERYDEFAULTALLOWALLUSERSTORUN
				boolVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("QUERYDEFAULTALLOWALLUSERSTORUN", boolVal) Then
					Me.QUERYDEFAULTALLOWALLUSERSTORUN = boolVal
				End If

				'QUERYDEFAULTALLOWALLUSERSTOEDIT
				boolVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("QUERYDEFAULTALLOWALLUSERSTOEDIT", boolVal) Then
					Me.QUERYDEFAULTALLOWALLUSERSTOEDIT = boolVal
				End If

				'SMARTQUERYDEFAULTALLOWALLUSERSTORUN
				boolVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("SMARTQUERYDEFAULTALLOWALLUSERSTORUN", boolVal) Then
					Me.SMARTQUERYDEFAULTALLOWALLUSERSTORUN = boolVal
				End If

				'SMARTQUERYDEFAULTALLOWALLUSERSTOEDIT
				boolVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("SMARTQUERYDEFAULTALLOWALLUSERSTOEDIT", boolVal) Then
					Me.SMARTQUERYDEFAULTALLOWALLUSERSTOEDIT = boolVal
				End If

				'APPLYQUERYDEFAULTSTOEXISTINGQUERIES
				boolVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("APPLYQUERYDEFAULTSTOEXISTINGQUERIES", boolVal) Then
					Me.APPLYQUERYDEFAULTSTOEXISTINGQUERIES = boolVal
				End If

				'QUERYDEFAULTRUNROLES
				val = Nothing
				dfv = Nothing
				' QUERYDEFAULTRUNROLES, QUERYDEFAULTEDITROLES and SMARTQUERYDEFAULTRUNROLES use
				' the same Items pattern, each filling its own entry type.
				If dfi.TryGetValue("QUERYDEFAULTRUNROLES", dfv) AndAlso dfv IsNot Nothing Then
					val = dfv.Value
					If (val IsNot Nothing) AndAlso (Not TypeOf (val) Is DBNull) Then
						val = val.Items
						If val IsNot Nothing Then
							Dim items As List(Of QUERYDEFAULTRUNROLES_DATAITEM) = New List(Of QUERYDEFAULTRUNROLES_DATAITEM)
							Dim child As QUERYDEFAULTRUNROLES_DATAITEM
							For Each i As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
								child = New QUERYDEFAULTRUNROLES_DATAITEM
								child.SetValues(i)
								items.Add(child)
							Next
							val = items.ToArray
							Me.QUERYDEFAULTRUNROLES = val
						End If
					End If
				End If

				'QUERYDEFAULTEDITROLES
				val = Nothing
				dfv = Nothing
				If dfi.TryGetValue("QUERYDEFAULTEDITROLES", dfv) AndAlso dfv IsNot Nothing Then
					val = dfv.Value
					If (val IsNot Nothing) AndAlso (Not TypeOf (val) Is DBNull) Then
						val = val.Items
						If val IsNot Nothing Then
							Dim items As List(Of QUERYDEFAULTEDITROLES_DATAITEM) = New List(Of QUERYDEFAULTEDITROLES_DATAITEM)
							Dim child As QUERYDEFAULTEDITROLES_DATAITEM
							For Each i As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
								child = New QUERYDEFAULTEDITROLES_DATAITEM
								child.SetValues(i)
								items.Add(child)
							Next
							val = items.ToArray
							Me.QUERYDEFAULTEDITROLES = val
						End If
					End If
				End If

				'SMARTQUERYDEFAULTRUNROLES
				val = Nothing
				dfv = Nothing
				If dfi.TryGetValue("SMARTQUERYDEFAULTRUNROLES", dfv) AndAlso dfv IsNot Nothing Then
					val = dfv.Value
					If (val IsNot Nothing) AndAlso (Not TypeOf (val) Is DBNull) Then
						val = val.Items
						If val IsNot Nothing Then
							Dim items As List(Of SMARTQUERYDEFAULTRUNROLES_DATAITEM) = New List(Of SMARTQUERYDEFAULTRUNROLES_DATAITEM)
							Dim child As SMARTQUERYDEFAULTRUNROLES_DATAITEM
							For Each i As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
								child = New SMARTQUERYDEFAULTRUNROLES_DATAITEM
								child.SetValues(i)
								items.Add(child)
							Next
							val = items.ToArray
							Me.SMARTQUERYDEFAULTRUNROLES = val
						End If
					End If
				End If

				'ISFAVORITE
				boolVal = Nothing
				If dfi.TryGetValueForPropertyAssignment("ISFAVORITE", boolVal) Then
					' ISFAVORITE is the last field read, matching its place at the end of the save
					' order.
					Me.ISFAVORITE = boolVal
				End If
			End Sub

			''' <summary>
			''' Writes every row field in a fixed order; each role list is first turned into an
			''' array of child DataFormItems.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim val As Object = Nothing

				'ID
				val = Me.ID
				dfi.SetValueIfNotNull("ID", val)

				'PARENTFOLDERID
				val = Me.PARENTFOLDERID
				dfi.SetValueIfNotNull("PARENTFOLDERID", val)

				'NAME
				val = Me.NAME
				dfi.SetValueIfNotNull("NAME", val)

				'DESCRIPTION
				val = Me.DESCRIPTION
				dfi.SetValueIfNotNull("DESCRIPTION", val)

				'DISPLAYORDER
				val = Me.DISPLAYORDER
				dfi.SetValueIfNotNull("DISPLAYORDER", val)

				'ITEMTYPE
				val = Me.ITEMTYPE
				dfi.SetValueIfNotNull("ITEMTYPE", val)

				'DATEADDED
				val = Me.DATEADDED
				dfi.SetValueIfNotNull("DATEADDED", val)

				'TYPE
				val = Me.TYPE
				dfi.SetValueIfNotNull("TYPE", val)

				'CUSTOMPERMISSIONSSET
				val = Me.CUSTOMPERMISSIONSSET
				dfi.SetValueIfNotNull("CUSTOMPERMISSIONSSET", val)

				'FOLDERTOINHERITPERMISSIONSFROM
				val = Me.FOLDERTOINHERITPERMISSIONSFROM
				dfi.SetValueIfNotNull("FOLDERTOINHERITPERMISSIONSFROM", val)

				'APPLYASDEFAULTPERMISSIONSFORALLSUBFOLDERS
				val = Me.APPLYASDEFAULTPERMISSIONSFORALLSUBFOLDERS
				dfi.SetValueIfNotNull("APPLYASDEFAULTPERMISSIONSFORALLSUBFOLDERS", val)

				'SECURITYLEVEL
				val = Me.SECURITYLEVEL
				' SECURITYLEVEL is a value-type enum, so it is always passed with a value, 0 by
				' default.
				dfi.SetValueIfNotNull("SECURITYLEVEL", val)

				'SYSTEMROLELIST
				val = Me.SYSTEMROLELIST
				' When the role list is Nothing, Nothing goes to SetValueIfNotNull; an empty list
				' produces an empty array.
				If val IsNot Nothing AndAlso Not TypeOf (val) Is DBNull Then
					Dim items As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
					Dim child As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
					Dim childData As SYSTEMROLELIST_DATAITEM
					For Each childData In val
						child = childData.BuildDataFormItemForSave
						items.Add(child)
					Next
					val = items.ToArray
				End If

				' The key receives the converted child items, not the SYSTEMROLELIST_DATAITEM
				' objects.
				dfi.SetValueIfNotNull("SYSTEMROLELIST", val)

				'QUERYDEFAULTALLOWALLUSERSTORUN
				val = Me.QUERYDEFAULTALLOWALLUSERSTORUN
				dfi.SetValueIfNotNull("QUERYDEFAULTALLOWALLUSERSTORUN", val)

				'QUERYDEFAULTALLOWALLUSERSTOEDIT
				val = Me.QUERYDEFAULTALLOWALLUSERSTOEDIT
				dfi.SetValueIfNotNull("QUERYDEFAULTALLOWALLUSERSTOEDIT", val)

				'SMARTQUERYDEFAULTALLOWALLUSERSTORUN
				val = Me.SMARTQUERYDEFAULTALLOWALLUSERSTORUN
				' Unless a load changed it, this passes True from the field initializer.
				dfi.SetValueIfNotNull("SMARTQUERYDEFAULTALLOWALLUSERSTORUN", val)

				'SMARTQUERYDEFAULTALLOWALLUSERSTOEDIT
				val = Me.SMARTQUERYDEFAULTALLOWALLUSERSTOEDIT
				dfi.SetValueIfNotNull("SMARTQUERYDEFAULTALLOWALLUSERSTOEDIT", val)

				'APPLYQUERYDEFAULTSTOEXISTINGQUERIES
				val = Me.APPLYQUERYDEFAULTSTOEXISTINGQUERIES
				dfi.SetValueIfNotNull("APPLYQUERYDEFAULTSTOEXISTINGQUERIES", val)

				'QUERYDEFAULTRUNROLES
				val = Me.QUERYDEFAULTRUNROLES
				If val IsNot Nothing AndAlso Not TypeOf (val) Is DBNull Then
					Dim items As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
					Dim child As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
					Dim childData As QUERYDEFAULTRUNROLES_DATAITEM
					For Each childData In val
						child = childData.BuildDataFormItemForSave
						items.Add(child)
					Next
					val = items.ToArray
				End If

				dfi.SetValueIfNotNull("QUERYDEFAULTRUNROLES", val)

				'QUERYDEFAULTEDITROLES
				val = Me.QUERYDEFAULTEDITROLES
				If val IsNot Nothing AndAlso Not TypeOf (val) Is DBNull Then
					Dim items As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
					Dim child As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
					Dim childData As QUERYDEFAULTEDITROLES_DATAITEM
					For Each childData In val
						child = childData.BuildDataFormItemForSave
						items.Add(child)
					Next
					val = items.ToArray
				End If

				dfi.SetValueIfNotNull("QUERYDEFAULTEDITROLES", val)

				'SMARTQUERYDEFAULTRUNROLES
				val = Me.SMARTQUERYDEFAULTRUNROLES
				If val IsNot Nothing AndAlso Not TypeOf (val) Is DBNull Then
					Dim items As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
					Dim child As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
					Dim childData As SMARTQUERYDEFAULTRUNROLES_DATAITEM
					For Each childData In val
						child = childData.BuildDataFormItemForSave
						items.Add(child)
					Next
					val = items.ToArray
				End If

				dfi.SetValueIfNotNull("SMARTQUERYDEFAULTRUNROLES", val)

				'ISFAVORITE
				val = Me.ISFAVORITE
				' ISFAVORITE goes through SetValueIfNotNull as a boxed Nullable(Of Boolean), like
				' the other flags.
				dfi.SetValueIfNotNull("ISFAVORITE", val)

				' The returned item is freshly built and is not kept by the row, so repeated saves
				' return separate objects.
				Return dfi
			End Function
			#End Region


		End Class
		#End Region


	End Class
End Namespace
