' Holds the field values of the CommitMultipleBatchesPreprocessEditForm form and converts them to
' and from a DataFormItem. SetValues reads nine named fields from a loaded item into properties.
' ToDataFormItem builds a new item for saving but writes only the selection ID and the four
' Boolean options, so the name, record type and query fields are only ever read in from a load.
' DataFormInstanceID ties each instance to CommitMultipleBatchesPreprocessEditForm.SpecId.
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace EditForms.CommitMultipleBatchesProcess
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class CommitMultipleBatchesPreprocessEditFormData
    Inherits EditFormData

	#Region " private variable declarations "
	Private _NAME As String
	Private _RECORDTYPEID As System.Nullable(Of System.Guid)
	Private _SELECTIONID As System.Nullable(Of System.Guid)
	Private _QUERYID As System.Nullable(Of System.Guid)
	Private _QUERYTYPE As String
	Private _CREATEOUTPUTSELECTION As System.Nullable(Of Boolean)
	Private _CREATEEXCEPTIONBATCHES As System.Nullable(Of Boolean)
	Private _PURGEBATCHES As System.Nullable(Of Boolean)
	Private _CREATEBATCHCONTROLREPORTS As System.Nullable(Of Boolean)
	#End Region

	#Region " constructors "
    ''' <summary>
    ''' Creates an empty form with no record ID and every field set to Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New(CStr(Nothing))
    End Sub

    ''' <summary>
    ''' The request must not be Nothing, since its RecordID is read first. A Nothing reply, or a
    ''' reply without an item, leaves every field Nothing.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
        MyBase.new(request.RecordID)
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' No record ID is given to the base class here, and a Nothing item produces an empty form.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
        MyBase.new()
        If dfi IsNot Nothing Then
            SetValues(dfi)
        End If
    End Sub

    ''' <summary>
    ''' Passes the raw XML to the string overload of SetValuesFromDataFormItem; the base class is
    ''' built by its parameterless constructor.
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
	Public Property RECORDTYPEID() As System.Nullable(Of System.Guid)
        Get
            Return _RECORDTYPEID
        End Get
        Set(ByVal Value As System.Nullable(Of System.Guid))
            _RECORDTYPEID = Value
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
	#End Region

    ''' <summary>
    ''' Uses the GUID of CommitMultipleBatchesPreprocessEditForm, not that of
    ''' CommitMultipleBatchesPreprocessEditForm2.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return CommitMultipleBatchesPreprocessEditForm.SpecId
        End Get
    End Property

    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Copies each field the item holds into its property. When a lookup returns False the property
    ''' keeps its current value, so repeated calls merge values rather than reset them.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim bd As System.Nullable(Of System.DateTime) = Nothing
		Dim dff As DataFormFieldValue = Nothing

		#Region " declare local variables"
		Dim strValue As String = Nothing
		Dim guidValue As System.Guid
		Dim nullableGuidValue As System.Nullable(Of System.Guid)
		Dim boolValue As Boolean
		Dim nullableBoolValue As System.Nullable(Of Boolean)

		#End Region

		#Region " local variable assignments "
		strValue = Nothing
		' NAME takes whatever string the item holds; no trimming or length check happens here.
		If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
			NAME = strValue
		End If


		' A GUID field that is found always gives the nullable property a value, because it is
		' read into a plain Guid first.
		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", guidValue) Then
			RECORDTYPEID = guidValue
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


		' In Visual Basic, boolValue = Nothing means False. A found flag becomes True or False,
		' and a missing one stays as it was.
		boolValue = Nothing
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

		#End Region
	End Sub

	''' <summary>
	''' Unset nullable properties box to Nothing, and SetValueIfNotNull leaves them out. For
	''' example, if only PURGEBATCHES = True is set, the item holds just that one field.
	''' </summary>
	Private Function BuildDataFormItemForSave() As DataFormItem
		Dim dfi As New DataFormItem
		Dim objectValue As Object = Nothing

		' NAME, RECORDTYPEID, QUERYID and QUERYTYPE are not written here, so changes to them are
		' not part of the saved item.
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

		Return dfi
	End Function

    ''' <summary>
    ''' Public route into SetValues for an existing item, with the same merge behaviour.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub

End Class
End Namespace
