' Holds the values of a job scheduling edit form and converts them to and from the DataFormItem
' name/value bag used by the web API. Values come in through the constructors or the
' SetValuesFromDataFormItem override, which all lead to SetValues, and go out through
' ToDataFormItem, which builds a fresh item from the current properties. Both directions use key
' strings that match the property names, so renaming a property without its key string breaks the
' round trip. Fields start from the defaults set on their declarations. Loading only overwrites
' fields whose keys are present, so anything absent keeps its default or earlier value.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.BusinessProcessJob

    ''' <summary>
    ''' Sealed and tied to one form definition through DataFormInstanceID. Each schedule value is a
    ''' plain property, and no cross-field checks are made here, so a combination such as a monthly
    ''' type with weekly days set is passed through as it is.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BusinessProcessJobEditFormData
        Inherits EditFormData

        ''' <summary>
        ''' Values 1 to 7 name single days and 8 to 10 name broader day groups. CType on an enum
        ''' keeps whatever integer it is given, so a stored 0 or 11 loads as an unnamed value
        ''' instead of raising an error.
        ''' </summary>
        Public Enum SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES

			[Sunday] = 1
			[Monday] = 2
			[Tuesday] = 3
			[Wednesday] = 4
			[Thursday] = 5
			[Friday] = 6
			[Saturday] = 7
			[Day] = 8
			[Weekday] = 9
			[Weekend_Day] = 10
		End Enum
        
        ''' <summary>
        ''' The values double at each step instead of counting up: 4 is Third, 8 is Fourth and 16 is
        ''' Last. A stored 3 or 5 therefore loads as an unnamed value.
        ''' </summary>
        Public Enum SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES

			[First] = 1
			[Second] = 2
			[Third] = 4
			[Fourth] = 8
			[Last] = 16
		End Enum
        
        ''' <summary>
        ''' Only 4 (Minutes) and 8 (Hours) are named, so the field's starting value of 0 matches
        ''' neither member.
        ''' </summary>
        Public Enum SCHEDULEFREQUENCYSUBDAYTYPEVALUES

			[Minutes] = 4
			[Hours] = 8
		End Enum
        
        ''' <summary>
        ''' The values have gaps, with no 2 and no 32, so a loaded integer such as 2 becomes an enum
        ''' value with no name instead of failing.
        ''' </summary>
        Public Enum SCHEDULEFREQUENCYTYPEVALUES

			[One_Time] = 1
			[Daily] = 4
			[Weekly] = 8
			[Monthly] = 16
			[Start_When_SQL_Server_Agent_Service_Starts] = 64
			[Start_When_The_Computer_Becomes_Idle] = 128
		End Enum
        
		''' <summary>
		''' Enum fields aren't nullable, so a new instance holds 0, which names no member, until
		''' SetValues loads a value. On save this 0 is still written, because a boxed enum is never
		''' Nothing.
		''' </summary>
		Private _SCHEDULEFREQUENCYTYPE As SCHEDULEFREQUENCYTYPEVALUES

      	''' <summary>
      	''' This initializer and the later ones set what a new form shows and what survives a load
      	''' whose item lacks the key: schedule enabled, every 1, interval 1, Sunday checked and
      	''' monthly interval 1.
      	''' </summary>
      	Private _ENABLESCHEDULE As System.Nullable(Of Boolean) = True

      	Private _SCHEDULEONCEDATE As System.Nullable(Of DateTime)

      	Private _SCHEDULEONCETIME As System.Nullable(Of DateTime)

      	Private _SCHEDULEFREQUENCYEVERY As System.Nullable(Of Integer) = 1

      	Private _SCHEDULEFREQUENCYINTERVAL As System.Nullable(Of Integer) = 1

      	Private _SCHEDULEWEEKLYMONDAY As System.Nullable(Of Boolean)

      	Private _SCHEDULEWEEKLYTUESDAY As System.Nullable(Of Boolean)

      	Private _SCHEDULEWEEKLYWEDNESDAY As System.Nullable(Of Boolean)

      	Private _SCHEDULEWEEKLYTHURSDAY As System.Nullable(Of Boolean)

      	Private _SCHEDULEWEEKLYFRIDAY As System.Nullable(Of Boolean)

      	Private _SCHEDULEWEEKLYSATURDAY As System.Nullable(Of Boolean)

      	''' <summary>
      	''' Sunday is the only weekday set by default; the other six stay without a value until they
      	''' are loaded.
      	''' </summary>
      	Private _SCHEDULEWEEKLYSUNDAY As System.Nullable(Of Boolean) = True

      	Private _SCHEDULEFREQUENCYMONTHLYISRELATIVE As System.Nullable(Of Boolean)

      	Private _SCHEDULEFREQUENCYMONTHLYINTERVAL As System.Nullable(Of Integer) = 1

      	Private _SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL As SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES

      	Private _SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY As SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES

      	Private _SCHEDULEFREQUENCYSUBDAYTYPE As SCHEDULEFREQUENCYSUBDAYTYPEVALUES

      	Private _SCHEDULEFREQUENCYSUBDAYISRELATIVE As System.Nullable(Of Boolean)

      	Private _SCHEDULEFREQUENCYSUBDAYINTERVAL As System.Nullable(Of Integer)

      	Private _SCHEDULEACTIVESTARTTIME As System.Nullable(Of DateTime)

      	Private _SCHEDULEACTIVEENDTIME As System.Nullable(Of DateTime)

      	Private _SCHEDULEACTIVESTARTDATE As System.Nullable(Of DateTime)

      	Private _SCHEDULEACTIVEENDDATE As System.Nullable(Of DateTime)

      	Private _SCHEDULENOENDDATE As System.Nullable(Of Boolean)

		''' <summary>
		''' Creates an empty form with no record ID. Casting Nothing to String selects the base
		''' constructor that takes a String.
		''' </summary>
		Public Sub New()

			MyBase.New(CType(Nothing, String))

		End Sub
				
		''' <summary>
		''' Takes the record ID from request, so request must not be Nothing. A missing reply or
		''' DataFormItem leaves every field at its default.
		''' </summary>
		Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			
			MyBase.New(request.RecordID)

			If(Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing)
				SetValues(reply.DataFormItem)
			End If
			
		End Sub
		
		''' <summary>
		''' A Nothing item is tolerated and leaves the defaults in place.
		''' </summary>
		Public Sub New(dfi As DataFormItem)
			MyBase.New()
			If(dfi Is Nothing = False) Then
				SetValues(dfi)
			End If
		End Sub
		
		''' <summary>
		''' Passes the raw text straight to SetValuesFromDataFormItem, with no Nothing check here.
		''' </summary>
		Public Sub New(dataFormItemXml As String)
			
			MyBase.New()

			Me.SetValuesFromDataFormItem(dataFormItemXml)
			
		End Sub

    	''' <summary>
    	''' Like the properties below, this has no validation: any integer cast to the enum is
    	''' stored and returned unchanged.
    	''' </summary>
    	Public Property SCHEDULEFREQUENCYTYPE as SCHEDULEFREQUENCYTYPEVALUES
    		Get
    			Return _SCHEDULEFREQUENCYTYPE
    		End Get
    		Set (ByVal Value As SCHEDULEFREQUENCYTYPEVALUES)
    			_SCHEDULEFREQUENCYTYPE = value
    		End Set
		End Property
		
    	Public Property ENABLESCHEDULE as System.Nullable(Of Boolean)
    		Get
    			Return _ENABLESCHEDULE
    		End Get
    		Set (ByVal Value As System.Nullable(Of Boolean))
    			_ENABLESCHEDULE = value
    		End Set
		End Property
		
    	Public Property SCHEDULEONCEDATE as System.Nullable(Of DateTime)
    		Get
    			Return _SCHEDULEONCEDATE
    		End Get
    		Set (ByVal Value As System.Nullable(Of DateTime))
    			_SCHEDULEONCEDATE = value
    		End Set
		End Property
		
    	Public Property SCHEDULEONCETIME as System.Nullable(Of DateTime)
    		Get
    			Return _SCHEDULEONCETIME
    		End Get
    		Set (ByVal Value As System.Nullable(Of DateTime))
    			_SCHEDULEONCETIME = value
    		End Set
		End Property
		
    	Public Property SCHEDULEFREQUENCYEVERY as System.Nullable(Of Integer)
    		Get
    			Return _SCHEDULEFREQUENCYEVERY
    		End Get
    		Set (ByVal Value As System.Nullable(Of Integer))
    			_SCHEDULEFREQUENCYEVERY = value
    		End Set
		End Property
		
    	Public Property SCHEDULEFREQUENCYINTERVAL as System.Nullable(Of Integer)
    		Get
    			Return _SCHEDULEFREQUENCYINTERVAL
    		End Get
    		Set (ByVal Value As System.Nullable(Of Integer))
    			_SCHEDULEFREQUENCYINTERVAL = value
    		End Set
		End Property
		
    	Public Property SCHEDULEWEEKLYMONDAY as System.Nullable(Of Boolean)
    		Get
    			Return _SCHEDULEWEEKLYMONDAY
    		End Get
    		Set (ByVal Value As System.Nullable(Of Boolean))
    			_SCHEDULEWEEKLYMONDAY = value
    		End Set
		End Property
		
    	Public Property SCHEDULEWEEKLYTUESDAY as System.Nullable(Of Boolean)
    		Get
    			Return _SCHEDULEWEEKLYTUESDAY
    		End Get
    		Set (ByVal Value As System.Nullable(Of Boolean))
    			_SCHEDULEWEEKLYTUESDAY = value
    		End Set
		End Property
		
    	Public Property SCHEDULEWEEKLYWEDNESDAY as System.Nullable(Of Boolean)
    		Get
    			Return _SCHEDULEWEEKLYWEDNESDAY
    		End Get
    		Set (ByVal Value As System.Nullable(Of Boolean))
    			_SCHEDULEWEEKLYWEDNESDAY = value
    		End Set
		End Property
		
    	Public Property SCHEDULEWEEKLYTHURSDAY as System.Nullable(Of Boolean)
    		Get
    			Return _SCHEDULEWEEKLYTHURSDAY
    		End Get
    		Set (ByVal Value As System.Nullable(Of Boolean))
    			_SCHEDULEWEEKLYTHURSDAY = value
    		End Set
		End Property
		
    	Public Property SCHEDULEWEEKLYFRIDAY as System.Nullable(Of Boolean)
    		Get
    			Return _SCHEDULEWEEKLYFRIDAY
    		End Get
    		Set (ByVal Value As System.Nullable(Of Boolean))
    			_SCHEDULEWEEKLYFRIDAY = value
    		End Set
		End Property
		
    	Public Property SCHEDULEWEEKLYSATURDAY as System.Nullable(Of Boolean)
    		Get
    			Return _SCHEDULEWEEKLYSATURDAY
    		End Get
    		Set (ByVal Value As System.Nullable(Of Boolean))
    			_SCHEDULEWEEKLYSATURDAY = value
    		End Set
		End Property
		
    	Public Property SCHEDULEWEEKLYSUNDAY as System.Nullable(Of Boolean)
    		Get
    			Return _SCHEDULEWEEKLYSUNDAY
    		End Get
    		Set (ByVal Value As System.Nullable(Of Boolean))
    			_SCHEDULEWEEKLYSUNDAY = value
    		End Set
		End Property
		
    	Public Property SCHEDULEFREQUENCYMONTHLYISRELATIVE as System.Nullable(Of Boolean)
    		Get
    			Return _SCHEDULEFREQUENCYMONTHLYISRELATIVE
    		End Get
    		Set (ByVal Value As System.Nullable(Of Boolean))
    			_SCHEDULEFREQUENCYMONTHLYISRELATIVE = value
    		End Set
		End Property
		
    	Public Property SCHEDULEFREQUENCYMONTHLYINTERVAL as System.Nullable(Of Integer)
    		Get
    			Return _SCHEDULEFREQUENCYMONTHLYINTERVAL
    		End Get
    		Set (ByVal Value As System.Nullable(Of Integer))
    			_SCHEDULEFREQUENCYMONTHLYINTERVAL = value
    		End Set
		End Property
		
    	Public Property SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL as SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES
    		Get
    			Return _SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL
    		End Get
    		Set (ByVal Value As SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES)
    			_SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL = value
    		End Set
		End Property
		
    	Public Property SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY as SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES
    		Get
    			Return _SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY
    		End Get
    		Set (ByVal Value As SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES)
    			_SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY = value
    		End Set
		End Property
		
    	Public Property SCHEDULEFREQUENCYSUBDAYTYPE as SCHEDULEFREQUENCYSUBDAYTYPEVALUES
    		Get
    			Return _SCHEDULEFREQUENCYSUBDAYTYPE
    		End Get
    		Set (ByVal Value As SCHEDULEFREQUENCYSUBDAYTYPEVALUES)
    			_SCHEDULEFREQUENCYSUBDAYTYPE = value
    		End Set
		End Property
		
    	Public Property SCHEDULEFREQUENCYSUBDAYISRELATIVE as System.Nullable(Of Boolean)
    		Get
    			Return _SCHEDULEFREQUENCYSUBDAYISRELATIVE
    		End Get
    		Set (ByVal Value As System.Nullable(Of Boolean))
    			_SCHEDULEFREQUENCYSUBDAYISRELATIVE = value
    		End Set
		End Property
		
    	Public Property SCHEDULEFREQUENCYSUBDAYINTERVAL as System.Nullable(Of Integer)
    		Get
    			Return _SCHEDULEFREQUENCYSUBDAYINTERVAL
    		End Get
    		Set (ByVal Value As System.Nullable(Of Integer))
    			_SCHEDULEFREQUENCYSUBDAYINTERVAL = value
    		End Set
		End Property
		
    	Public Property SCHEDULEACTIVESTARTTIME as System.Nullable(Of DateTime)
    		Get
    			Return _SCHEDULEACTIVESTARTTIME
    		End Get
    		Set (ByVal Value As System.Nullable(Of DateTime))
    			_SCHEDULEACTIVESTARTTIME = value
    		End Set
		End Property
		
    	Public Property SCHEDULEACTIVEENDTIME as System.Nullable(Of DateTime)
    		Get
    			Return _SCHEDULEACTIVEENDTIME
    		End Get
    		Set (ByVal Value As System.Nullable(Of DateTime))
    			_SCHEDULEACTIVEENDTIME = value
    		End Set
		End Property
		
    	Public Property SCHEDULEACTIVESTARTDATE as System.Nullable(Of DateTime)
    		Get
    			Return _SCHEDULEACTIVESTARTDATE
    		End Get
    		Set (ByVal Value As System.Nullable(Of DateTime))
    			_SCHEDULEACTIVESTARTDATE = value
    		End Set
		End Property
		
    	Public Property SCHEDULEACTIVEENDDATE as System.Nullable(Of DateTime)
    		Get
    			Return _SCHEDULEACTIVEENDDATE
    		End Get
    		Set (ByVal Value As System.Nullable(Of DateTime))
    			_SCHEDULEACTIVEENDDATE = value
    		End Set
		End Property
		
    	Public Property SCHEDULENOENDDATE as System.Nullable(Of Boolean)
    		Get
    			Return _SCHEDULENOENDDATE
    		End Get
    		Set (ByVal Value As System.Nullable(Of Boolean))
    			_SCHEDULENOENDDATE = value
    		End Set
		End Property
		
        ''' <summary>
        ''' Returns the form's SpecId, not anything stored on the instance, so every instance
        ''' reports the same form definition.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return BusinessProcessJobEditForm.SpecId
			End Get
		End Property	
		
		''' <summary>
		''' Each call builds a new item from the current values, so later property changes don't
		''' show up in an item that was already returned.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave
		End Function
		
        ''' <summary>
        ''' Reads each key in a fixed order and assigns a field only when its key is found. It never
        ''' clears a field, so loading a partial item into an existing instance merges over the
        ''' current values. Booleans and dates go through TryGetValueForPropertyAssignment. Integers
        ''' and enums use an explicit TryGetValue block that skips Nothing and DBNull and then
        ''' branches on whether the raw value is a String.
        ''' </summary>
        Friend Sub SetValues(dfi As DataFormItem)
			
			' tempBoolean is reused for every boolean key, and tempNullableDateTime for every date
			' key.
			dim tempBoolean as Boolean
			dim tempNullableDateTime as System.Nullable(Of DateTime)
	
			dim val As Object = nothing
				
      		Dim dffv As DataFormFieldValue = Nothing
			val = Nothing
			dffv = Nothing
			
			If dfi.TryGetValue("SCHEDULEFREQUENCYTYPE", dffv)
				If Not dffv Is Nothing Then
					val = dffv.Value
		
		            ' A key that is present but holds Nothing or DBNull keeps the current value
		            ' instead of clearing it.
		            If Not val Is Nothing AndAlso Not val Is DBNull.Value Then
						' Both branches convert with CInt. For a String, CInt parses the text, so
						' "16" becomes 16 (Monthly), while non-numeric text raises
						' InvalidCastException. Unlike the other enum keys, the string path here
						' doesn't go through DataListUtility.
						If TypeOf val Is String Then
							Me.SCHEDULEFREQUENCYTYPE = CType(CInt(val), SCHEDULEFREQUENCYTYPEVALUES)
						Else
							Me.SCHEDULEFREQUENCYTYPE = CType(CInt(val), SCHEDULEFREQUENCYTYPEVALUES)
						End If
					End If		
				End If
			End If 
			
			' Reset before each boolean lookup so a value left by an earlier key isn't carried
			' into this call; the property changes only when the call returns True.
			tempBoolean = False
      		If dfi.TryGetValueForPropertyAssignment("ENABLESCHEDULE", tempBoolean)
      			Me.ENABLESCHEDULE = tempBoolean
      		End If
			
      		' tempNullableDateTime isn't reset between date keys. The guarding If alone decides
      		' whether the property changes.
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEONCEDATE", tempNullableDateTime)
      			Me.SCHEDULEONCEDATE = tempNullableDateTime
      		End If
			
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEONCETIME", tempNullableDateTime)
      			Me.SCHEDULEONCETIME = tempNullableDateTime
      		End If
			
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SCHEDULEFREQUENCYEVERY", dffv)
				If Not dffv Is Nothing Then
					val = dffv.Value
		
		            If Not val Is Nothing AndAlso Not val Is DBNull.Value Then
						If TypeOf val Is String Then
							' String values are converted by
							' DataListUtility.DataListStringValueToInt, and its result is assigned
							' directly.
							Me.SCHEDULEFREQUENCYEVERY = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
							' DirectCast only unboxes a boxed Integer or Integer?. A boxed Long,
							' Short or Decimal raises InvalidCastException instead of being
							' converted.
							Me.SCHEDULEFREQUENCYEVERY = DirectCast(val, System.Nullable(Of Integer))
						End If
					End If		
				End If
			End If 
			
			val = Nothing
			dffv = Nothing
			' Uses the same pattern as SCHEDULEFREQUENCYEVERY, so a DBNull here leaves the default
			' of 1 in place.
			If dfi.TryGetValue("SCHEDULEFREQUENCYINTERVAL", dffv)
				If Not dffv Is Nothing Then
					val = dffv.Value
		
		            If Not val Is Nothing AndAlso Not val Is DBNull.Value Then
						If TypeOf val Is String Then
							Me.SCHEDULEFREQUENCYINTERVAL = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
							Me.SCHEDULEFREQUENCYINTERVAL = DirectCast(val, System.Nullable(Of Integer))
						End If
					End If		
				End If
			End If 
			
			tempBoolean = False
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYMONDAY", tempBoolean)
      			Me.SCHEDULEWEEKLYMONDAY = tempBoolean
      		End If
			
			tempBoolean = False
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYTUESDAY", tempBoolean)
      			Me.SCHEDULEWEEKLYTUESDAY = tempBoolean
      		End If
			
			tempBoolean = False
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYWEDNESDAY", tempBoolean)
      			Me.SCHEDULEWEEKLYWEDNESDAY = tempBoolean
      		End If
			
			tempBoolean = False
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYTHURSDAY", tempBoolean)
      			Me.SCHEDULEWEEKLYTHURSDAY = tempBoolean
      		End If
			
			tempBoolean = False
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYFRIDAY", tempBoolean)
      			Me.SCHEDULEWEEKLYFRIDAY = tempBoolean
      		End If
			
			tempBoolean = False
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYSATURDAY", tempBoolean)
      			Me.SCHEDULEWEEKLYSATURDAY = tempBoolean
      		End If
			
			tempBoolean = False
      		' When the call returns True, the loaded value replaces the Sunday default even if
      		' that value is False; only an absent key keeps True.
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEWEEKLYSUNDAY", tempBoolean)
      			Me.SCHEDULEWEEKLYSUNDAY = tempBoolean
      		End If
			
			tempBoolean = False
      		' The monthly mode flag is loaded separately from the monthly interval, relative
      		' interval and relative frequency keys below, and nothing here checks that they agree.
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEFREQUENCYMONTHLYISRELATIVE", tempBoolean)
      			Me.SCHEDULEFREQUENCYMONTHLYISRELATIVE = tempBoolean
      		End If
			
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SCHEDULEFREQUENCYMONTHLYINTERVAL", dffv)
				If Not dffv Is Nothing Then
					val = dffv.Value
		
		            If Not val Is Nothing AndAlso Not val Is DBNull.Value Then
						If TypeOf val Is String Then
							Me.SCHEDULEFREQUENCYMONTHLYINTERVAL = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
							Me.SCHEDULEFREQUENCYMONTHLYINTERVAL = DirectCast(val, System.Nullable(Of Integer))
						End If
					End If		
				End If
			End If 
			
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL", dffv)
				If Not dffv Is Nothing Then
					val = dffv.Value
		
		            If Not val Is Nothing AndAlso Not val Is DBNull.Value Then
						If TypeOf val Is String Then
							' String input is turned into an integer and then cast, so "4" gives
							' Third. An integer that names no member, such as 3, is kept as an
							' unnamed value.
							Me.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL = CType(DataListUtility.DataListStringValueToInt(CType(val, String)), SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES)
						Else
							' Non-string values go through CInt, which also accepts other numeric
							' types; for example, a boxed Long 16 gives Last.
							Me.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL = CType(CInt(val), SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES)
						End If
					End If		
				End If
			End If 
			
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY", dffv)
				If Not dffv Is Nothing Then
					val = dffv.Value
		
		            If Not val Is Nothing AndAlso Not val Is DBNull.Value Then
						If TypeOf val Is String Then
							' For example, "9" loads as Weekday and "1" as Sunday.
							Me.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY = CType(DataListUtility.DataListStringValueToInt(CType(val, String)), SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES)
						Else
							Me.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY = CType(CInt(val), SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES)
						End If
					End If		
				End If
			End If 
			
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SCHEDULEFREQUENCYSUBDAYTYPE", dffv)
				If Not dffv Is Nothing Then
					val = dffv.Value
		
		            If Not val Is Nothing AndAlso Not val Is DBNull.Value Then
						If TypeOf val Is String Then
							' A stored 4 loads as Minutes and 8 as Hours. Other numbers, such as
							' 2, pass through as unnamed values.
							Me.SCHEDULEFREQUENCYSUBDAYTYPE = CType(DataListUtility.DataListStringValueToInt(CType(val, String)), SCHEDULEFREQUENCYSUBDAYTYPEVALUES)
						Else
							Me.SCHEDULEFREQUENCYSUBDAYTYPE = CType(CInt(val), SCHEDULEFREQUENCYSUBDAYTYPEVALUES)
						End If
					End If		
				End If
			End If 
			
			tempBoolean = False
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEFREQUENCYSUBDAYISRELATIVE", tempBoolean)
      			Me.SCHEDULEFREQUENCYSUBDAYISRELATIVE = tempBoolean
      		End If
			
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SCHEDULEFREQUENCYSUBDAYINTERVAL", dffv)
				If Not dffv Is Nothing Then
					val = dffv.Value
		
		            If Not val Is Nothing AndAlso Not val Is DBNull.Value Then
						If TypeOf val Is String Then
							' This field has no declared default, so if the key is absent or holds
							' DBNull it stays without a value and is sent back as Nothing on save.
							Me.SCHEDULEFREQUENCYSUBDAYINTERVAL = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
							Me.SCHEDULEFREQUENCYSUBDAYINTERVAL = DirectCast(val, System.Nullable(Of Integer))
						End If
					End If		
				End If
			End If 
			
      		' The active window times and dates follow the same rule of assigning only when found,
      		' and nothing checks that a start comes before its end.
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEACTIVESTARTTIME", tempNullableDateTime)
      			Me.SCHEDULEACTIVESTARTTIME = tempNullableDateTime
      		End If
			
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEACTIVEENDTIME", tempNullableDateTime)
      			Me.SCHEDULEACTIVEENDTIME = tempNullableDateTime
      		End If
			
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEACTIVESTARTDATE", tempNullableDateTime)
      			Me.SCHEDULEACTIVESTARTDATE = tempNullableDateTime
      		End If
			
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULEACTIVEENDDATE", tempNullableDateTime)
      			Me.SCHEDULEACTIVEENDDATE = tempNullableDateTime
      		End If
			
			tempBoolean = False
      		' This is the last key read. A new form field needs a block here and a matching pair
      		' of lines in BuildDataFormItemForSave.
      		If dfi.TryGetValueForPropertyAssignment("SCHEDULENOENDDATE", tempBoolean)
      			Me.SCHEDULENOENDDATE = tempBoolean
      		End If
			
		End Sub	
		
        ''' <summary>
        ''' Writes every field under its key, in the same order SetValues reads them. Each value is
        ''' boxed into val first: an unset Nullable boxes to Nothing, while an enum field always
        ''' boxes to a number. Enum fields are therefore always passed as values, including 0 when
        ''' they were never loaded.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
      		Dim dfi As DataFormItem = New DataFormItem()
			
			Dim val As Object = nothing
      			' The enum is passed as its boxed enum type, not as Integer, and SetValues reads
      			' it back with CInt.
      			val = SCHEDULEFREQUENCYTYPE
	            dfi.SetValueIfNotNull("SCHEDULEFREQUENCYTYPE", val)
			
      			' A Nullable(Of Boolean) holding True boxes to a Boolean, while one set to no
      			' value boxes to Nothing.
      			val = ENABLESCHEDULE
	            dfi.SetValueIfNotNull("ENABLESCHEDULE", val)
			
      			val = SCHEDULEONCEDATE
	            dfi.SetValueIfNotNull("SCHEDULEONCEDATE", val)
			
      			val = SCHEDULEONCETIME
	            dfi.SetValueIfNotNull("SCHEDULEONCETIME", val)
			
      			val = SCHEDULEFREQUENCYEVERY
	            dfi.SetValueIfNotNull("SCHEDULEFREQUENCYEVERY", val)
			
      			val = SCHEDULEFREQUENCYINTERVAL
	            dfi.SetValueIfNotNull("SCHEDULEFREQUENCYINTERVAL", val)
			
      			val = SCHEDULEWEEKLYMONDAY
	            dfi.SetValueIfNotNull("SCHEDULEWEEKLYMONDAY", val)
			
      			val = SCHEDULEWEEKLYTUESDAY
	            dfi.SetValueIfNotNull("SCHEDULEWEEKLYTUESDAY", val)
			
      			val = SCHEDULEWEEKLYWEDNESDAY
	            dfi.SetValueIfNotNull("SCHEDULEWEEKLYWEDNESDAY", val)
			
      			val = SCHEDULEWEEKLYTHURSDAY
	            dfi.SetValueIfNotNull("SCHEDULEWEEKLYTHURSDAY", val)
			
      			val = SCHEDULEWEEKLYFRIDAY
	            dfi.SetValueIfNotNull("SCHEDULEWEEKLYFRIDAY", val)
			
      			val = SCHEDULEWEEKLYSATURDAY
	            dfi.SetValueIfNotNull("SCHEDULEWEEKLYSATURDAY", val)
			
      			val = SCHEDULEWEEKLYSUNDAY
	            dfi.SetValueIfNotNull("SCHEDULEWEEKLYSUNDAY", val)
			
      			val = SCHEDULEFREQUENCYMONTHLYISRELATIVE
	            dfi.SetValueIfNotNull("SCHEDULEFREQUENCYMONTHLYISRELATIVE", val)
			
      			val = SCHEDULEFREQUENCYMONTHLYINTERVAL
	            dfi.SetValueIfNotNull("SCHEDULEFREQUENCYMONTHLYINTERVAL", val)
			
      			' The raw flag value is written, such as 16 for Last, not the member name.
      			val = SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL
	            dfi.SetValueIfNotNull("SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL", val)
			
      			val = SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY
	            dfi.SetValueIfNotNull("SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY", val)
			
      			val = SCHEDULEFREQUENCYSUBDAYTYPE
	            dfi.SetValueIfNotNull("SCHEDULEFREQUENCYSUBDAYTYPE", val)
			
      			val = SCHEDULEFREQUENCYSUBDAYISRELATIVE
	            dfi.SetValueIfNotNull("SCHEDULEFREQUENCYSUBDAYISRELATIVE", val)
			
      			val = SCHEDULEFREQUENCYSUBDAYINTERVAL
	            dfi.SetValueIfNotNull("SCHEDULEFREQUENCYSUBDAYINTERVAL", val)
			
      			val = SCHEDULEACTIVESTARTTIME
	            dfi.SetValueIfNotNull("SCHEDULEACTIVESTARTTIME", val)
			
      			val = SCHEDULEACTIVEENDTIME
	            dfi.SetValueIfNotNull("SCHEDULEACTIVEENDTIME", val)
			
      			val = SCHEDULEACTIVESTARTDATE
	            dfi.SetValueIfNotNull("SCHEDULEACTIVESTARTDATE", val)
			
      			val = SCHEDULEACTIVEENDDATE
	            dfi.SetValueIfNotNull("SCHEDULEACTIVEENDDATE", val)
			
      			val = SCHEDULENOENDDATE
	            dfi.SetValueIfNotNull("SCHEDULENOENDDATE", val)
			
	        ' The caller owns the returned item; this instance keeps no reference to it.
	        Return dfi
		End Function
		
        ''' <summary>
        ''' Hands the item to SetValues with no Nothing check, unlike the constructors, which guard
        ''' before calling it.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
	
	End Class
	
End Namespace
