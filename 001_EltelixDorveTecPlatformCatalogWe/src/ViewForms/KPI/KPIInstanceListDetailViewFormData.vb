' Holds the typed result of loading the KPI instance detail form and fills it from a DataFormItem.
' The reply and XML constructors both route into SetValues. SetValues copies the top-level fields
' and turns the DASHBOARDDATA collection into an array of DASHBOARDDATA_DATAITEM, each row filled
' by its own SetValues. A field that is absent or empty leaves its property at its default, so
' loading onto an existing object overwrites only what the item supplies. BuildDataFormItemForSave
' maps a row back to an item under the same field names.
Imports System
Imports System.Collections.Generic
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace  ViewForms.KPI
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class KPIInstanceListDetailViewFormData
		Inherits ViewFormData
		
		#Region "Enums"
		''' <summary>
		''' Numeric values match the byte code that the outer SetValues casts into GOALTYPE: 0 is
		''' Money, 1 Number, 2 Percent.
		''' </summary>
		Public Enum GOALTYPEVALUES As Integer
			Money = 0
			Number = 1
			Percent = 2
		End Enum
		#End Region
		
		#Region "Class DASHBOARDDATA_DATAITEM"
		''' <summary>
		''' One row of the DASHBOARDDATA collection; the field names in SetValues and
		''' BuildDataFormItemForSave must match each other for a row to survive a load and a
		''' rebuild.
		''' </summary>
		Public NotInheritable Class DASHBOARDDATA_DATAITEM
			Public Property KPIINSTANCEID As System.Nullable(Of Guid)
			Public Property NAME As [String]
			Public Property GOALTYPECODE As System.Nullable(Of [Byte])
			Public Property GOALTYPE As [String]
			''' <summary>
			''' Decimal properties are not nullable, so a missing or null field leaves them at 0
			''' rather than Nothing.
			''' </summary>
			Public Property GOALVALUE As [Decimal]
			Public Property KPIVALUE As [Decimal]
			Public Property VARIANCE As [Decimal]
			Public Property VALUETOGOALRATIO As System.Nullable(Of Int64)
			Public Property VALUETOGOALRATIOIMAGEKEY As [String]
			Public Property CLOSESTASOFDATE As System.Nullable(Of DateTime)
			Public Property YELLOWTARGET As [Decimal]
			Public Property GREENTARGET As [Decimal]
			Public Property SMALLIMAGEKEY As [String]
			Public Property GOALAIMTYPECODE As System.Nullable(Of [Byte])
			Public Property DECIMALPLACES As System.Nullable(Of [Byte])
			Public Property CURRENCYSYMBOL As [String]
			Public Property ISOCODE As [String]
			Public Property CURRENCYDISPLAYSETTING As System.Nullable(Of [Byte])
			#Region "SetValues"
			''' <summary>
			''' Copies each field only when the item yields a usable value; otherwise the property
			''' keeps what it held before, which is Nothing for the nullable types on a new row.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)

				Dim defaultValue as Object = nothing
				Dim fieldValue as DataFormFieldValue = nothing

				' The temporary starts at Guid.Empty but is copied only on success, so
				' KPIINSTANCEID stays Nothing when the field is absent.
				Dim KPIINSTANCEID_tmp as Guid = Guid.Empty
				If (dfi.TryGetValueForPropertyAssignment("KPIINSTANCEID", KPIINSTANCEID_tmp) = True) Then
					Me.[KPIINSTANCEID] = KPIINSTANCEID_tmp
				End If

				Dim NAME_tmp as [String] = Nothing
				If (dfi.TryGetValueForPropertyAssignment("NAME", NAME_tmp) = True) Then
					Me.[NAME] = NAME_tmp
				End If

				Dim GOALTYPECODE_tmp as [Byte] = 0
				If (dfi.TryGetValueForPropertyAssignment("GOALTYPECODE", GOALTYPECODE_tmp) = True) Then
					Me.[GOALTYPECODE] = GOALTYPECODE_tmp
				End If

				Dim GOALTYPE_tmp as [String] = Nothing
				If (dfi.TryGetValueForPropertyAssignment("GOALTYPE", GOALTYPE_tmp) = True) Then
					Me.[GOALTYPE] = GOALTYPE_tmp
				End If

				' defaultValue and fieldValue are shared by every raw-read field and reset before
				' each one, so a value from one field never carries into the next.
				defaultValue = Nothing
				fieldValue = Nothing
				' Decimal fields are read raw: Nothing and DBNull are skipped, text goes through
				' DataListStringValueToDec, and any other value goes through CDec, so a boxed
				' Int32 5 becomes 5D.
				If (dfi.TryGetValue("GOALVALUE", fieldValue) = True) Then
					If fieldValue Is Nothing = False Then
						defaultValue = fieldValue.Value
						If defaultValue Is Nothing = False AndAlso defaultValue Is DBNull.Value = False Then
							If TypeOf defaultValue Is string Then
								Me.[GOALVALUE] = DataListUtility.DataListStringValueToDec(Directcast(defaultValue, string))
							Else
								Me.[GOALVALUE] = CDec(defaultValue)
							End If
						End If
					End If
				End If

				defaultValue = Nothing
				fieldValue = Nothing
				If (dfi.TryGetValue("KPIVALUE", fieldValue) = True) Then
					If fieldValue Is Nothing = False Then
						defaultValue = fieldValue.Value
						If defaultValue Is Nothing = False AndAlso defaultValue Is DBNull.Value = False Then
							If TypeOf defaultValue Is string Then
								Me.[KPIVALUE] = DataListUtility.DataListStringValueToDec(Directcast(defaultValue, string))
							Else
								Me.[KPIVALUE] = CDec(defaultValue)
							End If
						End If
					End If
				End If

				defaultValue = Nothing
				fieldValue = Nothing
				If (dfi.TryGetValue("VARIANCE", fieldValue) = True) Then
					If fieldValue Is Nothing = False Then
						defaultValue = fieldValue.Value
						If defaultValue Is Nothing = False AndAlso defaultValue Is DBNull.Value = False Then
							If TypeOf defaultValue Is string Then
								Me.[VARIANCE] = DataListUtility.DataListStringValueToDec(Directcast(defaultValue, string))
							Else
								Me.[VARIANCE] = CDec(defaultValue)
							End If
						End If
					End If
				End If

				defaultValue = Nothing
				fieldValue = Nothing
				' Unlike the decimal fields, a non-string value is unboxed with DirectCast, so it
				' must already be a boxed Int64; a boxed Int32 or Decimal raises
				' InvalidCastException.
				If (dfi.TryGetValue("VALUETOGOALRATIO", fieldValue) = True) Then
					If fieldValue Is Nothing = False Then
						defaultValue = fieldValue.Value
						If defaultValue Is Nothing = False AndAlso defaultValue Is DBNull.Value = False Then
							If TypeOf defaultValue Is string Then
								Me.[VALUETOGOALRATIO] = DataListUtility.DataListStringValueToLong(Directcast(defaultValue, string))
							Else
								Me.[VALUETOGOALRATIO] = DirectCast(defaultValue, System.Nullable(Of Int64))
							End If
						End If
					End If
				End If

				Dim VALUETOGOALRATIOIMAGEKEY_tmp as [String] = Nothing
				If (dfi.TryGetValueForPropertyAssignment("VALUETOGOALRATIOIMAGEKEY", VALUETOGOALRATIOIMAGEKEY_tmp) = True) Then
					Me.[VALUETOGOALRATIOIMAGEKEY] = VALUETOGOALRATIOIMAGEKEY_tmp
				End If

				' The temporary is nullable like the property, unlike the Byte and Guid
				' temporaries used for the other nullable fields.
				Dim CLOSESTASOFDATE_tmp as System.Nullable(Of DateTime) = Nothing
				If (dfi.TryGetValueForPropertyAssignment("CLOSESTASOFDATE", CLOSESTASOFDATE_tmp) = True) Then
					Me.[CLOSESTASOFDATE] = CLOSESTASOFDATE_tmp
				End If

				defaultValue = Nothing
				fieldValue = Nothing
				If (dfi.TryGetValue("YELLOWTARGET", fieldValue) = True) Then
					If fieldValue Is Nothing = False Then
						defaultValue = fieldValue.Value
						If defaultValue Is Nothing = False AndAlso defaultValue Is DBNull.Value = False Then
							If TypeOf defaultValue Is string Then
								Me.[YELLOWTARGET] = DataListUtility.DataListStringValueToDec(Directcast(defaultValue, string))
							Else
								Me.[YELLOWTARGET] = CDec(defaultValue)
							End If
						End If
					End If
				End If

				defaultValue = Nothing
				fieldValue = Nothing
				If (dfi.TryGetValue("GREENTARGET", fieldValue) = True) Then
					If fieldValue Is Nothing = False Then
						defaultValue = fieldValue.Value
						If defaultValue Is Nothing = False AndAlso defaultValue Is DBNull.Value = False Then
							If TypeOf defaultValue Is string Then
								Me.[GREENTARGET] = DataListUtility.DataListStringValueToDec(Directcast(defaultValue, string))
							Else
								Me.[GREENTARGET] = CDec(defaultValue)
							End If
						End If
					End If
				End If

				Dim SMALLIMAGEKEY_tmp as [String] = Nothing
				If (dfi.TryGetValueForPropertyAssignment("SMALLIMAGEKEY", SMALLIMAGEKEY_tmp) = True) Then
					Me.[SMALLIMAGEKEY] = SMALLIMAGEKEY_tmp
				End If

				Dim GOALAIMTYPECODE_tmp as [Byte] = 0
				If (dfi.TryGetValueForPropertyAssignment("GOALAIMTYPECODE", GOALAIMTYPECODE_tmp) = True) Then
					Me.[GOALAIMTYPECODE] = GOALAIMTYPECODE_tmp
				End If

				Dim DECIMALPLACES_tmp as [Byte] = 0
				If (dfi.TryGetValueForPropertyAssignment("DECIMALPLACES", DECIMALPLACES_tmp) = True) Then
					Me.[DECIMALPLACES] = DECIMALPLACES_tmp
				End If

				Dim CURRENCYSYMBOL_tmp as [String] = Nothing
				If (dfi.TryGetValueForPropertyAssignment("CURRENCYSYMBOL", CURRENCYSYMBOL_tmp) = True) Then
					Me.[CURRENCYSYMBOL] = CURRENCYSYMBOL_tmp
				End If

				Dim ISOCODE_tmp as [String] = Nothing
				If (dfi.TryGetValueForPropertyAssignment("ISOCODE", ISOCODE_tmp) = True) Then
					Me.[ISOCODE] = ISOCODE_tmp
				End If

				Dim CURRENCYDISPLAYSETTING_tmp as [Byte] = 0
				If (dfi.TryGetValueForPropertyAssignment("CURRENCYDISPLAYSETTING", CURRENCYDISPLAYSETTING_tmp) = True) Then
					Me.[CURRENCYDISPLAYSETTING] = CURRENCYDISPLAYSETTING_tmp
				End If
			End Sub
			#End Region

			#Region "BuildDataFormItemForSave"
			''' <summary>
			''' Builds a new item with one entry per property, under the same names SetValues reads.
			''' Nullable properties without a value box to Nothing when assigned to fieldValue,
			''' while the Decimal properties always box to a number, 0 if never loaded.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As DataFormItem = new DataFormItem()
				Dim fieldValue as Object = nothing

				fieldValue = Me.[KPIINSTANCEID]
				dfi.SetValueIfNotNull("KPIINSTANCEID", fieldValue)

				fieldValue = Me.[NAME]
				dfi.SetValueIfNotNull("NAME", fieldValue)

				fieldValue = Me.[GOALTYPECODE]
				dfi.SetValueIfNotNull("GOALTYPECODE", fieldValue)

				fieldValue = Me.[GOALTYPE]
				dfi.SetValueIfNotNull("GOALTYPE", fieldValue)

				fieldValue = Me.[GOALVALUE]
				dfi.SetValueIfNotNull("GOALVALUE", fieldValue)

				fieldValue = Me.[KPIVALUE]
				dfi.SetValueIfNotNull("KPIVALUE", fieldValue)

				fieldValue = Me.[VARIANCE]
				dfi.SetValueIfNotNull("VARIANCE", fieldValue)

				fieldValue = Me.[VALUETOGOALRATIO]
				dfi.SetValueIfNotNull("VALUETOGOALRATIO", fieldValue)

				fieldValue = Me.[VALUETOGOALRATIOIMAGEKEY]
				dfi.SetValueIfNotNull("VALUETOGOALRATIOIMAGEKEY", fieldValue)

				fieldValue = Me.[CLOSESTASOFDATE]
				dfi.SetValueIfNotNull("CLOSESTASOFDATE", fieldValue)

				fieldValue = Me.[YELLOWTARGET]
				dfi.SetValueIfNotNull("YELLOWTARGET", fieldValue)

				fieldValue = Me.[GREENTARGET]
				dfi.SetValueIfNotNull("GREENTARGET", fieldValue)

				fieldValue = Me.[SMALLIMAGEKEY]
				dfi.SetValueIfNotNull("SMALLIMAGEKEY", fieldValue)

				fieldValue = Me.[GOALAIMTYPECODE]
				dfi.SetValueIfNotNull("GOALAIMTYPECODE", fieldValue)

				fieldValue = Me.[DECIMALPLACES]
				dfi.SetValueIfNotNull("DECIMALPLACES", fieldValue)

				fieldValue = Me.[CURRENCYSYMBOL]
				dfi.SetValueIfNotNull("CURRENCYSYMBOL", fieldValue)

				fieldValue = Me.[ISOCODE]
				dfi.SetValueIfNotNull("ISOCODE", fieldValue)

				fieldValue = Me.[CURRENCYDISPLAYSETTING]
				dfi.SetValueIfNotNull("CURRENCYDISPLAYSETTING", fieldValue)

				Return dfi
			End Function

			#End Region

		End Class
		#End Region
		
		#Region "Public Properties"
		''' <summary>
		''' Stays Nothing unless the loaded item has a DASHBOARDDATA field with a non-null Items
		''' collection; an empty collection gives an empty array.
		''' </summary>
		Public DASHBOARDDATA As DASHBOARDDATA_DATAITEM()
		''' <summary>
		''' Defaults to Money, so a load without a GOALTYPE field reports Money rather than no
		''' value.
		''' </summary>
		Public Property [GOALTYPE] as GOALTYPEVALUES = GOALTYPEVALUES.[Money]
		Public Property [DECIMALPLACES] as System.Nullable(Of Int32)
		Public Property [NAME] as [String]
		Public Property [HASMILESTONES] as System.Nullable(Of Boolean)
		#End Region
		#Region "Constructors"
		Public Sub New()
			MyBase.New()
			'nop
		End Sub
		''' <summary>
		''' A null reply, or a reply without a DataFormItem, yields an object holding only defaults
		''' instead of throwing.
		''' </summary>
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			MyBase.New()
			If reply Is Nothing = False Then
				If reply.DataFormItem Is Nothing = False Then
					Me.SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		''' <summary>
		''' Fills the object from serialized item XML through SetValuesFromDataFormItem instead of
		''' from a service reply.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New()
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		#End Region
		
		#Region "Public Methods"
		#Region "DataFormInstanceID"
		''' <summary>
		''' Returns the same spec id the form class uses to build load requests, tying this data
		''' type to that form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return KPIInstanceListDetailViewForm.SpecId
			End Get
		End Property
		#End Region
		#Region "SetValues"
		Friend Sub SetValues(ByVal dfi As DataFormItem)

			Dim defaultValue as Object = nothing
			Dim fieldValue as DataFormFieldValue = nothing

			defaultValue = Nothing
			fieldValue = Nothing
			' The collection is rebuilt as a new array on each successful read, replacing any
			' earlier rows rather than appending to them.
			If (dfi.TryGetValue("DASHBOARDDATA", fieldValue) = True) Then
				If fieldValue Is Nothing = False Then
					defaultValue = fieldValue.Value
					If defaultValue Is Nothing = False AndAlso defaultValue Is DBNull.Value = False Then
						' defaultValue is typed Object, so Items is reached through late binding,
						' and each element must be a DataFormItem for the loop's cast to succeed.
						defaultValue = defaultValue.Items
						If defaultValue Is Nothing = False Then
							Dim itemList as List(Of DASHBOARDDATA_DATAITEM) = New List(Of DASHBOARDDATA_DATAITEM)()
							' Rows keep the order of the collection; for example, three child
							' items give a three-element array, each element filled by
							' DASHBOARDDATA_DATAITEM.SetValues.
							For Each dfi2 As DataFormItem in CType(defaultValue, IEnumerable)
								Dim item as DASHBOARDDATA_DATAITEM = new DASHBOARDDATA_DATAITEM()
								item.SetValues(dfi2)
								itemList.Add(item)
							Next
							defaultValue = itemList.ToArray()
							Me.[DASHBOARDDATA] = DirectCast(defaultValue, DASHBOARDDATA_DATAITEM())
						End If
					End If
				End If
			End If

			' The field arrives as a Byte and is cast to the enum; a code outside 0 to 2, such as
			' 5, still converts, to an unnamed GOALTYPEVALUES value.
			Dim GOALTYPE_tmp as [Byte] = 0
			If (dfi.TryGetValueForPropertyAssignment("GOALTYPE", GOALTYPE_tmp) = True) Then
				Me.[GOALTYPE] = CType(GOALTYPE_tmp, GOALTYPEVALUES)
			End If

			defaultValue = Nothing
			fieldValue = Nothing
			If (dfi.TryGetValue("DECIMALPLACES", fieldValue) = True) Then
				If fieldValue Is Nothing = False Then
					defaultValue = fieldValue.Value
					If defaultValue Is Nothing = False AndAlso defaultValue Is DBNull.Value = False Then
						' Text goes through DataListStringValueToInt, while any other value is
						' unboxed with DirectCast and so must already be a boxed Int32.
						If TypeOf defaultValue Is string Then
							Me.[DECIMALPLACES] = DataListUtility.DataListStringValueToInt(Directcast(defaultValue, string))
						Else
							Me.[DECIMALPLACES] = DirectCast(defaultValue, System.Nullable(Of Int32))
						End If
					End If
				End If
			End If

			Dim NAME_tmp as [String] = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NAME", NAME_tmp) = True) Then
				Me.[NAME] = NAME_tmp
			End If

			' HASMILESTONES stays Nothing when the field is missing; False is only the temporary's
			' starting value.
			Dim HASMILESTONES_tmp as Boolean = False
			If (dfi.TryGetValueForPropertyAssignment("HASMILESTONES", HASMILESTONES_tmp) = True) Then
				Me.[HASMILESTONES] = HASMILESTONES_tmp
			End If
		End Sub
		#End Region
		''' <summary>
		''' Routes the base-class entry point to the same SetValues the reply constructor uses, so
		''' both paths fill the object the same way.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		#End Region
	End Class
End Namespace
