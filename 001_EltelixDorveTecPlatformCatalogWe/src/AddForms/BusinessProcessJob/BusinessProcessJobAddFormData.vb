' Holds the field values of an add form for a scheduled job and converts them to and from a
' DataFormItem keyed by upper-case field names. The constructors and SetValuesFromDataFormItem
' fill the properties through SetValues. SetValues assigns a property only when the incoming item
' supplies that key, so anything not supplied keeps its initializer default or its current value.
' ToDataFormItem goes through BuildDataFormItemForSave, which writes each property back under the
' same key, so the key strings in both methods must stay identical for a save after a load to
' round-trip. Several fields carry non-null defaults that a new, untouched form still sends.
Option Strict On
Option Explicit On
Imports System
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Platform.Catalog

Namespace AddForms.BusinessProcessJob
	''' <summary>
	''' Sealed data class on top of AddFormData: it carries values only and does no validation, so
	''' the ranges and combinations of the schedule fields are left to whatever consumes the saved
	''' DataFormItem.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BusinessProcessJobAddFormData
		Inherits AddFormData

#Region " Constructor "
		
		''' <summary>
		''' Leaves every field at its initializer, so a new form starts with ENABLESCHEDULE and
		''' SCHEDULEWEEKLYSUNDAY True, the three interval fields at 1, each enum field at 0 and the
		''' rest Nothing.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub
		
		''' <summary>
		''' The request argument is not used here; a Nothing reply or a reply without a DataFormItem
		''' quietly leaves the defaults in place instead of throwing.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New()
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
		End Sub
		
		''' <summary>
		''' SetValues returns at once on Nothing, so a Nothing item gives the same object as the
		''' parameterless constructor.
		''' </summary>
		Public Sub New(ByVal dfi As XmlTypes.DataForms.DataFormItem)
			MyBase.New()
			SetValues(dfi)
		End Sub
		
		''' <summary>
		''' Parsing of the XML text is left to the base class; the values end up only in the
		''' properties that base call assigns.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New()
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
#End Region

