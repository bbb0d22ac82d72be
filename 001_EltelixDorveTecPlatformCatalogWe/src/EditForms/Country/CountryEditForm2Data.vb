' Holds the editable fields of a country record and converts them to and from a DataFormItem of
' named field values. A loaded item goes through SetValues into the properties, and ToDataFormItem
' builds a new item from the properties for saving. Both use the same six field names, so a field
' renamed in one must be renamed in the other. CountryEditForm2.SpecId identifies the form this
' data belongs to.
Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Country
	
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class CountryEditForm2Data
		Inherits EditFormData
		
		''' <summary>
		''' request is read before reply is checked, so request must not be Nothing; a missing reply
		''' or DataFormItem leaves every property at its default.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If ((reply Is Nothing) _
					= False) Then
				If ((reply.DataFormItem Is Nothing) _
						= False) Then
					SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		
		Public Sub New()
			MyBase.New(Nothing)
		End Sub
		
		Public Sub New(ByVal dfi As DataFormItem)
			If ((dfi Is Nothing) _
					= False) Then
				SetValues(dfi)
			End If
		End Sub
		
		''' <summary>
		''' The XML text goes to the inherited string overload of SetValuesFromDataFormItem, not to
		''' the DataFormItem override below.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property DESCRIPTION() As String
		
		Public Property ABBREVIATION() As String
		
		Public Property COUNTRYADDRESSFORMATID() As Nullable(Of System.Guid)
		
		Public Property INACTIVE() As Nullable(Of Boolean)
		
		Public Property ALLOWVALIDATION() As Nullable(Of Boolean)
		
		''' <summary>
		''' Not nullable, so until it is loaded it reads 0, a value that no member of the enum
		''' names.
		''' </summary>
		Public Property VALIDATIONCOUNTRYCODE() As VALIDATIONCOUNTRYCODEVALUES
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return CountryEditForm2.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		
		''' <summary>
		''' A field that dfi lacks, or that TryGetValueForPropertyAssignment rejects, leaves the
		''' matching property's current value unchanged rather than clearing it.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim vBool As Boolean
			Dim vByte As Byte
			Dim fieldValue As DataFormFieldValue
			Dim vGuid As System.Guid
			Dim vStr As String
			Dim lookupValue As Object = Nothing
			fieldValue = Nothing
			'Set to new baseline value
			vStr = Nothing
			'Set to new baseline value
			vStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", vStr) Then
				DESCRIPTION = vStr
			End If
			'Set to new baseline value
			vStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ABBREVIATION", vStr) Then
				ABBREVIATION = vStr
			End If
			'Set to new baseline value
			vGuid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTRYADDRESSFORMATID", vGuid) Then
				COUNTRYADDRESSFORMATID = vGuid
			End If
			'Set to new baseline value
			vBool = False
			If dfi.TryGetValueForPropertyAssignment("INACTIVE", vBool) Then
				INACTIVE = vBool
			End If
			'Set to new baseline value
			vBool = False
			If dfi.TryGetValueForPropertyAssignment("ALLOWVALIDATION", vBool) Then
				ALLOWVALIDATION = vBool
			End If
			'Set to new baseline value
			vByte = 0
			' CType does not range-check the Byte, so 3 becomes United_Kingdom and an unlisted 9
			' is kept as an unnamed enum value.
			If dfi.TryGetValueForPropertyAssignment("VALIDATIONCOUNTRYCODE", vByte) Then
				VALIDATIONCOUNTRYCODE = CType(vByte, VALIDATIONCOUNTRYCODEVALUES)
			End If
		End Sub
		
		''' <summary>
		''' Each property is boxed into lookupValue, and an empty Nullable boxes to Nothing. The
		''' enum always boxes to a value, so VALIDATIONCOUNTRYCODE is passed on even when it is 0.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As DataFormItem = New DataFormItem()
			Dim lookupValue As Object = Nothing
			lookupValue = DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", lookupValue)
			lookupValue = ABBREVIATION
			dfi.SetValueIfNotNull("ABBREVIATION", lookupValue)
			lookupValue = COUNTRYADDRESSFORMATID
			dfi.SetValueIfNotNull("COUNTRYADDRESSFORMATID", lookupValue)
			lookupValue = INACTIVE
			dfi.SetValueIfNotNull("INACTIVE", lookupValue)
			lookupValue = ALLOWVALIDATION
			dfi.SetValueIfNotNull("ALLOWVALIDATION", lookupValue)
			lookupValue = VALIDATIONCOUNTRYCODE
			dfi.SetValueIfNotNull("VALIDATIONCOUNTRYCODE", lookupValue)
			Return dfi
		End Function
        
        Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
        
        ''' <summary>
        ''' Numbering starts at 1, and each member matches the Byte stored in the field.
        ''' </summary>
        Public Enum VALIDATIONCOUNTRYCODEVALUES
            
            Australia = 1
            
            Canada = 2
            
            United_Kingdom = 3
            
            United_States = 4
        End Enum
	End Class
End Namespace
