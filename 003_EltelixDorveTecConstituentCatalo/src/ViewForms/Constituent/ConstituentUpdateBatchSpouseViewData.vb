' Holds one spouse record for a batch constituent update view form and fills it from a loaded data
' form item. Both value-taking constructors end in SetValues, which reads each field by name and
' assigns it only when the item yields a value, so fields the item lacks keep their current state.
' Code-table references are nullable GUIDs, gender maps onto an enum, and birth date is a
' FuzzyDate. DataFormInstanceID links the data to ConstituentUpdateBatchSpouseView's SpecId.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System

Namespace ViewForms.Constituent
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentUpdateBatchSpouseViewData
		Inherits ViewFormData
		
		''' <summary>
		''' Leaves every property at its default: strings and nullable GUIDs are Nothing and
		''' GENDERCODE is Unknown (0).
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Numeric codes carried by the gender field. SetValues casts the incoming integer straight
		''' to this enum, so 2 becomes Female; a VB enum cast does not reject integers outside 0 to
		''' 2.
		''' </summary>
		Public Enum GENDERCODEVALUES
			
			Unknown = 0
			
			Male = 1
			
			Female = 2
		End Enum 
		
		''' <summary>
		''' Nullable, so a field the item never supplies stays Nothing and can be told apart from a
		''' supplied GUID.
		''' </summary>
		Private _SPOUSE_ID As System.Nullable(Of System.Guid) 
		
		Public Property SPOUSE_ID() As System.Nullable(Of System.Guid)
			Get
				Return _SPOUSE_ID
			End Get
			Set
				_SPOUSE_ID = value
			End Set
		End Property
		
		Private _TITLECODEID As System.Nullable(Of System.Guid) 
		
		Public Property TITLECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _TITLECODEID
			End Get
			Set
				_TITLECODEID = value
			End Set
		End Property
		
		Private _FIRSTNAME As String 
		
		Public Property FIRSTNAME() As String
			Get
				Return _FIRSTNAME
			End Get
			Set
				_FIRSTNAME = value
			End Set
		End Property
		
		Private _NICKNAME As String 
		
		Public Property NICKNAME() As String
			Get
				Return _NICKNAME
			End Get
			Set
				_NICKNAME = value
			End Set
		End Property
		
		Private _MIDDLENAME As String 
		
		Public Property MIDDLENAME() As String
			Get
				Return _MIDDLENAME
			End Get
			Set
				_MIDDLENAME = value
			End Set
		End Property
		
		Private _MAIDENNAME As String 
		
		Public Property MAIDENNAME() As String
			Get
				Return _MAIDENNAME
			End Get
			Set
				_MAIDENNAME = value
			End Set
		End Property
		
		Private _KEYNAME As String 
		
		Public Property KEYNAME() As String
			Get
				Return _KEYNAME
			End Get
			Set
				_KEYNAME = value
			End Set
		End Property
		
		Private _NAME As String 
		
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set
				_NAME = value
			End Set
		End Property
		
		Private _SUFFIXCODEID As System.Nullable(Of System.Guid) 
		
		Public Property SUFFIXCODEID() As System.Nullable(Of System.Guid)
			Get
				Return _SUFFIXCODEID
			End Get
			Set
				_SUFFIXCODEID = value
			End Set
		End Property
		
		Private _GENDERCODE As GENDERCODEVALUES 
		
		Public Property GENDERCODE() As GENDERCODEVALUES
			Get
				Return _GENDERCODE
			End Get
			Set
				_GENDERCODE = value
			End Set
		End Property
		
		Private _BIRTHDATE As FuzzyDate 
		
		Public Property BIRTHDATE() As FuzzyDate
			Get
				Return _BIRTHDATE
			End Get
			Set
				_BIRTHDATE = value
			End Set
		End Property
		
		Private _LOOKUP_ID As String 
		
		Public Property LOOKUP_ID() As String
			Get
				Return _LOOKUP_ID
			End Get
			Set
				_LOOKUP_ID = value
			End Set
		End Property
		
		Private _RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid) 
		
		Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _RELATIONSHIPTYPECODEID
			End Get
			Set
				_RELATIONSHIPTYPECODEID = value
			End Set
		End Property
		
		Private _RECIPROCALTYPECODEID As System.Nullable(Of System.Guid) 
		
		Public Property RECIPROCALTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _RECIPROCALTYPECODEID
			End Get
			Set
				_RECIPROCALTYPECODEID = value
			End Set
		End Property
		
		''' <summary>
		''' Loads from a service reply. If the reply or its DataFormItem is Nothing, nothing is read
		''' and the defaults remain, with no error.
		''' </summary>
		Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
			MyBase.New
			If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' Builds the object from data form item XML text through SetValuesFromDataFormItem rather
		''' than calling SetValues directly.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		''' <summary>
		''' Returns the owning view form's SpecId, which ties this data class to the form that loads
		''' it.
		''' </summary>
		Overrides Public ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ConstituentUpdateBatchSpouseView.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Copies fields from the item in a fixed order. Each property is written only when its
		''' lookup succeeds, so on an existing instance a missing field keeps its old value instead
		''' of being cleared. It is Friend, so outside callers go through the constructors or
		''' SetValuesFromDataFormItem.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim lastApiValue As Object = Nothing
			Dim dataFormFieldValue As DataFormFieldValue = Nothing
			Dim availableFieldvalue As String = Nothing
			lastApiValue = Nothing
			dataFormFieldValue = Nothing
			availableFieldvalue = Nothing
			' The GUID buffer is reset before every lookup so one field's value never carries into
			' the next. A successful read widens into the Nullable property and sets HasValue.
			Dim availableGuidValue As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_ID", availableGuidValue) Then
				Me.SPOUSE_ID = availableGuidValue
			End If
			availableGuidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("TITLECODEID", availableGuidValue) Then
				Me.TITLECODEID = availableGuidValue
			End If
			' String fields follow the same pattern: reset the buffer, look up the field, and
			' assign only on success.
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", availableFieldvalue) Then
				Me.FIRSTNAME = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NICKNAME", availableFieldvalue) Then
				Me.NICKNAME = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", availableFieldvalue) Then
				Me.MIDDLENAME = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", availableFieldvalue) Then
				Me.MAIDENNAME = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("KEYNAME", availableFieldvalue) Then
				Me.KEYNAME = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", availableFieldvalue) Then
				Me.NAME = availableFieldvalue
			End If
			availableGuidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", availableGuidValue) Then
				Me.SUFFIXCODEID = availableGuidValue
			End If
			' Gender and birth date skip TryGetValueForPropertyAssignment and inspect the raw
			' DataFormFieldValue, because the value may arrive either as text or as an already
			' typed object.
			lastApiValue = Nothing
			dataFormFieldValue = Nothing
			If dfi.TryGetValue("GENDERCODE", dataFormFieldValue) Then
				If (Not (dataFormFieldValue) Is Nothing) Then
					lastApiValue = dataFormFieldValue.Value
					' Nothing and DBNull both count as no value, which leaves GENDERCODE unchanged
					' (Unknown on a fresh instance).
					If ((Not (lastApiValue) Is Nothing) _
								AndAlso (Not (lastApiValue) Is System.DBNull.Value)) Then
						' Text goes through DataListStringValueToInt before the enum cast. Any
						' other object is cast to Integer, so a boxed 1 yields Male.
						If (TypeOf (lastApiValue) Is String) Then
							Me.GENDERCODE = CType(Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(lastApiValue,String)),GENDERCODEVALUES)
						Else
							Me.GENDERCODE = CType(CType(lastApiValue,Integer),GENDERCODEVALUES)
						End If
					End If
				End If
			End If
			lastApiValue = Nothing
			dataFormFieldValue = Nothing
			If dfi.TryGetValue("BIRTHDATE", dataFormFieldValue) Then
				If (Not (dataFormFieldValue) Is Nothing) Then
					lastApiValue = dataFormFieldValue.Value
					If ((Not (lastApiValue) Is Nothing) _
								AndAlso (Not (lastApiValue) Is System.DBNull.Value)) Then
						' Text is parsed by DataListStringValueToFuzzyDate. Any other non-null
						' value is cast directly to FuzzyDate.
						If (TypeOf (lastApiValue) Is String) Then
							Me.BIRTHDATE = Eltelix.DorveTec.DataListUtility.DataListStringValueToFuzzyDate(CType(lastApiValue,String))
						Else
							Me.BIRTHDATE = CType(lastApiValue, FuzzyDate)
						End If
					End If
				End If
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOOKUP_ID", availableFieldvalue) Then
				Me.LOOKUP_ID = availableFieldvalue
			End If
			availableGuidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", availableGuidValue) Then
				Me.RELATIONSHIPTYPECODEID = availableGuidValue
			End If
			availableGuidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", availableGuidValue) Then
				Me.RECIPROCALTYPECODEID = availableGuidValue
			End If
		End Sub
		
		''' <summary>
		''' Base-class hook that routes to SetValues, so every loading path shares one field
		''' mapping.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
	End Class 
	
End Namespace