#Region " Add Form Properties "
		
		''' <summary>
		''' Gets or sets the value for the Business Process Type (BUSINESSPROCESSTYPE) field.
		''' </summary>
		Public Property BUSINESSPROCESSTYPE() As System.String
			Get
				Return _BUSINESSPROCESSTYPE
			End Get
			Set(ByVal value As System.String)
				_BUSINESSPROCESSTYPE = value
			End Set
		End Property
		Private _BUSINESSPROCESSTYPE As System.String
		''' <summary>
		''' Gets or sets the value for the Job Name (JOBNAME) field.
		''' </summary>
		Public Property JOBNAME() As System.String
			Get
				Return _JOBNAME
			End Get
			Set(ByVal value As System.String)
				_JOBNAME = value
			End Set
		End Property
		Private _JOBNAME As System.String
		''' <summary>
		''' Gets or sets the value for the Description (DESCRIPTION) field.
		''' </summary>
		Public Property DESCRIPTION() As System.String
			Get
				Return _DESCRIPTION
			End Get
			Set(ByVal value As System.String)
				_DESCRIPTION = value
			End Set
		End Property
		Private _DESCRIPTION As System.String
		''' <summary>
		''' Gets or sets the value for the Schedule Frequency Type (SCHEDULEFREQUENCYTYPE) field.
		''' </summary>
		Public Property SCHEDULEFREQUENCYTYPE() As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES
			Get
				Return _SCHEDULEFREQUENCYTYPE
			End Get
			Set(ByVal value As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES)
				_SCHEDULEFREQUENCYTYPE = value
			End Set
		End Property
		''' <summary>
		''' With no initializer this enum field starts at 0, which is not a named member of
		''' SCHEDULEFREQUENCYTYPEVALUES; it can never be Nothing, so the save method always writes
		''' it.
		''' </summary>
		Private _SCHEDULEFREQUENCYTYPE As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES
		''' <summary>
		''' Gets or sets the value for the Enable Schedule (ENABLESCHEDULE) field.
		''' </summary>
		Public Property ENABLESCHEDULE() As System.Nullable(Of System.Boolean)
			Get
				Return _ENABLESCHEDULE
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_ENABLESCHEDULE = value
			End Set
		End Property
		''' <summary>
		''' op_Implicit wraps True into the Nullable; because it is non-null, a fresh form sends
		''' ENABLESCHEDULE = True unless a caller sets it to Nothing or False.
		''' </summary>
		Private _ENABLESCHEDULE As System.Nullable(Of System.Boolean) = System.Nullable(Of System.Boolean).op_Implicit(True)
		''' <summary>
		''' Gets or sets the value for the Once Date (SCHEDULEONCEDATE) field.
		''' </summary>
		Public Property SCHEDULEONCEDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _SCHEDULEONCEDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_SCHEDULEONCEDATE = value
			End Set
		End Property
		Private _SCHEDULEONCEDATE As System.Nullable(Of System.DateTime)
		''' <summary>
		''' Gets or sets the value for the Once Time (SCHEDULEONCETIME) field.
		''' </summary>
		Public Property SCHEDULEONCETIME() As System.Nullable(Of System.DateTime)
			Get
				Return _SCHEDULEONCETIME
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_SCHEDULEONCETIME = value
			End Set
		End Property
		Private _SCHEDULEONCETIME As System.Nullable(Of System.DateTime)
		''' <summary>
		''' Gets or sets the value for the Schedule Frequency - Recurring Every (SCHEDULEFREQUENCYEVERY) field.
		''' </summary>
		Public Property SCHEDULEFREQUENCYEVERY() As System.Nullable(Of System.Int32)
			Get
				Return _SCHEDULEFREQUENCYEVERY
			End Get
			Set(ByVal value As System.Nullable(Of System.Int32))
				_SCHEDULEFREQUENCYEVERY = value
			End Set
		End Property
		''' <summary>
		''' Starts at 1 rather than Nothing, so the key is written on save even when the user never
		''' touches it; a loaded item lacking the key keeps this 1.
		''' </summary>
		Private _SCHEDULEFREQUENCYEVERY As System.Nullable(Of System.Int32) = System.Nullable(Of System.Int32).op_Implicit(1)
		''' <summary>
		''' Gets or sets the value for the Schedule Frequency - Occurs Every (SCHEDULEFREQUENCYINTERVAL) field.
		''' </summary>
		Public Property SCHEDULEFREQUENCYINTERVAL() As System.Nullable(Of System.Int32)
			Get
				Return _SCHEDULEFREQUENCYINTERVAL
			End Get
			Set(ByVal value As System.Nullable(Of System.Int32))
				_SCHEDULEFREQUENCYINTERVAL = value
			End Set
		End Property
		''' <summary>
		''' Same default-of-1 rule as SCHEDULEFREQUENCYEVERY: it survives loads that omit the key
		''' and is therefore always sent unless set to Nothing.
		''' </summary>
		Private _SCHEDULEFREQUENCYINTERVAL As System.Nullable(Of System.Int32) = System.Nullable(Of System.Int32).op_Implicit(1)
		''' <summary>
		''' Gets or sets the value for the Schedule Weekly - Monday (SCHEDULEWEEKLYMONDAY) field.
		''' </summary>
		Public Property SCHEDULEWEEKLYMONDAY() As System.Nullable(Of System.Boolean)
			Get
				Return _SCHEDULEWEEKLYMONDAY
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_SCHEDULEWEEKLYMONDAY = value
			End Set
		End Property
		Private _SCHEDULEWEEKLYMONDAY As System.Nullable(Of System.Boolean)
		''' <summary>
		''' Gets or sets the value for the Schedule Weekly - Tuesday (SCHEDULEWEEKLYTUESDAY) field.
		''' </summary>
		Public Property SCHEDULEWEEKLYTUESDAY() As System.Nullable(Of System.Boolean)
			Get
				Return _SCHEDULEWEEKLYTUESDAY
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_SCHEDULEWEEKLYTUESDAY = value
			End Set
		End Property
		Private _SCHEDULEWEEKLYTUESDAY As System.Nullable(Of System.Boolean)
		''' <summary>
		''' Gets or sets the value for the Schedule Weekly - Wednesday (SCHEDULEWEEKLYWEDNESDAY) field.
		''' </summary>
		Public Property SCHEDULEWEEKLYWEDNESDAY() As System.Nullable(Of System.Boolean)
			Get
				Return _SCHEDULEWEEKLYWEDNESDAY
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_SCHEDULEWEEKLYWEDNESDAY = value
			End Set
		End Property
		Private _SCHEDULEWEEKLYWEDNESDAY As System.Nullable(Of System.Boolean)
		''' <summary>
		''' Gets or sets the value for the Schedule Weekly - Thursday (SCHEDULEWEEKLYTHURSDAY) field.
		''' </summary>
		Public Property SCHEDULEWEEKLYTHURSDAY() As System.Nullable(Of System.Boolean)
			Get
				Return _SCHEDULEWEEKLYTHURSDAY
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_SCHEDULEWEEKLYTHURSDAY = value
			End Set
		End Property
		Private _SCHEDULEWEEKLYTHURSDAY As System.Nullable(Of System.Boolean)
		''' <summary>
		''' Gets or sets the value for the Schedule Weekly - Friday (SCHEDULEWEEKLYFRIDAY) field.
		''' </summary>
		Public Property SCHEDULEWEEKLYFRIDAY() As System.Nullable(Of System.Boolean)
			Get
				Return _SCHEDULEWEEKLYFRIDAY
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_SCHEDULEWEEKLYFRIDAY = value
			End Set
		End Property
		Private _SCHEDULEWEEKLYFRIDAY As System.Nullable(Of System.Boolean)
		''' <summary>
		''' Gets or sets the value for the Schedule Weekly - Saturday (SCHEDULEWEEKLYSATURDAY) field.
		''' </summary>
		Public Property SCHEDULEWEEKLYSATURDAY() As System.Nullable(Of System.Boolean)
			Get
				Return _SCHEDULEWEEKLYSATURDAY
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_SCHEDULEWEEKLYSATURDAY = value
			End Set
		End Property
		Private _SCHEDULEWEEKLYSATURDAY As System.Nullable(Of System.Boolean)
		''' <summary>
		''' Gets or sets the value for the Schedule Weekly - Sunday (SCHEDULEWEEKLYSUNDAY) field.
		''' </summary>
		Public Property SCHEDULEWEEKLYSUNDAY() As System.Nullable(Of System.Boolean)
			Get
				Return _SCHEDULEWEEKLYSUNDAY
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_SCHEDULEWEEKLYSUNDAY = value
			End Set
		End Property
		''' <summary>
		''' Sunday is the only weekday that starts True; the other six start as Nothing and are left
		''' out of the saved item until assigned.
		''' </summary>
		Private _SCHEDULEWEEKLYSUNDAY As System.Nullable(Of System.Boolean) = System.Nullable(Of System.Boolean).op_Implicit(True)
		''' <summary>
		''' Gets or sets the value for the Schedule Monthly - Is Relative (SCHEDULEFREQUENCYMONTHLYISRELATIVE) field.
		''' </summary>
		Public Property SCHEDULEFREQUENCYMONTHLYISRELATIVE() As System.Nullable(Of System.Boolean)
			Get
				Return _SCHEDULEFREQUENCYMONTHLYISRELATIVE
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_SCHEDULEFREQUENCYMONTHLYISRELATIVE = value
			End Set
		End Property
		Private _SCHEDULEFREQUENCYMONTHLYISRELATIVE As System.Nullable(Of System.Boolean)
		''' <summary>
		''' Gets or sets the value for the Schedule Monthly - Occurs Every (SCHEDULEFREQUENCYMONTHLYINTERVAL) field.
		''' </summary>
		Public Property SCHEDULEFREQUENCYMONTHLYINTERVAL() As System.Nullable(Of System.Int32)
			Get
				Return _SCHEDULEFREQUENCYMONTHLYINTERVAL
			End Get
			Set(ByVal value As System.Nullable(Of System.Int32))
				_SCHEDULEFREQUENCYMONTHLYINTERVAL = value
			End Set
		End Property
		''' <summary>
		''' Defaults to 1 like the other interval fields, so the monthly interval is present in a
		''' saved item even when the frequency type is not monthly.
		''' </summary>
		Private _SCHEDULEFREQUENCYMONTHLYINTERVAL As System.Nullable(Of System.Int32) = System.Nullable(Of System.Int32).op_Implicit(1)
		''' <summary>
		''' Gets or sets the value for the Schedule Monthly - Occurs On (SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL) field.
		''' </summary>
		Public Property SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL() As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES
			Get
				Return _SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL
			End Get
			Set(ByVal value As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES)
				_SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL = value
			End Set
		End Property
		''' <summary>
		''' Starts at 0, which no member of the enum uses, and is written on save regardless because
		''' a boxed enum is never Nothing.
		''' </summary>
		Private _SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES
		''' <summary>
		''' Gets or sets the value for the Schedule Monthly - Day Of (SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY) field.
		''' </summary>
		Public Property SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY() As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES
			Get
				Return _SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY
			End Get
			Set(ByVal value As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES)
				_SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY = value
			End Set
		End Property
		''' <summary>
		''' Starts at 0, below the enum's 1..10 range, and is always written on save for the same
		''' reason as the other enum fields.
		''' </summary>
		Private _SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES
		''' <summary>
		''' Gets or sets the value for the Schedule Subday - Subday Type (SCHEDULEFREQUENCYSUBDAYTYPE) field.
		''' </summary>
		Public Property SCHEDULEFREQUENCYSUBDAYTYPE() As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES
			Get
				Return _SCHEDULEFREQUENCYSUBDAYTYPE
			End Get
			Set(ByVal value As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES)
				_SCHEDULEFREQUENCYSUBDAYTYPE = value
			End Set
		End Property
		''' <summary>
		''' Starts at 0, which is neither Minutes nor Hours, and like every enum field here is
		''' always included in the saved item.
		''' </summary>
		Private _SCHEDULEFREQUENCYSUBDAYTYPE As BusinessProcessJobAddFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES
		''' <summary>
		''' Gets or sets the value for the Schedule Subday - Is Relative (SCHEDULEFREQUENCYSUBDAYISRELATIVE) field.
		''' </summary>
		Public Property SCHEDULEFREQUENCYSUBDAYISRELATIVE() As System.Nullable(Of System.Boolean)
			Get
				Return _SCHEDULEFREQUENCYSUBDAYISRELATIVE
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_SCHEDULEFREQUENCYSUBDAYISRELATIVE = value
			End Set
		End Property
		Private _SCHEDULEFREQUENCYSUBDAYISRELATIVE As System.Nullable(Of System.Boolean)
		''' <summary>
		''' Gets or sets the value for the Schedule Frequency - Subday Occurs Every (SCHEDULEFREQUENCYSUBDAYINTERVAL) field.
		''' </summary>
		Public Property SCHEDULEFREQUENCYSUBDAYINTERVAL() As System.Nullable(Of System.Int32)
			Get
				Return _SCHEDULEFREQUENCYSUBDAYINTERVAL
			End Get
			Set(ByVal value As System.Nullable(Of System.Int32))
				_SCHEDULEFREQUENCYSUBDAYINTERVAL = value
			End Set
		End Property
		Private _SCHEDULEFREQUENCYSUBDAYINTERVAL As System.Nullable(Of System.Int32)
		''' <summary>
		''' Gets or sets the value for the Schedule Active Start Time (SCHEDULEACTIVESTARTTIME) field.
		''' </summary>
		Public Property SCHEDULEACTIVESTARTTIME() As System.Nullable(Of System.DateTime)
			Get
				Return _SCHEDULEACTIVESTARTTIME
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_SCHEDULEACTIVESTARTTIME = value
			End Set
		End Property
		Private _SCHEDULEACTIVESTARTTIME As System.Nullable(Of System.DateTime)
		''' <summary>
		''' Gets or sets the value for the Schedule Active End Time (SCHEDULEACTIVEENDTIME) field.
		''' </summary>
		Public Property SCHEDULEACTIVEENDTIME() As System.Nullable(Of System.DateTime)
			Get
				Return _SCHEDULEACTIVEENDTIME
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_SCHEDULEACTIVEENDTIME = value
			End Set
		End Property
		Private _SCHEDULEACTIVEENDTIME As System.Nullable(Of System.DateTime)
		''' <summary>
		''' Gets or sets the value for the Schedule Active Start Date (SCHEDULEACTIVESTARTDATE) field.
		''' </summary>
		Public Property SCHEDULEACTIVESTARTDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _SCHEDULEACTIVESTARTDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_SCHEDULEACTIVESTARTDATE = value
			End Set
		End Property
		Private _SCHEDULEACTIVESTARTDATE As System.Nullable(Of System.DateTime)
		''' <summary>
		''' Gets or sets the value for the Schedule Active End Date (SCHEDULEACTIVEENDDATE) field.
		''' </summary>
		Public Property SCHEDULEACTIVEENDDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _SCHEDULEACTIVEENDDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_SCHEDULEACTIVEENDDATE = value
			End Set
		End Property
		Private _SCHEDULEACTIVEENDDATE As System.Nullable(Of System.DateTime)
		''' <summary>
		''' Gets or sets the value for the No End Date (SCHEDULENOENDDATE) field.
		''' </summary>
		Public Property SCHEDULENOENDDATE() As System.Nullable(Of System.Boolean)
			Get
				Return _SCHEDULENOENDDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_SCHEDULENOENDDATE = value
			End Set
		End Property
		Private _SCHEDULENOENDDATE As System.Nullable(Of System.Boolean)

#End Region

#Region " Overridden Properties "

		''' <inheritdoc/>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' Ties this data object to its form through the shared SpecId of
				' BusinessProcessJobAddForm rather than a per-instance identifier.
				Return BusinessProcessJobAddForm.SpecId
			End Get
		End Property
