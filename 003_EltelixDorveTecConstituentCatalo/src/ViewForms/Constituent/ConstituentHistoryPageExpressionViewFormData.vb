#Region "summary"

'    Used to pulate additional non-core information and preferences.
'    
'    Summary of user interface changes
'        Page Expression   

'        This form is converted.

'        Form at a Glance
'            Populates additional, commonly requested information including ability to add spouse link.

#End Region

#Region "imports"

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace ViewForms.Constituent

''' <summary>
''' <para><c>Summary information.</c></para>
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentHistoryPageExpressionViewFormData
   Inherits ViewFormData

#Region "fields"
    ''' <summary>
    ''' Every field is nullable and starts as Nothing. SetValues only ever assigns, so Nothing means
    ''' the value was never loaded, not that the flag is false.
    ''' </summary>
    Private _NAME As System.String
    ''' <summary>
    ''' In a VB If, a Nothing flag behaves as False. Test HasValue wherever an unloaded flag must be
    ''' told apart from a false one.
    ''' </summary>
    Private _ISINACTIVE As System.Nullable(Of System.Boolean)
    Private _DECEASED As System.Nullable(Of System.Boolean)
    Private _ISORG As System.Nullable(Of System.Boolean)
    Private _ISSELF As System.Nullable(Of System.Boolean)
    Private _ISPROSPECT As System.Nullable(Of System.Boolean)
    Private _ISFORMERPROSPECT As System.Nullable(Of System.Boolean)
    Private _ISFUNDRAISER As System.Nullable(Of System.Boolean)
    Private _ISFORMERFUNDRAISER As System.Nullable(Of System.Boolean)
    Private _ISVOLUNTEER As System.Nullable(Of System.Boolean)
    Private _ISFORMERVOLUNTEER As System.Nullable(Of System.Boolean)
    Private _ISCOMMUNITYMEMBER As System.Nullable(Of System.Boolean)
    Private _ISREGISTRANT As System.Nullable(Of System.Boolean)
    Private _ISVENDOR As System.Nullable(Of System.Boolean)
    ''' <summary>
    ''' Nullable Guid. It stays Nothing unless the APPUSERID lookup succeeds.
    ''' </summary>
    Private _APPUSERID As System.Nullable(Of System.Guid)
    Private _ATTRIBUTEDEFINED As System.Nullable(Of System.Boolean)
    Private _SMARTFIELDDEFINED As System.Nullable(Of System.Boolean)
    Private _UPDATEPENDING As System.Nullable(Of System.Boolean)
    Private _CONSTITUENTID As System.Nullable(Of System.Guid)
    Private _HASSPOUSE As System.Nullable(Of System.Boolean)
    ''' <summary>
    ''' AGE is the only field SetValues reads raw rather than through
    ''' TryGetValueForPropertyAssignment. The AGE block there shows how string and typed values are
    ''' handled.
    ''' </summary>
    Private _AGE As System.Nullable(Of Integer)
    Private _ISALUMNUS As System.Nullable(Of System.Boolean)
    Private _ISSTUDENT As System.Nullable(Of System.Boolean)
    Private _ISFORMERSTUDENT As System.Nullable(Of System.Boolean)
    Private _VALIDSEARCHCRITERIASTRICT As System.Nullable(Of System.Boolean)
    Private _VALIDSEARCHCRITERIARELAXED As System.Nullable(Of System.Boolean)
    Private _HASCOMMUNITYDATA As System.Nullable(Of System.Boolean)
    Private _ISGROUPMEMBER As System.Nullable(Of System.Boolean)
    Private _ISGROUP As System.Nullable(Of System.Boolean)
    Private _ISHOUSEHOLD As System.Nullable(Of System.Boolean)
    Private _HASSTEWARDSHIPPLAN As System.Nullable(Of System.Boolean)
    Private _ISPLANNEDGIVER As System.Nullable(Of System.Boolean)
    Private _ISBANK As System.Nullable(Of System.Boolean)
    Private _ISCOMMITTEE As System.Nullable(Of System.Boolean)
    Private _ISGRANTOR As System.Nullable(Of System.Boolean)
    Private _ISSPONSOR As System.Nullable(Of System.Boolean)
    Private _ISCOMMITTEEMEMBER As System.Nullable(Of System.Boolean)
    ''' <summary>
    ''' Held as a Byte, so only codes from 0 to 255 can be stored.
    ''' </summary>
    Private _SPONSORTYPECODE As System.Nullable(Of System.Byte)
    Private _ISFACULTY As System.Nullable(Of System.Boolean)
    Private _ISFORMERSPONSOR As System.Nullable(Of System.Boolean)
    Private _HASRECEIVEDFUNDS As System.Nullable(Of System.Boolean)
#End Region

#Region "properties"
   ''' <summary>
   ''' <para>The name of the constituent.</para>
   ''' </summary>

    Public Property NAME As System.String
        Get
            Return _NAME
        End Get
      Set(ByVal value As System.String)
         _NAME = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is inactive.</para>
   ''' </summary>

    Public Property ISINACTIVE As System.Nullable(Of System.Boolean)
        Get
            Return _ISINACTIVE
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISINACTIVE = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is deceased.</para>
   ''' </summary>

    Public Property DECEASED As System.Nullable(Of System.Boolean)
        Get
            Return _DECEASED
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _DECEASED = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is an organization.</para>
   ''' </summary>

    Public Property ISORG As System.Nullable(Of System.Boolean)
        Get
            Return _ISORG
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISORG = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is the user self.</para>
   ''' </summary>

    Public Property ISSELF As System.Nullable(Of System.Boolean)
        Get
            Return _ISSELF
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISSELF = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is a prospect.</para>
   ''' </summary>

    Public Property ISPROSPECT As System.Nullable(Of System.Boolean)
        Get
            Return _ISPROSPECT
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISPROSPECT = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is a former prospect.</para>
   ''' </summary>

    Public Property ISFORMERPROSPECT As System.Nullable(Of System.Boolean)
        Get
            Return _ISFORMERPROSPECT
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISFORMERPROSPECT = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is a fundraiser.</para>
   ''' </summary>

    Public Property ISFUNDRAISER As System.Nullable(Of System.Boolean)
        Get
            Return _ISFUNDRAISER
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISFUNDRAISER = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is a former fundraiser.</para>
   ''' </summary>

    Public Property ISFORMERFUNDRAISER As System.Nullable(Of System.Boolean)
        Get
            Return _ISFORMERFUNDRAISER
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISFORMERFUNDRAISER = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is a volunteer.</para>
   ''' </summary>

    Public Property ISVOLUNTEER As System.Nullable(Of System.Boolean)
        Get
            Return _ISVOLUNTEER
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISVOLUNTEER = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is a former volunteer.</para>
   ''' </summary>

    Public Property ISFORMERVOLUNTEER As System.Nullable(Of System.Boolean)
        Get
            Return _ISFORMERVOLUNTEER
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISFORMERVOLUNTEER = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is a community member.</para>
   ''' </summary>

    Public Property ISCOMMUNITYMEMBER As System.Nullable(Of System.Boolean)
        Get
            Return _ISCOMMUNITYMEMBER
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISCOMMUNITYMEMBER = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is a registrant.</para>
   ''' </summary>

    Public Property ISREGISTRANT As System.Nullable(Of System.Boolean)
        Get
            Return _ISREGISTRANT
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISREGISTRANT = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is a vendor.</para>
   ''' </summary>

    Public Property ISVENDOR As System.Nullable(Of System.Boolean)
        Get
            Return _ISVENDOR
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISVENDOR = value
      End Set
    End Property
   ''' <summary>
   ''' <para>App User ID of the constituent, if any.</para>
   ''' </summary>

    Public Property APPUSERID As System.Nullable(Of System.Guid)
        Get
            Return _APPUSERID
        End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
         _APPUSERID = value
      End Set
    End Property
   ''' <summary>
   ''' <para>User Defined Attribute identifier.</para>
   ''' </summary>

    Public Property ATTRIBUTEDEFINED As System.Nullable(Of System.Boolean)
        Get
            Return _ATTRIBUTEDEFINED
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ATTRIBUTEDEFINED = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Smart Fields identifier.</para>
   ''' </summary>

    Public Property SMARTFIELDDEFINED As System.Nullable(Of System.Boolean)
        Get
            Return _SMARTFIELDDEFINED
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _SMARTFIELDDEFINED = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Update Pending identifier.</para>
   ''' </summary>

    Public Property UPDATEPENDING As System.Nullable(Of System.Boolean)
        Get
            Return _UPDATEPENDING
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _UPDATEPENDING = value
      End Set
    End Property
   ''' <summary>
   ''' <para>The unique identifier of the constituent.</para>
   ''' </summary>

    Public Property CONSTITUENTID As System.Nullable(Of System.Guid)
        Get
            Return _CONSTITUENTID
        End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
         _CONSTITUENTID = value
      End Set
    End Property
   ''' <summary>
   ''' <para>A flag indicating if a spouse has been identified for the constituent.</para>
   ''' </summary>

    Public Property HASSPOUSE As System.Nullable(Of System.Boolean)
        Get
            Return _HASSPOUSE
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _HASSPOUSE = value
      End Set
    End Property
   ''' <summary>
   ''' <para>This indicates the Age of the constituent</para>
   ''' </summary>

    Public Property AGE As System.Nullable(Of Integer)
        Get
            Return _AGE
        End Get
      Set(ByVal value As System.Nullable(Of Integer))
         _AGE = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is an alumnus.</para>
   ''' </summary>

    Public Property ISALUMNUS As System.Nullable(Of System.Boolean)
        Get
            Return _ISALUMNUS
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISALUMNUS = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent is a student.</para>
   ''' </summary>

    Public Property ISSTUDENT As System.Nullable(Of System.Boolean)
        Get
            Return _ISSTUDENT
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISSTUDENT = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines the constituent is a former student.</para>
   ''' </summary>

    Public Property ISFORMERSTUDENT As System.Nullable(Of System.Boolean)
        Get
            Return _ISFORMERSTUDENT
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISFORMERSTUDENT = value
      End Set
    End Property
   ''' <summary>
   ''' <para>This indicates whether or not the search criteria are valid with the strict mode in effect.</para>
   ''' </summary>

    Public Property VALIDSEARCHCRITERIASTRICT As System.Nullable(Of System.Boolean)
        Get
            Return _VALIDSEARCHCRITERIASTRICT
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _VALIDSEARCHCRITERIASTRICT = value
      End Set
    End Property
   ''' <summary>
   ''' <para>This indicates whether or not the search criteria are valid with the relaxed mode in effect.</para>
   ''' </summary>

    Public Property VALIDSEARCHCRITERIARELAXED As System.Nullable(Of System.Boolean)
        Get
            Return _VALIDSEARCHCRITERIARELAXED
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _VALIDSEARCHCRITERIARELAXED = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Determines if the constituent has community data.</para>
   ''' </summary>

    Public Property HASCOMMUNITYDATA As System.Nullable(Of System.Boolean)
        Get
            Return _HASCOMMUNITYDATA
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _HASCOMMUNITYDATA = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Indicates whether the constituent is currently a member of one or more groups.</para>
   ''' </summary>

    Public Property ISGROUPMEMBER As System.Nullable(Of System.Boolean)
        Get
            Return _ISGROUPMEMBER
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISGROUPMEMBER = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Indicates whether the constituent is a group.</para>
   ''' </summary>

    Public Property ISGROUP As System.Nullable(Of System.Boolean)
        Get
            Return _ISGROUP
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISGROUP = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Indicates whether the constituent is a household.</para>
   ''' </summary>

    Public Property ISHOUSEHOLD As System.Nullable(Of System.Boolean)
        Get
            Return _ISHOUSEHOLD
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISHOUSEHOLD = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Indicates whether the constituent has one or more stewardship plans.</para>
   ''' </summary>

    Public Property HASSTEWARDSHIPPLAN As System.Nullable(Of System.Boolean)
        Get
            Return _HASSTEWARDSHIPPLAN
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _HASSTEWARDSHIPPLAN = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Indicates whether the constituent has one or more planned-giving records.</para>
   ''' </summary>

    Public Property ISPLANNEDGIVER As System.Nullable(Of System.Boolean)
        Get
            Return _ISPLANNEDGIVER
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISPLANNEDGIVER = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Indicates whether the constituent is a bank.</para>
   ''' </summary>

    Public Property ISBANK As System.Nullable(Of System.Boolean)
        Get
            Return _ISBANK
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISBANK = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Indicates whether the constituent is a committee.</para>
   ''' </summary>

    Public Property ISCOMMITTEE As System.Nullable(Of System.Boolean)
        Get
            Return _ISCOMMITTEE
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISCOMMITTEE = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Indicates whether the constituent is a grant giver.</para>
   ''' </summary>

    Public Property ISGRANTOR As System.Nullable(Of System.Boolean)
        Get
            Return _ISGRANTOR
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISGRANTOR = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Indicates whether the constituent is a current sponsor for fundraising events.</para>
   ''' </summary>

    Public Property ISSPONSOR As System.Nullable(Of System.Boolean)
        Get
            Return _ISSPONSOR
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISSPONSOR = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Indicates whether the constituent is a committee member.</para>
   ''' </summary>

    Public Property ISCOMMITTEEMEMBER As System.Nullable(Of System.Boolean)
        Get
            Return _ISCOMMITTEEMEMBER
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISCOMMITTEEMEMBER = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Contains the identifier for the constituent's sponsor type (see the Define sponsor types page).</para>
   ''' </summary>

    Public Property SPONSORTYPECODE As System.Nullable(Of System.Byte)
        Get
            Return _SPONSORTYPECODE
        End Get
      Set(ByVal value As System.Nullable(Of System.Byte))
         _SPONSORTYPECODE = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Indicates whether the constituent is a faculty member.</para>
   ''' </summary>

    Public Property ISFACULTY As System.Nullable(Of System.Boolean)
        Get
            Return _ISFACULTY
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISFACULTY = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Indicates whether the constituent is a former sponsor for fundraising events.</para>
   ''' </summary>

    Public Property ISFORMERSPONSOR As System.Nullable(Of System.Boolean)
        Get
            Return _ISFORMERSPONSOR
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _ISFORMERSPONSOR = value
      End Set
    End Property
   ''' <summary>
   ''' <para>Indicates whether a constituent has received funds from other constituents or sponsors.</para>
   ''' </summary>

    Public Property HASRECEIVEDFUNDS As System.Nullable(Of System.Boolean)
        Get
            Return _HASRECEIVEDFUNDS
        End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
         _HASRECEIVEDFUNDS = value
      End Set
    End Property
