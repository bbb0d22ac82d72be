' Holds the values of an edit form for an educational history attribute and converts them between
' the web API's DataFormItem and typed properties. Values come in through the constructors or
' SetValuesFromDataFormItem, which call SetValues to read each named field and convert
' string-encoded ones. Values go out through ToDataFormItem, which builds a new item from the
' value fields and the comment only. One shared helper class maps the yes/no choice to and from
' its display text. Another shared class holds a fixed spec ID and sends load requests for it to
' the service through DataFormServices.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.EducationalHistoryAttribute

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class EducationalHistoryAttributeEditFormData
		Inherits EditFormData

#Region "Class Members"

		Private _HEADERCAPTION As String

		Private _ATTRIBUTECATEGORYDESCRIPTION As String

		Private _ATTRIBUTECATEGORYID As System.Nullable(Of System.Guid)

		Private _DATATYPECODE As System.Nullable(Of Int32)

		Private _STRINGVALUE As String

		Private _NUMBERVALUE As System.Nullable(Of Int32)

		Private _MONEYVALUE As System.Nullable(Of Decimal)

		Private _DATEVALUE As System.Nullable(Of DateTime)

		''' <summary>
		''' A plain enum, not a nullable one, so it always has a value: an instance that was never
		''' loaded holds No, the enum's zero value.
		''' </summary>
		Private _BOOLEANVALUE As EducationalHistoryAttributeEditFormData.BOOLEANVALUEVALUES

		Private _CODETABLEVALUE As System.Nullable(Of System.Guid)

		''' <summary>
		''' FuzzyDate and HourMinute are written back through ToStorageString when saving, not
		''' stored directly like the other values.
		''' </summary>
		Private _FUZZYDATEVALUE As FuzzyDate

		Private _CONSTITUENTIDVALUE As System.Nullable(Of System.Guid)

		Private _HOURMINUTEVALUE As HourMinute

		Private _MEMOVALUE As String

		Private _COMMENT As String

		Private _CONSTITUENTSEARCHLISTCATALOGID As System.Nullable(Of System.Guid)

		Private _CODETABLENAME As String

#End Region

#Region "Constructors"

		''' <summary>
		''' Creates an empty instance with no record ID; every property keeps its default until it
		''' is assigned or loaded.
		''' </summary>
		Public Sub New()
			MyBase.New(CType(Nothing, String))
		End Sub

		''' <summary>
		''' The record ID always comes from the request, even when the reply or its DataFormItem is
		''' missing; in that case the instance keeps all its default values.
		''' </summary>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(ByVal dfi As DataFormItem)
			If Not dfi Is Nothing Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Passes the raw XML to the base class's string overload instead of parsing it here.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

#End Region

