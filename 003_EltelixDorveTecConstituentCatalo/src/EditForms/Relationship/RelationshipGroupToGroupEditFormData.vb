' Holds the field values of one group-to-group relationship edit form and converts them to and
' from a DataFormItem. Values come in through the constructors or SetValuesFromDataFormItem, which
' all funnel into SetValues. SetValues copies each field it finds into the matching property and
' leaves the rest untouched. Outgoing data comes from ToDataFormItem, which writes eleven of the
' seventeen properties. The two constituent IDs, both names, CONSTITUENTTYPE and
' PRIMARYISCONSTITUENT are read on load but never written back. DataFormInstanceID ties every
' instance to the static SpecId of RelationshipGroupToGroupEditForm, whose LoadData is typed to
' return this class.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Namespace EditForms.Relationship
	''' <summary>
	''' Properties are plain storage with no validation. Nullable properties stay Nothing until they
	''' are loaded or set, while the two match factors are Decimal and start at zero.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipGroupToGroupEditFormData
		Inherits EditFormData

		''' <summary>Initializes a new instance of the <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToGroupEditFormData" /> class.</summary>
		Public Sub New()
			' Passes Nothing as the record ID, so an instance made this way carries no record ID
			' and all properties keep their defaults.
			MyBase.New(Nothing)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToGroupEditFormData" /> class.</summary>
		''' <param name="reply">The response of a load request.</param>
		''' <param name="request">The originating load request.</param>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			' The record ID is read from the request before the reply is checked, so request must
			' not be Nothing here or a NullReferenceException is thrown, whereas a Nothing reply
			' is accepted.
			MyBase.New(request.RecordID)
			' A missing reply, or a reply without a DataFormItem, yields an instance that has the
			' record ID but default values in every property.
			If Not (reply Is Nothing) AndAlso (Not (reply.DataFormItem Is Nothing)) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>Initializes a new instance of the <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToGroupEditFormData" /> class.</summary>
		''' <param name="dfi">A data form instance (class: <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormInstance" />) for the current data form.</param>
		Public Sub New(ByVal dfi As DataFormItem)
			' Calls the parameterless base constructor, unlike the reply constructor, which passes
			' a record ID; a Nothing item leaves every property at its default.
			MyBase.New
			If Not (dfi Is Nothing) Then
				SetValues(dfi)
			End If
		End Sub

        ''' <summary>Initializes a new instance of the <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToGroupEditFormData" /> class.</summary>
        ''' <param name="dataFormItemXml">XML containing a serialized <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem" /> object.</param>
        Public Sub New(ByVal dataFormItemXml as String)
            ' The parameterless base constructor runs implicitly first; the XML string goes to the
            ' String overload of SetValuesFromDataFormItem, not to the DataFormItem override at
            ' the end of this class.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

		Private _RELATIONSHIPCONSTITUENTID As System.Nullable(Of System.Guid)
		Public Property RELATIONSHIPCONSTITUENTID() As System.Nullable(Of System.Guid)
			Get
				Return _RELATIONSHIPCONSTITUENTID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_RELATIONSHIPCONSTITUENTID = value
			End Set
		End Property

		Private _RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)
		Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of System.Guid)
			Get
				Return _RECIPROCALCONSTITUENTID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_RECIPROCALCONSTITUENTID = value
			End Set
		End Property

		Private _RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
		Public Property RECIPROCALTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _RECIPROCALTYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_RECIPROCALTYPECODEID = value
			End Set
		End Property

		Private _RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
		Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _RELATIONSHIPTYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_RELATIONSHIPTYPECODEID = value
			End Set
		End Property

		Private _STARTDATE As System.Nullable(Of System.DateTime)
		Public Property STARTDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _STARTDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_STARTDATE = value
			End Set
		End Property

		Private _ENDDATE As System.Nullable(Of System.DateTime)
		Public Property ENDDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _ENDDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_ENDDATE = value
			End Set
		End Property

		Private _CONSTITUENTNAME As String
		Public Property CONSTITUENTNAME() As String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set(ByVal value As String)
				_CONSTITUENTNAME = value
			End Set
		End Property

		Private _RECIPROCALCONSTITUENTNAME As String
		Public Property RECIPROCALCONSTITUENTNAME() As String
			Get
				Return _RECIPROCALCONSTITUENTNAME
			End Get
			Set(ByVal value As String)
				_RECIPROCALCONSTITUENTNAME = value
			End Set
		End Property

		Private _COMMENTS As String
		Public Property COMMENTS() As String
			Get
				Return _COMMENTS
			End Get
			Set(ByVal value As String)
				_COMMENTS = value
			End Set
		End Property

		Private _CONSTITUENTTYPE As System.Nullable(Of Integer)
		Public Property CONSTITUENTTYPE() As System.Nullable(Of Integer)
			Get
				Return _CONSTITUENTTYPE
			End Get
			Set(ByVal value As System.Nullable(Of Integer))
				_CONSTITUENTTYPE = value
			End Set
		End Property

		Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of Boolean)
			Get
				Return _PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property

		''' <summary>
		''' Plain Decimal, not nullable: when the field is absent, Nothing or DBNull on load it
		''' keeps its current value, which is zero on a new instance, and it is always written on
		''' save.
		''' </summary>
		Private _PRIMARYSOFTCREDITMATCHFACTOR As System.Decimal
		Public Property PRIMARYSOFTCREDITMATCHFACTOR() As System.Decimal
			Get
				Return _PRIMARYSOFTCREDITMATCHFACTOR
			End Get
			Set(ByVal value As System.Decimal)
				_PRIMARYSOFTCREDITMATCHFACTOR = value
			End Set
		End Property

		Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of Boolean)
			Get
				Return _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property

		Private _RECIPROCALSOFTCREDITMATCHFACTOR As System.Decimal
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As System.Decimal
			Get
				Return _RECIPROCALSOFTCREDITMATCHFACTOR
			End Get
			Set(ByVal value As System.Decimal)
				_RECIPROCALSOFTCREDITMATCHFACTOR = value
			End Set
		End Property

		Private _PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
		Public Property PRIMARYRECOGNITIONTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _PRIMARYRECOGNITIONTYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_PRIMARYRECOGNITIONTYPECODEID = value
			End Set
		End Property

		Private _RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
		Public Property RECIPROCALRECOGNITIONTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _RECIPROCALRECOGNITIONTYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_RECIPROCALRECOGNITIONTYPECODEID = value
			End Set
		End Property

		Private _PRIMARYISCONSTITUENT As System.Nullable(Of Boolean)
		Public Property PRIMARYISCONSTITUENT() As System.Nullable(Of Boolean)
			Get
				Return _PRIMARYISCONSTITUENT
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_PRIMARYISCONSTITUENT = value
			End Set
		End Property

		''' <summary>Gets a unique identifier (GUID) for the data form.</summary>
		''' <returns>The value of the <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToGroupEditForm.SpecId" /> property.</returns>
		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				' Returns the same static SpecId the loader class uses for its load requests, so
				' an instance and the loader's requests name the same data form.
				Return RelationshipGroupToGroupEditForm.SpecId
			End Get
		End Property

		''' <summary>Returns an instance of the <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem" /> class after the current data form data is converted to it.</summary>
		''' <returns>An instance of the <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem" /> object with the current data form data.</returns>
		Public Overrides Function ToDataFormItem() As DataFormItem
			' Each call builds a fresh item from the current property values, so later changes to
			' this instance do not reach an item already returned.
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Copies fields from dfi into properties one by one; a field the lookup does not report as
		''' found leaves its property unchanged, so calling this on a populated instance merges
		''' rather than replaces. dfi must not be Nothing, because the first lookup would throw a
		''' NullReferenceException; the constructors test for Nothing before calling.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim bln_value As Boolean
			Dim dtn_value As Nullable(Of DateTime)
			Dim objectValue As Object = Nothing
			Dim dffv As DataFormFieldValue = Nothing
			Dim str_value As String = Nothing
			Dim guid_value As Guid = Nothing

			' The local is reset before the lookup so no value from the previous field remains in
			' the variable.
			guid_value = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", guid_value) Then
				Me.RELATIONSHIPCONSTITUENTID = guid_value
			End If

			guid_value = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", guid_value) Then
				Me.RECIPROCALCONSTITUENTID = guid_value
			End If

			guid_value = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", guid_value) Then
				Me.RECIPROCALTYPECODEID = guid_value
			End If

			guid_value = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guid_value) Then
				Me.RELATIONSHIPTYPECODEID = guid_value
			End If

			dtn_value = Nothing
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", dtn_value) Then
				Me.STARTDATE = dtn_value
			End If

			If dfi.TryGetValueForPropertyAssignment("ENDDATE", dtn_value) Then
				Me.ENDDATE = dtn_value
			End If

			str_value = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", str_value) Then
				Me.CONSTITUENTNAME = str_value
			End If

			str_value = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", str_value) Then
				Me.RECIPROCALCONSTITUENTNAME = str_value
			End If

			str_value = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENTS", str_value) Then
				Me.COMMENTS = str_value
			End If

			' CONSTITUENTTYPE is read as a raw DataFormFieldValue rather than through
			' TryGetValueForPropertyAssignment, because the value may arrive either as a string or
			' as a number. A value of Nothing or DBNull leaves the property as it was.
			objectValue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("CONSTITUENTTYPE", dffv) Then
				If dffv IsNot Nothing Then
					objectValue = dffv.Value
					If objectValue IsNot Nothing AndAlso objectValue IsNot DBNull.Value Then
						' String values go through DataListUtility.DataListStringValueToInt; any
						' other object is converted with CType, so a boxed Integer 3 becomes
						' CONSTITUENTTYPE = 3.
						If TypeOf objectValue Is String Then
							Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CStr(objectValue))
						Else
							Me.CONSTITUENTTYPE = CType(objectValue, Nullable(Of Integer))
						End If
					End If
				End If
			End If

			' The Boolean local starts at False; a successful lookup stores True or False into the
			' nullable property, so it no longer reads Nothing afterwards.
			bln_value = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", bln_value) Then
				Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = bln_value
			End If

			objectValue = Nothing
			dffv = Nothing
			' Uses the same string-or-number handling as CONSTITUENTTYPE, but converts into the
			' non-nullable Decimal. For example, a boxed Decimal 0.5 gives
			' PRIMARYSOFTCREDITMATCHFACTOR = 0.5, while a missing field keeps the earlier value.
			If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
				If dffv IsNot Nothing Then
					objectValue = dffv.Value
					If objectValue IsNot Nothing AndAlso objectValue IsNot DBNull.Value Then
						If TypeOf objectValue Is String Then
							Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(objectValue))
						Else
							Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(objectValue, Decimal)
						End If
					End If
				End If
			End If

			bln_value = False
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", bln_value) Then
				Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = bln_value
			End If

			objectValue = Nothing
			dffv = Nothing
			' Mirrors the primary match factor block for the reciprocal side, with the same string
			' and number branches and the same treatment of Nothing and DBNull.
			If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
				If dffv IsNot Nothing Then
					objectValue = dffv.Value
					If objectValue IsNot Nothing AndAlso objectValue IsNot DBNull.Value Then
						If TypeOf objectValue Is String Then
							Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(objectValue))
						Else
							Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(objectValue, Decimal)
						End If
					End If
				End If
			End If

			guid_value = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", guid_value) Then
				Me.PRIMARYRECOGNITIONTYPECODEID = guid_value
			End If

			guid_value = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", guid_value) Then
				Me.RECIPROCALRECOGNITIONTYPECODEID = guid_value
			End If

			bln_value = False
			' PRIMARYISCONSTITUENT is load-only: it is read here, but BuildDataFormItemForSave
			' never writes it.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", bln_value) Then
				Me.PRIMARYISCONSTITUENT = bln_value
			End If

		End Sub

		''' <summary>
		''' Writes fields in a fixed order into a new DataFormItem. Each value is boxed into
		''' objectValue first, and boxing a Nullable with no value gives Nothing. Unset properties
		''' therefore reach SetValueIfNotNull as Nothing, while the Decimal factors always arrive as
		''' a boxed number.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As New DataFormItem()

			Dim objectValue As Object = Nothing
			' RELATIONSHIPCONSTITUENTID and RECIPROCALCONSTITUENTID are not written, so changing
			' them on an instance has no effect on the item produced here.
			objectValue = Me.RECIPROCALTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", objectValue)
			objectValue = Me.RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", objectValue)
			objectValue = Me.STARTDATE
            dfi.SetValueIfNotNull("STARTDATE", objectValue)
			objectValue = Me.ENDDATE
            dfi.SetValueIfNotNull("ENDDATE", objectValue)
			objectValue = Me.COMMENTS
            dfi.SetValueIfNotNull("COMMENTS", objectValue)
			objectValue = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", objectValue)
			' Never Nothing: a match factor that was never set or loaded is sent as 0.
			objectValue = Me.PRIMARYSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", objectValue)
			objectValue = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", objectValue)
			objectValue = Me.RECIPROCALSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", objectValue)
			objectValue = Me.PRIMARYRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", objectValue)
			objectValue = Me.RECIPROCALRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", objectValue)
			Return dfi
		End Function
        ''' <summary>
        ''' Used to populate the form data with form values from the given data form item.
        ''' </summary>
        ''' <param name="dataFormItem">
        ''' The DataformItem containing the form data.
        ''' </param>
        ''' <remarks>The dataFormItem parameter can be obtained by calling the ToDataFormItem method of a generated form data class or,
        ''' in the target platform, you can deserialize the XML contained in DataFormItemXmlString property of the for object.</remarks>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' Routes the base entry point into SetValues, so the same merge rules apply; a Nothing
            ' argument throws because no check is made on this path.
            Me.SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
