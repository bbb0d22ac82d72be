' Client-side wrapper for an add form that defines a batch numbering scheme: a name, a starting
' sequence number, and an optional label and date format, each with a placement code.
' BatchNumberingSchemeAddFormCodes turns the form's enum values into display strings for pick
' lists and back again. BatchNumberingSchemeAddForm builds a load request keyed by a fixed spec
' Guid and fetches a BatchNumberingSchemeAddFormData. That data class holds the field values.
' SetValues fills them by field name from a DataFormItem, and ToDataFormItem writes them back
' under the same names. A field name string must be changed in both SetValues and
' BuildDataFormItemForSave, or values stop round-tripping.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.BatchNumberingScheme

''' <summary>
''' Shared lookups only; the private constructor blocks instances, so callers use the members
''' through the class name.
''' </summary>
Public NotInheritable Class BatchNumberingSchemeAddFormCodes
	Private Sub New()
	End Sub


	''' <summary>
	''' Three entries, one per SEQUENCEPLACECODEVALUES member. Position i pairs with enum value i +
	''' 1, so a list index can be turned into an id without a string lookup.
	''' </summary>
	Public Shared Function SEQUENCEPLACECODEVALUES_GetList() As  String()
		Dim list(2) As String
		list(0) = ""
		list(1) = ""
		list(2) = ""
		Return list
	End Function

	''' <summary>
	''' Compares the whole description string and returns the first Case that matches. Any string
	''' with no matching Case throws ArgumentOutOfRangeException, naming the parameter
	''' "description".
	''' </summary>
	Public Shared Function SEQUENCEPLACECODEVALUES_GetId(description As String) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddFormData.SEQUENCEPLACECODEVALUES
		Select Case description
            Case "" : Return BatchNumberingSchemeAddFormData.SEQUENCEPLACECODEVALUES.Value1
            Case "" : Return BatchNumberingSchemeAddFormData.SEQUENCEPLACECODEVALUES.Value2
            Case "" : Return BatchNumberingSchemeAddFormData.SEQUENCEPLACECODEVALUES.Value3
        Case Else : Throw New ArgumentOutOfRangeException("description")
		End Select
	End Function

	''' <summary>
	''' Reverse of GetId. An id outside the three defined members, for example an integer 7 cast to
	''' the enum, returns String.Empty instead of throwing, unlike GetId.
	''' </summary>
	Public Shared Function SEQUENCEPLACECODEVALUES_GetDescription(id As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddFormData.SEQUENCEPLACECODEVALUES) As String
		Select Case id
            Case BatchNumberingSchemeAddFormData.SEQUENCEPLACECODEVALUES.Value1 : Return ""
            Case BatchNumberingSchemeAddFormData.SEQUENCEPLACECODEVALUES.Value2 : Return ""
            Case BatchNumberingSchemeAddFormData.SEQUENCEPLACECODEVALUES.Value3 : Return ""
            Case Else : Return String.Empty
		End Select
	End Function

	''' <summary>
	''' Same shape as the sequence place list: three entries, where index i pairs with
	''' LABELPLACECODEVALUES value i + 1.
	''' </summary>
	Public Shared Function LABELPLACECODEVALUES_GetList() As  String()
		Dim list(2) As String
		list(0) = ""
		list(1) = ""
		list(2) = ""
		Return list
	End Function

	''' <summary>
	''' Exact string match; a description with no Case throws ArgumentOutOfRangeException, so only
	''' the strings from GetList are valid input.
	''' </summary>
	Public Shared Function LABELPLACECODEVALUES_GetId(description As String) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddFormData.LABELPLACECODEVALUES
		Select Case description
            Case "" : Return BatchNumberingSchemeAddFormData.LABELPLACECODEVALUES.Value1
            Case "" : Return BatchNumberingSchemeAddFormData.LABELPLACECODEVALUES.Value2
            Case "" : Return BatchNumberingSchemeAddFormData.LABELPLACECODEVALUES.Value3
        Case Else : Throw New ArgumentOutOfRangeException("description")
		End Select
	End Function

	''' <summary>
	''' Ids outside Value1 to Value3 produce String.Empty rather than an exception.
	''' </summary>
	Public Shared Function LABELPLACECODEVALUES_GetDescription(id As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddFormData.LABELPLACECODEVALUES) As String
		Select Case id
            Case BatchNumberingSchemeAddFormData.LABELPLACECODEVALUES.Value1 : Return ""
            Case BatchNumberingSchemeAddFormData.LABELPLACECODEVALUES.Value2 : Return ""
            Case BatchNumberingSchemeAddFormData.LABELPLACECODEVALUES.Value3 : Return ""
            Case Else : Return String.Empty
		End Select
	End Function

	''' <summary>
	''' Twenty formats in three separator groups (dash, none, slash), each running MM-DD-YY,
	''' MM-DD-YYYY, MM-YY, MM-YYYY, DD-MM-YY, DD-MM-YYYY, then YY and YYYY. Index i matches enum
	''' value i + 1. For example, list(12) is "MM/DD/YY", and GetId maps it to Value13_MMDDYY, which
	''' is 13.
	''' </summary>
	Public Shared Function DATEFORMATCODEVALUES_GetList() As  String()
		Dim list(19) As String
		list(0) = "MM-DD-YY"
		list(1) = "MM-DD-YYYY"
		list(2) = "MM-YY"
		list(3) = "MM-YYYY"
		list(4) = "DD-MM-YY"
		list(5) = "DD-MM-YYYY"
		list(6) = "MMDDYY"
		list(7) = "MMDDYYYY"
		list(8) = "MMYY"
		list(9) = "MMYYYY"
		list(10) = "DDMMYY"
		list(11) = "DDMMYYYY"
		list(12) = "MM/DD/YY"
		list(13) = "MM/DD/YYYY"
		list(14) = "MM/YY"
		list(15) = "MM/YYYY"
		list(16) = "DD/MM/YY"
		list(17) = "DD/MM/YYYY"
		list(18) = "YY"
		list(19) = "YYYY"
		Return list
	End Function

	''' <summary>
	''' Strings with the same letters differ only by separator, and the enum names drop the
	''' separators. So "MM-DD-YY" gives MMDDYY (1) while "MMDDYY" gives Value7_MMDDYY (7). Go by the
	''' numeric value, not the member name, when matching a format. Unknown strings throw
	''' ArgumentOutOfRangeException.
	''' </summary>
	Public Shared Function DATEFORMATCODEVALUES_GetId(description As String) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES
		Select Case description
            Case "MM-DD-YY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.MMDDYY
            Case "MM-DD-YYYY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.MMDDYYYY
            Case "MM-YY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.MMYY
            Case "MM-YYYY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.MMYYYY
            Case "DD-MM-YY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.DDMMYY
            Case "DD-MM-YYYY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.DDMMYYYY
            Case "MMDDYY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value7_MMDDYY
            Case "MMDDYYYY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value8_MMDDYYYY
            Case "MMYY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value9_MMYY
            Case "MMYYYY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value10_MMYYYY
            Case "DDMMYY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value11_DDMMYY
            Case "DDMMYYYY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value12_DDMMYYYY
            Case "MM/DD/YY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value13_MMDDYY
            Case "MM/DD/YYYY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value14_MMDDYYYY
            Case "MM/YY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value15_MMYY
            Case "MM/YYYY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value16_MMYYYY
            Case "DD/MM/YY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value17_DDMMYY
            Case "DD/MM/YYYY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value18_DDMMYYYY
            Case "YY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.YY
            Case "YYYY" : Return BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.YYYY
        Case Else : Throw New ArgumentOutOfRangeException("description")
		End Select
	End Function

	''' <summary>
	''' Inverse of DATEFORMATCODEVALUES_GetId. Every one of the twenty members maps back to the
	''' string that GetId accepts. Any other numeric id returns String.Empty.
	''' </summary>
	Public Shared Function DATEFORMATCODEVALUES_GetDescription(id As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES) As String
		Select Case id
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.MMDDYY : Return "MM-DD-YY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.MMDDYYYY : Return "MM-DD-YYYY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.MMYY : Return "MM-YY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.MMYYYY : Return "MM-YYYY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.DDMMYY : Return "DD-MM-YY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.DDMMYYYY : Return "DD-MM-YYYY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value7_MMDDYY : Return "MMDDYY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value8_MMDDYYYY : Return "MMDDYYYY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value9_MMYY : Return "MMYY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value10_MMYYYY : Return "MMYYYY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value11_DDMMYY : Return "DDMMYY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value12_DDMMYYYY : Return "DDMMYYYY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value13_MMDDYY : Return "MM/DD/YY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value14_MMDDYYYY : Return "MM/DD/YYYY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value15_MMYY : Return "MM/YY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value16_MMYYYY : Return "MM/YYYY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value17_DDMMYY : Return "DD/MM/YY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.Value18_DDMMYYYY : Return "DD/MM/YYYY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.YY : Return "YY"
            Case BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES.YYYY : Return "YYYY"
            Case Else : Return String.Empty
		End Select
	End Function

	''' <summary>
	''' Three entries; index i pairs with DATEFORMATPLACECODEVALUES value i + 1.
	''' </summary>
	Public Shared Function DATEFORMATPLACECODEVALUES_GetList() As  String()
		Dim list(2) As String
		list(0) = ""
		list(1) = ""
		list(2) = ""
		Return list
	End Function

	''' <summary>
	''' Throws ArgumentOutOfRangeException for any description without a matching Case.
	''' </summary>
	Public Shared Function DATEFORMATPLACECODEVALUES_GetId(description As String) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddFormData.DATEFORMATPLACECODEVALUES
		Select Case description
            Case "" : Return BatchNumberingSchemeAddFormData.DATEFORMATPLACECODEVALUES.Value1
            Case "" : Return BatchNumberingSchemeAddFormData.DATEFORMATPLACECODEVALUES.Value2
            Case "" : Return BatchNumberingSchemeAddFormData.DATEFORMATPLACECODEVALUES.Value3
        Case Else : Throw New ArgumentOutOfRangeException("description")
		End Select
	End Function

	''' <summary>
	''' Ids other than Value1 to Value3 return String.Empty.
	''' </summary>
	Public Shared Function DATEFORMATPLACECODEVALUES_GetDescription(id As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddFormData.DATEFORMATPLACECODEVALUES) As String
		Select Case id
            Case BatchNumberingSchemeAddFormData.DATEFORMATPLACECODEVALUES.Value1 : Return ""
            Case BatchNumberingSchemeAddFormData.DATEFORMATPLACECODEVALUES.Value2 : Return ""
            Case BatchNumberingSchemeAddFormData.DATEFORMATPLACECODEVALUES.Value3 : Return ""
            Case Else : Return String.Empty
		End Select
	End Function

End Class

''' <summary>
''' Shared entry point for loading this form; there is no instance state, and the private
''' constructor prevents creating one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchNumberingSchemeAddForm
	Private Sub New()
	End Sub

	''' <summary>
	''' Fixed Guid identifying the form spec. It is used both for load requests and, through SpecId,
	''' as DataFormInstanceID on the data object, so loading and saving refer to the same form.
	''' </summary>
	Private Shared ReadOnly _specId As Guid = New Guid("554b3d12-2dab-4833-a9ad-9597936a85e5")

	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Builds a load request for this spec only. The provider supplies the service connection, and
	''' DataFormServices.CreateDataFormLoadRequest fills in the request details.
	''' </summary>
	Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Convenience overload: builds the default request, then defers to the two-argument LoadData.
	''' </summary>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider) As BatchNumberingSchemeAddFormData
		Dim request = CreateLoadRequest(provider)
		Return LoadData(provider, request)
	End Function

	''' <summary>
	''' Lets a caller change the request before sending it. DataFormServices.GetFormData returns the
	''' reply as a BatchNumberingSchemeAddFormData.
	''' </summary>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchNumberingSchemeAddFormData
		Return DataFormServices.GetFormData(Of BatchNumberingSchemeAddFormData)(provider, request)
	End Function

End Class

''' <summary>
''' Holds one scheme's field values. It inherits AddFormData, whose overridable members
''' (DataFormInstanceID, ToDataFormItem, SetValuesFromDataFormItem) are implemented below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchNumberingSchemeAddFormData
	Inherits AddFormData

	#Region "Form Controls"
	''' <summary>
	''' Values 1 to 20 follow the order of DATEFORMATCODEVALUES_GetList, at index + 1. SetValues
	''' reads this field as a Byte before casting, so any value added here must fit in 0 to 255.
	''' </summary>
	Public Enum DATEFORMATCODEVALUES
		MMDDYY = 1
		MMDDYYYY = 2
		MMYY = 3
		MMYYYY = 4
		DDMMYY = 5
		DDMMYYYY = 6
		Value7_MMDDYY = 7
		Value8_MMDDYYYY = 8
		Value9_MMYY = 9
		Value10_MMYYYY = 10
		Value11_DDMMYY = 11
		Value12_DDMMYYYY = 12
		Value13_MMDDYY = 13
		Value14_MMDDYYYY = 14
		Value15_MMYY = 15
		Value16_MMYYYY = 16
		Value17_DDMMYY = 17
		Value18_DDMMYYYY = 18
		YY = 19
		YYYY = 20
	End Enum

	''' <summary>
	''' Read back as a Byte in SetValues, like the other place codes.
	''' </summary>
	Public Enum DATEFORMATPLACECODEVALUES
		Value1 = 1
		Value2 = 2
		Value3 = 3
	End Enum

	Public Enum LABELPLACECODEVALUES
		Value1 = 1
		Value2 = 2
		Value3 = 3
	End Enum

	Public Enum SEQUENCEPLACECODEVALUES
		Value1 = 1
		Value2 = 2
		Value3 = 3
	End Enum
	#End Region

	''' <summary>
	''' These initial values are what a new form starts with: STARTSEQUENCE 1, both include flags
	''' False, label placed at Value2, date at Value3, format MMDDYY. SetValues overwrites only the
	''' fields present in the incoming item, so any field it lacks keeps its default.
	''' </summary>
	Private _NAME As String
	Private _STARTSEQUENCE As Integer? = 1
	Private _SEQUENCEPLACECODE As SEQUENCEPLACECODEVALUES = SEQUENCEPLACECODEVALUES.Value1
	Private _INCLUDELABEL As Boolean? = False
	Private _USERDEFINEDLABEL As String
	Private _LABELPLACECODE As LABELPLACECODEVALUES = LABELPLACECODEVALUES.Value2
	Private _INCLUDEDATEFORMAT As Boolean? = False
	Private _DATEFORMATCODE As DATEFORMATCODEVALUES = DATEFORMATCODEVALUES.MMDDYY
	Private _DATEFORMATPLACECODE As DATEFORMATPLACECODEVALUES = DATEFORMATPLACECODEVALUES.Value3

	#Region "Constructors"

	''' <summary>
	''' Creates a new instance of the BatchNumberingSchemeAddFormData
	''' </summary>
	Public Sub New()
		' Leaves every field at its declared initial value.
		MyBase.New()
		Return
	End Sub


	''' <summary>
	''' Creates a new instance of the BatchNumberingSchemeAddFormData from a data form load reply
	''' </summary>
	''' <param name="reply">The reply from a load operation.</param>
	''' <param name="request">The request that generated the load reply.</param>
	''' <remarks>This constructor is for internal use in the client library.</remarks>
	Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
		' A null reply, or a reply without a DataFormItem, is not an error: the object keeps its
		' defaults.
		MyBase.New()
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			Me.SetValues(reply.DataFormItem)
		End If
	End Sub


	''' <summary>
	''' Creates a new instance of the BatchNumberingSchemeAddFormData from a data form item
	''' </summary>
	''' <param name="dfi">The data form item.</param>
	Public Sub New(dfi As DataFormItem)
		MyBase.New()

		' A null dfi is ignored by SetValues, so the result matches the parameterless constructor.
		Me.SetValues(dfi)

	End Sub

	''' <summary>
	''' Creates a new instance of the BatchNumberingSchemeAddFormData from a data form item xml doc.
	''' </summary>
	''' <param name="dataFormItemXml">The data form item as xml.</param>
	Public Sub New(dataFormItemXml As String)
		' Parsing of the XML text happens in the base class overload that takes a string. The
		' values then reach these fields through that overload.
		MyBase.New()

		' assign property values from data form item

		Me.SetValuesFromDataFormItem(dataFormItemXml)

	End Sub

	#End Region
	#Region "Form Control Properties"

	Public Property NAME() As String
		Get
			Return Me._NAME
		End Get
		Set
			Me._NAME = value
		End Set
	End Property
	Public Property STARTSEQUENCE() As Integer?
		Get
			Return Me._STARTSEQUENCE
		End Get
		Set
			Me._STARTSEQUENCE = value
		End Set
	End Property
	Public Property SEQUENCEPLACECODE() As SEQUENCEPLACECODEVALUES
		Get
			Return Me._SEQUENCEPLACECODE
		End Get
		Set
			Me._SEQUENCEPLACECODE = value
		End Set
	End Property
	Public Property INCLUDELABEL() As Boolean?
		Get
			Return Me._INCLUDELABEL
		End Get
		Set
			Me._INCLUDELABEL = value
		End Set
	End Property
	Public Property USERDEFINEDLABEL() As String
		Get
			Return Me._USERDEFINEDLABEL
		End Get
		Set
			Me._USERDEFINEDLABEL = value
		End Set
	End Property
	Public Property LABELPLACECODE() As LABELPLACECODEVALUES
		Get
			Return Me._LABELPLACECODE
		End Get
		Set
			Me._LABELPLACECODE = value
		End Set
	End Property
	Public Property INCLUDEDATEFORMAT() As Boolean?
		Get
			Return Me._INCLUDEDATEFORMAT
		End Get
		Set
			Me._INCLUDEDATEFORMAT = value
		End Set
	End Property
	Public Property DATEFORMATCODE() As DATEFORMATCODEVALUES
		Get
			Return Me._DATEFORMATCODE
		End Get
		Set
			Me._DATEFORMATCODE = value
		End Set
	End Property
	Public Property DATEFORMATPLACECODE() As DATEFORMATPLACECODEVALUES
		Get
			Return Me._DATEFORMATPLACECODE
		End Get
		Set
			Me._DATEFORMATPLACECODE = value
		End Set
	End Property

	#End Region
	#Region "DataFormItem metadata"


	''' <summary>
	''' Returns the same Guid as BatchNumberingSchemeAddForm.SpecId, tying the saved item to the
	''' spec used for loading.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm.SpecId
		End Get

	End Property


	#End Region

	''' <summary>
	''' The item returned is built from scratch each time, so later changes to this object do not
	''' affect a DataFormItem already returned.
	''' </summary>
	Public Overrides Function ToDataFormItem() As DataFormItem
		Return BuildDataFormItemForSave()
	End Function

	#Region "DataFormItem conversion"

	''' <summary>
	''' Copies each field only when the item supplies a value that can be assigned; absent fields
	''' leave the property unchanged. This allows partial items to be applied over existing values.
	''' </summary>
	Friend Sub SetValues(dfi As DataFormItem)
	#If CONFIG = "Debug" Then
			System.Diagnostics.Debug.WriteLine("Assigning values from a DataFormItem...")
	#End If

		' Null guard, relied on by the public DataFormItem constructor.
		If dfi Is Nothing Then Exit Sub

		Dim dffv As DataFormFieldValue = Nothing, value As Object = Nothing
        Dim sv As String = Nothing

		' b and bt are shared scratch variables, cleared before each lookup so one field's value
		' cannot carry over into the next.
		Dim b As Boolean = Nothing
		Dim bt As Byte = Nothing

		' NAME
		sv = Nothing
		If dfi.TryGetValueForPropertyAssignment("NAME", sv) Then
			Me.NAME = sv
		End If
		' STARTSEQUENCE
		value = Nothing
		' STARTSEQUENCE is read by hand because its value may arrive as text or as a number. A
		' missing field, a null value or DBNull leaves the current value in place.
		If (dfi.TryGetValue("STARTSEQUENCE", dffv)) Then
            If (dffv IsNot Nothing) Then value = dffv.Value

            If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then
                If (TypeOf value Is String) Then
                    ' String values are converted by DataListUtility.DataListStringValueToInt.
                    ' CInt then fits the result into the nullable property.
                    Me.STARTSEQUENCE = CInt(DataListUtility.DataListStringValueToInt(CType(value, String)))
                Else
                    ' Non-string values are converted directly to Integer?.
                    Me.STARTSEQUENCE = CType(value, Integer?)
                End If

            End If
        End If

		' SEQUENCEPLACECODE
		bt = Nothing
		' The byte is cast to the enum without a range check. A number with no defined member is
		' kept as is, and the matching GetDescription returns String.Empty for it.
		If dfi.TryGetValueForPropertyAssignment("SEQUENCEPLACECODE", bt) Then
			Me.SEQUENCEPLACECODE = CType(bt, SEQUENCEPLACECODEVALUES)
		End If
		' INCLUDELABEL
		b = Nothing
		If dfi.TryGetValueForPropertyAssignment("INCLUDELABEL", b) Then
			Me.INCLUDELABEL = b
		End If
		' USERDEFINEDLABEL
		sv = Nothing
		If dfi.TryGetValueForPropertyAssignment("USERDEFINEDLABEL", sv) Then
			Me.USERDEFINEDLABEL = sv
		End If
		' LABELPLACECODE
		bt = Nothing
		If dfi.TryGetValueForPropertyAssignment("LABELPLACECODE", bt) Then
			Me.LABELPLACECODE = CType(bt, LABELPLACECODEVALUES)
		End If
		' INCLUDEDATEFORMAT
		b = Nothing
		If dfi.TryGetValueForPropertyAssignment("INCLUDEDATEFORMAT", b) Then
			Me.INCLUDEDATEFORMAT = b
		End If
		' DATEFORMATCODE
		bt = Nothing
		If dfi.TryGetValueForPropertyAssignment("DATEFORMATCODE", bt) Then
			Me.DATEFORMATCODE = CType(bt, DATEFORMATCODEVALUES)
		End If
		' DATEFORMATPLACECODE
		bt = Nothing
		If dfi.TryGetValueForPropertyAssignment("DATEFORMATPLACECODE", bt) Then
			Me.DATEFORMATPLACECODE = CType(bt, DATEFORMATPLACECODEVALUES)
		End If
	End Sub

	''' <summary>
	''' Retrieves a fully populated DataFormItem containing the data values in the form.
	''' </summary>
	''' <returns>A fully populated DataFormItem.</returns>
	Private Function BuildDataFormItemForSave() As DataFormItem
