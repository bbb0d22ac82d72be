' Holds the settings of a constituent duplicate search process as loaded from a data form, and
' provides shared helpers that build and send the load request for that form. A caller goes
' through the ViewForm class: LoadData validates a record ID, CreateRequest puts the form's spec
' GUID on a new DataFormLoadRequest, and GetFormData returns a typed data object. The data class
' fills itself from a DataFormItem through SetValues. SetValues is reached from the reply and XML
' constructors or from the SetValuesFromDataFormItem override. Fields the item does not supply
' keep their earlier value, which is Nothing for the nullable ones and zero for the enum ones.
Option Strict On
Option Explicit On

Namespace ViewForms.ConstituentDuplicateSearchProcess
	
	''' <summary>
	''' Property bag for one process's settings. Every property is a getter and setter over its
	''' backing field with no checks, so any value is stored as given, including an enum value
	''' outside the named members. Within this class, SetValues is the only code that copies values
	''' from a data form into the fields.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentDuplicateSearchProcessDetailViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData
        
        ''' <summary>
        ''' Percent thresholds whose numeric value equals the percentage, so a stored 80 reads back
        ''' as Medium_80. SetValues casts raw integers straight into this type, and an enum cast
        ''' does not check membership, so a 75 would be kept as an unnamed value.
        ''' </summary>
        Public Enum ADDRESSMATCHTHRESHOLDVALUES
            
            ''' <summary>
            ''' Low (70%)
            ''' </summary>
            Low_70 = 70
            
            ''' <summary>
            ''' Medium (80%)
            ''' </summary>
            Medium_80 = 80
            
            ''' <summary>
            ''' High (90%)
            ''' </summary>
            High_90 = 90
            
            ''' <summary>
            ''' Exact (100%)
            ''' </summary>
            Exact_100 = 100
        End Enum
        
        ''' <summary>
        ''' Same four percentages as the address thresholds but a distinct type. Under Option
        ''' Strict, a name threshold cannot be assigned to an address threshold property without an
        ''' explicit cast.
        ''' </summary>
        Public Enum NAMEMATCHTHRESHOLDVALUES
            
            ''' <summary>
            ''' Low (70%)
            ''' </summary>
            Low_70 = 70
            
            ''' <summary>
            ''' Medium (80%)
            ''' </summary>
            Medium_80 = 80
            
            ''' <summary>
            ''' High (90%)
            ''' </summary>
            High_90 = 90
            
            ''' <summary>
            ''' Exact (100%)
            ''' </summary>
            Exact_100 = 100
        End Enum
        
        ''' <summary>
        ''' Codes 0 to 2 arrive as a Byte in SetValues and are cast to this type. Because
        ''' Fast_Process is 0, a new instance that never received OPTIONCODE reports Fast_Process.
        ''' </summary>
        Public Enum OPTIONCODEVALUES
            
            ''' <summary>
            ''' Fast Process
            ''' </summary>
            Fast_Process = 0
            
            ''' <summary>
            ''' Detailed Process
            ''' </summary>
            Detailed_Process = 1
            
            ''' <summary>
            ''' Custom Settings
            ''' </summary>
            Custom_Settings = 2
        End Enum
        
        ''' <summary>
        ''' Uses the same 70 to 100 scale as the name and address thresholds. The field's default of
        ''' 0 matches no member until SetValues assigns it.
        ''' </summary>
        Public Enum OVERALLMATCHTHRESHOLDVALUES
            
            ''' <summary>
            ''' Low (70%)
            ''' </summary>
            Low_70 = 70
            
            ''' <summary>
            ''' Medium (80%)
            ''' </summary>
            Medium_80 = 80
            
            ''' <summary>
            ''' High (90%)
            ''' </summary>
            High_90 = 90
            
            ''' <summary>
            ''' Exact (100%)
            ''' </summary>
            Exact_100 = 100
        End Enum
        
        ''' <summary>
        ''' Left Nothing when the item lacks IDSETREGISTERNAME; the setter does no trimming or
        ''' length check.
        ''' </summary>
        Private _IDSETREGISTERNAME As String
        
        ''' <summary>
        ''' Non-nullable, so a missing OPTIONCODE cannot be told apart from an explicit Fast_Process
        ''' (0).
        ''' </summary>
        Private _OPTIONCODE As OPTIONCODEVALUES
        
        ''' <summary>
        ''' The Nullable(Of Boolean) fields from here on use Nothing to mean the data form item did
        ''' not supply the flag, which differs from an explicit False.
        ''' </summary>
        Private _ISINCREMENTAL As Nullable(Of Boolean)
        
        Private _LASTRUNON As Nullable(Of Date)
        
        Private _ISEXHAUSTIVE As Nullable(Of Boolean)
        
        Private _CHECKPHONE As Nullable(Of Boolean)
        
        Private _CHECKEMAIL As Nullable(Of Boolean)
        
        ''' <summary>
        ''' Unlike the flags, the three threshold fields are plain enums. A missing or DBNull value
        ''' therefore leaves them at 0 rather than Nothing.
        ''' </summary>
        Private _NAMEMATCHTHRESHOLD As NAMEMATCHTHRESHOLDVALUES
        
        Private _ADDRESSMATCHTHRESHOLD As ADDRESSMATCHTHRESHOLDVALUES
        
        Private _OVERALLMATCHTHRESHOLD As OVERALLMATCHTHRESHOLDVALUES
        
        Private _CHECKSTATE As Nullable(Of Boolean)
        
        Private _CHECKPOSTCODE As Nullable(Of Boolean)
        
        ''' <summary>
        ''' Nullable integer count, read by a manual branch in SetValues that accepts either a
        ''' string or a boxed number.
        ''' </summary>
        Private _LEFTPOSTCODECOUNT As Nullable(Of Integer)
        
        Private _CHECKCOUNTRY As Nullable(Of Boolean)
        
        Private _CHECKMIDDLENAME As Nullable(Of Boolean)
        
        Private _CHECKMAIDENNAME As Nullable(Of Boolean)
        
        Private _CHECKBIRTHDATE As Nullable(Of Boolean)
        
        Private _CHECKGENDER As Nullable(Of Boolean)
        
        Private _INCLUDEINACTIVE As Nullable(Of Boolean)
        
        Private _INCLUDEDECEASED As Nullable(Of Boolean)
        
        Private _INCLUDEGROUPS As Nullable(Of Boolean)
        
        Private _INCLUDEORGANIZATIONS As Nullable(Of Boolean)
        
        ''' <summary>
        ''' The two GUID fields stay Nothing when the item does not supply them.
        ''' </summary>
        Private _BUSINESSPROCESSCATALOGID As Nullable(Of Global.System.Guid)
        
        Private _PARAMETERSID As Nullable(Of Global.System.Guid)
        
        Public Property IDSETREGISTERNAME() As String
            Get
                Return Me._IDSETREGISTERNAME
            End Get
            Set
                Me._IDSETREGISTERNAME = value
            End Set
        End Property
        
        Public Property OPTIONCODE() As OPTIONCODEVALUES
            Get
                Return Me._OPTIONCODE
            End Get
            Set
                Me._OPTIONCODE = value
            End Set
        End Property
        
        Public Property ISINCREMENTAL() As Nullable(Of Boolean)
            Get
                Return Me._ISINCREMENTAL
            End Get
            Set
                Me._ISINCREMENTAL = value
            End Set
        End Property
        
        Public Property LASTRUNON() As Nullable(Of Date)
            Get
                Return Me._LASTRUNON
            End Get
            Set
                Me._LASTRUNON = value
            End Set
        End Property
        
        Public Property ISEXHAUSTIVE() As Nullable(Of Boolean)
            Get
                Return Me._ISEXHAUSTIVE
            End Get
            Set
                Me._ISEXHAUSTIVE = value
            End Set
        End Property
        
        Public Property CHECKPHONE() As Nullable(Of Boolean)
            Get
                Return Me._CHECKPHONE
            End Get
            Set
                Me._CHECKPHONE = value
            End Set
        End Property
        
        Public Property CHECKEMAIL() As Nullable(Of Boolean)
            Get
                Return Me._CHECKEMAIL
            End Get
            Set
                Me._CHECKEMAIL = value
            End Set
        End Property
        
        Public Property NAMEMATCHTHRESHOLD() As NAMEMATCHTHRESHOLDVALUES
            Get
                Return Me._NAMEMATCHTHRESHOLD
            End Get
            Set
                Me._NAMEMATCHTHRESHOLD = value
            End Set
        End Property
        
        Public Property ADDRESSMATCHTHRESHOLD() As ADDRESSMATCHTHRESHOLDVALUES
            Get
                Return Me._ADDRESSMATCHTHRESHOLD
            End Get
            Set
                Me._ADDRESSMATCHTHRESHOLD = value
            End Set
        End Property
        
        Public Property OVERALLMATCHTHRESHOLD() As OVERALLMATCHTHRESHOLDVALUES
            Get
                Return Me._OVERALLMATCHTHRESHOLD
            End Get
            Set
                Me._OVERALLMATCHTHRESHOLD = value
            End Set
        End Property
        
        Public Property CHECKSTATE() As Nullable(Of Boolean)
            Get
                Return Me._CHECKSTATE
            End Get
            Set
                Me._CHECKSTATE = value
            End Set
        End Property
        
        Public Property CHECKPOSTCODE() As Nullable(Of Boolean)
            Get
                Return Me._CHECKPOSTCODE
            End Get
            Set
                Me._CHECKPOSTCODE = value
            End Set
        End Property
        
        Public Property LEFTPOSTCODECOUNT() As Nullable(Of Integer)
            Get
                Return Me._LEFTPOSTCODECOUNT
            End Get
            Set
                Me._LEFTPOSTCODECOUNT = value
            End Set
        End Property
        
        Public Property CHECKCOUNTRY() As Nullable(Of Boolean)
            Get
                Return Me._CHECKCOUNTRY
            End Get
            Set
                Me._CHECKCOUNTRY = value
            End Set
        End Property
        
        Public Property CHECKMIDDLENAME() As Nullable(Of Boolean)
            Get
                Return Me._CHECKMIDDLENAME
            End Get
            Set
                Me._CHECKMIDDLENAME = value
            End Set
        End Property
        
        Public Property CHECKMAIDENNAME() As Nullable(Of Boolean)
            Get
                Return Me._CHECKMAIDENNAME
            End Get
            Set
                Me._CHECKMAIDENNAME = value
            End Set
        End Property
        
        Public Property CHECKBIRTHDATE() As Nullable(Of Boolean)
            Get
                Return Me._CHECKBIRTHDATE
            End Get
            Set
                Me._CHECKBIRTHDATE = value
            End Set
        End Property
        
        Public Property CHECKGENDER() As Nullable(Of Boolean)
            Get
                Return Me._CHECKGENDER
            End Get
            Set
                Me._CHECKGENDER = value
            End Set
        End Property
        
        Public Property INCLUDEINACTIVE() As Nullable(Of Boolean)
            Get
                Return Me._INCLUDEINACTIVE
            End Get
            Set
                Me._INCLUDEINACTIVE = value
            End Set
        End Property
        
        Public Property INCLUDEDECEASED() As Nullable(Of Boolean)
            Get
                Return Me._INCLUDEDECEASED
            End Get
            Set
                Me._INCLUDEDECEASED = value
            End Set
        End Property
        
        Public Property INCLUDEGROUPS() As Nullable(Of Boolean)
            Get
                Return Me._INCLUDEGROUPS
            End Get
            Set
                Me._INCLUDEGROUPS = value
            End Set
        End Property
        
        Public Property INCLUDEORGANIZATIONS() As Nullable(Of Boolean)
            Get
                Return Me._INCLUDEORGANIZATIONS
            End Get
            Set
                Me._INCLUDEORGANIZATIONS = value
            End Set
        End Property
        
        Public Property BUSINESSPROCESSCATALOGID() As Nullable(Of Global.System.Guid)
            Get
                Return Me._BUSINESSPROCESSCATALOGID
            End Get
            Set
                Me._BUSINESSPROCESSCATALOGID = value
            End Set
        End Property
        
        Public Property PARAMETERSID() As Nullable(Of Global.System.Guid)
            Get
                Return Me._PARAMETERSID
            End Get
            Set
                Me._PARAMETERSID = value
            End Set
        End Property
        
        ''' <summary>
        ''' Leaves every nullable property Nothing and every enum property at 0. Use it when values
        ''' will be set by hand or later through SetValuesFromDataFormItem.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Builds the object from a load reply. If the reply or its DataFormItem is Nothing, the
        ''' object is returned in the same blank state as the parameterless constructor instead of
        ''' throwing.
        ''' </summary>
        Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
            MyBase.New
            ' Both checks are needed because SetValues dereferences its argument on its first
            ' lookup.
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' Fills the object from XML text through SetValuesFromDataFormItem. Unlike the reply
        ''' constructor, there is no Nothing guard here.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        ''' <summary>
        ''' Fixed per class: every instance reports the same spec GUID, whatever values it holds.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
            Get
                Return ConstituentDuplicateSearchProcessDetailViewForm.SpecId
            End Get
        End Property
        
        ''' <summary>
        ''' Assigns the values from the data form item to this instance.
        ''' </summary>
        ''' <param name="dfi">The data form item from which to assign values.</param>
        Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' dfv and v serve only the manual blocks for the three thresholds and
            ' LEFTPOSTCODECOUNT. The other properties use TryGetValueForPropertyAssignment with a
            ' typed local.
            Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim v As Object = Nothing
            
            ' Pattern for the simple fields: the local is copied to the property only when the
            ' lookup returns True. A field absent from the item keeps whatever the property held
            ' before, so SetValues can run on a filled object without wiping it.
            Dim x_IDSETREGISTERNAME As String = Nothing
            If dfi.TryGetValueForPropertyAssignment("IDSETREGISTERNAME", x_IDSETREGISTERNAME) Then
                Me.IDSETREGISTERNAME = x_IDSETREGISTERNAME
            End If
            
            ' Read as Byte and cast: a stored 1 becomes Detailed_Process, and a byte outside 0 to
            ' 2 is kept as an unnamed enum value.
            Dim x_OPTIONCODE As Byte = CType(Nothing,Byte)
            If dfi.TryGetValueForPropertyAssignment("OPTIONCODE", x_OPTIONCODE) Then
                Me.OPTIONCODE = CType(x_OPTIONCODE,OPTIONCODEVALUES)
            End If
            
            ' The local is a plain Boolean while the property is nullable, so a successful lookup
            ' always yields True or False, never Nothing.
            Dim x_ISINCREMENTAL As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("ISINCREMENTAL", x_ISINCREMENTAL) Then
                Me.ISINCREMENTAL = x_ISINCREMENTAL
            End If
            
            ' Unlike the Boolean flags, this local is nullable, so whatever the lookup writes,
            ' including Nothing, is copied as is.
            Dim x_LASTRUNON As Nullable(Of Date) = Nothing
            If dfi.TryGetValueForPropertyAssignment("LASTRUNON", x_LASTRUNON) Then
                Me.LASTRUNON = x_LASTRUNON
            End If
            
            Dim x_ISEXHAUSTIVE As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("ISEXHAUSTIVE", x_ISEXHAUSTIVE) Then
                Me.ISEXHAUSTIVE = x_ISEXHAUSTIVE
            End If
            
            Dim x_CHECKPHONE As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("CHECKPHONE", x_CHECKPHONE) Then
                Me.CHECKPHONE = x_CHECKPHONE
            End If
            
            Dim x_CHECKEMAIL As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("CHECKEMAIL", x_CHECKEMAIL) Then
                Me.CHECKEMAIL = x_CHECKEMAIL
            End If
            
            ' Both are reset before each manual lookup so that a value left from the previous
            ' field cannot be assigned here if TryGetValue does not overwrite dfv.
            v = Nothing
            dfv = Nothing
            ' Thresholds skip the typed helper and branch on the raw value. Nothing or DBNull
            ' leaves the property unchanged. A String goes through
            ' DataListUtility.DataListStringValueToInt, and anything else is converted with CType
            ' to Integer; either result is then cast to the enum. A value CType cannot convert
            ' throws, stopping SetValues with earlier properties already set and later ones
            ' untouched.
            If dfi.TryGetValue("NAMEMATCHTHRESHOLD", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    v = dfv.Value
                    
                    If ((Not (v) Is Nothing) _
                                AndAlso (v IsNot System.DBNull.Value)) Then
                        If TypeOf v Is System.String Then
                            ' The string branch casts whatever integer DataListStringValueToInt
                            ' returns, with no range check against the named members.
                            Me.NAMEMATCHTHRESHOLD = CType(DataListUtility.DataListStringValueToInt(CType(v,System.String)),NAMEMATCHTHRESHOLDVALUES)
                        Else
                            ' Example: a boxed 90 converts to 90 and casts to High_90; a boxed 85
                            ' would be kept as an unnamed value.
                            Me.NAMEMATCHTHRESHOLD = CType(CType(v,Integer),NAMEMATCHTHRESHOLDVALUES)
                        End If
                    End If
                End If
            End If
            
            v = Nothing
            dfv = Nothing
            ' Same raw-value handling as NAMEMATCHTHRESHOLD, applied to the address threshold.
            If dfi.TryGetValue("ADDRESSMATCHTHRESHOLD", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    v = dfv.Value
                    
                    If ((Not (v) Is Nothing) _
                                AndAlso (v IsNot System.DBNull.Value)) Then
                        If TypeOf v Is System.String Then
                            Me.ADDRESSMATCHTHRESHOLD = CType(DataListUtility.DataListStringValueToInt(CType(v,System.String)),ADDRESSMATCHTHRESHOLDVALUES)
                        Else
                            Me.ADDRESSMATCHTHRESHOLD = CType(CType(v,Integer),ADDRESSMATCHTHRESHOLDVALUES)
                        End If
                    End If
                End If
            End If
            
            v = Nothing
            dfv = Nothing
            ' Same handling again. The three threshold blocks differ only in their key and target
            ' enum type.
            If dfi.TryGetValue("OVERALLMATCHTHRESHOLD", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    v = dfv.Value
                    
                    If ((Not (v) Is Nothing) _
                                AndAlso (v IsNot System.DBNull.Value)) Then
                        If TypeOf v Is System.String Then
                            Me.OVERALLMATCHTHRESHOLD = CType(DataListUtility.DataListStringValueToInt(CType(v,System.String)),OVERALLMATCHTHRESHOLDVALUES)
                        Else
                            Me.OVERALLMATCHTHRESHOLD = CType(CType(v,Integer),OVERALLMATCHTHRESHOLDVALUES)
                        End If
                    End If
                End If
            End If
            
            Dim x_CHECKSTATE As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("CHECKSTATE", x_CHECKSTATE) Then
                Me.CHECKSTATE = x_CHECKSTATE
            End If
            
            Dim x_CHECKPOSTCODE As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("CHECKPOSTCODE", x_CHECKPOSTCODE) Then
                Me.CHECKPOSTCODE = x_CHECKPOSTCODE
            End If
            
            ' Same raw-value pattern, but the result is stored as a nullable integer with no enum
            ' cast.
            v = Nothing
            dfv = Nothing
            If dfi.TryGetValue("LEFTPOSTCODECOUNT", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    v = dfv.Value
                    
                    If ((Not (v) Is Nothing) _
                                AndAlso (v IsNot System.DBNull.Value)) Then
                        If TypeOf v Is System.String Then
                            ' The Integer result widens into the Nullable(Of Integer) property.
                            Me.LEFTPOSTCODECOUNT = DataListUtility.DataListStringValueToInt(CType(v,System.String))
                        Else
                            ' Non-string values go through CType to Nullable(Of Integer), not to
                            ' Integer as in the threshold blocks.
                            Me.LEFTPOSTCODECOUNT = CType(v,Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            
            Dim x_CHECKCOUNTRY As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("CHECKCOUNTRY", x_CHECKCOUNTRY) Then
                Me.CHECKCOUNTRY = x_CHECKCOUNTRY
            End If
            
            Dim x_CHECKMIDDLENAME As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("CHECKMIDDLENAME", x_CHECKMIDDLENAME) Then
                Me.CHECKMIDDLENAME = x_CHECKMIDDLENAME
            End If
            
            Dim x_CHECKMAIDENNAME As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("CHECKMAIDENNAME", x_CHECKMAIDENNAME) Then
                Me.CHECKMAIDENNAME = x_CHECKMAIDENNAME
            End If
            
            Dim x_CHECKBIRTHDATE As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("CHECKBIRTHDATE", x_CHECKBIRTHDATE) Then
                Me.CHECKBIRTHDATE = x_CHECKBIRTHDATE
            End If
            
            Dim x_CHECKGENDER As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("CHECKGENDER", x_CHECKGENDER) Then
                Me.CHECKGENDER = x_CHECKGENDER
            End If
            
            Dim x_INCLUDEINACTIVE As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("INCLUDEINACTIVE", x_INCLUDEINACTIVE) Then
                Me.INCLUDEINACTIVE = x_INCLUDEINACTIVE
            End If
            
            Dim x_INCLUDEDECEASED As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("INCLUDEDECEASED", x_INCLUDEDECEASED) Then
                Me.INCLUDEDECEASED = x_INCLUDEDECEASED
            End If
            
            Dim x_INCLUDEGROUPS As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("INCLUDEGROUPS", x_INCLUDEGROUPS) Then
                Me.INCLUDEGROUPS = x_INCLUDEGROUPS
            End If
            
            Dim x_INCLUDEORGANIZATIONS As Boolean = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("INCLUDEORGANIZATIONS", x_INCLUDEORGANIZATIONS) Then
                Me.INCLUDEORGANIZATIONS = x_INCLUDEORGANIZATIONS
            End If
            
            ' The GUID locals start at Guid.Empty only as a placeholder. The property is assigned
            ' only when the lookup succeeds; otherwise it keeps its earlier value.
            Dim x_BUSINESSPROCESSCATALOGID As Global.System.Guid = Global.System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSCATALOGID", x_BUSINESSPROCESSCATALOGID) Then
                Me.BUSINESSPROCESSCATALOGID = x_BUSINESSPROCESSCATALOGID
            End If
            
            Dim x_PARAMETERSID As Global.System.Guid = Global.System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PARAMETERSID", x_PARAMETERSID) Then
                Me.PARAMETERSID = x_PARAMETERSID
            End If
        End Sub
        
        ''' <summary>
        ''' Routes the base-class entry point to SetValues, so loading through the base type and
        ''' through the reply constructor map fields the same way. Unlike that constructor, it does
        ''' not check dataFormItem for Nothing.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class
    
    ''' <summary>
    ''' The private constructor below prevents instances, so callers use only the shared members.
    ''' Those members tie every request to the single spec GUID in _specId.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentDuplicateSearchProcessViewForm
        
        ''' <summary>
        ''' Identifies the data form specification to the service. CreateRequest copies it into
        ''' every load request, so changing it retargets all loads made through this class.
        ''' </summary>
        Private Shared ReadOnly _specId As Global.System.Guid = New Global.System.Guid("43fc1d08-ca18-4e8d-bc47-ca59384c024a")
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As Global.System.Guid
            Get
                Return ConstituentDuplicateSearchProcessViewForm._specId
            End Get
        End Property
        
        ''' <summary>
        ''' Creates a data form load request for ConstituentDuplicateSearchProcess.
        ''' </summary>
        ''' <param name="provider">The DorveTecWebServiceProvider to use those settings in the WebServiceProxy.</param>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            ' Delegates to DataFormServices with the fixed spec ID. LoadData, or any other caller,
            ' sets RecordID on the returned request afterwards as needed.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentDuplicateSearchProcessViewForm._specId)
        End Function
        
        ''' <param name="provider">The DorveTecWebServiceProvider to use for the WebAPI call.</param>
        ''' <param name="recordId">The RecordID parameter expects an ID value for a new or existing record.</param>
        Public Shared Overloads Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,  _
                    ByVal recordId As String) As ConstituentDuplicateSearchProcessViewFormData
            ' Validation runs first, so any exception it raises occurs before a request is built
            ' or sent.
            Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ConstituentDuplicateSearchProcessViewForm.CreateRequest(provider)
            ' The ID is stored as a String on the request; the second overload then makes the
            ' actual call.
            request.RecordID = recordId
            Return ConstituentDuplicateSearchProcessViewForm.LoadData(provider, request)
        End Function
        
        ''' <summary>
        ''' Executes a LoadDataFormData call to a service for this data form.
        ''' </summary>
        ''' <param name="request">The DataFormLoadRequest to use for the WebAPI call.</param>
        Public Shared Overloads Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentDuplicateSearchProcessViewFormData
            ' GetFormData is generic over the result type, so the type argument here selects the
            ' typed data object returned. The provider supplies the settings used for the call.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentDuplicateSearchProcessViewFormData)(provider, request)
        End Function
    End Class
End Namespace
