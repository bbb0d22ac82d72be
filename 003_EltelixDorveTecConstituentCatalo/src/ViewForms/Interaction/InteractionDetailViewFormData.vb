' Holds the values of one interaction detail view form record as typed properties and fills them
' from a DataFormItem. Values arrive through the reply constructor, through
' SetValuesFromDataFormItem, or through the XML-string constructor, which hands the text to the
' base class. Each path that carries a DataFormItem ends in SetValues. SetValues reads most fields
' as property assignments by their upper-case names. It reads the four time fields as raw field
' values and converts them to HourMinute. DataFormInstanceID ties every instance to
' InteractionDetailViewForm.SpecId rather than to any record key.
Option Explicit On
Option Strict On

#Region " Imports "

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace ViewForms.Interaction

	''' <summary>
	''' A class which represents the form data for the "Interaction Detail View" view form.
	''' </summary>
	''' <remarks>
	''' This class is part of the Eltelix.DorveTec.WebApiClient library.
	''' </remarks>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionDetailViewFormData
		Inherits ViewFormData

#Region "Class Level Declarations"

		''' <summary>
		''' Text fields start as Nothing and keep that value unless SetValues finds a matching entry
		''' in the DataFormItem.
		''' </summary>
		Private _PARTICIPANTS As String
		Private _COMMENT As String
		Private _BELONGSTO As String
		''' <summary>
		''' Nullable dates let a caller tell a date the form left out apart from a real date; both
		''' start as Nothing.
		''' </summary>
		Private _EXPECTEDDATE As Date? = Nothing
		Private _ACTUALDATE As Date? = Nothing
		Private _OBJECTIVE As String
		Private _STATUS As String
		Private _OWNER As String
		Private _TYPE As String
		Private _INTERACTIONCATEGORY As String
		Private _INTERACTIONSUBCATEGORY As String
		Private _SITES As String
		''' <summary>
		''' Time-of-day fields are filled only by the raw-field branch of SetValues, never by a
		''' property assignment lookup.
		''' </summary>
		Private _EXPECTEDSTARTTIME As HourMinute = Nothing
		Private _EXPECTEDENDTIME As HourMinute = Nothing
		Private _TIMEZONE As String
		Private _ACTUALSTARTTIME As HourMinute = Nothing
		Private _ACTUALENDTIME As HourMinute = Nothing

#End Region

#Region " Interface "

