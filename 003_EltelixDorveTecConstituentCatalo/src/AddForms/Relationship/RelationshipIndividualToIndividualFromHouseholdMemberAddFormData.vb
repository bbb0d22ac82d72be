' Holds the values of a relationship add form linking two individuals and converts them to and
' from a DataFormItem. The reply constructor, the DataFormItem constructor and
' SetValuesFromDataFormItem all pass a DataFormItem to SetValues, which copies each key it can
' read into the matching property. ToDataFormItem goes the other way through
' BuildDataFormItemForSave, which writes back only part of what SetValues reads.
' DataFormInstanceID ties the data to the spec ID exposed by the matching form class.
Imports Eltelix.DorveTec.Xml

Namespace AddForms.Relationship
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipIndividualToIndividualFromHouseholdMemberAddFormData
Inherits Eltelix.DorveTec.WebAPI.AddFormData

	''' <summary>
	''' Each field backs one public property. The nullable types let "never set" (Nothing) stay
	''' distinct from a real value.
	''' </summary>
	Private _RELATIONSHIPCONSTITUENTID As System.Guid?
	Private _RECIPROCALCONSTITUENTID As System.Guid?
	Private _RECIPROCALTYPECODEID As System.Guid?
	Private _RELATIONSHIPTYPECODEID As System.Guid?
	''' <summary>
	''' The Boolean? flags start as False rather than Nothing. A new instance therefore saves False
	''' for them, not an absent value.
	''' </summary>
	Private _ISSPOUSE As Boolean? = False
	Private _STARTDATE As Date?
	Private _ENDDATE As Date?
	Private _CONSTITUENTNAME As String
	Private _RECIPROCALCONSTITUENTNAME As String
	Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean? = False
	''' <summary>
	''' The match factors are plain Decimal with a default of 100. They can never be Nothing, so a
	''' save always carries a number, and that number is 100 unless it was loaded or set.
	''' </summary>
	Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
	Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean? = False
	Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
	Private _PRIMARYRECOGNITIONTYPECODEID As System.Guid?
	Private _RECIPROCALRECOGNITIONTYPECODEID As System.Guid?
	''' <summary>
	''' Unlike the other flags, this one has no initializer and starts as Nothing. SetValues reads
	''' it, but BuildDataFormItemForSave never writes it.
	''' </summary>
	Private _RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS As Boolean?

	Public Sub New()
	End Sub

	''' <summary>
	''' A missing reply, or a reply with no DataFormItem, leaves every field at its initializer:
	''' flags False, factors 100 and everything else Nothing.
	''' </summary>
	Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub

	''' <summary>
	''' SetValues returns at once on Nothing, so passing Nothing gives an instance with default
	''' values.
	''' </summary>
	Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		SetValues(dfi)
	End Sub

	''' <summary>
	''' The XML string goes to the base class's string overload, not straight to SetValues.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

    Public Property RELATIONSHIPCONSTITUENTID As System.Guid?
		Get
			Return Me._RELATIONSHIPCONSTITUENTID
		End Get
		Set(ByVal value As System.Guid?)
			Me._RELATIONSHIPCONSTITUENTID = value
		End Set
	End Property

    Public Property RECIPROCALCONSTITUENTID As System.Guid?
		Get
			Return Me._RECIPROCALCONSTITUENTID
		End Get
		Set(ByVal value As System.Guid?)
			Me._RECIPROCALCONSTITUENTID = value
		End Set
	End Property

    Public Property RECIPROCALTYPECODEID As System.Guid?
		Get
			Return Me._RECIPROCALTYPECODEID
		End Get
		Set(ByVal value As System.Guid?)
			Me._RECIPROCALTYPECODEID = value
		End Set
	End Property

    Public Property RELATIONSHIPTYPECODEID As System.Guid?
		Get
			Return Me._RELATIONSHIPTYPECODEID
		End Get
		Set(ByVal value As System.Guid?)
			Me._RELATIONSHIPTYPECODEID = value
		End Set
	End Property

    Public Property ISSPOUSE As Boolean?
		Get
			Return Me._ISSPOUSE
		End Get
		Set(ByVal value As Boolean?)
			Me._ISSPOUSE = value
		End Set
	End Property

    Public Property STARTDATE As Date?
		Get
			Return Me._STARTDATE
		End Get
		Set(ByVal value As Date?)
			Me._STARTDATE = value
		End Set
	End Property

    Public Property ENDDATE As Date?
		Get
			Return Me._ENDDATE
		End Get
		Set(ByVal value As Date?)
			Me._ENDDATE = value
		End Set
	End Property

    Public Property CONSTITUENTNAME As String
		Get
			Return Me._CONSTITUENTNAME
		End Get
		Set(ByVal value As String)
			Me._CONSTITUENTNAME = value
		End Set
	End Property

    Public Property RECIPROCALCONSTITUENTNAME As String
		Get
			Return Me._RECIPROCALCONSTITUENTNAME
		End Get
		Set(ByVal value As String)
			Me._RECIPROCALCONSTITUENTNAME = value
		End Set
	End Property

    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean?
		Get
			Return Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS
		End Get
		Set(ByVal value As Boolean?)
			Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
		End Set
	End Property

    Public Property PRIMARYSOFTCREDITMATCHFACTOR As Decimal
		Get
			Return Me._PRIMARYSOFTCREDITMATCHFACTOR
		End Get
		Set(ByVal value As Decimal)
			Me._PRIMARYSOFTCREDITMATCHFACTOR = value
		End Set
	End Property

    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean?
		Get
			Return Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
		End Get
		Set(ByVal value As Boolean?)
			Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
		End Set
	End Property

    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
		Get
			Return Me._RECIPROCALSOFTCREDITMATCHFACTOR
		End Get
		Set(ByVal value As Decimal)
			Me._RECIPROCALSOFTCREDITMATCHFACTOR = value
		End Set
	End Property

    Public Property PRIMARYRECOGNITIONTYPECODEID As System.Guid?
		Get
			Return Me._PRIMARYRECOGNITIONTYPECODEID
		End Get
		Set(ByVal value As System.Guid?)
			Me._PRIMARYRECOGNITIONTYPECODEID = value
		End Set
	End Property

    Public Property RECIPROCALRECOGNITIONTYPECODEID As System.Guid?
		Get
			Return Me._RECIPROCALRECOGNITIONTYPECODEID
		End Get
		Set(ByVal value As System.Guid?)
			Me._RECIPROCALRECOGNITIONTYPECODEID = value
		End Set
	End Property

    Public Property RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS As Boolean?
		Get
			Return Me._RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS
		End Get
		Set(ByVal value As Boolean?)
			Me._RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS = value
		End Set
	End Property

	''' <summary>
	''' Identifies the form spec this data belongs to by reading the shared SpecId of the matching
	''' form class.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
		Get
			Return RelationshipIndividualToIndividualFromHouseholdMemberAddForm.SpecId
		End Get
	End Property

	''' <summary>
	''' Each call builds a new DataFormItem from the current property values.
	''' </summary>
	Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Return Me.BuildDataFormItemForSave()
	End Function

	''' <summary>
	''' Copies each key the item yields into its property. A key that is absent or unreadable leaves
	''' its property untouched, so calling this on an instance that already has values merges rather
	''' than resets. A Nothing item changes nothing.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If dfi Is Nothing Then
			Exit Sub
		End If

		Dim v As Object = Nothing
		Dim vr As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

		Dim s As String = Nothing
		' These receivers are non-nullable, so any value read through them gives the nullable
		' property a value. As a result, SetValues never sets a Guid? or Boolean? property back to
		' Nothing.
		Dim i As System.Guid
		Dim d As Date? = Nothing
		Dim b As Boolean

        'RELATIONSHIPCONSTITUENTID -- System.Guid?
        i = Nothing
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", i) Then
            Me.RELATIONSHIPCONSTITUENTID = i
        End If

        'RECIPROCALCONSTITUENTID -- System.Guid?
        i = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", i) Then
            Me.RECIPROCALCONSTITUENTID = i
        End If

        'RECIPROCALTYPECODEID -- System.Guid?
        i = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", i) Then
            Me.RECIPROCALTYPECODEID = i
        End If

        'RELATIONSHIPTYPECODEID -- System.Guid?
        i = Nothing
        If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", i) Then
            Me.RELATIONSHIPTYPECODEID = i
        End If

        'ISSPOUSE -- System.Boolean?
        b = False
        If dfi.TryGetValueForPropertyAssignment("ISSPOUSE", b) Then
            Me.ISSPOUSE = b
        End If

        'STARTDATE -- System.DateTime?
        If dfi.TryGetValueForPropertyAssignment("STARTDATE", d) Then
            Me.STARTDATE = d
        End If

        'ENDDATE -- System.DateTime?
        If dfi.TryGetValueForPropertyAssignment("ENDDATE", d) Then
            Me.ENDDATE = d
        End If

        'CONSTITUENTNAME -- System.String
        s = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", s) Then
            Me.CONSTITUENTNAME = s
        End If

        'RECIPROCALCONSTITUENTNAME -- System.String
        s = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", s) Then
            Me.RECIPROCALCONSTITUENTNAME = s
        End If

        'PRIMARYSOFTCREDITRELATIONSHIPEXISTS -- System.Boolean?
        b = False
        If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", b) Then
            Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = b
        End If

        'PRIMARYSOFTCREDITMATCHFACTOR -- System.Decimal
        v = Nothing
        vr = Nothing
        ' The Decimal factors are read as raw field values rather than through the
        ' property-assignment helper. If the field value is Nothing or DBNull, the factor keeps
        ' its current value, which is 100 on a new instance.
        If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", vr) Then
            If vr IsNot Nothing Then
                v = vr.Value
                If v IsNot Nothing AndAlso v IsNot System.DBNull.Value Then
                    ' String values are converted by DataListUtility.DataListStringValueToDec. Any
                    ' other type is assigned directly and converted by VB's implicit conversion,
                    ' so for example a boxed Double 50.0 becomes 50D.
                    If TypeOf v Is String Then
                        Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(v)
                    Else
                        Me.PRIMARYSOFTCREDITMATCHFACTOR = v
                    End If
                End If
            End If
        End If

        'RECIPROCALSOFTCREDITRELATIONSHIPEXISTS -- System.Boolean?
        b = False
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", b) Then
            Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = b
        End If

        'RECIPROCALSOFTCREDITMATCHFACTOR -- System.Decimal
        v = Nothing
        vr = Nothing
        ' The reciprocal factor follows the same rules as the primary one: Nothing or DBNull keeps
        ' the current value, strings go through DataListStringValueToDec, and other types convert
        ' implicitly.
        If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", vr) Then
            If vr IsNot Nothing Then
                v = vr.Value
                If v IsNot Nothing AndAlso v IsNot System.DBNull.Value Then
                    If TypeOf v Is String Then
                        Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(v)
                    Else
                        Me.RECIPROCALSOFTCREDITMATCHFACTOR = v
                    End If
                End If
            End If
        End If

        'PRIMARYRECOGNITIONTYPECODEID -- System.Guid?
        i = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", i) Then
            Me.PRIMARYRECOGNITIONTYPECODEID = i
        End If

        'RECIPROCALRECOGNITIONTYPECODEID -- System.Guid?
        i = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", i) Then
            Me.RECIPROCALRECOGNITIONTYPECODEID = i
        End If

        'RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS -- System.Boolean?
        b = False
        ' This flag is only loaded here. The save path never writes it back.
        If dfi.TryGetValueForPropertyAssignment("RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS", b) Then
            Me.RECOGNITIONSSETTHROUGHMEMBERDEFAULTALLOTHERMEMBERS = b
        End If

    End Sub

	''' <summary>
	''' Writes only the keys listed below. RELATIONSHIPCONSTITUENTID, RECIPROCALCONSTITUENTID, both
	''' name fields and the recognitions flag are read by SetValues but never written here. A
	''' load-then-save round trip therefore leaves them out of the item.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim o As Object = Nothing

		'note about GUID.Empty fields below: Since we want to treat guid fields as string-based
		'foreign key values (refer to the requirements for list dataforms), we need to serialize
		'emptyguid in lieu of null in the DFI. This enforces the dorvetec "empty string for the keystring
		'is the same as null" rule in a consistent way for *this* dataform, but keep in mind that
		'going the other way (serializing null in lieu of emptyguid back to the DFI) will result
		'in the XmlDataFormItemManager not writing anything into the list elements.

		'RECIPROCALTYPECODEID -- System.Guid?
		o = Me.RECIPROCALTYPECODEID
		' Assigning a Guid? with no value to Object gives Nothing, so an unset ID reaches
		' SetValueIfNotNull as Nothing.
		dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", o)

		'RELATIONSHIPTYPECODEID -- System.Guid?
		o = Me.RELATIONSHIPTYPECODEID
		dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", o)

		'ISSPOUSE -- System.Boolean?
		o = Me.ISSPOUSE
		' ISSPOUSE starts as False and SetValues only assigns non-Nothing values, so on a new or
		' loaded instance this passes a real Boolean unless a caller set Nothing.
		dfi.SetValueIfNotNull("ISSPOUSE", o)

		'STARTDATE -- System.DateTime?
		o = Me.STARTDATE
		dfi.SetValueIfNotNull("STARTDATE", o)

		'ENDDATE -- System.DateTime?
		o = Me.ENDDATE
		dfi.SetValueIfNotNull("ENDDATE", o)

		'PRIMARYSOFTCREDITRELATIONSHIPEXISTS -- System.Boolean?
		o = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
		dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", o)

		'PRIMARYSOFTCREDITMATCHFACTOR -- System.Decimal
		o = Me.PRIMARYSOFTCREDITMATCHFACTOR
		' A Decimal always boxes to a value, so this key always receives a number, for example 100
		' when nothing was loaded.
		dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", o)

		'RECIPROCALSOFTCREDITRELATIONSHIPEXISTS -- System.Boolean?
		o = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
		dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", o)

		'RECIPROCALSOFTCREDITMATCHFACTOR -- System.Decimal
		o = Me.RECIPROCALSOFTCREDITMATCHFACTOR
		dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", o)

		'PRIMARYRECOGNITIONTYPECODEID -- System.Guid?
		o = Me.PRIMARYRECOGNITIONTYPECODEID
		dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", o)

		'RECIPROCALRECOGNITIONTYPECODEID -- System.Guid?
		o = Me.RECIPROCALRECOGNITIONTYPECODEID
		dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", o)


		' The caller gets the new item, which holds only the keys set above.
		Return dfi
	End Function

	''' <summary>
	''' Routes base-class calls that supply a DataFormItem into SetValues, so they follow the same
	''' merge rules as the constructors.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub

End Class
End Namespace