#Region "Public Properties"

		' Gets or sets the HEADERCAPTION property.
		Public Property HEADERCAPTION As String
			Get
				Return Me._HEADERCAPTION
			End Get
			Set(ByVal value As String)
				Me._HEADERCAPTION = value
			End Set
		End Property

		' Gets or sets the ATTRIBUTECATEGORYDESCRIPTION property.
		Public Property ATTRIBUTECATEGORYDESCRIPTION As String
			Get
				Return Me._ATTRIBUTECATEGORYDESCRIPTION
			End Get
			Set(ByVal value As String)
				Me._ATTRIBUTECATEGORYDESCRIPTION = value
			End Set
		End Property

		' Gets or sets the ATTRIBUTECATEGORYID property.
		Public Property ATTRIBUTECATEGORYID As System.Nullable(Of System.Guid)
			Get
				Return Me._ATTRIBUTECATEGORYID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._ATTRIBUTECATEGORYID = value
			End Set
		End Property

		' Gets or sets the DATATYPECODE property.
		Public Property DATATYPECODE As System.Nullable(Of Int32)
			Get
				Return Me._DATATYPECODE
			End Get
			Set(ByVal value As System.Nullable(Of Int32))
				Me._DATATYPECODE = value
			End Set
		End Property

		' Gets or sets the STRINGVALUE property.
		Public Property STRINGVALUE As String
			Get
				Return Me._STRINGVALUE
			End Get
			Set(ByVal value As String)
				Me._STRINGVALUE = value
			End Set
		End Property

		' Gets or sets the NUMBERVALUE property.
		Public Property NUMBERVALUE As System.Nullable(Of Int32)
			Get
				Return Me._NUMBERVALUE
			End Get
			Set(ByVal value As System.Nullable(Of Int32))
				Me._NUMBERVALUE = value
			End Set
		End Property

		' Gets or sets the MONEYVALUE property.
		Public Property MONEYVALUE As System.Nullable(Of Decimal)
			Get
				Return Me._MONEYVALUE
			End Get
			Set(ByVal value As System.Nullable(Of Decimal))
				Me._MONEYVALUE = value
			End Set
		End Property

		' Gets or sets the DATEVALUE property.
		Public Property DATEVALUE As System.Nullable(Of DateTime)
			Get
				Return Me._DATEVALUE
			End Get
			Set(ByVal value As System.Nullable(Of DateTime))
				Me._DATEVALUE = value
			End Set
		End Property

		' Gets or sets the BOOLEANVALUE property.
		Public Property BOOLEANVALUE As EducationalHistoryAttributeEditFormData.BOOLEANVALUEVALUES
			Get
				Return Me._BOOLEANVALUE
			End Get
			Set(ByVal value As EducationalHistoryAttributeEditFormData.BOOLEANVALUEVALUES)
				Me._BOOLEANVALUE = value
			End Set
		End Property

		' Gets or sets the CODETABLEVALUE property.
		Public Property CODETABLEVALUE As System.Nullable(Of System.Guid)
			Get
				Return Me._CODETABLEVALUE
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._CODETABLEVALUE = value
			End Set
		End Property

		' Gets or sets the FUZZYDATEVALUE property.
		Public Property FUZZYDATEVALUE As FuzzyDate
			Get
				Return Me._FUZZYDATEVALUE
			End Get
			Set(ByVal value As FuzzyDate)
				Me._FUZZYDATEVALUE = value
			End Set
		End Property

		' Gets or sets the CONSTITUENTIDVALUE property.
		Public Property CONSTITUENTIDVALUE As System.Nullable(Of System.Guid)
			Get
				Return Me._CONSTITUENTIDVALUE
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._CONSTITUENTIDVALUE = value
			End Set
		End Property

		' Gets or sets the HOURMINUTEVALUE property.
		Public Property HOURMINUTEVALUE As HourMinute
			Get
				Return Me._HOURMINUTEVALUE
			End Get
			Set(ByVal value As HourMinute)
				Me._HOURMINUTEVALUE = value
			End Set
		End Property

		' Gets or sets the MEMOVALUE property.
		Public Property MEMOVALUE As String
			Get
				Return Me._MEMOVALUE
			End Get
			Set(ByVal value As String)
				Me._MEMOVALUE = value
			End Set
		End Property

		' Gets or sets the COMMENT property.
		Public Property COMMENT As String
			Get
				Return Me._COMMENT
			End Get
			Set(ByVal value As String)
				Me._COMMENT = value
			End Set
		End Property

		' Gets or sets the CONSTITUENTSEARCHLISTCATALOGID property.
		Public Property CONSTITUENTSEARCHLISTCATALOGID As System.Nullable(Of System.Guid)
			Get
				Return Me._CONSTITUENTSEARCHLISTCATALOGID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._CONSTITUENTSEARCHLISTCATALOGID = value
			End Set
		End Property

		' Gets or sets the CODETABLENAME property.
		Public Property CODETABLENAME As String
			Get
				Return Me._CODETABLENAME
			End Get
			Set(ByVal value As String)
				Me._CODETABLENAME = value
			End Set
		End Property