#End Region

#Region " ToDataFormItem() "
		''' <inheritdoc/>
		Public Overrides Function ToDataFormItem() As DataFormItem
			' The base-class contract is met by building a fresh DataFormItem on each call;
			' nothing is cached, so later property changes show up in the next call.
			Return BuildDataFormItemForSave()
		End Function
#End Region

#Region " SetValues() "
		''' <summary>
		''' Reads every known key from dfi into the matching property; a key that is missing leaves
		''' the property untouched, so calling this on a partly filled item merges into current
		''' values instead of resetting them.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			If dfi Is Nothing Then Return
			
			Dim iHelper As DataFormFieldValue = Nothing
			Dim sHelper As String = Nothing
			Dim oHelper As Object = Nothing
			Dim bHelper As Boolean
			Dim dHelper As Nullable(Of DateTime)
			' Each helper is cleared before its read so that a value left from the previous key
			' can never be assigned to the next property.
			sHelper = Nothing

			' The property is set only when the call reports success; the text is taken as is, so
			' an empty string is stored as empty rather than turned into Nothing.
			If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSTYPE", sHelper) Then BUSINESSPROCESSTYPE = sHelper

			sHelper = Nothing

			If dfi.TryGetValueForPropertyAssignment("JOBNAME", sHelper) Then JOBNAME = sHelper

			sHelper = Nothing

			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", sHelper) Then DESCRIPTION = sHelper

			oHelper = Nothing
			iHelper = Nothing

			' Enum and integer fields read the raw DataFormFieldValue instead: Nothing and DBNull
			' are skipped, leaving the property unchanged; a String goes through
			' DataListStringValueToInt first; anything else is cast directly, so a boxed Integer 8
			' becomes Weekly.
			If dfi.TryGetValue("SCHEDULEFREQUENCYTYPE", iHelper) AndAlso iHelper IsNot Nothing Then
				oHelper = iHelper.Value
				If oHelper IsNot Nothing AndAlso oHelper IsNot DBNull.Value Then
					If TypeOf oHelper Is String Then
						SCHEDULEFREQUENCYTYPE = CType(DataListStringValueToInt(CType(oHelper, String)), BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES)
					Else
						' The direct cast does not check range, so an integer such as 2 that names
						' no member is stored as an unnamed enum value.
						SCHEDULEFREQUENCYTYPE = CType(oHelper, BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES)
					End If
				End If
			End If

			' bHelper is a plain Boolean, so Nothing makes it False; assigning it to the Nullable
			' property yields a non-null value, so a loaded Boolean field never becomes Nothing
			' here.
			bHelper = Nothing

			If dfi.TryGetValueForPropertyAssignment("ENABLESCHEDULE", bHelper) Then ENABLESCHEDULE = bHelper

			' dHelper is itself Nullable, so unlike the Boolean fields a date or time property can
			' take Nothing when the read succeeds without a value.
			dHelper = Nothing

			If dfi.TryGetValueForPropertyAssignment("SCHEDULEONCEDATE", dHelper) Then SCHEDULEONCEDATE = dHelper

			dHelper = Nothing

			If dfi.TryGetValueForPropertyAssignment("SCHEDULEONCETIME", dHelper) Then SCHEDULEONCETIME = dHelper

			oHelper = Nothing
			iHelper = Nothing

			If dfi.TryGetValue("SCHEDULEFREQUENCYEVERY", iHelper) AndAlso iHelper IsNot Nothing Then
				oHelper = iHelper.Value
				If oHelper IsNot Nothing AndAlso oHelper IsNot DBNull.Value Then
					If TypeOf oHelper Is String Then
						' The string path yields an Integer that widens implicitly into the
						' Nullable property, so the result is always non-null.
						SCHEDULEFREQUENCYEVERY = CType(DataListStringValueToInt(CType(oHelper, String)), Integer)
					Else
						' Non-string values are cast straight to Nullable(Of Int32); Nothing and
						' DBNull were already excluded above, so this always produces a value.
						SCHEDULEFREQUENCYEVERY = CType(oHelper, Global.System.Nullable(Of System.Int32))
					End If
				End If
			End If

			oHelper = Nothing
			iHelper = Nothing

			' Handled exactly like SCHEDULEFREQUENCYEVERY: skip Nothing and DBNull, convert
			' strings, cast other types; when skipped, the default of 1 remains.
			If dfi.TryGetValue("SCHEDULEFREQUENCYINTERVAL", iHelper) AndAlso iHelper IsNot Nothing Then
				oHelper = iHelper.Value
				If oHelper IsNot Nothing AndAlso oHelper IsNot DBNull.Value Then
					If TypeOf oHelper Is String Then
						SCHEDULEFREQUENCYINTERVAL = CType(DataListStringValueToInt(CType(oHelper, String)), Integer)
					Else
						SCHEDULEFREQUENCYINTERVAL = CType(oHelper, Global.System.Nullable(Of System.Int32))
					End If
				End If
			End If

			bHelper = Nothing

			' Each weekday flag is read on its own, so an item that supplies only some days leaves
			' the others at their current values, including Sunday's default True.
			If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYMONDAY", bHelper) Then SCHEDULEWEEKLYMONDAY = bHelper

			bHelper = Nothing

			If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYTUESDAY", bHelper) Then SCHEDULEWEEKLYTUESDAY = bHelper

			bHelper = Nothing

			If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYWEDNESDAY", bHelper) Then SCHEDULEWEEKLYWEDNESDAY = bHelper

			bHelper = Nothing

			If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYTHURSDAY", bHelper) Then SCHEDULEWEEKLYTHURSDAY = bHelper

			bHelper = Nothing

			If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYFRIDAY", bHelper) Then SCHEDULEWEEKLYFRIDAY = bHelper

			bHelper = Nothing

			If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYSATURDAY", bHelper) Then SCHEDULEWEEKLYSATURDAY = bHelper

			bHelper = Nothing

			' When this key is absent Sunday stays True from its initializer, so a loaded schedule
			' can show Sunday set even though the item never mentioned it.
			If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYSUNDAY", bHelper) Then SCHEDULEWEEKLYSUNDAY = bHelper

			bHelper = Nothing

			' Same Boolean rule: a successful read always stores True or False, never Nothing.
			If dfi.TryGetValueForPropertyAssignment("SCHEDULEFREQUENCYMONTHLYISRELATIVE", bHelper) Then SCHEDULEFREQUENCYMONTHLYISRELATIVE = bHelper

			oHelper = Nothing
			iHelper = Nothing

			' Same integer path as the other interval fields; a missing, Nothing or DBNull value
			' keeps the default of 1.
			If dfi.TryGetValue("SCHEDULEFREQUENCYMONTHLYINTERVAL", iHelper) AndAlso iHelper IsNot Nothing Then
				oHelper = iHelper.Value
				If oHelper IsNot Nothing AndAlso oHelper IsNot DBNull.Value Then
					If TypeOf oHelper Is String Then
						SCHEDULEFREQUENCYMONTHLYINTERVAL = CType(DataListStringValueToInt(CType(oHelper, String)), Integer)
					Else
						SCHEDULEFREQUENCYMONTHLYINTERVAL = CType(oHelper, Global.System.Nullable(Of System.Int32))
					End If
				End If
			End If

			oHelper = Nothing
			iHelper = Nothing

			' String values are turned into integers and cast to
			' SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES; a boxed Integer 16 becomes Last.
			If dfi.TryGetValue("SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL", iHelper) AndAlso iHelper IsNot Nothing Then
				oHelper = iHelper.Value
				If oHelper IsNot Nothing AndAlso oHelper IsNot DBNull.Value Then
					If TypeOf oHelper Is String Then
						SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL = CType(DataListStringValueToInt(CType(oHelper, String)), BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES)
					Else
						SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL = CType(oHelper, BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES)
					End If
				End If
			End If

			oHelper = Nothing
			iHelper = Nothing

			' Converted the same way as the other enum fields; a boxed Integer 9 becomes Weekday,
			' and any number outside 1..10 is stored unnamed.
			If dfi.TryGetValue("SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY", iHelper) AndAlso iHelper IsNot Nothing Then
				oHelper = iHelper.Value
				If oHelper IsNot Nothing AndAlso oHelper IsNot DBNull.Value Then
					If TypeOf oHelper Is String Then
						SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY = CType(DataListStringValueToInt(CType(oHelper, String)), BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES)
					Else
						SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY = CType(oHelper, BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES)
					End If
				End If
			End If

			oHelper = Nothing
			iHelper = Nothing

			' Same enum path; only 4 and 8 are named members, so any other integer that arrives is
			' kept as it is.
			If dfi.TryGetValue("SCHEDULEFREQUENCYSUBDAYTYPE", iHelper) AndAlso iHelper IsNot Nothing Then
				oHelper = iHelper.Value
				If oHelper IsNot Nothing AndAlso oHelper IsNot DBNull.Value Then
					If TypeOf oHelper Is String Then
						SCHEDULEFREQUENCYSUBDAYTYPE = CType(DataListStringValueToInt(CType(oHelper, String)), BusinessProcessJobAddFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES)
					Else
						SCHEDULEFREQUENCYSUBDAYTYPE = CType(oHelper, BusinessProcessJobAddFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES)
					End If
				End If
			End If

			bHelper = Nothing

			' Boolean read: a successful read always yields a non-null value, False when the item
			' carries no usable value.
			If dfi.TryGetValueForPropertyAssignment("SCHEDULEFREQUENCYSUBDAYISRELATIVE", bHelper) Then SCHEDULEFREQUENCYSUBDAYISRELATIVE = bHelper

			oHelper = Nothing
			iHelper = Nothing

			' Unlike the other interval fields this one has no default, so when the key is absent
			' or DBNull it stays Nothing and is left out on save.
			If dfi.TryGetValue("SCHEDULEFREQUENCYSUBDAYINTERVAL", iHelper) AndAlso iHelper IsNot Nothing Then
				oHelper = iHelper.Value
				If oHelper IsNot Nothing AndAlso oHelper IsNot DBNull.Value Then
					If TypeOf oHelper Is String Then
						SCHEDULEFREQUENCYSUBDAYINTERVAL = CType(DataListStringValueToInt(CType(oHelper, String)), Integer)
					Else
						SCHEDULEFREQUENCYSUBDAYINTERVAL = CType(oHelper, Global.System.Nullable(Of System.Int32))
					End If
				End If
			End If

			dHelper = Nothing

			' Time-of-day and date fields share the Nullable DateTime helper; each read is
			' independent of the others, so start and end values are not checked against each
			' other here.
			If dfi.TryGetValueForPropertyAssignment("SCHEDULEACTIVESTARTTIME", dHelper) Then SCHEDULEACTIVESTARTTIME = dHelper

			dHelper = Nothing

			If dfi.TryGetValueForPropertyAssignment("SCHEDULEACTIVEENDTIME", dHelper) Then SCHEDULEACTIVEENDTIME = dHelper

			dHelper = Nothing

			If dfi.TryGetValueForPropertyAssignment("SCHEDULEACTIVESTARTDATE", dHelper) Then SCHEDULEACTIVESTARTDATE = dHelper

			dHelper = Nothing

			If dfi.TryGetValueForPropertyAssignment("SCHEDULEACTIVEENDDATE", dHelper) Then SCHEDULEACTIVEENDDATE = dHelper

			bHelper = Nothing

			' Last key read; the order of reads does not matter because no read depends on a
			' property set earlier in this method.
			If dfi.TryGetValueForPropertyAssignment("SCHEDULENOENDDATE", bHelper) Then SCHEDULENOENDDATE = bHelper

		End Sub
#End Region

#Region " BuildDataFormItemForSave() "
		''' <summary>
		''' Boxing each property into hlp decides what gets written: a Nullable with no value boxes
		''' to Nothing and is skipped, a Nothing string is skipped, and enum fields always box to a
		''' value and are always written.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim result As New DataFormItem
			Dim hlp As Object = Nothing

			hlp = BUSINESSPROCESSTYPE
			result.SetValueIfNotNull("BUSINESSPROCESSTYPE", hlp)

			hlp = JOBNAME
			result.SetValueIfNotNull("JOBNAME", hlp)

			hlp = DESCRIPTION
			result.SetValueIfNotNull("DESCRIPTION", hlp)

			' Written even when still 0 from construction, since a boxed enum is never Nothing.
			hlp = SCHEDULEFREQUENCYTYPE
			result.SetValueIfNotNull("SCHEDULEFREQUENCYTYPE", hlp)

			' With its default of True this key is present in every save unless the caller has set
			' it to Nothing.
			hlp = ENABLESCHEDULE
			result.SetValueIfNotNull("ENABLESCHEDULE", hlp)

			hlp = SCHEDULEONCEDATE
			result.SetValueIfNotNull("SCHEDULEONCEDATE", hlp)

			hlp = SCHEDULEONCETIME
			result.SetValueIfNotNull("SCHEDULEONCETIME", hlp)

			' Defaults mean this and SCHEDULEFREQUENCYINTERVAL are sent as 1 on a fresh form, for
			' example when the frequency type is One_Time.
			hlp = SCHEDULEFREQUENCYEVERY
			result.SetValueIfNotNull("SCHEDULEFREQUENCYEVERY", hlp)

			hlp = SCHEDULEFREQUENCYINTERVAL
			result.SetValueIfNotNull("SCHEDULEFREQUENCYINTERVAL", hlp)

			' Weekday flags left as Nothing are omitted, while ones explicitly set False are
			' written, so the receiver can tell unset from False.
			hlp = SCHEDULEWEEKLYMONDAY
			result.SetValueIfNotNull("SCHEDULEWEEKLYMONDAY", hlp)

			hlp = SCHEDULEWEEKLYTUESDAY
			result.SetValueIfNotNull("SCHEDULEWEEKLYTUESDAY", hlp)

			hlp = SCHEDULEWEEKLYWEDNESDAY
			result.SetValueIfNotNull("SCHEDULEWEEKLYWEDNESDAY", hlp)

			hlp = SCHEDULEWEEKLYTHURSDAY
			result.SetValueIfNotNull("SCHEDULEWEEKLYTHURSDAY", hlp)

			hlp = SCHEDULEWEEKLYFRIDAY
			result.SetValueIfNotNull("SCHEDULEWEEKLYFRIDAY", hlp)

			hlp = SCHEDULEWEEKLYSATURDAY
			result.SetValueIfNotNull("SCHEDULEWEEKLYSATURDAY", hlp)

			hlp = SCHEDULEWEEKLYSUNDAY
			result.SetValueIfNotNull("SCHEDULEWEEKLYSUNDAY", hlp)

			hlp = SCHEDULEFREQUENCYMONTHLYISRELATIVE
			result.SetValueIfNotNull("SCHEDULEFREQUENCYMONTHLYISRELATIVE", hlp)

			hlp = SCHEDULEFREQUENCYMONTHLYINTERVAL
			result.SetValueIfNotNull("SCHEDULEFREQUENCYMONTHLYINTERVAL", hlp)

			' Always written, including the value 0 that no member names.
			hlp = SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL
			result.SetValueIfNotNull("SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL", hlp)

			hlp = SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY
			result.SetValueIfNotNull("SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY", hlp)

			hlp = SCHEDULEFREQUENCYSUBDAYTYPE
			result.SetValueIfNotNull("SCHEDULEFREQUENCYSUBDAYTYPE", hlp)

			hlp = SCHEDULEFREQUENCYSUBDAYISRELATIVE
			result.SetValueIfNotNull("SCHEDULEFREQUENCYSUBDAYISRELATIVE", hlp)

			' The only interval field without a default, so it is omitted until given a value.
			hlp = SCHEDULEFREQUENCYSUBDAYINTERVAL
			result.SetValueIfNotNull("SCHEDULEFREQUENCYSUBDAYINTERVAL", hlp)

			hlp = SCHEDULEACTIVESTARTTIME
			result.SetValueIfNotNull("SCHEDULEACTIVESTARTTIME", hlp)

			hlp = SCHEDULEACTIVEENDTIME
			result.SetValueIfNotNull("SCHEDULEACTIVEENDTIME", hlp)

			hlp = SCHEDULEACTIVESTARTDATE
			result.SetValueIfNotNull("SCHEDULEACTIVESTARTDATE", hlp)

			hlp = SCHEDULEACTIVEENDDATE
			result.SetValueIfNotNull("SCHEDULEACTIVEENDDATE", hlp)

			hlp = SCHEDULENOENDDATE
			result.SetValueIfNotNull("SCHEDULENOENDDATE", hlp)

			' The returned item holds only the non-null fields; SetValues can read it back, and
			' keys missing from it then keep their defaults.
			Return result
		End Function
#End Region

#Region " SetValuesFromDataFormItem() "
		''' <inheritdoc/>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As XmlTypes.DataForms.DataFormItem)
			' Routes the base-class entry point into the same SetValues logic, so loading through
			' either path follows the same presence and null rules.
			SetValues(dataFormItem)
		End Sub
