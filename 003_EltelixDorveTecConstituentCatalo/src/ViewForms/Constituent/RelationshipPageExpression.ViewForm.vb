' Holds the values that a view form loads and fills them from a DataFormItem. Each value sits in a
' nullable backing field behind a plain property, so a value the item does not supply stays
' Nothing rather than becoming False, zero or Guid.Empty. Instances are built empty, from a
' DataFormLoadReply, or from form-item XML. The reply constructor and the
' SetValuesFromDataFormItem override both end in SetValues, which looks up each field by its
' upper-case name and assigns only the values it finds. DataFormInstanceID links the data to
' RelationshipPageExpressionViewForm.SpecId.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Constituent

'DO NOT MODIFY THIS CLASS
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class RelationshipPageExpressionViewFormData
    Inherits ViewFormData

    ''' <summary>
    ''' Backing store for NAME. It starts as Nothing and is set only when SetValues finds a "NAME"
    ''' entry, so a reload that lacks the entry keeps the earlier string.
    ''' </summary>
    Private _NAME As String
    ''' <summary>
    ''' [Extension Category="NameFormatter"]
    ''' [Extension Source="Eltelix_DorveTec_Constituent__VW_RELATIONSHIPS__84a0981d-0b42-43ec-aea3-67500168c48f"]
    ''' [Extension RecordID="2ae8b86c-e6be-df11-ac5d-0024ff3813ad"]
    ''' </summary>
    Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal value As String)
            _NAME = value
        End Set
    End Property
 
    ''' <summary>
    ''' Nullable rather than plain Boolean so three states stay distinct: Nothing means the loaded
    ''' item gave no value, while True and False come from the item. The same holds for every
    ''' Nullable(Of Boolean) field below.
    ''' </summary>
    Private _ISINACTIVE As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsEntityActive"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="e438d334-32ae-4d95-85d5-b554fb300dd2"]
    ''' </summary>
    Public Property ISINACTIVE() As Nullable(Of Boolean)
        Get
            Return _ISINACTIVE
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISINACTIVE = value
        End Set
    End Property
   
    ''' <summary>
    ''' Filled by SetValues from the "DECEASED" entry through the same typed lookup as the other
    ''' flags, so the property name and the lookup key must stay in step.
    ''' </summary>
    Private _DECEASED As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsConstituentDeceased"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="001f234e-1a1c-4bf1-a19a-937203f1e83b"]
    ''' </summary>
    Public Property DECEASED() As Nullable(Of Boolean)
        Get
            Return _DECEASED
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _DECEASED = value
        End Set
    End Property
   
    Private _ISORG As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsOrg"]
    ''' [Extension Source="Eltelix_DorveTec_Constituent__VW_CONSTITUENTS__29256395-7bf2-4148-ab2d-c076c5538512"]
    ''' [Extension RecordID="14bb583d-9bc7-457c-97fe-f385d6c26cc0"]
    ''' </summary>
    Public Property ISORG() As Nullable(Of Boolean)
        Get
            Return _ISORG
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISORG = value
        End Set
    End Property
   
    Private _ISSELF As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsSelf"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="d015d085-b634-43b1-9d92-a0d4a4c12ac1"]
    ''' </summary>
    Public Property ISSELF() As Nullable(Of Boolean)
        Get
            Return _ISSELF
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISSELF = value
        End Set
    End Property
   
    Private _ISPROSPECT As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsProspect"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="5601fe81-37fc-417e-a23b-b1604c553185"]
    ''' </summary>
    Public Property ISPROSPECT() As Nullable(Of Boolean)
        Get
            Return _ISPROSPECT
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISPROSPECT = value
        End Set
    End Property
   
    Private _ISFORMERPROSPECT As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsFormerProspect"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="f88b0e6b-805f-444c-8345-e14a3c8c6d84"]
    ''' </summary>
    Public Property ISFORMERPROSPECT() As Nullable(Of Boolean)
        Get
            Return _ISFORMERPROSPECT
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISFORMERPROSPECT = value
        End Set
    End Property
   
    Private _ISFUNDRAISER As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsFundraiser"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="6a60703b-6acc-46c2-a7dd-04f347470276"]
    ''' </summary>
    Public Property ISFUNDRAISER() As Nullable(Of Boolean)
        Get
            Return _ISFUNDRAISER
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISFUNDRAISER = value
        End Set
    End Property
   
    Private _ISFORMERFUNDRAISER As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsFormerFundraiser"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="bfd056d4-f7ac-4918-ade2-e666f1d23b35"]
    ''' </summary>
    Public Property ISFORMERFUNDRAISER() As Nullable(Of Boolean)
        Get
            Return _ISFORMERFUNDRAISER
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISFORMERFUNDRAISER = value
        End Set
    End Property
   
    Private _ISVOLUNTEER As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsVolunteer"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="5c349fa5-30ca-4374-93df-dc77e68dc1ce"]
    ''' </summary>
    Public Property ISVOLUNTEER() As Nullable(Of Boolean)
        Get
            Return _ISVOLUNTEER
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISVOLUNTEER = value
        End Set
    End Property
   
    Private _ISFORMERVOLUNTEER As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsFormerVolunteer"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="6fdee32b-7be0-46ed-9b3e-c7d01fe0d156"]
    ''' </summary>
    Public Property ISFORMERVOLUNTEER() As Nullable(Of Boolean)
        Get
            Return _ISFORMERVOLUNTEER
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISFORMERVOLUNTEER = value
        End Set
    End Property
   
    Private _ISCOMMUNITYMEMBER As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsCommunityMember"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="b87a59b3-d544-4e73-99f5-98a8b3907f4d"]
    ''' </summary>
    Public Property ISCOMMUNITYMEMBER() As Nullable(Of Boolean)
        Get
            Return _ISCOMMUNITYMEMBER
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISCOMMUNITYMEMBER = value
        End Set
    End Property
   
    Private _ISREGISTRANT As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsRegistrant"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="203f1005-11bc-4b2a-9bde-b8f14b3da7b8"]
    ''' </summary>
    Public Property ISREGISTRANT() As Nullable(Of Boolean)
        Get
            Return _ISREGISTRANT
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISREGISTRANT = value
        End Set
    End Property
   
    Private _ISVENDOR As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsVendor"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="8dfdd868-4ab7-440b-9d35-d37c2411c07d"]
    ''' </summary>
    Public Property ISVENDOR() As Nullable(Of Boolean)
        Get
            Return _ISVENDOR
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISVENDOR = value
        End Set
    End Property
   
    ''' <summary>
    ''' Guid field filled by the typed lookup under the key "APPUSERID"; until then it stays
    ''' Nothing, which is distinct from Guid.Empty.
    ''' </summary>
    Private _APPUSERID As Nullable(Of Guid)
    ''' <summary>
    ''' [Extension Source="APPUSERID"]
    ''' [Extension RecordID="c6886699-e704-4868-9ec8-bb52550becb4"]
    ''' </summary>
    Public Property APPUSERID() As Nullable(Of Guid)
        Get
            Return _APPUSERID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _APPUSERID = value
        End Set
    End Property
   
    ''' <summary>
    ''' Has no extension summary but is loaded exactly like the described flags, under the key
    ''' "ATTRIBUTEDEFINED".
    ''' </summary>
    Private _ATTRIBUTEDEFINED As Nullable(Of Boolean)
    Public Property ATTRIBUTEDEFINED() As Nullable(Of Boolean)
        Get
            Return _ATTRIBUTEDEFINED
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ATTRIBUTEDEFINED = value
        End Set
    End Property
   
    ''' <summary>
    ''' Loaded under the key "SMARTFIELDDEFINED" with the Boolean lookup; Nothing means the item
    ''' carried no such value.
    ''' </summary>
    Private _SMARTFIELDDEFINED As Nullable(Of Boolean)
    Public Property SMARTFIELDDEFINED() As Nullable(Of Boolean)
        Get
            Return _SMARTFIELDDEFINED
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _SMARTFIELDDEFINED = value
        End Set
    End Property
   
    ''' <summary>
    ''' Loaded under the key "UPDATEPENDING"; like every other field, it is only ever written by
    ''' SetValues or by a caller through the property.
    ''' </summary>
    Private _UPDATEPENDING As Nullable(Of Boolean)
    Public Property UPDATEPENDING() As Nullable(Of Boolean)
        Get
            Return _UPDATEPENDING
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _UPDATEPENDING = value
        End Set
    End Property
   
    ''' <summary>
    ''' Filled from the "CONSTITUENTID" entry by the Guid lookup; an instance built with New() keeps
    ''' Nothing here until a load supplies it.
    ''' </summary>
    Private _CONSTITUENTID As Nullable(Of Guid)
    ''' <summary>
    ''' [Extension Source="Eltelix_FX_BusinessEntity__0aeeb3aa-d45e-4b3b-8820-05fac84c791d"]
    ''' [Extension RecordID="0fd186ba-28c6-47c4-b07b-478914990486"]
    ''' </summary>
    Public Property CONSTITUENTID() As Nullable(Of Guid)
        Get
            Return _CONSTITUENTID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _CONSTITUENTID = value
        End Set
    End Property
   
    Private _HASSPOUSE As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Source="Eltelix_DorveTec_Constituent__VW_RELATIONSHIPS__3373f94d-8714-4b16-8d56-f77c86bf4eff"]
    ''' [Extension RecordID="2e944dcf-962c-4ebd-a440-981418180f96"]
    ''' </summary>
    Public Property HASSPOUSE() As Nullable(Of Boolean)
        Get
            Return _HASSPOUSE
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _HASSPOUSE = value
        End Set
    End Property
   
    ''' <summary>
    ''' The only field that SetValues does not fill through TryGetValueForPropertyAssignment; it
    ''' reads the raw entry and accepts either a string or an integer value.
    ''' </summary>
    Private _AGE As Nullable(Of Integer)
    ''' <summary>
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="11e9b7cb-7adf-42e4-9573-b9ec5f627049"]
    ''' </summary>
    Public Property AGE() As Nullable(Of Integer)
        Get
            Return _AGE
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _AGE = value
        End Set
    End Property
   
    Private _ISALUMNUS As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsAlumnus"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="c43b24c3-374d-44cf-ae5e-72c40eb739af"]
    ''' </summary>
    Public Property ISALUMNUS() As Nullable(Of Boolean)
        Get
            Return _ISALUMNUS
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISALUMNUS = value
        End Set
    End Property
   
    Private _ISSTUDENT As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsStudent"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="3c9fa7f4-a18c-48e6-bdd7-d60b1e96a6eb"]
    ''' </summary>
    Public Property ISSTUDENT() As Nullable(Of Boolean)
        Get
            Return _ISSTUDENT
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISSTUDENT = value
        End Set
    End Property
   
    Private _ISFORMERSTUDENT As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsFormerStudent"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="6bb3d621-4f27-4524-aac1-4229906c212e"]
    ''' </summary>
    Public Property ISFORMERSTUDENT() As Nullable(Of Boolean)
        Get
            Return _ISFORMERSTUDENT
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISFORMERSTUDENT = value
        End Set
    End Property
   
    ''' <summary>
    ''' Loaded from "VALIDSEARCHCRITERIASTRICT" with the Boolean lookup, independent of its relaxed
    ''' counterpart below; the two are never derived from each other here.
    ''' </summary>
    Private _VALIDSEARCHCRITERIASTRICT As Nullable(Of Boolean)
    Public Property VALIDSEARCHCRITERIASTRICT() As Nullable(Of Boolean)
        Get
            Return _VALIDSEARCHCRITERIASTRICT
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _VALIDSEARCHCRITERIASTRICT = value
        End Set
    End Property
   
    ''' <summary>
    ''' Loaded separately from "VALIDSEARCHCRITERIARELAXED"; no code in this class relates it to the
    ''' strict flag.
    ''' </summary>
    Private _VALIDSEARCHCRITERIARELAXED As Nullable(Of Boolean)
    Public Property VALIDSEARCHCRITERIARELAXED() As Nullable(Of Boolean)
        Get
            Return _VALIDSEARCHCRITERIARELAXED
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _VALIDSEARCHCRITERIARELAXED = value
        End Set
    End Property
   
    ''' <summary>
    ''' Loaded from "HASCOMMUNITYDATA" like the other undescribed flags.
    ''' </summary>
    Private _HASCOMMUNITYDATA As Nullable(Of Boolean)
    Public Property HASCOMMUNITYDATA() As Nullable(Of Boolean)
        Get
            Return _HASCOMMUNITYDATA
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _HASCOMMUNITYDATA = value
        End Set
    End Property
   
    Private _ISGROUP As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsGroup"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="14ded07e-d6e8-4a97-a69c-9e9f9de6b98a"]
    ''' </summary>
    Public Property ISGROUP() As Nullable(Of Boolean)
        Get
            Return _ISGROUP
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISGROUP = value
        End Set
    End Property
   
    Private _ISHOUSEHOLD As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsHousehold"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="23084159-46be-4861-8073-ce3807b18406"]
    ''' </summary>
    Public Property ISHOUSEHOLD() As Nullable(Of Boolean)
        Get
            Return _ISHOUSEHOLD
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISHOUSEHOLD = value
        End Set
    End Property
   
    Private _ISGROUPMEMBER As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsGroupMember"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="00fd1c72-0753-4938-a4df-98f0b001f228"]
    ''' </summary>
    Public Property ISGROUPMEMBER() As Nullable(Of Boolean)
        Get
            Return _ISGROUPMEMBER
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISGROUPMEMBER = value
        End Set
    End Property
   
    Private _ISPLANNEDGIVER As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsPlannedGiver"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="94e3ad5b-d506-4f7c-bad9-f092a3e6d918"]
    ''' </summary>
    Public Property ISPLANNEDGIVER() As Nullable(Of Boolean)
        Get
            Return _ISPLANNEDGIVER
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISPLANNEDGIVER = value
        End Set
    End Property
   
    Private _ISBANK As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsBank"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="67b9794c-97e1-437f-8a84-142ed0d8a70a"]
    ''' </summary>
    Public Property ISBANK() As Nullable(Of Boolean)
        Get
            Return _ISBANK
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISBANK = value
        End Set
    End Property
   
    Private _ISCOMMITTEE As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsCommittee"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="1433d6db-7e26-4267-a76d-a4909a07b4a9"]
    ''' </summary>
    Public Property ISCOMMITTEE() As Nullable(Of Boolean)
        Get
            Return _ISCOMMITTEE
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISCOMMITTEE = value
        End Set
    End Property
   
    Private _ISGRANTOR As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsGrantor"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="c64d4ab2-671e-43d9-81b4-dac4909a1dde"]
    ''' </summary>
    Public Property ISGRANTOR() As Nullable(Of Boolean)
        Get
            Return _ISGRANTOR
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISGRANTOR = value
        End Set
    End Property
   
    Private _ISCOMMITTEEMEMBER As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsCommitteeMember"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="6a5d267c-39b1-47b3-a559-ac1ce07d0e05"]
    ''' </summary>
    Public Property ISCOMMITTEEMEMBER() As Nullable(Of Boolean)
        Get
            Return _ISCOMMITTEEMEMBER
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISCOMMITTEEMEMBER = value
        End Set
    End Property
   
    Private _ISSPONSOR As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsSponsor"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="d7c77b12-ccf1-4272-9b36-cef3fbddcc82"]
    ''' </summary>
    Public Property ISSPONSOR() As Nullable(Of Boolean)
        Get
            Return _ISSPONSOR
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISSPONSOR = value
        End Set
    End Property
   
    ''' <summary>
    ''' Byte-typed code filled by the Byte lookup under "SPONSORTYPECODE"; a loaded value of 0 is
    ''' stored as 0, which differs from Nothing for no value.
    ''' </summary>
    Private _SPONSORTYPECODE As Nullable(Of Byte)
    ''' <summary>
    ''' [Extension Source="Eltelix_FX_BusinessEntity__0aeeb3aa-d45e-4b3b-8820-05fac84c791d"]
    ''' [Extension RecordID="34bcf1a0-c98f-4342-a548-fce864e2d27a"]
    ''' </summary>
    Public Property SPONSORTYPECODE() As Nullable(Of Byte)
        Get
            Return _SPONSORTYPECODE
        End Get
        Set(ByVal value As Nullable(Of Byte))
            _SPONSORTYPECODE = value
        End Set
    End Property
   
    Private _ISFACULTY As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsFaculty"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="d860c8b3-742f-4756-9907-79e78bb8fa10"]
    ''' </summary>
    Public Property ISFACULTY() As Nullable(Of Boolean)
        Get
            Return _ISFACULTY
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISFACULTY = value
        End Set
    End Property
   
    Private _ISFORMERSPONSOR As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="IsFormerSponsor"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="e59ed063-619b-49bf-b667-17064bae4080"]
    ''' </summary>
    Public Property ISFORMERSPONSOR() As Nullable(Of Boolean)
        Get
            Return _ISFORMERSPONSOR
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ISFORMERSPONSOR = value
        End Set
    End Property
   
    ''' <summary>
    ''' Last field that SetValues reads; new fields need both a property here and a matching lookup
    ''' at the end of SetValues.
    ''' </summary>
    Private _HASRECEIVEDFUNDS As Nullable(Of Boolean)
    ''' <summary>
    ''' [Extension Category="HasReceivedFunds"]
    ''' [Extension Source="Eltelix_FX_BusinessEntityCriteria_84ADD0AC-C264-42D1-934D-9331E05A7965"]
    ''' [Extension RecordID="83d8d28b-d162-440b-81f0-af13e4d136d3"]
    ''' </summary>
    Public Property HASRECEIVEDFUNDS() As Nullable(Of Boolean)
        Get
            Return _HASRECEIVEDFUNDS
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _HASRECEIVEDFUNDS = value
        End Set
    End Property
   
    ''' <summary>
    ''' Leaves every property Nothing; callers can set properties directly or load later through
    ''' SetValuesFromDataFormItem.
    ''' </summary>
    Public Sub New()
    
    End Sub

    ''' <summary>
    ''' Builds the data from a service load reply by passing its DataFormItem to SetValues.
    ''' </summary>
    Public Sub New(ByVal reply As DataFormLoadReply)

        ' A missing reply or a reply with no DataFormItem is treated as an empty result: the
        ' object is returned with all properties Nothing instead of failing in SetValues, which
        ' dereferences the item without checking it.
        If (reply Is Nothing OrElse reply.DataFormItem Is Nothing) Then Return

        SetValues(reply.DataFormItem)

    End Sub

    ''' <summary>
    ''' Accepts the form item as an XML string instead of a parsed reply.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        ' Hands the raw XML to the string overload of SetValuesFromDataFormItem inherited from
        ' ViewFormData, not to the DataFormItem override at the end of this class.
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Identifies which form these values belong to by returning the SpecId of
    ''' RelationshipPageExpressionViewForm, so this data class and that form stay paired.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return RelationshipPageExpressionViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Copies every known field from the item into the properties, one key at a time, in
    ''' declaration order. Each lookup is independent, so an absent key only skips its own property
    ''' and leaves the earlier value in place. dfi must not be Nothing, because the first lookup
    ''' calls a method on it.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)

        ' Scratch values shared by all the lookups; val and entry serve only the AGE branch, and
        ' nonNullStringval serves only NAME.
        Dim val As Object = Nothing
        Dim entry As DataFormFieldValue = Nothing
        Dim nonNullStringval As String = Nothing

        'Only explicitly declared by default - never unknown types. No UI providers, etc...
        Dim nonNullBoolVal As Boolean = False
        ' In VB, assigning Nothing to a value type yields its default, so this starts as 0 and the
        ' Guid below starts as Guid.Empty.
        Dim nonNullByteVal As Byte = Nothing
        Dim nonNullGuidVal As Guid = Nothing

        
        ' Clearing the scratch locals before each field keeps a value read for an earlier field
        ' from being seen by a later one.
        val = Nothing
        entry = Nothing
        nonNullStringval = Nothing
        ' Assigns NAME only when the lookup reports success; otherwise NAME keeps whatever it held
        ' before this call.
        If dfi.TryGetValueForPropertyAssignment("NAME", nonNullStringval) Then Me.NAME = nonNullStringval

        
        ' The shared Boolean local is reset to False before each flag lookup, so each flag starts
        ' from the same default instead of the previous flag's result.
        nonNullBoolVal = False
        ' Because the property is only assigned on success, a missing "ISINACTIVE" entry leaves
        ' ISINACTIVE at Nothing on a fresh object rather than False.
        If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", nonNullBoolVal) Then Me.ISINACTIVE = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("DECEASED", nonNullBoolVal) Then Me.DECEASED = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISORG", nonNullBoolVal) Then Me.ISORG = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISSELF", nonNullBoolVal) Then Me.ISSELF = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISPROSPECT", nonNullBoolVal) Then Me.ISPROSPECT = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISFORMERPROSPECT", nonNullBoolVal) Then Me.ISFORMERPROSPECT = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISFUNDRAISER", nonNullBoolVal) Then Me.ISFUNDRAISER = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISFORMERFUNDRAISER", nonNullBoolVal) Then Me.ISFORMERFUNDRAISER = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISVOLUNTEER", nonNullBoolVal) Then Me.ISVOLUNTEER = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISFORMERVOLUNTEER", nonNullBoolVal) Then Me.ISFORMERVOLUNTEER = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISCOMMUNITYMEMBER", nonNullBoolVal) Then Me.ISCOMMUNITYMEMBER = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISREGISTRANT", nonNullBoolVal) Then Me.ISREGISTRANT = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISVENDOR", nonNullBoolVal) Then Me.ISVENDOR = nonNullBoolVal


        
        ' Guid lookups reset their local to Guid.Empty first; as with the Booleans, the property
        ' changes only when the lookup returns True.
        nonNullGuidVal = Guid.Empty
        ' A successful lookup stores the Guid in the nullable property, so even an empty Guid read
        ' from the item is kept as a value and not as Nothing.
        If dfi.TryGetValueForPropertyAssignment("APPUSERID", nonNullGuidVal) Then Me.APPUSERID = nonNullGuidVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEDEFINED", nonNullBoolVal) Then Me.ATTRIBUTEDEFINED = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("SMARTFIELDDEFINED", nonNullBoolVal) Then Me.SMARTFIELDDEFINED = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("UPDATEPENDING", nonNullBoolVal) Then Me.UPDATEPENDING = nonNullBoolVal


        
        nonNullGuidVal = Guid.Empty
        ' Same Guid pattern as APPUSERID, under the key "CONSTITUENTID".
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", nonNullGuidVal) Then Me.CONSTITUENTID = nonNullGuidVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", nonNullBoolVal) Then Me.HASSPOUSE = nonNullBoolVal


        
        ' AGE is read from the raw field entry instead of the typed lookup, because its value may
        ' arrive either as text or as an integer.
        val = Nothing
        entry = Nothing
        ' If the item has no "AGE" entry, nothing below runs and AGE keeps its prior value.
        If dfi.TryGetValue("AGE", entry) Then
            If entry IsNot Nothing Then
                val = entry.Value
                ' A null value or DBNull is treated as no value: AGE is left unchanged instead of
                ' being set to Nothing or zero.
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    ' TryCast returns Nothing for non-string values, which sends them to the
                    ' integer branch instead of throwing.
                    Dim nonNullStringValue As String = TryCast(val, String)
                    If nonNullStringValue IsNot Nothing Then
                        ' A string value is converted by DataListUtility.DataListStringValueToInt
                        ' before assignment.
                        Me.AGE = (DataListUtility.DataListStringValueToInt(nonNullStringValue))
                    Else
                        ' A non-string value must be a boxed Integer, or already a Nullable(Of
                        ' Integer). For example, a boxed 37 unboxes to 37 and AGE becomes 37. A
                        ' boxed value of another numeric type, such as Long, makes DirectCast
                        ' throw InvalidCastException, and the rest of SetValues is not reached.
                        Me.AGE = DirectCast(val, Nullable(Of Integer))
                    End If
                End If
            End If
        End If


        
        ' From here on the Boolean pattern resumes: reset to False, look up by key, and assign
        ' only on success.
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISALUMNUS", nonNullBoolVal) Then Me.ISALUMNUS = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISSTUDENT", nonNullBoolVal) Then Me.ISSTUDENT = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISFORMERSTUDENT", nonNullBoolVal) Then Me.ISFORMERSTUDENT = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIASTRICT", nonNullBoolVal) Then Me.VALIDSEARCHCRITERIASTRICT = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIARELAXED", nonNullBoolVal) Then Me.VALIDSEARCHCRITERIARELAXED = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("HASCOMMUNITYDATA", nonNullBoolVal) Then Me.HASCOMMUNITYDATA = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISGROUP", nonNullBoolVal) Then Me.ISGROUP = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", nonNullBoolVal) Then Me.ISHOUSEHOLD = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISGROUPMEMBER", nonNullBoolVal) Then Me.ISGROUPMEMBER = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISPLANNEDGIVER", nonNullBoolVal) Then Me.ISPLANNEDGIVER = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISBANK", nonNullBoolVal) Then Me.ISBANK = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEE", nonNullBoolVal) Then Me.ISCOMMITTEE = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISGRANTOR", nonNullBoolVal) Then Me.ISGRANTOR = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEEMEMBER", nonNullBoolVal) Then Me.ISCOMMITTEEMEMBER = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISSPONSOR", nonNullBoolVal) Then Me.ISSPONSOR = nonNullBoolVal


        
        ' The Byte local is reset to 0 for the same reason the Boolean local is reset to False.
        nonNullByteVal = 0
        ' On success the Byte is stored in the nullable property; on failure SPONSORTYPECODE keeps
        ' its earlier value.
        If dfi.TryGetValueForPropertyAssignment("SPONSORTYPECODE", nonNullByteVal) Then Me.SPONSORTYPECODE = nonNullByteVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISFACULTY", nonNullBoolVal) Then Me.ISFACULTY = nonNullBoolVal


        
        nonNullBoolVal = False
        If dfi.TryGetValueForPropertyAssignment("ISFORMERSPONSOR", nonNullBoolVal) Then Me.ISFORMERSPONSOR = nonNullBoolVal


        
        nonNullBoolVal = False
        ' The last lookup; fields that are not named in this sequence are never read from the
        ' item.
        If dfi.TryGetValueForPropertyAssignment("HASRECEIVEDFUNDS", nonNullBoolVal) Then Me.HASRECEIVEDFUNDS = nonNullBoolVal


    End Sub

    ''' <summary>
    ''' Routes the base class's DataFormItem load path into the same SetValues used by the reply
    ''' constructor, so both paths assign the same fields in the same way and skip keys that are
    ''' absent.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

End Class

End Namespace
