' Holds the field values of the CommitMultipleBatchesEditForm2 form and converts them to and from
' a DataFormItem, the name/value bag exchanged with the web service. Loading goes through
' SetValues, which copies each named field found in the item into its property. Saving goes
' through ToDataFormItem, which builds a new item from the properties that have values.
' DataFormInstanceID links every instance to CommitMultipleBatchesEditForm2.SpecId, and the
' COMMITEDIT choice is kept as the nested COMMITEDITVALUES enum, whose texts are in
' CommitMultipleBatchesEditForm2Codes.
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace EditForms.CommitMultipleBatchesProcess
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class CommitMultipleBatchesEditForm2Data
    Inherits EditFormData

	#Region " private variable declarations "
	Private _NAME As String
	Private _DESCRIPTION As String
	Private _RECORDTYPEID As System.Nullable(Of System.Guid)
	''' <summary>
	''' This field is not nullable, so a fresh instance holds All_Committable_Batches (0) until it
	''' is set.
	''' </summary>
	Private _COMMITEDIT As CommitMultipleBatchesEditForm2Data.COMMITEDITVALUES
	Private _SELECTIONID As System.Nullable(Of System.Guid)
	Private _QUERYID As System.Nullable(Of System.Guid)
	Private _QUERYTYPE As String
	Private _CREATEOUTPUTSELECTION As System.Nullable(Of Boolean)
	Private _CREATEEXCEPTIONBATCHES As System.Nullable(Of Boolean)
	Private _PURGEBATCHES As System.Nullable(Of Boolean)
	Private _CREATEBATCHCONTROLREPORTS As System.Nullable(Of Boolean)
	Private _SITEID As System.Nullable(Of System.Guid)
	#End Region

	#Region " constructors "
    ''' <summary>
    ''' Creates an empty form with no record ID; every field starts as Nothing except COMMITEDIT.
    ''' </summary>
    Public Sub New()
        MyBase.New(CStr(Nothing))
    End Sub

    ''' <summary>
    ''' The request must not be Nothing, because its RecordID is read first. A Nothing reply, or a
    ''' reply without an item, leaves all fields at their defaults.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
        MyBase.new(request.RecordID)
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' No record ID is given to the base class here, and a Nothing item produces an empty form
    ''' instead of an error.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
        MyBase.new()
        If dfi IsNot Nothing Then
            SetValues(dfi)
        End If
    End Sub

    ''' <summary>
    ''' Passes the raw XML text to the string overload of SetValuesFromDataFormItem; the base class
    ''' is built through its parameterless constructor, so no record ID is set.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
	#End Region

	#Region " public properties "
	Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal Value As String)
            _NAME = Value
        End Set
    End Property
	Public Property DESCRIPTION() As String
        Get
            Return _DESCRIPTION
        End Get
        Set(ByVal Value As String)
            _DESCRIPTION = Value
        End Set
    End Property
	Public Property RECORDTYPEID() As System.Nullable(Of System.Guid)
        Get
            Return _RECORDTYPEID
        End Get
        Set(ByVal Value As System.Nullable(Of System.Guid))
            _RECORDTYPEID = Value
        End Set
    End Property
	Public Property COMMITEDIT() As CommitMultipleBatchesEditForm2Data.COMMITEDITVALUES
        Get
            Return _COMMITEDIT
        End Get
        Set(ByVal Value As CommitMultipleBatchesEditForm2Data.COMMITEDITVALUES)
            _COMMITEDIT = Value
        End Set
    End Property
	Public Property SELECTIONID() As System.Nullable(Of System.Guid)
        Get
            Return _SELECTIONID
        End Get
        Set(ByVal Value As System.Nullable(Of System.Guid))
            _SELECTIONID = Value
        End Set
    End Property
	Public Property QUERYID() As System.Nullable(Of System.Guid)
        Get
            Return _QUERYID
        End Get
        Set(ByVal Value As System.Nullable(Of System.Guid))
            _QUERYID = Value
        End Set
    End Property
	Public Property QUERYTYPE() As String
        Get
            Return _QUERYTYPE
        End Get
        Set(ByVal Value As String)
            _QUERYTYPE = Value
        End Set
    End Property
	Public Property CREATEOUTPUTSELECTION() As System.Nullable(Of Boolean)
        Get
            Return _CREATEOUTPUTSELECTION
        End Get
        Set(ByVal Value As System.Nullable(Of Boolean))
            _CREATEOUTPUTSELECTION = Value
        End Set
    End Property
	Public Property CREATEEXCEPTIONBATCHES() As System.Nullable(Of Boolean)
        Get
            Return _CREATEEXCEPTIONBATCHES
        End Get
        Set(ByVal Value As System.Nullable(Of Boolean))
            _CREATEEXCEPTIONBATCHES = Value
        End Set
    End Property
	Public Property PURGEBATCHES() As System.Nullable(Of Boolean)
        Get
            Return _PURGEBATCHES
        End Get
        Set(ByVal Value As System.Nullable(Of Boolean))
            _PURGEBATCHES = Value
        End Set
    End Property
	Public Property CREATEBATCHCONTROLREPORTS() As System.Nullable(Of Boolean)
        Get
            Return _CREATEBATCHCONTROLREPORTS
        End Get
        Set(ByVal Value As System.Nullable(Of Boolean))
            _CREATEBATCHCONTROLREPORTS = Value
        End Set
    End Property
	Public Property SITEID() As System.Nullable(Of System.Guid)
        Get
            Return _SITEID
        End Get
        Set(ByVal Value As System.Nullable(Of System.Guid))
            _SITEID = Value
        End Set
    End Property
	#End Region

	#Region " enumeration definitions "
	''' <summary>
	''' On the wire the value travels as a byte; SetValues casts it back, so a byte of 1 becomes
	''' Selected_Batches.
	''' </summary>
	Public Enum COMMITEDITVALUES
		All_Committable_Batches = 0
		Selected_Batches = 1
	End Enum
	#End Region

    ''' <summary>
    ''' Returns the spec GUID held by CommitMultipleBatchesEditForm2, so the load side and the save
    ''' side name the same form.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return CommitMultipleBatchesEditForm2.SpecId
        End Get
    End Property

    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Copies each field the item holds into the matching property. When a lookup returns False the
    ''' property keeps its current value, so calling this on a filled instance merges new values in
    ''' rather than clearing old ones.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim bd As System.Nullable(Of System.DateTime) = Nothing
		Dim dff As DataFormFieldValue = Nothing

		#Region " declare local variables"
		Dim strValue As String = Nothing
		Dim boolValue As Boolean
		Dim nullableBoolValue As System.Nullable(Of Boolean)
		Dim guidValue As System.Guid
		Dim nullableGuidValue As System.Nullable(Of System.Guid)
		Dim byteValue As Byte
		Dim nullableByteValue As System.Nullable(Of Byte)

		#End Region

		#Region " local variable assignments "
		strValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
			NAME = strValue
		End If


		strValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then
			DESCRIPTION = strValue
		End If


		' The GUID is read into a plain Guid first and then assigned to the nullable property, so
		' a found field always gives the property a value.
		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", guidValue) Then
			RECORDTYPEID = guidValue
		End If


		byteValue = Nothing
		' The byte is cast to the enum with no range check. A byte of 1 gives Selected_Batches,
		' while a byte such as 5 gives an enum holding 5, which COMMITEDITVALUES_GetDescription
		' turns into an empty string.
		If dfi.TryGetValueForPropertyAssignment("COMMITEDIT", byteValue) Then
			COMMITEDIT = CType(byteValue, CommitMultipleBatchesEditForm2Data.COMMITEDITVALUES)
		End If


		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SELECTIONID", guidValue) Then
			SELECTIONID = guidValue
		End If


		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("QUERYID", guidValue) Then
			QUERYID = guidValue
		End If


		strValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("QUERYTYPE", strValue) Then
			QUERYTYPE = strValue
		End If


		boolValue = Nothing
		' In Visual Basic, boolValue = Nothing means False. A found flag sets the nullable
		' property to True or False, and a missing one leaves it unchanged.
		If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTSELECTION", boolValue) Then
			CREATEOUTPUTSELECTION = boolValue
		End If


		boolValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CREATEEXCEPTIONBATCHES", boolValue) Then
			CREATEEXCEPTIONBATCHES = boolValue
		End If


		boolValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("PURGEBATCHES", boolValue) Then
			PURGEBATCHES = boolValue
		End If


		boolValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CREATEBATCHCONTROLREPORTS", boolValue) Then
			CREATEBATCHCONTROLREPORTS = boolValue
		End If


		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SITEID", guidValue) Then
			SITEID = guidValue
		End If

		#End Region
	End Sub

	''' <summary>
	''' Builds a fresh item for saving. Boxing a Nullable that has no value yields Nothing, which
	''' SetValueIfNotNull skips, so unset GUIDs and flags are left out.
	''' </summary>
	Private Function BuildDataFormItemForSave() As DataFormItem
		Dim dfi As New DataFormItem
		Dim objectValue As Object = Nothing

		' Nine fields are written here. RECORDTYPEID, QUERYID and QUERYTYPE are read by SetValues
		' but are not added to the saved item.
		objectValue = Me.NAME
		dfi.SetValueIfNotNull("NAME", objectValue)

		objectValue = Me.DESCRIPTION
		dfi.SetValueIfNotNull("DESCRIPTION", objectValue)

		' COMMITEDIT is a non-nullable enum, so its boxed value is never Nothing; it is always
		' written, as 0 if it was never set.
		objectValue = Me.COMMITEDIT
		dfi.SetValueIfNotNull("COMMITEDIT", objectValue)

		objectValue = Me.SELECTIONID
		dfi.SetValueIfNotNull("SELECTIONID", objectValue)

		objectValue = Me.CREATEOUTPUTSELECTION
		dfi.SetValueIfNotNull("CREATEOUTPUTSELECTION", objectValue)

		objectValue = Me.CREATEEXCEPTIONBATCHES
		dfi.SetValueIfNotNull("CREATEEXCEPTIONBATCHES", objectValue)

		objectValue = Me.PURGEBATCHES
		dfi.SetValueIfNotNull("PURGEBATCHES", objectValue)

		objectValue = Me.CREATEBATCHCONTROLREPORTS
		dfi.SetValueIfNotNull("CREATEBATCHCONTROLREPORTS", objectValue)

		objectValue = Me.SITEID
		dfi.SetValueIfNotNull("SITEID", objectValue)

		Return dfi
	End Function

    ''' <summary>
    ''' Public route into SetValues for a ready-made item, with the same merge behaviour.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub

End Class
End Namespace