#Region " Properties "

		''' <summary>
		''' Every property is a plain pass-through to its backing field, with no checks, so
		''' SetValues and callers can overwrite any value at any time.
		''' </summary>
		Public Property [PARTICIPANTS]() As String
			Get
				Return _PARTICIPANTS
			End Get
			Set(ByVal value As String)
				_PARTICIPANTS = value
			End Set
		End Property

		Public Property [COMMENT]() As String
			Get
				Return _COMMENT
			End Get
			Set(ByVal value As String)
				_COMMENT = value
			End Set
		End Property

		Public Property [BELONGSTO]() As String
			Get
				Return _BELONGSTO
			End Get
			Set(ByVal value As String)
				_BELONGSTO = value
			End Set
		End Property

		Public Property [EXPECTEDDATE]() As Date?
			Get
				Return _EXPECTEDDATE
			End Get
			Set(ByVal value As Date?)
				_EXPECTEDDATE = value
			End Set
		End Property

		Public Property [ACTUALDATE]() As Date?
			Get
				Return _ACTUALDATE
			End Get
			Set(ByVal value As Date?)
				_ACTUALDATE = value
			End Set
		End Property

		Public Property [OBJECTIVE]() As String
			Get
				Return _OBJECTIVE
			End Get
			Set(ByVal value As String)
				_OBJECTIVE = value
			End Set
		End Property

		Public Property [STATUS]() As String
			Get
				Return _STATUS
			End Get
			Set(ByVal value As String)
				_STATUS = value
			End Set
		End Property

		Public Property [OWNER]() As String
			Get
				Return _OWNER
			End Get
			Set(ByVal value As String)
				_OWNER = value
			End Set
		End Property

		Public Property [TYPE]() As String
			Get
				Return _TYPE
			End Get
			Set(ByVal value As String)
				_TYPE = value
			End Set
		End Property

		Public Property [INTERACTIONCATEGORY]() As String
			Get
				Return _INTERACTIONCATEGORY
			End Get
			Set(ByVal value As String)
				_INTERACTIONCATEGORY = value
			End Set
		End Property

		Public Property [INTERACTIONSUBCATEGORY]() As String
			Get
				Return _INTERACTIONSUBCATEGORY
			End Get
			Set(ByVal value As String)
				_INTERACTIONSUBCATEGORY = value
			End Set
		End Property

		Public Property [SITES]() As String
			Get
				Return _SITES
			End Get
			Set(ByVal value As String)
				_SITES = value
			End Set
		End Property

		''' <summary>
		''' May hold a value parsed from text or one cast straight from the field, depending on what
		''' the DataFormItem carried.
		''' </summary>
		Public Property [EXPECTEDSTARTTIME]() As HourMinute
			Get
				Return _EXPECTEDSTARTTIME
			End Get
			Set(ByVal value As HourMinute)
				_EXPECTEDSTARTTIME = value
			End Set
		End Property

		Public Property [EXPECTEDENDTIME]() As HourMinute
			Get
				Return _EXPECTEDENDTIME
			End Get
			Set(ByVal value As HourMinute)
				_EXPECTEDENDTIME = value
			End Set
		End Property

		Public Property [TIMEZONE]() As String
			Get
				Return _TIMEZONE
			End Get
			Set(ByVal value As String)
				_TIMEZONE = value
			End Set
		End Property

		Public Property [ACTUALSTARTTIME]() As HourMinute
			Get
				Return _ACTUALSTARTTIME
			End Get
			Set(ByVal value As HourMinute)
				_ACTUALSTARTTIME = value
			End Set
		End Property

		Public Property [ACTUALENDTIME]() As HourMinute
			Get
				Return _ACTUALENDTIME
			End Get
			Set(ByVal value As HourMinute)
				_ACTUALENDTIME = value
			End Set
		End Property

#End Region

#End Region

#Region " Constructors "

		''' <summary>
		''' Initializes a new instance of the InteractionDetailViewFormData class.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of the InteractionDetailViewFormData class from the specified reply object.
		''' </summary>
		Public Sub New(ByVal reply As DataFormLoadReply)
			' A null reply or a reply with no DataFormItem yields an object whose fields all stay
			' at their defaults, not an exception.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Initializes a new instance of the InteractionDetailViewFormData class from the specified XML string.
		''' </summary>
		Public Sub New(ByVal [dataFormItemXml] As String)
			' The XML text goes to the base class, which owns the parsing; this class adds no
			' checks of its own on the string.
			MyBase.SetValuesFromDataFormItem([dataFormItemXml])
		End Sub

#End Region

#Region " DataFormInstanceID Override "

		''' <summary>
		''' Returns the unique identifier associated with the record.
		''' </summary>
		''' <value>
		''' This property represents the unique identifier associated with the record.
		''' </value>
		Public Overrides ReadOnly Property [DataFormInstanceID]() As Guid
			Get
				' The ID comes from the form class, not from the loaded data, so it is the same
				' for every instance whatever record was read.
				Return InteractionDetailViewForm.SpecId
			End Get
		End Property

#End Region