#End Region

		''' <summary>
		''' Specifies the guid of the data form instance ID.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				' Reads the SpecId of EducationalHistoryAttributeEditForm, a class not defined in
				' this file, rather than a field of this instance.
				Return EducationalHistoryAttributeEditForm.SpecId
			End Get
		End Property

#Region "Methods"

		' Gets Data Form item for save.
		Public Overrides Function ToDataFormItem() As DataFormItem
			' Returns a new item on each call; changing it later does not change this instance.
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Assigns only the keys present in dfi, so fields missing from the item keep their current
		''' values. Calling this on an instance that is already filled therefore merges the new
		''' values rather than replacing them all. String, Guid, date, boolean and constituent
		''' fields use TryGetValueForPropertyAssignment. Integer, money, fuzzy-date and hour-minute
		''' fields are unwrapped from DataFormFieldValue, because their value may arrive either
		''' typed or as a data-list string.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)

			' Starts at 0 so that, if the BOOLEANVALUE key is found, the byte is cast straight to
			' the enum. For example, 1 becomes Yes. A byte other than 0 or 1 becomes an enum value
			' with no name, because CType does not check enum ranges.
			Dim tmpBOOLEANVALUE As System.Byte = CType(0, Byte)
			Dim tmpDATEVALUE As DateTime?
			Dim tmpValue As DataFormFieldValue = Nothing
			Dim tmpObject As Object = Nothing

			Dim tmpCONSTITUENTIDVALUE As Guid
			Dim tmpHEADERCAPTION As String = Nothing
			tmpHEADERCAPTION = Nothing
			If dfi.TryGetValueForPropertyAssignment("HEADERCAPTION", tmpHEADERCAPTION) Then
				Me.HEADERCAPTION = CType(tmpHEADERCAPTION, String)
			End If
			Dim tmpATTRIBUTECATEGORYDESCRIPTION As String = Nothing
			tmpATTRIBUTECATEGORYDESCRIPTION = Nothing
			If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYDESCRIPTION", tmpATTRIBUTECATEGORYDESCRIPTION) Then
				Me.ATTRIBUTECATEGORYDESCRIPTION = CType(tmpATTRIBUTECATEGORYDESCRIPTION, String)
			End If
			' The Guid.Empty start value is only used when the key is found; when it is missing,
			' ATTRIBUTECATEGORYID keeps its current value and is not set to an empty Guid.
			Dim tmpATTRIBUTECATEGORYID As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYID", tmpATTRIBUTECATEGORYID) Then
				Me.ATTRIBUTECATEGORYID = CType(tmpATTRIBUTECATEGORYID, Guid?)
			End If
			tmpObject = Nothing
			tmpValue = Nothing
			' A null field value or DBNull is skipped and the property is left as it was, so a
			' null from the service does not clear a value that is already set.
			If dfi.TryGetValue("DATATYPECODE", tmpValue) Then
				If tmpValue IsNot Nothing Then
					tmpObject = tmpValue.Value
					If tmpObject IsNot Nothing AndAlso tmpObject IsNot System.DBNull.Value Then
						' String payloads go through DataListUtility to get an Integer; any other
						' object is cast directly, so it must already be an Int32 or a cast
						' exception is thrown.
						If TypeOf tmpObject Is String Then
							Me.DATATYPECODE = CType(DataListUtility.DataListStringValueToInt(CType(tmpObject, String)), Integer?)
						Else
							Me.DATATYPECODE = CType(tmpObject, Int32?)
						End If
					End If
				End If
			End If
			Dim tmpSTRINGVALUE As String = Nothing
			tmpSTRINGVALUE = Nothing
			If dfi.TryGetValueForPropertyAssignment("STRINGVALUE", tmpSTRINGVALUE) Then
				Me.STRINGVALUE = CType(tmpSTRINGVALUE, String)
			End If
			tmpObject = Nothing
			tmpValue = Nothing
			If dfi.TryGetValue("NUMBERVALUE", tmpValue) Then
				If tmpValue IsNot Nothing Then
					tmpObject = tmpValue.Value
					If tmpObject IsNot Nothing AndAlso tmpObject IsNot System.DBNull.Value Then
						If TypeOf tmpObject Is String Then
							Me.NUMBERVALUE = CType(DataListUtility.DataListStringValueToInt(CType(tmpObject, String)), Integer?)
						Else
							Me.NUMBERVALUE = CType(tmpObject, Int32?)
						End If
					End If
				End If
			End If
			tmpObject = Nothing
			tmpValue = Nothing
			If dfi.TryGetValue("MONEYVALUE", tmpValue) Then
				If tmpValue IsNot Nothing Then
					tmpObject = tmpValue.Value
					If tmpObject IsNot Nothing AndAlso tmpObject IsNot System.DBNull.Value Then
						If TypeOf tmpObject Is String Then
							' Same unwrapping as for DATATYPECODE, with the decimal converter for
							' strings and a direct Decimal cast otherwise.
							Me.MONEYVALUE = CType(DataListUtility.DataListStringValueToDec(CType(tmpObject, String)), System.Nullable(Of Decimal))
						Else
							Me.MONEYVALUE = CType(tmpObject, Decimal?)
						End If
					End If
				End If
			End If
			If dfi.TryGetValueForPropertyAssignment("DATEVALUE", tmpDATEVALUE) Then
				Me.DATEVALUE = CType(tmpDATEVALUE, System.Nullable(Of DateTime))
			End If
			If dfi.TryGetValueForPropertyAssignment("BOOLEANVALUE", tmpBOOLEANVALUE) Then
				Me.BOOLEANVALUE = CType(tmpBOOLEANVALUE, EducationalHistoryAttributeEditFormData.BOOLEANVALUEVALUES)
			End If
			Dim tmpCODETABLEVALUE As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CODETABLEVALUE", tmpCODETABLEVALUE) Then
				Me.CODETABLEVALUE = CType(tmpCODETABLEVALUE, Guid?)
			End If
			tmpObject = Nothing
			tmpValue = Nothing
			If dfi.TryGetValue("FUZZYDATEVALUE", tmpValue) Then
				If tmpValue IsNot Nothing Then
					tmpObject = tmpValue.Value
					If tmpObject IsNot Nothing AndAlso tmpObject IsNot System.DBNull.Value Then
						If TypeOf tmpObject Is String Then
							' String payloads are parsed with the fuzzy-date converter; any other
							' object must already be a FuzzyDate for the cast to succeed.
							Me.FUZZYDATEVALUE = CType(DataListUtility.DataListStringValueToFuzzyDate(CType(tmpObject, String)), FuzzyDate)
						Else
							Me.FUZZYDATEVALUE = CType(tmpObject, FuzzyDate)
						End If
					End If
				End If
			End If
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTIDVALUE", tmpCONSTITUENTIDVALUE) Then
				Me.CONSTITUENTIDVALUE = CType(tmpCONSTITUENTIDVALUE, Guid?)
			End If
			tmpObject = Nothing
			tmpValue = Nothing
			If dfi.TryGetValue("HOURMINUTEVALUE", tmpValue) Then
				If tmpValue IsNot Nothing Then
					tmpObject = tmpValue.Value
					If tmpObject IsNot Nothing AndAlso tmpObject IsNot System.DBNull.Value Then
						If TypeOf tmpObject Is String Then
							' String payloads are parsed with the hour-minute converter; any other
							' object must already be an HourMinute for the cast to succeed.
							Me.HOURMINUTEVALUE = CType(DataListUtility.DataListStringValueToHourMinute(CType(tmpObject, String)), HourMinute)
						Else
							Me.HOURMINUTEVALUE = CType(tmpObject, HourMinute)
						End If
					End If
				End If
			End If
			Dim tmpMEMOVALUE As String = Nothing
			tmpMEMOVALUE = Nothing
			If dfi.TryGetValueForPropertyAssignment("MEMOVALUE", tmpMEMOVALUE) Then
				Me.MEMOVALUE = CType(tmpMEMOVALUE, String)
			End If
			Dim tmpCOMMENT As String = Nothing
			tmpCOMMENT = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENT", tmpCOMMENT) Then
				Me.COMMENT = CType(tmpCOMMENT, String)
			End If
			Dim tmpCONSTITUENTSEARCHLISTCATALOGID As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTSEARCHLISTCATALOGID", tmpCONSTITUENTSEARCHLISTCATALOGID) Then
				Me.CONSTITUENTSEARCHLISTCATALOGID = CType(tmpCONSTITUENTSEARCHLISTCATALOGID, Guid?)
			End If
			Dim tmpCODETABLENAME As String = Nothing
			tmpCODETABLENAME = Nothing
			If dfi.TryGetValueForPropertyAssignment("CODETABLENAME", tmpCODETABLENAME) Then
				Me.CODETABLENAME = CType(tmpCODETABLENAME, String)
			End If
		End Sub

		''' <summary>
		''' Writes exactly eleven keys: the ten typed value fields and COMMENT. HEADERCAPTION, the
		''' attribute category fields, DATATYPECODE, CONSTITUENTSEARCHLISTCATALOGID and
		''' CODETABLENAME are read in SetValues but are not written here. One object variable is
		''' reused for every key, so each assignment must come right before its SetValueIfNotNull
		''' call.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dataFormKey As New DataFormItem()
			Dim tmpObjectValue As Object = Nothing
			tmpObjectValue = Me.STRINGVALUE
			dataFormKey.SetValueIfNotNull("STRINGVALUE", tmpObjectValue)
			' A Nullable without a value boxes to Nothing, so an unset NUMBERVALUE is passed as
			' Nothing rather than as 0. The same holds for MONEYVALUE, DATEVALUE, CODETABLEVALUE
			' and CONSTITUENTIDVALUE.
			tmpObjectValue = Me.NUMBERVALUE
			dataFormKey.SetValueIfNotNull("NUMBERVALUE", tmpObjectValue)
			tmpObjectValue = Me.MONEYVALUE
			dataFormKey.SetValueIfNotNull("MONEYVALUE", tmpObjectValue)
			tmpObjectValue = Me.DATEVALUE
			dataFormKey.SetValueIfNotNull("DATEVALUE", tmpObjectValue)
			' The enum is never Nothing, so BOOLEANVALUE is always passed with a value, No when it
			' was never set.
			tmpObjectValue = Me.BOOLEANVALUE
			dataFormKey.SetValueIfNotNull("BOOLEANVALUE", tmpObjectValue)
			tmpObjectValue = Me.CODETABLEVALUE
			dataFormKey.SetValueIfNotNull("CODETABLEVALUE", tmpObjectValue)
			' Converted to its storage string before saving, which mirrors SetValues accepting
			' this field as a string when loading.
			tmpObjectValue = Me.FUZZYDATEVALUE.ToStorageString()
			dataFormKey.SetValueIfNotNull("FUZZYDATEVALUE", tmpObjectValue)
			tmpObjectValue = Me.CONSTITUENTIDVALUE
			dataFormKey.SetValueIfNotNull("CONSTITUENTIDVALUE", tmpObjectValue)
			tmpObjectValue = Me.HOURMINUTEVALUE.ToStorageString()
			dataFormKey.SetValueIfNotNull("HOURMINUTEVALUE", tmpObjectValue)
			tmpObjectValue = Me.MEMOVALUE
			dataFormKey.SetValueIfNotNull("MEMOVALUE", tmpObjectValue)
			tmpObjectValue = Me.COMMENT
			dataFormKey.SetValueIfNotNull("COMMENT", tmpObjectValue)
			Return dataFormKey
		End Function

#End Region

#Region "Overrides"

		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			' Sends base-class loads through the same field-by-field reader, so they follow the
			' same merge rules as the constructors.
			SetValues(dataFormItem)
		End Sub

#End Region

#Region "Nested Types"

		''' <summary>
		''' The numbers match the byte read in SetValues: 0 is No and 1 is Yes.
		''' </summary>
		Public Enum BOOLEANVALUEVALUES

			No = 0

			Yes = 1

		End Enum