#End Region

#Region "constructors"
   ''' <summary>
   ''' <para>The data class default constructor.</para>
   ''' </summary>
    Public Sub New()

        ' call default constructor
        MyBase.New()

    End Sub

   ''' <summary>
   ''' <para>Constructor that initializes this data class' values from a DataFormLoadReply.</para>
   ''' </summary>
   ''' <param name="reply">The reply used to initialize this data class</param>
    Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply )

        ' call default constructor
        MyClass.New()

        ' set values from reply
        If (reply IsNot Nothing) Then
            ' A missing reply, or a reply without an item, is not an error. The object is returned
            ' with every flag, id and AGE still Nothing.
            If (reply.DataFormItem IsNot Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End If

    End Sub

   ''' <summary>
   ''' <para>Constructor that initializes this data class' values from a DataFormItemXml string.</para>
   ''' </summary>
   ''' <param name="dataFormItemXml">The python string to initialize this data class</param>
   Public Sub New(ByVal dataFormItemXml As String)

      ' call default constructor
      MyClass.New()

      ' set values from reply
      Me.SetValuesFromDataFormItem(dataFormItemXml)

   End Sub


#End Region

#Region "subs"

   ''' <summary>
   ''' <para>This view form's public guid identifier.</para>
   ''' </summary>
   '''<remarks>Useful if you need to create a DataFormReference object for this view form.</remarks>
   Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
         ' The id is taken from ConstituentHistoryPageExpressionViewForm.SpecId, so this class and
         ' its loader share one value.
         Return ConstituentHistoryPageExpressionViewForm.SpecId
      End Get
   End Property

   ''' <summary>
   ''' Assigns each property only when its lookup succeeds and never resets one. Reloading an
   ''' existing object therefore keeps the earlier values for any field the new item lacks. No block
   ''' reads another block's result, so their order does not matter.
   ''' </summary>
   Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)

      ' value and fieldValue are used only by the AGE block.
      Dim value As Object = Nothing
      Dim fieldValue As DataFormFieldValue = Nothing

      Dim tempNAMEValue As System.String = Nothing
      ' In VB, Nothing for a Boolean is False, so each flag temp starts as False. The reset before
      ' each lookup gives that same starting value.
      Dim tempISINACTIVEValue As System.Boolean = Nothing
      Dim tempDECEASEDValue As System.Boolean = Nothing
      Dim tempISORGValue As System.Boolean = Nothing
      Dim tempISSELFValue As System.Boolean = Nothing
      Dim tempISPROSPECTValue As System.Boolean = Nothing
      Dim tempISFORMERPROSPECTValue As System.Boolean = Nothing
      Dim tempISFUNDRAISERValue As System.Boolean = Nothing
      Dim tempISFORMERFUNDRAISERValue As System.Boolean = Nothing
      Dim tempISVOLUNTEERValue As System.Boolean = Nothing
      Dim tempISFORMERVOLUNTEERValue As System.Boolean = Nothing
      Dim tempISCOMMUNITYMEMBERValue As System.Boolean = Nothing
      Dim tempISREGISTRANTValue As System.Boolean = Nothing
      Dim tempISVENDORValue As System.Boolean = Nothing
      Dim tempAPPUSERIDValue As System.Guid = Nothing
      Dim tempATTRIBUTEDEFINEDValue As System.Boolean = Nothing
      Dim tempSMARTFIELDDEFINEDValue As System.Boolean = Nothing
      Dim tempUPDATEPENDINGValue As System.Boolean = Nothing
      Dim tempCONSTITUENTIDValue As System.Guid = Nothing
      Dim tempHASSPOUSEValue As System.Boolean = Nothing
      Dim tempAGEValue As System.Nullable(Of Integer) = Nothing
      Dim tempISALUMNUSValue As System.Boolean = Nothing
      Dim tempISSTUDENTValue As System.Boolean = Nothing
      Dim tempISFORMERSTUDENTValue As System.Boolean = Nothing
      Dim tempVALIDSEARCHCRITERIASTRICTValue As System.Boolean = Nothing
      Dim tempVALIDSEARCHCRITERIARELAXEDValue As System.Boolean = Nothing
      Dim tempHASCOMMUNITYDATAValue As System.Boolean = Nothing
      Dim tempISGROUPMEMBERValue As System.Boolean = Nothing
      Dim tempISGROUPValue As System.Boolean = Nothing
      Dim tempISHOUSEHOLDValue As System.Boolean = Nothing
      Dim tempHASSTEWARDSHIPPLANValue As System.Boolean = Nothing
      Dim tempISPLANNEDGIVERValue As System.Boolean = Nothing
      Dim tempISBANKValue As System.Boolean = Nothing
      Dim tempISCOMMITTEEValue As System.Boolean = Nothing
      Dim tempISGRANTORValue As System.Boolean = Nothing
      Dim tempISSPONSORValue As System.Boolean = Nothing
      Dim tempISCOMMITTEEMEMBERValue As System.Boolean = Nothing
      ' In VB, Nothing for a Byte is 0. This matches the 0 reset before the SPONSORTYPECODE
      ' lookup.
      Dim tempSPONSORTYPECODEValue As System.Byte = Nothing
      Dim tempISFACULTYValue As System.Boolean = Nothing
      Dim tempISFORMERSPONSORValue As System.Boolean = Nothing
      Dim tempHASRECEIVEDFUNDSValue As System.Boolean = Nothing

      Dim tempStringValue As System.String = Nothing

      'Set values in data class' public properties

      tempStringValue = Nothing
      ' The string temp is passed straight through, with no trimming or empty check.
      If (dfi.TryGetValueForPropertyAssignment("NAME", tempNAMEValue)) Then
         Me.NAME = tempNAMEValue
      End If

      ' Each flag temp is reset to False before its lookup. The reset only reaches the property if
      ' the lookup succeeds.
      tempISINACTIVEValue = False
      ' The temp is a plain Boolean, so a successful lookup always gives ISINACTIVE a value.
      ' Example: the lookup succeeds with False, so ISINACTIVE.HasValue is True and its value is
      ' False. If the lookup returns False, ISINACTIVE stays Nothing.
      If (dfi.TryGetValueForPropertyAssignment("ISINACTIVE", tempISINACTIVEValue)) Then
         Me.ISINACTIVE = tempISINACTIVEValue
      End If

      tempDECEASEDValue = False
      ' Every flag below follows the ISINACTIVE pattern with its own temp, so a value read for one
      ' field never carries into another.
      If (dfi.TryGetValueForPropertyAssignment("DECEASED", tempDECEASEDValue)) Then
         Me.DECEASED = tempDECEASEDValue
      End If

      tempISORGValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISORG", tempISORGValue)) Then
         Me.ISORG = tempISORGValue
      End If

      tempISSELFValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISSELF", tempISSELFValue)) Then
         Me.ISSELF = tempISSELFValue
      End If

      tempISPROSPECTValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISPROSPECT", tempISPROSPECTValue)) Then
         Me.ISPROSPECT = tempISPROSPECTValue
      End If

      ' Each current flag and its former flag are loaded from separate keys. Nothing here stops
      ' both being True or both being Nothing.
      tempISFORMERPROSPECTValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISFORMERPROSPECT", tempISFORMERPROSPECTValue)) Then
         Me.ISFORMERPROSPECT = tempISFORMERPROSPECTValue
      End If

      tempISFUNDRAISERValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISFUNDRAISER", tempISFUNDRAISERValue)) Then
         Me.ISFUNDRAISER = tempISFUNDRAISERValue
      End If

      tempISFORMERFUNDRAISERValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISFORMERFUNDRAISER", tempISFORMERFUNDRAISERValue)) Then
         Me.ISFORMERFUNDRAISER = tempISFORMERFUNDRAISERValue
      End If

      tempISVOLUNTEERValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISVOLUNTEER", tempISVOLUNTEERValue)) Then
         Me.ISVOLUNTEER = tempISVOLUNTEERValue
      End If

      tempISFORMERVOLUNTEERValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISFORMERVOLUNTEER", tempISFORMERVOLUNTEERValue)) Then
         Me.ISFORMERVOLUNTEER = tempISFORMERVOLUNTEERValue
      End If

      tempISCOMMUNITYMEMBERValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISCOMMUNITYMEMBER", tempISCOMMUNITYMEMBERValue)) Then
         Me.ISCOMMUNITYMEMBER = tempISCOMMUNITYMEMBERValue
      End If

      tempISREGISTRANTValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISREGISTRANT", tempISREGISTRANTValue)) Then
         Me.ISREGISTRANT = tempISREGISTRANTValue
      End If

      tempISVENDORValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISVENDOR", tempISVENDORValue)) Then
         Me.ISVENDOR = tempISVENDORValue
      End If

      ' With a Guid temp, APPUSERID has a value whenever the lookup succeeds and is Nothing
      ' otherwise.
      tempAPPUSERIDValue = Nothing
      If (dfi.TryGetValueForPropertyAssignment("APPUSERID", tempAPPUSERIDValue)) Then
         Me.APPUSERID = tempAPPUSERIDValue
      End If

      tempATTRIBUTEDEFINEDValue = False
      If (dfi.TryGetValueForPropertyAssignment("ATTRIBUTEDEFINED", tempATTRIBUTEDEFINEDValue)) Then
         Me.ATTRIBUTEDEFINED = tempATTRIBUTEDEFINEDValue
      End If

      tempSMARTFIELDDEFINEDValue = False
      If (dfi.TryGetValueForPropertyAssignment("SMARTFIELDDEFINED", tempSMARTFIELDDEFINEDValue)) Then
         Me.SMARTFIELDDEFINED = tempSMARTFIELDDEFINEDValue
      End If

      tempUPDATEPENDINGValue = False
      If (dfi.TryGetValueForPropertyAssignment("UPDATEPENDING", tempUPDATEPENDINGValue)) Then
         Me.UPDATEPENDING = tempUPDATEPENDINGValue
      End If

      ' CONSTITUENTID follows the same rule as APPUSERID. It gets a value only when its own lookup
      ' succeeds.
      tempCONSTITUENTIDValue = Nothing
      If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", tempCONSTITUENTIDValue)) Then
         Me.CONSTITUENTID = tempCONSTITUENTIDValue
      End If

      tempHASSPOUSEValue = False
      If (dfi.TryGetValueForPropertyAssignment("HASSPOUSE", tempHASSPOUSEValue)) Then
         Me.HASSPOUSE = tempHASSPOUSEValue
      End If

      ' Cleared before use, as every other temp is before its lookup.
      value = Nothing
      fieldValue = Nothing
      ' AGE is read as a raw field value, so both a string and a typed number are accepted. A
      ' missing field, a Nothing field value, a Nothing value or DBNull each leave AGE as it was.
      If (dfi.TryGetValue("AGE", fieldValue)) Then
         If (fieldValue IsNot Nothing) Then
            value = fieldValue.Value
            If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then
               ' A string value goes through DataListUtility.DataListStringValueToInt. Any other
               ' value is cast directly with CType.
               If (TypeOf value Is String) Then
                  Me.AGE = DataListUtility.DataListStringValueToInt(CType(value, String))
               Else
                  ' Example: a boxed Integer 42 sets AGE to 42.
                  Me.AGE = CType(value, System.Nullable(Of Integer))
               End If
            End If
         End If
      End If

      tempISALUMNUSValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISALUMNUS", tempISALUMNUSValue)) Then
         Me.ISALUMNUS = tempISALUMNUSValue
      End If

      tempISSTUDENTValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISSTUDENT", tempISSTUDENTValue)) Then
         Me.ISSTUDENT = tempISSTUDENTValue
      End If

      tempISFORMERSTUDENTValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISFORMERSTUDENT", tempISFORMERSTUDENTValue)) Then
         Me.ISFORMERSTUDENT = tempISFORMERSTUDENTValue
      End If

      ' The strict and relaxed search flags are separate fields. Neither one is derived from the
      ' other here.
      tempVALIDSEARCHCRITERIASTRICTValue = False
      If (dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIASTRICT", tempVALIDSEARCHCRITERIASTRICTValue)) Then
         Me.VALIDSEARCHCRITERIASTRICT = tempVALIDSEARCHCRITERIASTRICTValue
      End If

      tempVALIDSEARCHCRITERIARELAXEDValue = False
      If (dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIARELAXED", tempVALIDSEARCHCRITERIARELAXEDValue)) Then
         Me.VALIDSEARCHCRITERIARELAXED = tempVALIDSEARCHCRITERIARELAXEDValue
      End If

      tempHASCOMMUNITYDATAValue = False
      If (dfi.TryGetValueForPropertyAssignment("HASCOMMUNITYDATA", tempHASCOMMUNITYDATAValue)) Then
         Me.HASCOMMUNITYDATA = tempHASCOMMUNITYDATAValue
      End If

      ' ISGROUPMEMBER and ISGROUP are set only from their own keys. This code does not check one
      ' against the other.
      tempISGROUPMEMBERValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISGROUPMEMBER", tempISGROUPMEMBERValue)) Then
         Me.ISGROUPMEMBER = tempISGROUPMEMBERValue
      End If

      tempISGROUPValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISGROUP", tempISGROUPValue)) Then
         Me.ISGROUP = tempISGROUPValue
      End If

      tempISHOUSEHOLDValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", tempISHOUSEHOLDValue)) Then
         Me.ISHOUSEHOLD = tempISHOUSEHOLDValue
      End If

      tempHASSTEWARDSHIPPLANValue = False
      If (dfi.TryGetValueForPropertyAssignment("HASSTEWARDSHIPPLAN", tempHASSTEWARDSHIPPLANValue)) Then
         Me.HASSTEWARDSHIPPLAN = tempHASSTEWARDSHIPPLANValue
      End If

      tempISPLANNEDGIVERValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISPLANNEDGIVER", tempISPLANNEDGIVERValue)) Then
         Me.ISPLANNEDGIVER = tempISPLANNEDGIVERValue
      End If

      tempISBANKValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISBANK", tempISBANKValue)) Then
         Me.ISBANK = tempISBANKValue
      End If

      tempISCOMMITTEEValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISCOMMITTEE", tempISCOMMITTEEValue)) Then
         Me.ISCOMMITTEE = tempISCOMMITTEEValue
      End If

      tempISGRANTORValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISGRANTOR", tempISGRANTORValue)) Then
         Me.ISGRANTOR = tempISGRANTORValue
      End If

      tempISSPONSORValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISSPONSOR", tempISSPONSORValue)) Then
         Me.ISSPONSOR = tempISSPONSORValue
      End If

      tempISCOMMITTEEMEMBERValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISCOMMITTEEMEMBER", tempISCOMMITTEEMEMBERValue)) Then
         Me.ISCOMMITTEEMEMBER = tempISCOMMITTEEMEMBERValue
      End If

      ' Reset to 0 rather than False because the temp is a Byte. The property gets the byte only
      ' when the lookup succeeds.
      tempSPONSORTYPECODEValue = 0
      If (dfi.TryGetValueForPropertyAssignment("SPONSORTYPECODE", tempSPONSORTYPECODEValue)) Then
         Me.SPONSORTYPECODE = tempSPONSORTYPECODEValue
      End If

      tempISFACULTYValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISFACULTY", tempISFACULTYValue)) Then
         Me.ISFACULTY = tempISFACULTYValue
      End If

      tempISFORMERSPONSORValue = False
      If (dfi.TryGetValueForPropertyAssignment("ISFORMERSPONSOR", tempISFORMERSPONSORValue)) Then
         Me.ISFORMERSPONSOR = tempISFORMERSPONSORValue
      End If

      tempHASRECEIVEDFUNDSValue = False
      If (dfi.TryGetValueForPropertyAssignment("HASRECEIVEDFUNDS", tempHASRECEIVEDFUNDSValue)) Then
         Me.HASRECEIVEDFUNDS = tempHASRECEIVEDFUNDSValue
      End If

   End Sub

   ''' <summary>
   ''' <para>Sets the values in the data class' from the specified data form item.</para>
   ''' </summary>
   ''' <param name="dataFormItem">The data form item to load from.</param>
   Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      ' The override and the reply constructor both go through SetValues, so the assign-only rule
      ' holds either way.
      Me.SetValues(dataFormItem)
   End Sub

#End Region

End Class
End Namespace