#Region " Interface "

		''' <summary>
		''' Sets the values of this instance from the specified DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal [dfi] As DataFormItem)
			' Scratch holders are reused for every field in turn; tmp and tmpField serve only the
			' time fields below.
			Dim tmpDate As Date? = Nothing
			Dim tmp As Object = Nothing
			Dim tmpField As DataFormFieldValue = Nothing
			Dim tmpString As String = Nothing


			' Try to get values from Property Assignments first
			tmpString = Nothing
			' A field is written only when the lookup succeeds, so a name missing from dfi leaves
			' the current value in place. Calling SetValues twice therefore merges the two items
			' rather than replacing the whole record.
			If [dfi].TryGetValueForPropertyAssignment("PARTICIPANTS", tmpString) Then
				Me.[PARTICIPANTS] = tmpString
			End If

			' Clearing tmpString before each lookup keeps the previous field's text out of this
			' one.
			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("COMMENT", tmpString) Then
				Me.[COMMENT] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("BELONGSTO", tmpString) Then
				Me.[BELONGSTO] = tmpString
			End If

			' Unlike the text lookups, tmpDate is not cleared between the two date fields.
			If [dfi].TryGetValueForPropertyAssignment("EXPECTEDDATE", tmpDate) Then
				Me.[EXPECTEDDATE] = tmpDate
			End If

			If [dfi].TryGetValueForPropertyAssignment("ACTUALDATE", tmpDate) Then
				Me.[ACTUALDATE] = tmpDate
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("OBJECTIVE", tmpString) Then
				Me.[OBJECTIVE] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("STATUS", tmpString) Then
				Me.[STATUS] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("OWNER", tmpString) Then
				Me.[OWNER] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("TYPE", tmpString) Then
				Me.[TYPE] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("INTERACTIONCATEGORY", tmpString) Then
				Me.[INTERACTIONCATEGORY] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("INTERACTIONSUBCATEGORY", tmpString) Then
				Me.[INTERACTIONSUBCATEGORY] = tmpString
			End If

			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("SITES", tmpString) Then
				Me.[SITES] = tmpString
			End If

			tmp = Nothing
			tmpField = Nothing
			' Time values are read as raw DataFormFieldValue entries so the code can inspect their
			' runtime type before assigning.
			If [dfi].TryGetValue("EXPECTEDSTARTTIME", tmpField) Then
				If tmpField IsNot Nothing Then
					tmp = tmpField.Value
					' A field that is present but null or DBNull leaves the property unchanged,
					' the same as a missing field.
					If tmp IsNot Nothing AndAlso tmp IsNot DBNull.Value Then
						' String values, as they may come from a data list, are parsed by
						' DataListUtility. Any other value is cast to HourMinute, which throws an
						' InvalidCastException if the object is of an unrelated type.
						If TypeOf tmp Is String Then
							Me.[EXPECTEDSTARTTIME] = DataListUtility.DataListStringValueToHourMinute(CType(tmp, String))
						Else
							Me.[EXPECTEDSTARTTIME] = CType(tmp, HourMinute)
						End If
					End If
				End If
			End If

			tmp = Nothing
			tmpField = Nothing
			If [dfi].TryGetValue("EXPECTEDENDTIME", tmpField) Then
				If tmpField IsNot Nothing Then
					tmp = tmpField.Value
					If tmp IsNot Nothing AndAlso tmp IsNot DBNull.Value Then
						If TypeOf tmp Is String Then
							Me.[EXPECTEDENDTIME] = DataListUtility.DataListStringValueToHourMinute(CType(tmp, String))
						Else
							Me.[EXPECTEDENDTIME] = CType(tmp, HourMinute)
						End If
					End If
				End If
			End If

			' TIMEZONE sits between the expected and actual times but is read as an ordinary
			' string assignment, so its lookup does not depend on the time conversions.
			tmpString = Nothing
			If [dfi].TryGetValueForPropertyAssignment("TIMEZONE", tmpString) Then
				Me.[TIMEZONE] = tmpString
			End If

			tmp = Nothing
			tmpField = Nothing
			If [dfi].TryGetValue("ACTUALSTARTTIME", tmpField) Then
				If tmpField IsNot Nothing Then
					tmp = tmpField.Value
					If tmp IsNot Nothing AndAlso tmp IsNot DBNull.Value Then
						If TypeOf tmp Is String Then
							Me.[ACTUALSTARTTIME] = DataListUtility.DataListStringValueToHourMinute(CType(tmp, String))
						Else
							Me.[ACTUALSTARTTIME] = CType(tmp, HourMinute)
						End If
					End If
				End If
			End If

			tmp = Nothing
			tmpField = Nothing
			If [dfi].TryGetValue("ACTUALENDTIME", tmpField) Then
				If tmpField IsNot Nothing Then
					tmp = tmpField.Value
					If tmp IsNot Nothing AndAlso tmp IsNot DBNull.Value Then
						If TypeOf tmp Is String Then
							Me.[ACTUALENDTIME] = DataListUtility.DataListStringValueToHourMinute(CType(tmp, String))
						Else
							Me.[ACTUALENDTIME] = CType(tmp, HourMinute)
						End If
					End If
				End If
			End If
		End Sub

		''' <summary>
		''' Lets base-class code fill this instance through the same field mapping that the reply
		''' constructor uses.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

#End Region

	End Class

End Namespace