#If CONFIG = "Debug" Then
		' Debug-only trace, compiled in only when CONFIG is "Debug".
		System.Diagnostics.Debug.WriteLine("Building a DataFormItem for delta save...")
#End If

		' A fresh item each call; only fields that have a value are added to it.
		Dim dfi As New DataFormItem

		Dim value As Object = Nothing

		' Form Controls' values:

		'' NAME
		value = Nothing
		value = Me.NAME
		' SetValueIfNotNull skips Nothing. A null NAME or USERDEFINEDLABEL is left out of the item
		' rather than sent as empty.
		dfi.SetValueIfNotNull("NAME", value)
		'' STARTSEQUENCE
		value = Nothing
		value = Me.STARTSEQUENCE
		' A Nullable with no value boxes to Nothing, so an unset STARTSEQUENCE is omitted. A set
		' value goes out as a boxed Integer.
		dfi.SetValueIfNotNull("STARTSEQUENCE", value)
		'' SEQUENCEPLACECODE
		value = Nothing
		value = Me.SEQUENCEPLACECODE
		' Enum fields can never be Nothing, so the three place codes and DATEFORMATCODE are always
		' written, even when still at their defaults.
		dfi.SetValueIfNotNull("SEQUENCEPLACECODE", value)
		'' INCLUDELABEL
		value = Nothing
		value = Me.INCLUDELABEL
		' Like STARTSEQUENCE, an INCLUDELABEL with no value is left out. False is written because
		' it is a real value.
		dfi.SetValueIfNotNull("INCLUDELABEL", value)
		'' USERDEFINEDLABEL
		value = Nothing
		value = Me.USERDEFINEDLABEL
		dfi.SetValueIfNotNull("USERDEFINEDLABEL", value)
		'' LABELPLACECODE
		value = Nothing
		value = Me.LABELPLACECODE
		dfi.SetValueIfNotNull("LABELPLACECODE", value)
		'' INCLUDEDATEFORMAT
		value = Nothing
		value = Me.INCLUDEDATEFORMAT
		' With no value this flag is omitted; True or False is always sent.
		dfi.SetValueIfNotNull("INCLUDEDATEFORMAT", value)
		'' DATEFORMATCODE
		value = Nothing
		value = Me.DATEFORMATCODE
		dfi.SetValueIfNotNull("DATEFORMATCODE", value)
		'' DATEFORMATPLACECODE
		value = Nothing
		value = Me.DATEFORMATPLACECODE
		' The field names written here match the names SetValues reads, so an item built here can
		' be fed back into SetValues unchanged.
		dfi.SetValueIfNotNull("DATEFORMATPLACECODE", value)

		Return dfi
	End Function

	''' <summary>
	''' Routes the base class hook to SetValues, so a null item is ignored and missing fields keep
	''' their current values.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub

	#End Region

End Class

End Namespace