#End Region

	End Class

	''' <summary>
	''' Shared-only helper; the private constructor prevents instances from being created.
	''' </summary>
	Public NotInheritable Class EducationalHistoryAttributeEditForm2Codes

		Private Sub New()
			MyBase.New()
		End Sub


		''' <summary>
		''' Returns a new two-element array on each call, with arr(1) giving an upper bound of 1.
		''' Each item's position equals its enum value, so index 0 is No and index 1 is Yes.
		''' </summary>
		Public Shared Function BOOLEANVALUEVALUES_GetList() As String()
			Dim arr(1) As String
			arr(0) = "No"
			arr(1) = "Yes"
			Return arr
		End Function

		Public Shared Function BOOLEANVALUEVALUES_GetId(ByVal description As String) As EducationalHistoryAttributeEditForm2Data.BOOLEANVALUEVALUES

			' Matches the whole description text to one of the two names. Any other text,
			' including Nothing or an empty string, falls through to the exception.
			Select Case description
				Case "No"
					Return EducationalHistoryAttributeEditForm2Data.BOOLEANVALUEVALUES.No
				Case "Yes"
					Return EducationalHistoryAttributeEditForm2Data.BOOLEANVALUEVALUES.Yes
			End Select
			Throw New ArgumentOutOfRangeException("description")

		End Function

		Public Shared Function BOOLEANVALUEVALUES_GetDescription(ByVal id As EducationalHistoryAttributeEditForm2Data.BOOLEANVALUEVALUES) As String

			' An id outside the two named values, such as a raw value of 2, returns String.Empty
			' instead of throwing. This is unlike BOOLEANVALUEVALUES_GetId, which throws for
			' unknown input.
			Dim returnVal = String.Empty
			Select Case id
				Case EducationalHistoryAttributeEditForm2Data.BOOLEANVALUEVALUES.No
					Return "No"
				Case EducationalHistoryAttributeEditForm2Data.BOOLEANVALUEVALUES.Yes
					Return "Yes"
			End Select
			Return returnVal

		End Function

	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class EducationalHistoryAttributeEditForm2

		''' <summary>
		''' Shared-only class; the private constructor prevents instances from being created.
		''' </summary>
		Private Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Assigned once by the shared constructor below, before SpecId or any shared method first
		''' uses it.
		''' </summary>
		Private Shared ReadOnly _specId As Guid

		' Gets the spec id for the data form.
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return EducationalHistoryAttributeEditForm2._specId
			End Get
		End Property

		' Creates a new data form load request.
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Dim tmpRequest As ServiceProxy.DataFormLoadRequest = DataFormServices.CreateDataFormLoadRequest(provider, _specId)
			Return tmpRequest
		End Function

		' Submits a data form load request to the service and builds a new instance of the data form data class for you.
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As EducationalHistoryAttributeEditForm2Data

			Dim tmpRequest As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			tmpRequest.RecordID = recordID
			Dim tmpData As EducationalHistoryAttributeEditForm2Data = LoadData(provider, tmpRequest)
			Return tmpData

		End Function

		' Submits a data form load request to the service and builds a new instance of the data form data class for you.
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As EducationalHistoryAttributeEditForm2Data

			' DataFormServices sends the request and builds the typed result; this method adds no
			' checks of its own.
			Dim tmpData As EducationalHistoryAttributeEditForm2Data = DataFormServices.GetFormData(Of EducationalHistoryAttributeEditForm2Data)(provider, request)
			Return tmpData

		End Function

		Shared Sub New()
			' The only place the fixed spec ID is set; both SpecId and CreateLoadRequest read this
			' value.
			EducationalHistoryAttributeEditForm2._specId = New Guid("{ee6a6257-cd04-429b-908a-1b5cab5bc9dd}")
		End Sub

	End Class

End Namespace