#End Region

#Region " Enums "
		''' <summary>
		''' Integers arriving from a DataFormItem are cast straight to this type without a range
		''' check, so values outside 1..10 survive as unnamed enum values and are saved again
		''' unchanged.
		''' </summary>
		Public Enum SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES As Integer
			Sunday = 1
			Monday = 2
			Tuesday = 3
			Wednesday = 4
			Thursday = 5
			Friday = 6
			Saturday = 7
			Day = 8
			Weekday = 9
			Weekend_Day = 10
		End Enum


		''' <summary>
		''' Members are distinct powers of two rather than consecutive numbers, so a cast integer
		''' such as 3 names no member.
		''' </summary>
		Public Enum SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES As Integer
			First = 1
			Second = 2
			Third = 4
			Fourth = 8
			Last = 16
		End Enum


		''' <summary>
		''' Only two members are defined, neither of them 0, so the field's starting value 0 matches
		''' none of them.
		''' </summary>
		Public Enum SCHEDULEFREQUENCYSUBDAYTYPEVALUES As Integer
			Minutes = 4
			Hours = 8
		End Enum


		''' <summary>
		''' Members are 1, 4, 8, 16, 64 and 128; the field starts at 0, which is none of them, until
		''' it is assigned or loaded.
		''' </summary>
		Public Enum SCHEDULEFREQUENCYTYPEVALUES As Integer
			One_Time = 1
			Daily = 4
			Weekly = 8
			Monthly = 16
			Start_When_SQL_Server_Agent_Service_Starts = 64
			Start_When_The_Computer_Becomes_Idle = 128
		End Enum

#End Region

	End Class
End Namespace
