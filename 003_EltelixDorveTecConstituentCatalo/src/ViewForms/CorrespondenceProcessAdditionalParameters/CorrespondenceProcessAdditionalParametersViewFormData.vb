' Holds the values of a view form for correspondence process settings and fills them from a
' DataFormItem. Data enters through one of the constructors or through SetValuesFromDataFormItem.
' Both routes lead to SetValues, which looks up each value by a literal key equal to the property
' name and copies it into the backing field. Booleans, Guids and strings go through
' TryGetValueForPropertyAssignment, while every nullable integer code is read as a raw field value
' and converted here. Nothing is cleared before a load, so a key missing from the item leaves its
' property as it was. DataFormInstanceID ties every instance to the form's SpecId.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.CorrespondenceProcessAdditionalParameters
    
    ''' <summary>
    ''' A sealed class, so the override of SetValuesFromDataFormItem and the Friend SetValues can't
    ''' be changed by a subclass, and the reply constructor's direct call to SetValues reaches the
    ''' same code as the public entry point.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class CorrespondenceProcessAdditionalParametersViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData
        ''' <summary>
        ''' Every backing field is either a Nullable or a String, so a new instance reports Nothing
        ''' for each value until a setter or SetValues stores one. A Nullable with HasValue False
        ''' therefore means nothing has been stored in it yet.
        ''' </summary>
        Private _INDUSESEASONALADDRESS As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' An integer code, unlike the Boolean fields around it. SetValues fills it from the raw
        ''' field value: text goes through DataListUtility and other values through CType, rather
        ''' than through the typed lookup used for Booleans and Guids.
        ''' </summary>
        Private _ORGMAILINGPREFERENCE As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' The alternate-address settings come in pairs: a type-code Guid and an is-primary flag.
        ''' The pair repeats for slot 1 and slot 2 and for the IND, ORG and GROUP prefixes, and
        ''' SetValues reads each pair in this order, type code first.
        ''' </summary>
        Private _INDALTADDRESS1TYPECODEID As System.Nullable(Of System.Guid)
        
        Private _INDALTADDRESS1ISPRIMARY As System.Nullable(Of Boolean)
        
        Private _INDALTADDRESS2TYPECODEID As System.Nullable(Of System.Guid)
        
        Private _INDALTADDRESS2ISPRIMARY As System.Nullable(Of Boolean)
        
        Private _ORGALTADDRESS1TYPECODEID As System.Nullable(Of System.Guid)
        
        Private _ORGALTADDRESS1ISPRIMARY As System.Nullable(Of Boolean)
        
        Private _ORGALTADDRESS2TYPECODEID As System.Nullable(Of System.Guid)
        
        Private _ORGALTADDRESS2ISPRIMARY As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' The include-with-no-address flags exist separately for IND, ORG and GROUP. The ORG
        ''' prefix also has no-contact and send-to-all flags, and the class keeps no relation
        ''' between them.
        ''' </summary>
        Private _INDINCLUDEWITHNOADDRESS As System.Nullable(Of Boolean)
        
        Private _ORGINCLUDEWITHNOADDRESS As System.Nullable(Of Boolean)
        
        Private _ORGINCLUDEWITHNOCONTACT As System.Nullable(Of Boolean)
        
        Private _ORGSENDTOALLCONTACTS As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' The IND and ORG use-preferences values are Boolean, but the GROUP one further down is
        ''' Nullable(Of Integer). The three are therefore loaded through different paths in
        ''' SetValues.
        ''' </summary>
        Private _INDUSECONSTITUENTPREFS As System.Nullable(Of Boolean)
        
        Private _ORGUSECONSTITUENTPREFS As System.Nullable(Of Boolean)
        
        Private _GROUPALTADDRESS1TYPECODEID As System.Nullable(Of System.Guid)
        
        Private _GROUPALTADDRESS1ISPRIMARY As System.Nullable(Of Boolean)
        
        Private _GROUPALTADDRESS2TYPECODEID As System.Nullable(Of System.Guid)
        
        Private _GROUPALTADDRESS2ISPRIMARY As System.Nullable(Of Boolean)
        
        Private _GROUPINCLUDEWITHNOADDRESS As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' This is an Integer, unlike its IND and ORG siblings, so SetValues reads it with
        ''' TryGetValue and the text-or-object conversion instead of a Boolean lookup.
        ''' </summary>
        Private _GROUPUSECONSTITUENTPREFS As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Strings are held as plain references with no Nullable wrapper, so Nothing here does not
        ''' show whether a lookup ever ran for this key.
        ''' </summary>
        Private _INDIVIDUALADDRESSEES As String
        
        ''' <summary>
        ''' Each addressee or salutation text field is followed by a function Guid for the same
        ''' audience. The two are loaded as separate keys, and nothing here keeps such a pair
        ''' consistent.
        ''' </summary>
        Private _ADDRESSEEFUNCTIONID As System.Nullable(Of System.Guid)
        
        Private _INDIVIDUALSALUTATIONS As String
        
        Private _SALUTATIONFUNCTIONID As System.Nullable(Of System.Guid)
        
        Private _ORGADDRESSEES As String
        
        Private _CONTACTADDRESSEEFUNCTIONID As System.Nullable(Of System.Guid)
        
        Private _ORGSALUTATIONCODE As System.Nullable(Of Integer)
        
        Private _ORGSALUTATIONS As String
        
        Private _CONTACTSALUTATIONFUNCTIONID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' An option code that is stored on its own. CUSTOMNAME below is loaded and kept
        ''' independently of it, whatever the code's value is.
        ''' </summary>
        Private _CONTACTSALUTATIONOPTIONCODE As System.Nullable(Of Integer)
        
        Private _CUSTOMNAME As String
        
        Private _GROUPADDRESSEES As String
        
        Private _GROUPADDRESSEEFUNCTIONID As System.Nullable(Of System.Guid)
        
        Private _GROUPSALUTATIONCODE As System.Nullable(Of Integer)
        
        Private _GROUPSALUTATIONS As String
        
        Private _GROUPSALUTATIONFUNCTIONID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' The group no-contact option code and its custom-name string form another independent
        ''' pair. Setting one never touches the other.
        ''' </summary>
        Private _GROUPNOCONTACTOPTIONCODE As System.Nullable(Of Integer)
        
        Private _GROUPNOCONTACTCUSTOMNAME As String
        
        ''' <summary>
        ''' The joint rule settings combine three integer codes with one selection Guid. SetValues
        ''' loads JOINTSELECTIONID between the first code and the both/neither codes, which follows
        ''' declaration order.
        ''' </summary>
        Private _JOINTRULETYPECODE As System.Nullable(Of Integer)
        
        Private _JOINTSELECTIONID As System.Nullable(Of System.Guid)
        
        Private _JOINTSELECTIONBOTHRULETYPECODE As System.Nullable(Of Integer)
        
        Private _JOINTSELECTIONNEITHERRULETYPECODE As System.Nullable(Of Integer)
        
        Private _NAMEFORMATPARAMETERID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' The last Guid read by SetValues. A field added after it has to get a matching property
        ''' and a lookup block with the same literal key to be loaded at all.
        ''' </summary>
        Private _ADDRESSPROCESSINGOPTIONID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' Leaves every property at Nothing. Callers fill the instance through the setters or
        ''' through SetValuesFromDataFormItem.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Builds the instance from a service reply. A Nothing reply, or a reply without a
        ''' DataFormItem, gives an empty instance instead of an exception, because SetValues
        ''' dereferences its argument without checking it.
        ''' </summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New
            ' AndAlso short-circuits, so reply.DataFormItem is read only once reply is known not
            ' to be Nothing.
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                ' Calls the Friend SetValues directly instead of the overridable entry point.
                ' Because the class can't be inherited, both reach the same loading code.
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the item as XML text and passes it unchanged to SetValuesFromDataFormItem. There
        ''' is no Nothing check here, so behaviour on Nothing or malformed text is whatever that
        ''' call does.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        ''' <summary>
        ''' Returns the SpecId of CorrespondenceProcessAdditionalParametersViewForm, so every
        ''' instance reports the same ID whatever values it holds.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
            Get
                Return CorrespondenceProcessAdditionalParametersViewForm.SpecId
            End Get
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the INDUSESEASONALADDRESS property.
        '''</summary>        
        Public Property INDUSESEASONALADDRESS() As System.Nullable(Of Boolean)
            Get
                ' Getters hand back the stored Nullable directly. Reading .Value when HasValue is
                ' False throws InvalidOperationException, so callers should test HasValue first
                ' for any property never loaded.
                Return Me._INDUSESEASONALADDRESS
            End Get
            Set
                ' Setters store the value exactly as given, with no range, code or consistency
                ' check. The same holds for every property in this class.
                Me._INDUSESEASONALADDRESS = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ORGMAILINGPREFERENCE property.
        '''</summary>        
        Public Property ORGMAILINGPREFERENCE() As System.Nullable(Of Integer)
            Get
                Return Me._ORGMAILINGPREFERENCE
            End Get
            Set
                ' Accepts any Integer, including values outside the codes the form uses. Assigning
                ' 7, for example, is stored as 7 without complaint.
                Me._ORGMAILINGPREFERENCE = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the INDALTADDRESS1TYPECODEID property.
        '''</summary>        
        Public Property INDALTADDRESS1TYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._INDALTADDRESS1TYPECODEID
            End Get
            Set
                Me._INDALTADDRESS1TYPECODEID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the INDALTADDRESS1ISPRIMARY property.
        '''</summary>        
        Public Property INDALTADDRESS1ISPRIMARY() As System.Nullable(Of Boolean)
            Get
                Return Me._INDALTADDRESS1ISPRIMARY
            End Get
            Set
                ' Setting the is-primary flag does not update the matching type-code Guid, and the
                ' reverse is also true. The pair is coherent only when both are set together or
                ' both come from the same item.
                Me._INDALTADDRESS1ISPRIMARY = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the INDALTADDRESS2TYPECODEID property.
        '''</summary>        
        Public Property INDALTADDRESS2TYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._INDALTADDRESS2TYPECODEID
            End Get
            Set
                Me._INDALTADDRESS2TYPECODEID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the INDALTADDRESS2ISPRIMARY property.
        '''</summary>        
        Public Property INDALTADDRESS2ISPRIMARY() As System.Nullable(Of Boolean)
            Get
                Return Me._INDALTADDRESS2ISPRIMARY
            End Get
            Set
                Me._INDALTADDRESS2ISPRIMARY = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ORGALTADDRESS1TYPECODEID property.
        '''</summary>        
        Public Property ORGALTADDRESS1TYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._ORGALTADDRESS1TYPECODEID
            End Get
            Set
                Me._ORGALTADDRESS1TYPECODEID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ORGALTADDRESS1ISPRIMARY property.
        '''</summary>        
        Public Property ORGALTADDRESS1ISPRIMARY() As System.Nullable(Of Boolean)
            Get
                Return Me._ORGALTADDRESS1ISPRIMARY
            End Get
            Set
                Me._ORGALTADDRESS1ISPRIMARY = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ORGALTADDRESS2TYPECODEID property.
        '''</summary>        
        Public Property ORGALTADDRESS2TYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._ORGALTADDRESS2TYPECODEID
            End Get
            Set
                Me._ORGALTADDRESS2TYPECODEID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ORGALTADDRESS2ISPRIMARY property.
        '''</summary>        
        Public Property ORGALTADDRESS2ISPRIMARY() As System.Nullable(Of Boolean)
            Get
                Return Me._ORGALTADDRESS2ISPRIMARY
            End Get
            Set
                ' The ORG slot 2 pair ends here. GROUP's pairs are declared after the
                ' use-preferences flags, and SetValues reads them in that same order.
                Me._ORGALTADDRESS2ISPRIMARY = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the INDINCLUDEWITHNOADDRESS property.
        '''</summary>        
        Public Property INDINCLUDEWITHNOADDRESS() As System.Nullable(Of Boolean)
            Get
                Return Me._INDINCLUDEWITHNOADDRESS
            End Get
            Set
                Me._INDINCLUDEWITHNOADDRESS = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ORGINCLUDEWITHNOADDRESS property.
        '''</summary>        
        Public Property ORGINCLUDEWITHNOADDRESS() As System.Nullable(Of Boolean)
            Get
                Return Me._ORGINCLUDEWITHNOADDRESS
            End Get
            Set
                Me._ORGINCLUDEWITHNOADDRESS = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ORGINCLUDEWITHNOCONTACT property.
        '''</summary>        
        Public Property ORGINCLUDEWITHNOCONTACT() As System.Nullable(Of Boolean)
            Get
                Return Me._ORGINCLUDEWITHNOCONTACT
            End Get
            Set
                ' Stored independently of ORGSENDTOALLCONTACTS and ORGINCLUDEWITHNOADDRESS. Any
                ' link between these flags is left to the caller.
                Me._ORGINCLUDEWITHNOCONTACT = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ORGSENDTOALLCONTACTS property.
        '''</summary>        
        Public Property ORGSENDTOALLCONTACTS() As System.Nullable(Of Boolean)
            Get
                Return Me._ORGSENDTOALLCONTACTS
            End Get
            Set
                Me._ORGSENDTOALLCONTACTS = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the INDUSECONSTITUENTPREFS property.
        '''</summary>        
        Public Property INDUSECONSTITUENTPREFS() As System.Nullable(Of Boolean)
            Get
                Return Me._INDUSECONSTITUENTPREFS
            End Get
            Set
                Me._INDUSECONSTITUENTPREFS = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ORGUSECONSTITUENTPREFS property.
        '''</summary>        
        Public Property ORGUSECONSTITUENTPREFS() As System.Nullable(Of Boolean)
            Get
                Return Me._ORGUSECONSTITUENTPREFS
            End Get
            Set
                ' A Boolean, whereas GROUPUSECONSTITUENTPREFS is an Integer. Code that treats the
                ' three prefixes alike must convert between the two types itself.
                Me._ORGUSECONSTITUENTPREFS = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the GROUPALTADDRESS1TYPECODEID property.
        '''</summary>        
        Public Property GROUPALTADDRESS1TYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._GROUPALTADDRESS1TYPECODEID
            End Get
            Set
                Me._GROUPALTADDRESS1TYPECODEID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the GROUPALTADDRESS1ISPRIMARY property.
        '''</summary>        
        Public Property GROUPALTADDRESS1ISPRIMARY() As System.Nullable(Of Boolean)
            Get
                Return Me._GROUPALTADDRESS1ISPRIMARY
            End Get
            Set
                Me._GROUPALTADDRESS1ISPRIMARY = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the GROUPALTADDRESS2TYPECODEID property.
        '''</summary>        
        Public Property GROUPALTADDRESS2TYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._GROUPALTADDRESS2TYPECODEID
            End Get
            Set
                Me._GROUPALTADDRESS2TYPECODEID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the GROUPALTADDRESS2ISPRIMARY property.
        '''</summary>        
        Public Property GROUPALTADDRESS2ISPRIMARY() As System.Nullable(Of Boolean)
            Get
                Return Me._GROUPALTADDRESS2ISPRIMARY
            End Get
            Set
                Me._GROUPALTADDRESS2ISPRIMARY = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the GROUPINCLUDEWITHNOADDRESS property.
        '''</summary>        
        Public Property GROUPINCLUDEWITHNOADDRESS() As System.Nullable(Of Boolean)
            Get
                Return Me._GROUPINCLUDEWITHNOADDRESS
            End Get
            Set
                Me._GROUPINCLUDEWITHNOADDRESS = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the GROUPUSECONSTITUENTPREFS property.
        '''</summary>        
        Public Property GROUPUSECONSTITUENTPREFS() As System.Nullable(Of Integer)
            Get
                Return Me._GROUPUSECONSTITUENTPREFS
            End Get
            Set
                ' Any Integer is kept as is. On a fresh instance this stays Nothing until either
                ' this setter or SetValues stores a code.
                Me._GROUPUSECONSTITUENTPREFS = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the INDIVIDUALADDRESSEES property.
        '''</summary>        
        Public Property INDIVIDUALADDRESSEES() As String
            Get
                Return Me._INDIVIDUALADDRESSEES
            End Get
            Set
                ' String setters keep the reference as passed, including Nothing and empty text.
                ' No trimming or length limit is applied.
                Me._INDIVIDUALADDRESSEES = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ADDRESSEEFUNCTIONID property.
        '''</summary>        
        Public Property ADDRESSEEFUNCTIONID() As System.Nullable(Of System.Guid)
            Get
                Return Me._ADDRESSEEFUNCTIONID
            End Get
            Set
                ' Stored independently of INDIVIDUALADDRESSEES. Changing the addressee text does
                ' not clear or check this Guid.
                Me._ADDRESSEEFUNCTIONID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the INDIVIDUALSALUTATIONS property.
        '''</summary>        
        Public Property INDIVIDUALSALUTATIONS() As String
            Get
                Return Me._INDIVIDUALSALUTATIONS
            End Get
            Set
                Me._INDIVIDUALSALUTATIONS = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the SALUTATIONFUNCTIONID property.
        '''</summary>        
        Public Property SALUTATIONFUNCTIONID() As System.Nullable(Of System.Guid)
            Get
                Return Me._SALUTATIONFUNCTIONID
            End Get
            Set
                Me._SALUTATIONFUNCTIONID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ORGADDRESSEES property.
        '''</summary>        
        Public Property ORGADDRESSEES() As String
            Get
                Return Me._ORGADDRESSEES
            End Get
            Set
                Me._ORGADDRESSEES = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the CONTACTADDRESSEEFUNCTIONID property.
        '''</summary>        
        Public Property CONTACTADDRESSEEFUNCTIONID() As System.Nullable(Of System.Guid)
            Get
                Return Me._CONTACTADDRESSEEFUNCTIONID
            End Get
            Set
                Me._CONTACTADDRESSEEFUNCTIONID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ORGSALUTATIONCODE property.
        '''</summary>        
        Public Property ORGSALUTATIONCODE() As System.Nullable(Of Integer)
            Get
                Return Me._ORGSALUTATIONCODE
            End Get
            Set
                ' An integer code that may also be filled from text by SetValues. Assigned
                ' directly here, it bypasses that conversion entirely.
                Me._ORGSALUTATIONCODE = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ORGSALUTATIONS property.
        '''</summary>        
        Public Property ORGSALUTATIONS() As String
            Get
                Return Me._ORGSALUTATIONS
            End Get
            Set
                Me._ORGSALUTATIONS = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the CONTACTSALUTATIONFUNCTIONID property.
        '''</summary>        
        Public Property CONTACTSALUTATIONFUNCTIONID() As System.Nullable(Of System.Guid)
            Get
                Return Me._CONTACTSALUTATIONFUNCTIONID
            End Get
            Set
                Me._CONTACTSALUTATIONFUNCTIONID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the CONTACTSALUTATIONOPTIONCODE property.
        '''</summary>        
        Public Property CONTACTSALUTATIONOPTIONCODE() As System.Nullable(Of Integer)
            Get
                Return Me._CONTACTSALUTATIONOPTIONCODE
            End Get
            Set
                Me._CONTACTSALUTATIONOPTIONCODE = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the CUSTOMNAME property.
        '''</summary>        
        Public Property CUSTOMNAME() As String
            Get
                Return Me._CUSTOMNAME
            End Get
            Set
                ' Not cleared when CONTACTSALUTATIONOPTIONCODE changes, so a name set earlier
                ' survives any later change of the option code.
                Me._CUSTOMNAME = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the GROUPADDRESSEES property.
        '''</summary>        
        Public Property GROUPADDRESSEES() As String
            Get
                Return Me._GROUPADDRESSEES
            End Get
            Set
                Me._GROUPADDRESSEES = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the GROUPADDRESSEEFUNCTIONID property.
        '''</summary>        
        Public Property GROUPADDRESSEEFUNCTIONID() As System.Nullable(Of System.Guid)
            Get
                Return Me._GROUPADDRESSEEFUNCTIONID
            End Get
            Set
                Me._GROUPADDRESSEEFUNCTIONID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the GROUPSALUTATIONCODE property.
        '''</summary>        
        Public Property GROUPSALUTATIONCODE() As System.Nullable(Of Integer)
            Get
                Return Me._GROUPSALUTATIONCODE
            End Get
            Set
                Me._GROUPSALUTATIONCODE = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the GROUPSALUTATIONS property.
        '''</summary>        
        Public Property GROUPSALUTATIONS() As String
            Get
                Return Me._GROUPSALUTATIONS
            End Get
            Set
                Me._GROUPSALUTATIONS = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the GROUPSALUTATIONFUNCTIONID property.
        '''</summary>        
        Public Property GROUPSALUTATIONFUNCTIONID() As System.Nullable(Of System.Guid)
            Get
                Return Me._GROUPSALUTATIONFUNCTIONID
            End Get
            Set
                Me._GROUPSALUTATIONFUNCTIONID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the GROUPNOCONTACTOPTIONCODE property.
        '''</summary>        
        Public Property GROUPNOCONTACTOPTIONCODE() As System.Nullable(Of Integer)
            Get
                Return Me._GROUPNOCONTACTOPTIONCODE
            End Get
            Set
                Me._GROUPNOCONTACTOPTIONCODE = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the GROUPNOCONTACTCUSTOMNAME property.
        '''</summary>        
        Public Property GROUPNOCONTACTCUSTOMNAME() As String
            Get
                Return Me._GROUPNOCONTACTCUSTOMNAME
            End Get
            Set
                ' Kept even when GROUPNOCONTACTOPTIONCODE changes. The two values are related only
                ' by their names.
                Me._GROUPNOCONTACTCUSTOMNAME = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the JOINTRULETYPECODE property.
        '''</summary>        
        Public Property JOINTRULETYPECODE() As System.Nullable(Of Integer)
            Get
                Return Me._JOINTRULETYPECODE
            End Get
            Set
                Me._JOINTRULETYPECODE = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the JOINTSELECTIONID property.
        '''</summary>        
        Public Property JOINTSELECTIONID() As System.Nullable(Of System.Guid)
            Get
                Return Me._JOINTSELECTIONID
            End Get
            Set
                ' This selection Guid is stored without regard to JOINTRULETYPECODE. Setting a
                ' rule code does not clear it.
                Me._JOINTSELECTIONID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the JOINTSELECTIONBOTHRULETYPECODE property.
        '''</summary>        
        Public Property JOINTSELECTIONBOTHRULETYPECODE() As System.Nullable(Of Integer)
            Get
                Return Me._JOINTSELECTIONBOTHRULETYPECODE
            End Get
            Set
                Me._JOINTSELECTIONBOTHRULETYPECODE = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the JOINTSELECTIONNEITHERRULETYPECODE property.
        '''</summary>        
        Public Property JOINTSELECTIONNEITHERRULETYPECODE() As System.Nullable(Of Integer)
            Get
                Return Me._JOINTSELECTIONNEITHERRULETYPECODE
            End Get
            Set
                Me._JOINTSELECTIONNEITHERRULETYPECODE = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the NAMEFORMATPARAMETERID property.
        '''</summary>        
        Public Property NAMEFORMATPARAMETERID() As System.Nullable(Of System.Guid)
            Get
                Return Me._NAMEFORMATPARAMETERID
            End Get
            Set
                Me._NAMEFORMATPARAMETERID = value
            End Set
        End Property
        
        '''<summary>
        '''Use this property to get or set the value of the ADDRESSPROCESSINGOPTIONID property.
        '''</summary>        
        Public Property ADDRESSPROCESSINGOPTIONID() As System.Nullable(Of System.Guid)
            Get
                Return Me._ADDRESSPROCESSINGOPTIONID
            End Get
            Set
                ' The last property. Like the others, it is written by SetValues only when the
                ' item supplies its key.
                Me._ADDRESSPROCESSINGOPTIONID = value
            End Set
        End Property
        
        ''' <summary>
        ''' Copies each key found in dfi into the property of the same name, one lookup per
        ''' property, in declaration order. The keys are independent, so their order carries no
        ''' dependency. A property whose key is absent keeps its current value, so two calls merge
        ''' the second item over the first instead of replacing it. dfi must not be Nothing, because
        ''' the first lookup dereferences it. An exception from any lookup or conversion ends the
        ''' load with the earlier properties set and the later ones untouched.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            ' These locals are scratch slots shared by every lookup below. Each one is reset just
            ' before use, so a result left over from one key is not the starting value for the
            ' next.
            Dim boolValue As Boolean = Nothing
            
            Dim fieldValue As DataFormFieldValue = Nothing
            
            Dim objectValue As Object = Nothing
            
            Dim guidValue As System.Guid = Nothing
            
            Dim strValue As String = Nothing
            
            fieldValue = Nothing
            strValue = Nothing
            boolValue = False
            ' TryGetValueForPropertyAssignment writes boolValue through its ByRef argument and
            ' returns a flag. The property is written only on True, and the Boolean widens to a
            ' Nullable whose HasValue is then True.
            If dfi.TryGetValueForPropertyAssignment("INDUSESEASONALADDRESS", boolValue) Then
                Me.INDUSESEASONALADDRESS = boolValue
            End If
            
            ' Integer codes skip the typed lookup. The raw DataFormFieldValue is fetched and its
            ' Value inspected here, because the code below accepts it either as text or as some
            ' other object.
            objectValue = Nothing
            fieldValue = Nothing
            If dfi.TryGetValue("ORGMAILINGPREFERENCE", fieldValue) Then
                ' The entry is tested for Nothing before Value is read, so a found key with no
                ' entry object leaves the property unchanged instead of throwing
                ' NullReferenceException.
                If Not (fieldValue) Is Nothing Then
                    objectValue = fieldValue.Value
                    ' Nothing and DBNull.Value both count as no value. The property is then left
                    ' unchanged rather than set to Nothing: if ORGMAILINGPREFERENCE already holds
                    ' 2 and the item carries DBNull, it stays 2, while on a new instance it stays
                    ' Nothing.
                    If ((Not (objectValue) Is Nothing) _
                                AndAlso (Not (objectValue) Is DBNull.Value)) Then
                        ' Text goes through DataListUtility.DataListStringValueToInt. Any other
                        ' object goes through CType, so a boxed Integer 3 becomes a Nullable
                        ' holding 3. A type CType cannot convert raises InvalidCastException,
                        ' which ends the load here.
                        If TypeOf (objectValue) Is String Then
                            Me.ORGMAILINGPREFERENCE = DataListUtility.DataListStringValueToInt(CType(objectValue,String))
                        Else
                            Me.ORGMAILINGPREFERENCE = CType(objectValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            
            ' guidValue is reset before each Guid lookup. The reset value is only stored if the
            ' lookup returns True, and then the Guid widens into the Nullable property.
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("INDALTADDRESS1TYPECODEID", guidValue) Then
                Me.INDALTADDRESS1TYPECODEID = guidValue
            End If
            
            ' The is-primary flag is fetched separately from the type code above, so an item can
            ' supply either one alone and leave the other property at its previous value.
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("INDALTADDRESS1ISPRIMARY", boolValue) Then
                Me.INDALTADDRESS1ISPRIMARY = boolValue
            End If
            
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("INDALTADDRESS2TYPECODEID", guidValue) Then
                Me.INDALTADDRESS2TYPECODEID = guidValue
            End If
            
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("INDALTADDRESS2ISPRIMARY", boolValue) Then
                Me.INDALTADDRESS2ISPRIMARY = boolValue
            End If
            
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ORGALTADDRESS1TYPECODEID", guidValue) Then
                Me.ORGALTADDRESS1TYPECODEID = guidValue
            End If
            
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ORGALTADDRESS1ISPRIMARY", boolValue) Then
                Me.ORGALTADDRESS1ISPRIMARY = boolValue
            End If
            
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ORGALTADDRESS2TYPECODEID", guidValue) Then
                Me.ORGALTADDRESS2TYPECODEID = guidValue
            End If
            
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ORGALTADDRESS2ISPRIMARY", boolValue) Then
                Me.ORGALTADDRESS2ISPRIMARY = boolValue
            End If
            
            ' The IND and ORG include-with-no-address flags are read here. GROUP's flag comes
            ' later, after its alternate-address pairs.
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("INDINCLUDEWITHNOADDRESS", boolValue) Then
                Me.INDINCLUDEWITHNOADDRESS = boolValue
            End If
            
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ORGINCLUDEWITHNOADDRESS", boolValue) Then
                Me.ORGINCLUDEWITHNOADDRESS = boolValue
            End If
            
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ORGINCLUDEWITHNOCONTACT", boolValue) Then
                Me.ORGINCLUDEWITHNOCONTACT = boolValue
            End If
            
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ORGSENDTOALLCONTACTS", boolValue) Then
                Me.ORGSENDTOALLCONTACTS = boolValue
            End If
            
            ' The IND and ORG use-preferences values go through the Boolean path. The GROUP value
            ' further down needs the integer path because its property is Nullable(Of Integer).
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("INDUSECONSTITUENTPREFS", boolValue) Then
                Me.INDUSECONSTITUENTPREFS = boolValue
            End If
            
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ORGUSECONSTITUENTPREFS", boolValue) Then
                Me.ORGUSECONSTITUENTPREFS = boolValue
            End If
            
            ' GROUP's alternate-address pairs follow the same reset, lookup and assign pattern as
            ' the IND and ORG pairs above, slot 1 before slot 2.
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("GROUPALTADDRESS1TYPECODEID", guidValue) Then
                Me.GROUPALTADDRESS1TYPECODEID = guidValue
            End If
            
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("GROUPALTADDRESS1ISPRIMARY", boolValue) Then
                Me.GROUPALTADDRESS1ISPRIMARY = boolValue
            End If
            
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("GROUPALTADDRESS2TYPECODEID", guidValue) Then
                Me.GROUPALTADDRESS2TYPECODEID = guidValue
            End If
            
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("GROUPALTADDRESS2ISPRIMARY", boolValue) Then
                Me.GROUPALTADDRESS2ISPRIMARY = boolValue
            End If
            
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("GROUPINCLUDEWITHNOADDRESS", boolValue) Then
                Me.GROUPINCLUDEWITHNOADDRESS = boolValue
            End If
            
            ' Same integer path as ORGMAILINGPREFERENCE. Text goes through DataListUtility, a
            ' boxed number through CType, and Nothing or DBNull leaves GROUPUSECONSTITUENTPREFS
            ' untouched.
            objectValue = Nothing
            fieldValue = Nothing
            If dfi.TryGetValue("GROUPUSECONSTITUENTPREFS", fieldValue) Then
                If Not (fieldValue) Is Nothing Then
                    objectValue = fieldValue.Value
                    If ((Not (objectValue) Is Nothing) _
                                AndAlso (Not (objectValue) Is DBNull.Value)) Then
                        ' String is tested first, so text never reaches CType. CType's own string
                        ' parsing is used for no key in this method.
                        If TypeOf (objectValue) Is String Then
                            Me.GROUPUSECONSTITUENTPREFS = DataListUtility.DataListStringValueToInt(CType(objectValue,String))
                        Else
                            Me.GROUPUSECONSTITUENTPREFS = CType(objectValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            
            ' strValue is reset to Nothing before each string lookup. On True, whatever the lookup
            ' wrote is stored without trimming or checking.
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("INDIVIDUALADDRESSEES", strValue) Then
                Me.INDIVIDUALADDRESSEES = strValue
            End If
            
            ' ADDRESSEEFUNCTIONID follows INDIVIDUALADDRESSEES but has its own key, so an item can
            ' supply the text without the Guid or the Guid without the text.
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESSEEFUNCTIONID", guidValue) Then
                Me.ADDRESSEEFUNCTIONID = guidValue
            End If
            
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("INDIVIDUALSALUTATIONS", strValue) Then
                Me.INDIVIDUALSALUTATIONS = strValue
            End If
            
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SALUTATIONFUNCTIONID", guidValue) Then
                Me.SALUTATIONFUNCTIONID = guidValue
            End If
            
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGADDRESSEES", strValue) Then
                Me.ORGADDRESSEES = strValue
            End If
            
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONTACTADDRESSEEFUNCTIONID", guidValue) Then
                Me.CONTACTADDRESSEEFUNCTIONID = guidValue
            End If
            
            ' Integer path again. A boxed Integer 1 under ORGSALUTATIONCODE is stored as a
            ' Nullable holding 1, while a missing key leaves the property at Nothing on a new
            ' instance.
            objectValue = Nothing
            fieldValue = Nothing
            If dfi.TryGetValue("ORGSALUTATIONCODE", fieldValue) Then
                If Not (fieldValue) Is Nothing Then
                    objectValue = fieldValue.Value
                    If ((Not (objectValue) Is Nothing) _
                                AndAlso (Not (objectValue) Is DBNull.Value)) Then
                        If TypeOf (objectValue) Is String Then
                            Me.ORGSALUTATIONCODE = DataListUtility.DataListStringValueToInt(CType(objectValue,String))
                        Else
                            Me.ORGSALUTATIONCODE = CType(objectValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORGSALUTATIONS", strValue) Then
                Me.ORGSALUTATIONS = strValue
            End If
            
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONTACTSALUTATIONFUNCTIONID", guidValue) Then
                Me.CONTACTSALUTATIONFUNCTIONID = guidValue
            End If
            
            ' The option code and the CUSTOMNAME that follows are separate keys. Nothing here
            ' checks that a custom name is present for any particular code.
            objectValue = Nothing
            fieldValue = Nothing
            If dfi.TryGetValue("CONTACTSALUTATIONOPTIONCODE", fieldValue) Then
                If Not (fieldValue) Is Nothing Then
                    objectValue = fieldValue.Value
                    If ((Not (objectValue) Is Nothing) _
                                AndAlso (Not (objectValue) Is DBNull.Value)) Then
                        If TypeOf (objectValue) Is String Then
                            Me.CONTACTSALUTATIONOPTIONCODE = DataListUtility.DataListStringValueToInt(CType(objectValue,String))
                        Else
                            Me.CONTACTSALUTATIONOPTIONCODE = CType(objectValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CUSTOMNAME", strValue) Then
                Me.CUSTOMNAME = strValue
            End If
            
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("GROUPADDRESSEES", strValue) Then
                Me.GROUPADDRESSEES = strValue
            End If
            
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("GROUPADDRESSEEFUNCTIONID", guidValue) Then
                Me.GROUPADDRESSEEFUNCTIONID = guidValue
            End If
            
            ' Same integer handling for the group salutation code. A failed conversion here stops
            ' the load before GROUPSALUTATIONS and later keys are read.
            objectValue = Nothing
            fieldValue = Nothing
            If dfi.TryGetValue("GROUPSALUTATIONCODE", fieldValue) Then
                If Not (fieldValue) Is Nothing Then
                    objectValue = fieldValue.Value
                    If ((Not (objectValue) Is Nothing) _
                                AndAlso (Not (objectValue) Is DBNull.Value)) Then
                        If TypeOf (objectValue) Is String Then
                            Me.GROUPSALUTATIONCODE = DataListUtility.DataListStringValueToInt(CType(objectValue,String))
                        Else
                            Me.GROUPSALUTATIONCODE = CType(objectValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("GROUPSALUTATIONS", strValue) Then
                Me.GROUPSALUTATIONS = strValue
            End If
            
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("GROUPSALUTATIONFUNCTIONID", guidValue) Then
                Me.GROUPSALUTATIONFUNCTIONID = guidValue
            End If
            
            ' The group no-contact option code goes through the integer path. Its custom-name
            ' string follows as an independent key.
            objectValue = Nothing
            fieldValue = Nothing
            If dfi.TryGetValue("GROUPNOCONTACTOPTIONCODE", fieldValue) Then
                If Not (fieldValue) Is Nothing Then
                    objectValue = fieldValue.Value
                    If ((Not (objectValue) Is Nothing) _
                                AndAlso (Not (objectValue) Is DBNull.Value)) Then
                        If TypeOf (objectValue) Is String Then
                            Me.GROUPNOCONTACTOPTIONCODE = DataListUtility.DataListStringValueToInt(CType(objectValue,String))
                        Else
                            Me.GROUPNOCONTACTOPTIONCODE = CType(objectValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("GROUPNOCONTACTCUSTOMNAME", strValue) Then
                Me.GROUPNOCONTACTCUSTOMNAME = strValue
            End If
            
            ' Loads the joint rule code first. The selection Guid and the both/neither codes after
            ' it don't depend on its value.
            objectValue = Nothing
            fieldValue = Nothing
            If dfi.TryGetValue("JOINTRULETYPECODE", fieldValue) Then
                If Not (fieldValue) Is Nothing Then
                    objectValue = fieldValue.Value
                    If ((Not (objectValue) Is Nothing) _
                                AndAlso (Not (objectValue) Is DBNull.Value)) Then
                        If TypeOf (objectValue) Is String Then
                            Me.JOINTRULETYPECODE = DataListUtility.DataListStringValueToInt(CType(objectValue,String))
                        Else
                            Me.JOINTRULETYPECODE = CType(objectValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("JOINTSELECTIONID", guidValue) Then
                Me.JOINTSELECTIONID = guidValue
            End If
            
            ' The both and neither codes each get their own TryGetValue. An item holding only
            ' JOINTSELECTIONNEITHERRULETYPECODE sets that property and leaves the other two joint
            ' codes as they were.
            objectValue = Nothing
            fieldValue = Nothing
            If dfi.TryGetValue("JOINTSELECTIONBOTHRULETYPECODE", fieldValue) Then
                If Not (fieldValue) Is Nothing Then
                    objectValue = fieldValue.Value
                    If ((Not (objectValue) Is Nothing) _
                                AndAlso (Not (objectValue) Is DBNull.Value)) Then
                        If TypeOf (objectValue) Is String Then
                            Me.JOINTSELECTIONBOTHRULETYPECODE = DataListUtility.DataListStringValueToInt(CType(objectValue,String))
                        Else
                            Me.JOINTSELECTIONBOTHRULETYPECODE = CType(objectValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            
            objectValue = Nothing
            fieldValue = Nothing
            If dfi.TryGetValue("JOINTSELECTIONNEITHERRULETYPECODE", fieldValue) Then
                If Not (fieldValue) Is Nothing Then
                    objectValue = fieldValue.Value
                    If ((Not (objectValue) Is Nothing) _
                                AndAlso (Not (objectValue) Is DBNull.Value)) Then
                        If TypeOf (objectValue) Is String Then
                            Me.JOINTSELECTIONNEITHERRULETYPECODE = DataListUtility.DataListStringValueToInt(CType(objectValue,String))
                        Else
                            Me.JOINTSELECTIONNEITHERRULETYPECODE = CType(objectValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            
            ' The last two Guid lookups end the load. No final check runs, so the instance holds
            ' whatever subset of keys the item supplied.
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("NAMEFORMATPARAMETERID", guidValue) Then
                Me.NAMEFORMATPARAMETERID = guidValue
            End If
            
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESSPROCESSINGOPTIONID", guidValue) Then
                Me.ADDRESSPROCESSINGOPTIONID = guidValue
            End If
        End Sub
        
        ''' <summary>
        ''' Overrides the ViewFormData member and only forwards to SetValues. Loading through it
        ''' follows the same rule that existing values are kept for missing keys, and it does not
        ''' check dataFormItem for Nothing first.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
