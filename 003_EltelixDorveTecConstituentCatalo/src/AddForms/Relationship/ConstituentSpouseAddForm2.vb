Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.ServerIntegration
Imports Eltelix.DorveTec.UIModeling.Core
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.XmlTypes.DataLists
Imports Eltelix.Common.Utility

Namespace AddForms.Relationship
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentSpouseAddFormData
		Inherits AddFormData
		
		
		''' ------------------------------------------------------------------------------------------------
		''' Property to hold the DataFormInstanceId for the DataForm object associated with this AddFormData object.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return ConstituentSpouseAddForm.SpecId
			End Get
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Implementation of ToDataFormItem.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave
		End Function
		
		
		#Region "Public Enums"
		
		Public Enum GENDERCODEVALUES
			[Unknown] = 0
			[Male] = 1
			[Female] = 2
		End Enum
		#End Region
		
		#Region "Private Fields"
		
		Private _CONSTITUENTNAME As String
		Private _RECIPROCALCONSTITUENTID As System.Nullable(Of Guid)
		Private _RECIPROCALTYPECODEID As System.Nullable(Of Guid)
		Private _RELATIONSHIPTYPECODEID As System.Nullable(Of Guid)
		Private _COPYPRIMARYINFORMATION As System.Nullable(Of Boolean) = True
		Private _STARTDATE As System.Nullable(Of DateTime)
		Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = False
		Private _PRIMARYSOFTCREDITMATCHFACTOR As System.Decimal = 100
		Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = False
		Private _RECIPROCALSOFTCREDITMATCHFACTOR As System.Decimal = 100
		Private _LASTNAME As String
		Private _FIRSTNAME As String
		Private _MIDDLENAME As String
		Private _TITLECODEID As System.Nullable(Of Guid)
		Private _SUFFIXCODEID As System.Nullable(Of Guid)
		Private _NICKNAME As String
		Private _MAIDENNAME As String
		Private _GENDERCODE As GENDERCODEVALUES = GENDERCODEVALUES.Unknown
		Private _BIRTHDATE As FuzzyDate = "00000000"
		Private _HOUSEHOLDCOPYPRIMARYCONTACTINFO As System.Nullable(Of Boolean)
		Private _CONSTITUENTHOUSEHOLDNAME As String
		Private _CONSTITUENTHOUSEHOLDID As System.Nullable(Of Guid)
		Private _SKIP_ADDING_SECURITYGROUPS As System.Nullable(Of Boolean) = False
		Private _SKIP_ADDING_SITES As System.Nullable(Of Boolean) = False
		Private _TITLE2CODEID As System.Nullable(Of Guid)
		Private _SUFFIX2CODEID As System.Nullable(Of Guid)
		Private _INFOSOURCECODEID As System.Nullable(Of Guid)
		Private _CONSTITUENTTYPE As System.Nullable(Of Integer)
		#End Region
		
		#Region "Construction"
		''' ------------------------------------------------------------------------------------------------
		''' Basic constructor.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub
		
		''' ------------------------------------------------------------------------------------------------
		''' Creates a new <b>ConstituentSpouseAddFormData</b> instance based on the supplied
		''' <paramref name="reply"/>.
		''' </summary>
		''' <param name="reply">The <see cref="DataFormLoadReply"/> that contains the data to use in the 
		''' <see cref="ConstituentSpouseAddFormData">AddFormData</see> instance.</param>
		''' <param name="request">The <see cref="DataFormLoadRequest"/> that was handled by the service.</param>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New
			If ((reply IsNot Nothing)  _
						AndAlso (reply.DataFormItem IsNot Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' ------------------------------------------------------------------------------------------------
		''' Creates a new <b>ConstituentSpouseAddFormData</b> instance based on the supplied
		''' <paramref name="dfi">.
		''' </summary>
		''' <param name="dfi">The <see cref="DataFormItem"/> that contains the data to use in the 
		''' <see cref="ConstituentSpouseAddFormData">AddFormData</see> instance.</param>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New
			Me.SetValues(dfi)
		End Sub
		
		''' ------------------------------------------------------------------------------------------------
		''' Creates a new <b>ConstituentSpouseAddFormData</b> instance based on the supplied
		''' <paramref name="dataFormItemXml">.
		''' </summary>
		''' <param name="dataFormItemXml">The Xml string representing a <see cref="DataFormItem"/> that 
		''' contains the data to use in the <see cref="ConstituentSpouseAddFormData"/> instance.</param>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		#End Region
		
		#Region "Public Properties"
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'ConstituentName' field.
		''' </summary>
		Public Property CONSTITUENTNAME() As String
			Get
				Return Me._CONSTITUENTNAME
			End Get
			Set
				Me._CONSTITUENTNAME = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'ReciprocalConstituentId' field.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of Guid)
			Get
				Return Me._RECIPROCALCONSTITUENTID
			End Get
			Set
				Me._RECIPROCALCONSTITUENTID = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'ReciprocalTypeCodeId' field.
		''' </summary>
		Public Property RECIPROCALTYPECODEID() As System.Nullable(Of Guid)
			Get
				Return Me._RECIPROCALTYPECODEID
			End Get
			Set
				Me._RECIPROCALTYPECODEID = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'RelationshipTypeCodeId' field.
		''' </summary>
		Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of Guid)
			Get
				Return Me._RELATIONSHIPTYPECODEID
			End Get
			Set
				Me._RELATIONSHIPTYPECODEID = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'CopyPrimaryInformation' field.
		''' </summary>
		Public Property COPYPRIMARYINFORMATION() As System.Nullable(Of Boolean)
			Get
				Return Me._COPYPRIMARYINFORMATION
			End Get
			Set
				Me._COPYPRIMARYINFORMATION = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'StartDate' field.
		''' </summary>
		Public Property STARTDATE() As System.Nullable(Of DateTime)
			Get
				Return Me._STARTDATE
			End Get
			Set
				Me._STARTDATE = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'PrimarySoftcreditRelationshipExists' field.
		''' </summary>
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of Boolean)
			Get
				Return Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set
				Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'PrimarySoftcreditMatchFactor' field.
		''' </summary>
		Public Property PRIMARYSOFTCREDITMATCHFACTOR() As System.Decimal
			Get
				Return Me._PRIMARYSOFTCREDITMATCHFACTOR
			End Get
			Set
				Me._PRIMARYSOFTCREDITMATCHFACTOR = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'ReciprocalSoftcreditRelationshipExists' field.
		''' </summary>
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of Boolean)
			Get
				Return Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set
				Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'ReciprocalSoftcreditMatchFactor' field.
		''' </summary>
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As System.Decimal
			Get
				Return Me._RECIPROCALSOFTCREDITMATCHFACTOR
			End Get
			Set
				Me._RECIPROCALSOFTCREDITMATCHFACTOR = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'LastName' field.
		''' </summary>
		Public Property LASTNAME() As String
			Get
				Return Me._LASTNAME
			End Get
			Set
				Me._LASTNAME = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'FirstName' field.
		''' </summary>
		Public Property FIRSTNAME() As String
			Get
				Return Me._FIRSTNAME
			End Get
			Set
				Me._FIRSTNAME = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'MiddleName' field.
		''' </summary>
		Public Property MIDDLENAME() As String
			Get
				Return Me._MIDDLENAME
			End Get
			Set
				Me._MIDDLENAME = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'TitleCodeId' field.
		''' </summary>
		Public Property TITLECODEID() As System.Nullable(Of Guid)
			Get
				Return Me._TITLECODEID
			End Get
			Set
				Me._TITLECODEID = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'SuffixCodeId' field.
		''' </summary>
		Public Property SUFFIXCODEID() As System.Nullable(Of Guid)
			Get
				Return Me._SUFFIXCODEID
			End Get
			Set
				Me._SUFFIXCODEID = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'Nickname' field.
		''' </summary>
		Public Property NICKNAME() As String
			Get
				Return Me._NICKNAME
			End Get
			Set
				Me._NICKNAME = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'MaidenName' field.
		''' </summary>
		Public Property MAIDENNAME() As String
			Get
				Return Me._MAIDENNAME
			End Get
			Set
				Me._MAIDENNAME = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'GenderCode' field.
		''' </summary>
		Public Property GENDERCODE() As GENDERCODEVALUES
			Get
				Return Me._GENDERCODE
			End Get
			Set
				Me._GENDERCODE = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'Birthdate' field.
		''' </summary>
		Public Property BIRTHDATE() As FuzzyDate
			Get
				Return Me._BIRTHDATE
			End Get
			Set
				Me._BIRTHDATE = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'HouseholdCopyPrimaryContactInfo' field.
		''' </summary>
		Public Property HOUSEHOLDCOPYPRIMARYCONTACTINFO() As System.Nullable(Of Boolean)
			Get
				Return Me._HOUSEHOLDCOPYPRIMARYCONTACTINFO
			End Get
			Set
				Me._HOUSEHOLDCOPYPRIMARYCONTACTINFO = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'ConstituentHouseholdName' field.
		''' </summary>
		Public Property CONSTITUENTHOUSEHOLDNAME() As String
			Get
				Return Me._CONSTITUENTHOUSEHOLDNAME
			End Get
			Set
				Me._CONSTITUENTHOUSEHOLDNAME = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'ConstituentHouseholdID' field.
		''' </summary>
		Public Property CONSTITUENTHOUSEHOLDID() As System.Nullable(Of Guid)
			Get
				Return Me._CONSTITUENTHOUSEHOLDID
			End Get
			Set
				Me._CONSTITUENTHOUSEHOLDID = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'SKIP_ADDING_SECURITYGROUPS' field.
		''' </summary>
		Public Property SKIP_ADDING_SECURITYGROUPS() As System.Nullable(Of Boolean)
			Get
				Return Me._SKIP_ADDING_SECURITYGROUPS
			End Get
			Set
				Me._SKIP_ADDING_SECURITYGROUPS = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'SKIP_ADDING_SITES' field.
		''' </summary>
		Public Property SKIP_ADDING_SITES() As System.Nullable(Of Boolean)
			Get
				Return Me._SKIP_ADDING_SITES
			End Get
			Set
				Me._SKIP_ADDING_SITES = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'Title2CodeId' field.
		''' </summary>
		Public Property TITLE2CODEID() As System.Nullable(Of Guid)
			Get
				Return Me._TITLE2CODEID
			End Get
			Set
				Me._TITLE2CODEID = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'Suffix2CodeId' field.
		''' </summary>
		Public Property SUFFIX2CODEID() As System.Nullable(Of Guid)
			Get
				Return Me._SUFFIX2CODEID
			End Get
			Set
				Me._SUFFIX2CODEID = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'InfoSourceCodeId' field.
		''' </summary>
		Public Property INFOSOURCECODEID() As System.Nullable(Of Guid)
			Get
				Return Me._INFOSOURCECODEID
			End Get
			Set
				Me._INFOSOURCECODEID = value
			End Set
		End Property
		
		''' ------------------------------------------------------------------------------------------------
		''' Gets or sets the value of the 'ConstituentType' field.
		''' </summary>
		Public Property CONSTITUENTTYPE() As System.Nullable(Of Integer)
			Get
				Return Me._CONSTITUENTTYPE
			End Get
			Set
				Me._CONSTITUENTTYPE = value
			End Set
		End Property
		#End Region
		
		#Region "SetValues"
		''' ------------------------------------------------------------------------------------------------
		''' Sets the values of this form to the values in the supplied <paramref name="dfi">DataFormItem</paramref>
		''' instance passed in.
		''' </summary>
		''' <param name="dfi">The <see cref="DataFormItem"/> that contains the data to use to set the values 
		''' for this <see cref="ConstituentSpouseAddFormData">AddFormData</see> instance.</param>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			Dim valueHolder As Object = Nothing
			Dim valueItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			#Region "Get and assign 'CONSTITUENTNAME'"
			Dim CONSTITUENTNAMEFromDataFormItem As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", CONSTITUENTNAMEFromDataFormItem) Then
				Me.CONSTITUENTNAME = CONSTITUENTNAMEFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'RECIPROCALCONSTITUENTID'"
			Dim RECIPROCALCONSTITUENTIDFromDataFormItem As System.Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", RECIPROCALCONSTITUENTIDFromDataFormItem) Then
				Me.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTIDFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'RECIPROCALTYPECODEID'"
			Dim RECIPROCALTYPECODEIDFromDataFormItem As System.Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", RECIPROCALTYPECODEIDFromDataFormItem) Then
				Me.RECIPROCALTYPECODEID = RECIPROCALTYPECODEIDFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'RELATIONSHIPTYPECODEID'"
			Dim RELATIONSHIPTYPECODEIDFromDataFormItem As System.Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", RELATIONSHIPTYPECODEIDFromDataFormItem) Then
				Me.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEIDFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'COPYPRIMARYINFORMATION'"
			Dim COPYPRIMARYINFORMATIONFromDataFormItem As Boolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("COPYPRIMARYINFORMATION", COPYPRIMARYINFORMATIONFromDataFormItem) Then
				Me.COPYPRIMARYINFORMATION = COPYPRIMARYINFORMATIONFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'STARTDATE'"
			Dim STARTDATEFromDataFormItem As System.Nullable(Of DateTime) = Nothing
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", STARTDATEFromDataFormItem) Then
				Me.STARTDATE = STARTDATEFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'PRIMARYSOFTCREDITRELATIONSHIPEXISTS'"
			Dim PRIMARYSOFTCREDITRELATIONSHIPEXISTSFromDataFormItem As Boolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", PRIMARYSOFTCREDITRELATIONSHIPEXISTSFromDataFormItem) Then
				Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTSFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'PRIMARYSOFTCREDITMATCHFACTOR'"
			valueHolder = Nothing
			valueItem = Nothing
			If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", valueItem) Then
				If (valueItem IsNot Nothing) Then
					valueHolder = valueItem.Value
					If ((valueHolder IsNot Nothing)  _
								AndAlso (valueHolder IsNot DBNull.Value)) Then
						If (TypeOf (valueHolder) Is String) Then
							Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(valueHolder,String))
						Else
							Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(valueHolder,Decimal)
						End If
					End If
				End If
			End If
			#End Region
			
			#Region "Get and assign 'RECIPROCALSOFTCREDITRELATIONSHIPEXISTS'"
			Dim RECIPROCALSOFTCREDITRELATIONSHIPEXISTSFromDataFormItem As Boolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", RECIPROCALSOFTCREDITRELATIONSHIPEXISTSFromDataFormItem) Then
				Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTSFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'RECIPROCALSOFTCREDITMATCHFACTOR'"
			valueHolder = Nothing
			valueItem = Nothing
			If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", valueItem) Then
				If (valueItem IsNot Nothing) Then
					valueHolder = valueItem.Value
					If ((valueHolder IsNot Nothing)  _
								AndAlso (valueHolder IsNot DBNull.Value)) Then
						If (TypeOf (valueHolder) Is String) Then
							Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(valueHolder,String))
						Else
							Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(valueHolder,Decimal)
						End If
					End If
				End If
			End If
			#End Region
			
			#Region "Get and assign 'LASTNAME'"
			Dim LASTNAMEFromDataFormItem As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("LASTNAME", LASTNAMEFromDataFormItem) Then
				Me.LASTNAME = LASTNAMEFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'FIRSTNAME'"
			Dim FIRSTNAMEFromDataFormItem As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", FIRSTNAMEFromDataFormItem) Then
				Me.FIRSTNAME = FIRSTNAMEFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'MIDDLENAME'"
			Dim MIDDLENAMEFromDataFormItem As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", MIDDLENAMEFromDataFormItem) Then
				Me.MIDDLENAME = MIDDLENAMEFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'TITLECODEID'"
			Dim TITLECODEIDFromDataFormItem As System.Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("TITLECODEID", TITLECODEIDFromDataFormItem) Then
				Me.TITLECODEID = TITLECODEIDFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'SUFFIXCODEID'"
			Dim SUFFIXCODEIDFromDataFormItem As System.Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", SUFFIXCODEIDFromDataFormItem) Then
				Me.SUFFIXCODEID = SUFFIXCODEIDFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'NICKNAME'"
			Dim NICKNAMEFromDataFormItem As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("NICKNAME", NICKNAMEFromDataFormItem) Then
				Me.NICKNAME = NICKNAMEFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'MAIDENNAME'"
			Dim MAIDENNAMEFromDataFormItem As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", MAIDENNAMEFromDataFormItem) Then
				Me.MAIDENNAME = MAIDENNAMEFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'GENDERCODE'"
			Dim GENDERCODEFromDataFormItem As System.Byte = Nothing
			If dfi.TryGetValueForPropertyAssignment("GENDERCODE", GENDERCODEFromDataFormItem) Then
				Me.GENDERCODE = CType(GENDERCODEFromDataFormItem,GENDERCODEVALUES)
			End If
			#End Region
			
			#Region "Get and assign 'BIRTHDATE'"
			valueHolder = Nothing
			valueItem = Nothing
			If dfi.TryGetValue("BIRTHDATE", valueItem) Then
				If (valueItem IsNot Nothing) Then
					valueHolder = valueItem.Value
					If ((valueHolder IsNot Nothing)  _
								AndAlso (valueHolder IsNot DBNull.Value)) Then
						If (TypeOf (valueHolder) Is String) Then
							Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(valueHolder,String))
						Else
							Me.BIRTHDATE = CType(valueHolder,FuzzyDate)
						End If
					End If
				End If
			End If
			#End Region
			
			#Region "Get and assign 'HOUSEHOLDCOPYPRIMARYCONTACTINFO'"
			Dim HOUSEHOLDCOPYPRIMARYCONTACTINFOFromDataFormItem As Boolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("HOUSEHOLDCOPYPRIMARYCONTACTINFO", HOUSEHOLDCOPYPRIMARYCONTACTINFOFromDataFormItem) Then
				Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO = HOUSEHOLDCOPYPRIMARYCONTACTINFOFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'CONSTITUENTHOUSEHOLDNAME'"
			Dim CONSTITUENTHOUSEHOLDNAMEFromDataFormItem As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTHOUSEHOLDNAME", CONSTITUENTHOUSEHOLDNAMEFromDataFormItem) Then
				Me.CONSTITUENTHOUSEHOLDNAME = CONSTITUENTHOUSEHOLDNAMEFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'CONSTITUENTHOUSEHOLDID'"
			Dim CONSTITUENTHOUSEHOLDIDFromDataFormItem As System.Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTHOUSEHOLDID", CONSTITUENTHOUSEHOLDIDFromDataFormItem) Then
				Me.CONSTITUENTHOUSEHOLDID = CONSTITUENTHOUSEHOLDIDFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'SKIP_ADDING_SECURITYGROUPS'"
			Dim SKIP_ADDING_SECURITYGROUPSFromDataFormItem As Boolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", SKIP_ADDING_SECURITYGROUPSFromDataFormItem) Then
				Me.SKIP_ADDING_SECURITYGROUPS = SKIP_ADDING_SECURITYGROUPSFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'SKIP_ADDING_SITES'"
			Dim SKIP_ADDING_SITESFromDataFormItem As Boolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", SKIP_ADDING_SITESFromDataFormItem) Then
				Me.SKIP_ADDING_SITES = SKIP_ADDING_SITESFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'TITLE2CODEID'"
			Dim TITLE2CODEIDFromDataFormItem As System.Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", TITLE2CODEIDFromDataFormItem) Then
				Me.TITLE2CODEID = TITLE2CODEIDFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'SUFFIX2CODEID'"
			Dim SUFFIX2CODEIDFromDataFormItem As System.Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", SUFFIX2CODEIDFromDataFormItem) Then
				Me.SUFFIX2CODEID = SUFFIX2CODEIDFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'INFOSOURCECODEID'"
			Dim INFOSOURCECODEIDFromDataFormItem As System.Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", INFOSOURCECODEIDFromDataFormItem) Then
				Me.INFOSOURCECODEID = INFOSOURCECODEIDFromDataFormItem
			End If
			#End Region
			
			#Region "Get and assign 'CONSTITUENTTYPE'"
			valueHolder = Nothing
			valueItem = Nothing
			If dfi.TryGetValue("CONSTITUENTTYPE", valueItem) Then
				If (valueItem IsNot Nothing) Then
					valueHolder = valueItem.Value
					If ((valueHolder IsNot Nothing)  _
								AndAlso (valueHolder IsNot DBNull.Value)) Then
						If (TypeOf (valueHolder) Is String) Then
							Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(valueHolder,String))
						Else
							Me.CONSTITUENTTYPE = CType(valueHolder,System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			#End Region
			
		End Sub
		#End Region
		
		#Region "BuildDataFormItemForSave"
		
		''' ------------------------------------------------------------------------------------------------
		''' Builds the <see cref="DataFormItem"/> instance to be used to save the data that is in this 
		''' <see cref="ConstituentSpouseAddFormData">AddFormData</see> instance.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim valueHolder As Object = Nothing
			valueHolder = Me.RECIPROCALCONSTITUENTID
			dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", valueHolder)
			valueHolder = Me.RECIPROCALTYPECODEID
			dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", valueHolder)
			valueHolder = Me.RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", valueHolder)
			valueHolder = Me.COPYPRIMARYINFORMATION
			dfi.SetValueIfNotNull("COPYPRIMARYINFORMATION", valueHolder)
			valueHolder = Me.STARTDATE
			dfi.SetValueIfNotNull("STARTDATE", valueHolder)
			valueHolder = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", valueHolder)
			valueHolder = Me.PRIMARYSOFTCREDITMATCHFACTOR
			dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", valueHolder)
			valueHolder = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", valueHolder)
			valueHolder = Me.RECIPROCALSOFTCREDITMATCHFACTOR
			dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", valueHolder)
			valueHolder = Me.LASTNAME
			dfi.SetValueIfNotNull("LASTNAME", valueHolder)
			valueHolder = Me.FIRSTNAME
			dfi.SetValueIfNotNull("FIRSTNAME", valueHolder)
			valueHolder = Me.MIDDLENAME
			dfi.SetValueIfNotNull("MIDDLENAME", valueHolder)
			valueHolder = Me.TITLECODEID
			dfi.SetValueIfNotNull("TITLECODEID", valueHolder)
			valueHolder = Me.SUFFIXCODEID
			dfi.SetValueIfNotNull("SUFFIXCODEID", valueHolder)
			valueHolder = Me.NICKNAME
			dfi.SetValueIfNotNull("NICKNAME", valueHolder)
			valueHolder = Me.MAIDENNAME
			dfi.SetValueIfNotNull("MAIDENNAME", valueHolder)
			valueHolder = Me.GENDERCODE
			dfi.SetValueIfNotNull("GENDERCODE", valueHolder)
			valueHolder = Me.BIRTHDATE.ToStorageString
			dfi.SetValueIfNotNull("BIRTHDATE", valueHolder)
			valueHolder = Me.HOUSEHOLDCOPYPRIMARYCONTACTINFO
			dfi.SetValueIfNotNull("HOUSEHOLDCOPYPRIMARYCONTACTINFO", valueHolder)
			valueHolder = Me.SKIP_ADDING_SECURITYGROUPS
			dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", valueHolder)
			valueHolder = Me.SKIP_ADDING_SITES
			dfi.SetValueIfNotNull("SKIP_ADDING_SITES", valueHolder)
			valueHolder = Me.TITLE2CODEID
			dfi.SetValueIfNotNull("TITLE2CODEID", valueHolder)
			valueHolder = Me.SUFFIX2CODEID
			dfi.SetValueIfNotNull("SUFFIX2CODEID", valueHolder)
			valueHolder = Me.INFOSOURCECODEID
			dfi.SetValueIfNotNull("INFOSOURCECODEID", valueHolder)
			Return dfi
		End Function
		#End Region
		
		''' ------------------------------------------------------------------------------------------------
		''' Sets the values of this form based on the supplied <paramref name="dataFormItem"/> passed
		''' in as Xml.
		''' </summary>
		''' <param name="dataFormItem">A <see cref="DataFormItem"/> instance.</param>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
	
	''' <summary>
	''' DataFormSpec class for form 'ConstituentSpouseAddForm2'.
	''' </summary>
	''' <remarks>This is a generated class.  Do not edit manually.</remarks>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentSpouseAddForm2
	Shared Private ReadOnly _specId As Guid
		
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Returns the Global Unique Identifier for the Add Form Specification.
		''' </summary>
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentSpouseAddForm2Data
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.ContextRecordID = contextRecordId
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentSpouseAddForm2Data
			Return DataFormServices.GetFormData(Of ConstituentSpouseAddForm2Data)(provider, request)
		End Function
	End Class
End Namespace
